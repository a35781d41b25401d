Imports ConvenientLib
Imports pelnodexModCommon

' Booking, patient info, handover, the main call list, contacts, phone settings, menus, and
' the tray and exit.
Public Class ProgramTests

    ''' <summary>
    ''' Typing a number and pressing Enter on the number box comes before the first reservation,
    ''' which is then expected under chart 00000001 without the first-visit flag; the second number
    ''' skips Enter and is expected to be saved by phone alone with yy_chojin set to '1'.
    ''' </summary>
    <Fact>
    Public Sub Reserve_BooksKnownChart_OrFirstVisitByPhone()
        Dim frm = Main
        frm.sBtnCancel.PerformClick()
        frm.txtNumber.Text = "010-1234-5678"
        Key(frm.txtNumber, Keys.Enter)
        frm.sBtnReserve.PerformClick()
        Assert.Equal("홍길동", Scalar("SELECT yy_name FROM yeyak WHERE yy_chart = '00000001' AND yy_chojin <> '1'"))

        frm.sBtnCancel.PerformClick()
        frm.txtNumber.Text = "010-4444-0000"
        frm.sBtnReserve.PerformClick()
        Assert.Equal("1", Scalar("SELECT yy_chojin FROM yeyak WHERE yy_tel = '010-4444-0000'"))
    End Sub

    ''' <summary>
    ''' The chart number must arrive on port 40281 as one text line. The short sleep before the
    ''' click gives the server time to take the new connection, so the line is not sent before the
    ''' client is registered.
    ''' </summary>
    <Fact>
    Public Sub PatientInfo_SendsChartToSocketClients()
        Dim frm = Main
        Using client = Connect(40281)
            Threading.Thread.Sleep(200)
            frm.txtChart.Text = "00000001"
            frm.sBtnWj.PerformClick()
            Assert.Equal("00000001", client.ReadLine())
        End Using
    End Sub

    ''' <summary>
    ''' A request from the user id "kim" must hide the window and get a 수락 reply naming "kim". A
    ''' later request from "admin", the id the window is started with in StartTests, must make the
    ''' window visible again.
    ''' </summary>
    <Fact>
    Public Sub Handover_AnotherUsersRequestHidesWindow_SameUserShowsItAgain()
        Dim frm = Main
        Using client = Connect(40281)
            Dim w As New IO.StreamWriter(client.BaseStream) With {.AutoFlush = True}
            WithDialogs(Sub()
                            w.WriteLine(CallManagerMessage.Create(CallManagerMessageType.요청, "kim").ToString())
                            Pump(Function() Not frm.Visible)
                        End Sub)
            Assert.False(frm.Visible)
            Dim reply = CallManagerMessage.Parse(client.ReadLine())
            Assert.Equal(CallManagerMessageType.수락, reply.Type)
            Assert.Equal("kim", reply.UserId)

            w.WriteLine(CallManagerMessage.Create(CallManagerMessageType.요청, "admin").ToString())
            Pump(Function() frm.Visible)
            Assert.True(frm.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' Three of today's calls are seeded: two for admin with cc_chk '1' and '0', and one for
    ''' another user. The list must leave out the other user's call and show the numbers with
    ''' dashes, so 01030000002 appears as 010-3000-0002.
    ''' </summary>
    <Fact>
    Public Sub CallListTab_ShowsThisUsersAnsweredOrMissedCalls()
        Exec("INSERT INTO crmcall (cc_ymd, cc_stime, cc_tel, cc_id, cc_gubun, cc_chk, cc_name) VALUES " &
             "(DATE_FORMAT(NOW(), '%Y%m%d'), '090000', '01030000001', 'admin', '0', '1', '관리자'), " &
             "(DATE_FORMAT(NOW(), '%Y%m%d'), '090100', '01030000002', 'admin', '0', '0', '관리자'), " &
             "(DATE_FORMAT(NOW(), '%Y%m%d'), '090200', '01030000003', 'other', '0', '0', '다른사람')")
        Dim frm = Main
        ' Column 2 is re-read on each call, so every assertion sees the list as it is after the
        ' last radio change, and `& ""` turns empty cells into empty strings.
        Dim Tels = Function() Enumerable.Range(0, frm.sprPList.Sheets(0).RowCount).Select(Function(r) frm.sprPList.Sheets(0).Cells(r, 2).Value & "").ToList()
        ' rb2 must show only admin's cc_chk '0' row, and rb1 only admin's cc_chk '1' row.
        frm.rb2.Checked = True
        Assert.Contains("010-3000-0002", Tels())
        Assert.DoesNotContain("010-3000-0001", Tels())
        Assert.DoesNotContain("010-3000-0003", Tels())
        frm.rb1.Checked = True
        Assert.Contains("010-3000-0001", Tels())
        Assert.DoesNotContain("010-3000-0002", Tels())
    End Sub

    <Fact>
    Public Sub TelManage_AddsEditsAndDeletesContacts()
        Main.sbtn전화번호관리.PerformClick()
        Dim frm = Open(Of ixteVo.FrmTelManage)()
        ' Clearing first means the assertion can match only the message raised by this save.
        Messages.Clear()
        frm.btnSave.PerformClick()
        Assert.Contains("전화번호를 입력하세요.", Messages)

        frm.txtTel.Text = "02-777-8888" : frm.txtName.Text = "세탁소" : frm.txtBigo.Text = "가운"
        frm.btnSave.PerformClick()
        ' The number is expected in crmtel with its dashes removed, so lookups use 027778888.
        Assert.Equal("세탁소", Scalar("SELECT ct_name FROM crmtel WHERE ct_tel = '027778888'"))
        ' Selecting the list item must load its fields into the edit boxes, and the next save must
        ' change the name of that entry.
        frm.lvTel.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "02-777-8888").Selected = True
        Assert.Equal("세탁소", frm.txtName.Text)
        frm.txtName.Text = "세탁소2"
        frm.btnSave.PerformClick()
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM crmtel WHERE ct_tel = '027778888' AND ct_name = '세탁소2'"))
        frm.lvTel.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "02-777-8888").Selected = True
        frm.btnDelete.PerformClick()
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM crmtel WHERE ct_tel = '027778888'"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub PhoneSetting_SavesThisPcsLine_AndRefusesAMissingField()
        MenuClick(Main.dBtnSetting, "전화설정")
        Dim frm = Open(Of ixteVo.FrmSetting)()
        ' Removing this PC's row first lets the null check prove that a save with an empty ID
        ' writes nothing.
        Exec($"DELETE FROM baselist WHERE bl_gubun = '통화매니저' AND bl_code = '{Environment.MachineName}'")
        frm.rbKT.Checked = True
        frm.txtID.Text = "" : frm.txtPW.Text = "ktpw" : frm.txtMyTel.Text = "0311112222"
        frm.btnSave.PerformClick()
        Assert.Null(Scalar($"SELECT bl_user FROM baselist WHERE bl_gubun = '통화매니저' AND bl_code = '{Environment.MachineName}'"))

        frm.txtID.Text = "ktuser"
        frm.btnSave.PerformClick()
        ' The setting is one row per machine name. The carrier goes in bl_myung, the ID in
        ' bl_user, the password in bl_etc1 as encrypted hex that the query decrypts, and the line
        ' number in bl_etc2.
        Assert.Equal("ktuser|ktpw|0311112222", Scalar("SELECT CONCAT(bl_user, '|', CAST(AES_DECRYPT(UNHEX(bl_etc1), 'ENC_PWD_PLACEHOLDER') AS CHAR), '|', bl_etc2) " &
                                                      $"FROM baselist WHERE bl_gubun = '통화매니저' AND bl_myung = 'KT' AND bl_code = '{Environment.MachineName}'"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Menus_ApiLogoutAndReconnect_AndLayoutSaveAndReset()
        Dim frm = Main
        MenuClick(frm.dBtnAPISetting, "API로그아웃")
        Assert.False(frm.LG.IsConnected)
        MenuClick(frm.dBtnAPISetting, "API재연결")
        Assert.True(frm.LG.IsConnected)

        ' The layout file sits under the roaming AppData folder, so save must create it and reset
        ' must delete it.
        Dim layout = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "InHouseLayout", "통화매니저.txt")
        MenuClick(frm.dBtnSetting, "화면저장")
        Assert.True(IO.File.Exists(layout))
        MenuClick(frm.dBtnSetting, "화면초기화")
        Assert.False(IO.File.Exists(layout))

        ' Logging out of the account brings up LogInDialog. Answering with admin must keep the
        ' same window alive and restore its title.
        WithDialogs(Sub() MenuClick(frm.dBtnAPISetting, "계정로그아웃"),
                    OnForm:=Sub(f)
                                If f.Name <> "LogInDialog" Then Exit Sub
                                f.Controls("txtUserId").Text = "admin"
                                f.DialogResult = DialogResult.OK
                            End Sub)
        Assert.False(frm.IsDisposed)
        Assert.Contains("관리자(admin)", frm.Text)
    End Sub

    <Fact>
    Public Sub Tray_CloseHides_OpenShows_ExitShutsDown()
        Dim m = Main
        ' A second instance is used so that shutting it down can be checked without closing the
        ' shared main window.
        Dim frm As New ixteVo.FrmCallManagement()
        frm.Show()
        Pump(Function() False, 300)
        ' Close must only hide the form to the tray. Exit also only hides it, and only the tray's
        ' close item disposes the form and removes its icon.
        frm.Close()
        Assert.False(frm.Visible)
        Assert.False(frm.IsDisposed)
        frm.tsmOpen.PerformClick()
        Assert.True(frm.Visible)
        frm.sBtnExit.PerformClick()
        Assert.False(frm.Visible)
        frm.tsmClose.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.False(frm.NotifyIcon.Visible)
        ' Shutting down the extra instance must leave the main window's LG connection up.
        Assert.True(m.LG.IsConnected)
    End Sub

End Class
