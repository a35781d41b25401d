''' <summary>
''' Shows the U+ server address the LG API is set to (ModCRM.AR, filled by LGLogin).
''' </summary>
Public Class FrmDCS

    Private Sub FrmDCS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbIP.Text = ModCRM.AR.IP
        lbPort.Text = ModCRM.AR.PORT
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
