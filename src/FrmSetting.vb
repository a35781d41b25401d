Imports pelnodexModCommon.modCommon

''' <summary>
''' Edits this PC's carrier row in baselist, in the form KTLogin and LGLogin read it: KT in
''' ('통화매니저', computer name, 'KT'), LG in ('통화매니저_LG', computer name, 'LG') with bl_user = PORT
''' (4 characters) + extension ID and bl_etc5 = server IP. The password is stored AES-encrypted.
''' </summary>
Public Class FrmSetting

    Private FormLoadChk As Boolean = False

    Private Sub FrmSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The carrier defaults to the one the 통화매니저통신사 row names; KT wins, as at login.
        If pelnodexModCommon.clsBaseList.Exists("통화매니저통신사", "LG") AndAlso Not pelnodexModCommon.clsBaseList.Exists("통화매니저통신사", "KT") Then
            rbLG.Checked = True
        Else
            rbKT.Checked = True
        End If
        FormLoadChk = True
        SettingRead()
    End Sub

    Private Sub rbKT_CheckedChanged(sender As Object, e As EventArgs) Handles rbKT.CheckedChanged, rbLG.CheckedChanged
        If Not FormLoadChk Then Exit Sub
        If sender.Checked Then SettingRead()
    End Sub

    Private Function Gubun() As String
        Return If(rbLG.Checked, "통화매니저_LG", "통화매니저")
    End Function

    Private Function Myung() As String
        Return If(rbLG.Checked, "LG", "KT")
    End Function

    ''' <summary>
    ''' Shows this PC's values for the chosen carrier; without a row the boxes stay empty.
    ''' </summary>
    Private Sub SettingRead()
        txtID.Text = "" : txtPW.Text = "" : txtMyTel.Text = "" : txtPort.Text = "" : txtIP.Text = ""
        ' PORT and IP belong to the LG row only.
        txtPort.Enabled = rbLG.Checked
        txtIP.Enabled = rbLG.Checked
        lbID.Text = If(rbLG.Checked, "내선/ID", "아이디")

        Dim dt As DataTable = ModCRM.SqlSelect("SELECT bl_user, CAST(AES_DECRYPT(UNHEX(bl_etc1), @p0) AS CHAR) bl_etc1, bl_etc2, bl_etc5 FROM baselist " &
                                               "WHERE bl_gubun = @p1 AND bl_myung = @p2 AND bl_code = @p3", My.Settings.ENC_PWD, Gubun(), Myung(), My.Computer.Name)
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                Dim User As String = Trim(.Item("bl_user") & "")
                If rbLG.Checked Then
                    txtPort.Text = Strings.Left(User, 4)
                    txtID.Text = Mid(User, 5)
                    txtIP.Text = Trim(.Item("bl_etc5") & "")
                Else
                    txtID.Text = User
                End If
                txtPW.Text = Trim(.Item("bl_etc1") & "")
                txtMyTel.Text = Trim(.Item("bl_etc2") & "")
            End With
        End If
        dt.Dispose()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim ID As String = Trim(txtID.Text)
        Dim PW As String = Trim(txtPW.Text)
        Dim MyTel As String = Trim(txtMyTel.Text)
        Dim Port As String = Trim(txtPort.Text)
        Dim IP As String = Trim(txtIP.Text)

        If rbLG.Checked And Port = "" Then Msg("PORT를 입력하세요.") : txtPort.Focus() : Exit Sub
        If rbLG.Checked And Port.Length <> 4 Then Msg("PORT는 4자리로 입력하세요.") : txtPort.Focus() : Exit Sub
        If ID = "" Then Msg(If(rbLG.Checked, "내선/ID를 입력하세요.", "아이디를 입력하세요.")) : txtID.Focus() : Exit Sub
        If PW = "" Then Msg("비밀번호를 입력하세요.") : txtPW.Focus() : Exit Sub
        If MyTel = "" Then Msg("내 전화번호를 입력하세요.") : txtMyTel.Focus() : Exit Sub
        If rbLG.Checked And IP = "" Then Msg("서버 IP를 입력하세요.") : txtIP.Focus() : Exit Sub

        ' The LG row packs the 4-character port in front of the extension ID.
        Dim User As String = If(rbLG.Checked, Port & ID, ID)
        If Not rbLG.Checked Then IP = ""

        ' This PC's row for the carrier is replaced; the 통화매니저통신사 row is left as it is.
        ModCRM.SqlExecute("DELETE FROM baselist WHERE bl_gubun = @p0 AND bl_myung = @p1 AND bl_code = @p2", Gubun(), Myung(), My.Computer.Name)
        ModCRM.SqlExecute("INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_user, bl_etc1, bl_etc2, bl_etc5) " &
                          "VALUES (@p0, @p1, @p2, @p3, HEX(AES_ENCRYPT(@p4, @p5)), @p6, @p7)",
                          Gubun(), My.Computer.Name, Myung(), User, PW, My.Settings.ENC_PWD, MyTel, IP)

        Msg("저장되었습니다. 다음 로그인부터 적용됩니다.")
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
