Imports pelnodexModCommon

' Start.
Public Class StartTests

    ''' <summary>
    ''' Startup must put the user's name and id in the title, fill four categories, create the three
    ''' crm tables, connect the carrier login and show extension 1001.
    ''' </summary>
    <Fact>
    Public Sub Start_OpensMainWindowWithUserCategoriesAndCarrierLogin()
        Dim frm = Main
        Assert.Contains("관리자(admin)", frm.Text)
        Assert.Equal({"0 전체", "1 예약", "2 문의", "3 기타"}, frm.cmbGubun.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToArray())
        For Each t In {"crmadvice", "crmcall", "crmtel"}
            Assert.Equal(1, Query($"SHOW TABLES LIKE '{t}'").Rows.Count)
        Next
        Assert.True(frm.LG.IsConnected)
        Assert.Equal("1001", frm.txtNaesun.Text)
    End Sub

    <Fact>
    Public Sub Start_WithoutUserId_ExitsShowingNothing()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ixteVo.exe")
        ' The user-id argument is a quoted single space. Under mono the program must exit on its
        ' own within 20 seconds with code 0.
        Using p = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" "" """) With {.UseShellExecute = False})
            Assert.True(p.WaitForExit(20000))
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

End Class
