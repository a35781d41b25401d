Imports pelnodexModCommon

' The call list window, KT recordings and the U+ server info.
Public Class ListTests

    Private Shared Function OpenCallList() As ixteVo.FrmCallList
        ' Gives Nothing if the button did not open a list window.
        Main.sbtn통화내용내역.PerformClick()
        Return Open(Of ixteVo.FrmCallList)()
    End Function

    <Fact>
    Public Sub CallList_ListsTodaysNotesWithCounts_AndDoubleClickOpensTheNoteInMainWindow()
        ' The start time 235958 is the latest of the day, and the test expects this note in the
        ' last row, with gubun '1' shown as 예약 and cheori '3' as 보류.
        Exec("INSERT INTO crmadvice (ca_ymd, ca_stime, ca_chart, ca_name, ca_tel, ca_memo, ca_gubun, ca_cheori) VALUES " &
             "(DATE_FORMAT(NOW(), '%Y%m%d'), '235958', '00000001', '홍길동', '01012345678', '목록 메모', '1', '3')")
        Dim frm = OpenCallList()
        With frm.sprCsList.Sheets(0)
            Dim last = .RowCount - 1
            Assert.Equal("목록 메모", .Cells(last, .Columns("통화내용").Index).Value)
            Assert.Equal("예약", .Cells(last, .Columns("구분").Index).Value)
            Assert.Equal("보류", .Cells(last, .Columns("처리").Index).Value)
            Assert.Equal("23:59:58", .Cells(last, .Columns("시작시간").Index).Value)
            ' Row 0 of the summary is expected to count today's notes that are neither temp-saved
            ' nor deleted.
            Assert.Equal(Scalar("SELECT COUNT(*) FROM crmadvice WHERE ca_ymd = DATE_FORMAT(NOW(), '%Y%m%d') AND ca_tempsave = '0' AND ca_dc = '0'"),
                         frm.sprSum.Sheets(0).Cells(0, 1).Value & "")

            ' A right-click on a header searches that column.
            HeaderClick(frm.sprCsList, .Columns("처리").Index, MouseButtons.Right)
            Assert.True(frm.txtSearchGubun.Visible)
            frm.txtSearchGubun.Text = "보류"
            Key(frm.txtSearchGubun, Keys.Enter)
            Assert.True(Enumerable.Range(0, .RowCount).All(Function(r) .Cells(r, .Columns("처리").Index).Value = "보류"))

            ' Each summary row counts its own category's code, whatever their order.
            Exec("INSERT INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('통화매니저구분', '상담', '10')")
            Exec("INSERT INTO crmadvice (ca_ymd, ca_memo, ca_gubun, ca_cheori) VALUES (DATE_FORMAT(NOW(), '%Y%m%d'), '문의 메모', '2', '1')")
            Try
                frm.sBtnRefresh.PerformClick()
                With frm.sprSum.Sheets(0)
                    ' The search starts at row 1 because row 0 holds the total.
                    Assert.Equal("0", .Cells(Enumerable.Range(1, .RowCount - 1).First(Function(r) .Cells(r, 0).Value = "상담"), 1).Value & "")
                End With
            Finally
                ' Removed in Finally so the extra category does not change counts in later tests.
                Exec("DELETE FROM baselist WHERE bl_gubun = '통화매니저구분' AND bl_myung = '10'")
            End Try

            ' Double-clicking the last row is expected to close the list and load the note, with
            ' its chart, into the main window.
            DoubleClick(frm.sprCsList, .RowCount - 1, 1)
        End With
        Assert.True(frm.IsDisposed)
        Assert.Equal("목록 메모", Main.txtMemo.Text)
        Assert.Equal("00000001", Main.txtChart.Text)
    End Sub

    <Fact>
    Public Sub CallList_ConvertsTickedUnregisteredNotesToARegisteredChart()
        ' A note with no chart is what the unregistered tab lists.
        Exec("INSERT INTO crmadvice (ca_ymd, ca_tel, ca_memo, ca_gubun, ca_cheori) VALUES (DATE_FORMAT(NOW(), '%Y%m%d'), '01066667777', '미등록 메모', '1', '1')")
        Dim frm = OpenCallList()
        ' Tab index 3 is expected to hold sprMiList; column 0 is the tick box.
        frm.XtraTab1.SelectedTabPageIndex = 3
        With frm.sprMiList.Sheets(0)
            Dim row = Enumerable.Range(0, .RowCount).First(Function(r) .Cells(r, .Columns("통화내용").Index).Value = "미등록 메모")
            .Cells(row, 0).Value = True
        End With
        Messages.Clear()
        ' An unknown chart gives the prompt; the note stays unconverted.
        frm.txtChart.Text = "99999999"
        frm.sbtnConv.PerformClick()
        Assert.Contains("등록되지않은 차트번호입니다. 차트번호를 확인해주세요.", Messages)

        ' The chart typed as "1" is expected to be stored as "00000001", with ca_conv set to "1".
        frm.txtChart.Text = "1" : frm.txtSuName.Text = "홍길동"
        frm.sbtnConv.PerformClick()
        Assert.Equal("00000001|홍길동|1", Scalar("SELECT CONCAT(ca_chart, '|', ca_name, '|', ca_conv) FROM crmadvice WHERE ca_memo = '미등록 메모'"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub CallList_SavesTheCurrentGridToExcelFile()
        Dim frm = OpenCallList()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "ixtevo-list.xls")
        ' Deleting first keeps a file left from an earlier run from passing the length check.
        IO.File.Delete(file)
        Exec("INSERT INTO crmadvice (ca_ymd, ca_memo, ca_gubun, ca_cheori) VALUES (DATE_FORMAT(NOW(), '%Y%m%d'), '엑셀 메모', '1', '1')")
        frm.sBtnRefresh.PerformClick()
        ' The Excel button opens a save dialog, and WithDialogs fills it with the temp path.
        WithDialogs(Sub() frm.sbtnExcel.PerformClick(), SaveAs:=file)
        Assert.True(New IO.FileInfo(file).Length > 0)
        frm.Close()
    End Sub

    <Fact>
    Public Sub KtRecording_DownloadSavesTheBytes_DeleteRemovesTheOffer()
        ' Exactly one 사용 row turns KT recording on; the delete keeps reruns from adding
        ' duplicates.
        Exec("DELETE FROM baselist WHERE bl_gubun = '통화매니저KT녹취'")
        Exec("INSERT INTO baselist (bl_gubun, bl_code) VALUES ('통화매니저KT녹취', '사용')")
        ' cc_etc1 holds the recording's call ID REC-7, and cc_recording "2" marks a recorded call.
        Exec("INSERT INTO crmcall (cc_ymd, cc_stime, cc_tel, cc_id, cc_gubun, cc_chk, cc_recording, cc_etc1, cc_etc3) VALUES " &
             "(DATE_FORMAT(NOW(), '%Y%m%d'), '100000', '01012345678', 'admin', '0', '1', '2', 'REC-7', '00:01:10')")
        Dim ccAuto = Scalar("SELECT MAX(cc_auto) FROM crmcall")
        ' The recording is written to the separate CPM database named in the program's settings;
        ' REPLACE lets reruns reuse the same ID, and the last value holds the bytes the download
        ' must save.
        Using con As New MySql.Data.MySqlClient.MySqlConnection($"Server={ixteVo.My.Settings.KT_RECODE_SERVER};Port={ixteVo.My.Settings.KT_RECODE_PORT};Uid={ixteVo.My.Settings.KT_RECODE_UID};Pwd={ixteVo.My.Settings.KT_RECODE_PWD};Database=CPM")
            con.Open()
            Call New MySql.Data.MySqlClient.MySqlCommand("REPLACE INTO recording VALUES ('REC-7', '{""call_id"":""REC-7"",""flag"":0,""used"":""Y""}', X'49443303')", con).ExecuteNonQuery()
        End Using

        Dim frm = OpenCallList()
        frm.XtraTab1.SelectedTabPageIndex = 1
        With frm.sprPList.Sheets(0)
            ' Each row's Tag holds its cc_auto, and the download cell's Tag holds the call ID.
            Dim row = Enumerable.Range(0, .RowCount).First(Function(r) .Rows(r).Tag & "" = ccAuto)
            Dim dn = .Columns("다운로드").Index
            Assert.Equal("REC-7", .Cells(row, dn).Tag)
            Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "ixtevo-rec.mp3")
            IO.File.Delete(file)
            WithDialogs(Sub() GridMouse(frm.sprPList, "OnCellContentClick", row, dn), SaveAs:=file)
            ' The saved file must hold exactly the bytes written to the recording table.
            Assert.Equal({&H49, &H44, &H33, &H3}, IO.File.ReadAllBytes(file).Select(Function(b) CInt(b)).ToArray())

            .SetActiveCell(row, 0)
            frm.tsmRecodeDelete.PerformClick()
            ' The row is found again because the delete may reload the grid and change its
            ' position.
            row = Enumerable.Range(0, .RowCount).First(Function(r) .Rows(r).Tag & "" = ccAuto)
            Assert.Equal("", .Cells(row, dn).Tag & "")
        End With
        ' Deleting the recording clears cc_etc1, so the call no longer offers a download.
        Assert.Equal("", Scalar($"SELECT cc_etc1 FROM crmcall WHERE cc_auto = {ccAuto}"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub DcsLabel_OnLg_ShowsServerAddress_OrNamesTheMissingSetting()
        Dim frm = OpenCallList()
        Assert.True(frm.LbDCSServer.Visible)
        ' The IP is kept so it can be restored; an empty IP makes the click prompt instead of
        ' opening FrmDCS.
        Dim ip = ixteVo.ModCRM.AR.IP
        ixteVo.ModCRM.AR.IP = ""
        Messages.Clear()
        ' Label has no PerformClick, so the protected OnClick is invoked by reflection.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.LbDCSServer, {EventArgs.Empty})
        Assert.Contains("U+의 IP설정을 확인해주세요.", Messages)
        ixteVo.ModCRM.AR.IP = ip
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.LbDCSServer, {EventArgs.Empty})
        Dim dcs = Open(Of ixteVo.FrmDCS)()
        Assert.Equal(ip, dcs.lbIP.Text)
        Assert.Equal("1234", dcs.lbPort.Text)
        dcs.Close()
        frm.Close()
    End Sub

End Class
