' Stand-in for the maker's in-house setup types (pelnodexVarSetup.clsVarSetup and pelnodexVarSetupSpace.CsAppTools): the signed-in user record and the shared window handle.
Namespace pelnodexVarSetup
    Public Class clsVarSetup
        ''' <summary>The signed-in user: ID and display name.</summary>
        Public Class userRecord
            Public ID As String = ""
            Public Name As String = ""
        End Class
    End Class
End Namespace

Namespace pelnodexVarSetupSpace.CsAppTools
    Public Class SettingsIntPtr
        ''' <summary>The call manager's main window handle, shared with the host program.</summary>
        Public Shared CallManagementWindowHandle As IntPtr
    End Class
End Namespace
