' Stores the given user record in ModCRM.CUsrR, then creates, shows and returns a new
' FrmCallManagement window.
Imports System.Windows.Forms
Imports pelnodexVarSetup

Public Class clsCallManagement

    Function CallManagementMain(ByVal usrR As clsVarSetup.userRecord) As Form
        Dim frm_CallManagement As Form

        ModCRM.CUsrR = usrR
        frm_CallManagement = New FrmCallManagement
        frm_CallManagement.Show()

        Return frm_CallManagement
    End Function

End Class
