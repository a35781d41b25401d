' Writing a call note, its history and deleting the loaded note.
Public Class NoteTests

    Private Shared Function LookUp(Tel As String) As ixteVo.FrmCallManagement
        Dim frm = Main
        ' Cancel first clears whatever an earlier test left loaded; Enter in txtNumber then looks
        ' the number up.
        frm.sBtnCancel.PerformClick()
        frm.txtNumber.Text = Tel
        Key(frm.txtNumber, Keys.Enter)
        Return frm
    End Function

    Private Shared Function Note(Memo As String) As DataRow
        ' Rows(0) throws when no note has this memo, so a missing save fails here.
        Return Query($"SELECT * FROM crmadvice WHERE ca_memo = '{Memo}'").Rows(0)
    End Function

    <Fact>
    Public Sub SaveNote_WritesAdviceRow_AndEditingTheLoadedNoteUpdatesIt()
        ' 010-2222-3333 is expected to belong to chart 00000002, named 김영희.
        Dim frm = LookUp("010-2222-3333")
        ' Index 2 is expected to be stored as ca_gubun "2" (shown as "2 문의"), and rb보류3 as
        ' ca_cheori "3".
        frm.cmbGubun.SelectedIndex = 2
        frm.rb보류3.Checked = True
        frm.txtMemo.Text = "약 처방 문의"
        frm.sBtnSave.PerformClick()
        Dim row = Note("약 처방 문의")
        Assert.Equal({"00000002", "김영희", "01022223333", "2", "3", "0", "admin", "관리자"},
                     {"ca_chart", "ca_name", "ca_tel", "ca_gubun", "ca_cheori", "ca_tempsave", "ca_inuser", "ca_adduser"}.Select(Function(c) row(c) & "").ToArray())
        ' A successful save clears the memo box.
        Assert.Equal("", frm.txtMemo.Text)

        ' LinkCallList loads the saved row into the main window the same way the list's
        ' double-click does.
        Call New ixteVo.FrmCallList(frm).LinkCallList(row)
        Assert.Equal("약 처방 문의", frm.txtMemo.Text)
        Assert.True(frm.rb보류3.Checked)
        Assert.Equal("2 문의", frm.cmbGubun.Text)
        frm.txtMemo.Text = "약 처방 문의 - 회신함"
        frm.sBtnSave.PerformClick()
        ' The edited note keeps its ca_auto, so saving a loaded note updates its row rather than
        ' adding one.
        Assert.Equal(row("ca_auto") & "", Note("약 처방 문의 - 회신함")("ca_auto") & "")
    End Sub

    <Fact>
    Public Sub SaveNote_WithoutMemo_SavesNothing()
        Dim frm = LookUp("010-2222-3333")
        Dim count = Scalar("SELECT COUNT(*) FROM crmadvice")
        Messages.Clear()
        frm.sBtnSave.PerformClick()
        Assert.Contains("통화내용을 입력하세요.", Messages)
        Assert.Equal(count, Scalar("SELECT COUNT(*) FROM crmadvice"))
        ' Nothing is saved, and the looked-up chart stays in place.
        Assert.Equal("00000002", frm.txtChart.Text)
    End Sub

    <Fact>
    Public Sub UnsavedMemo_IsTempSavedOnTheNextLookup_AndTheTempTabTurnsOrange()
        Dim frm = LookUp("010-1234-5678")
        frm.txtMemo.Text = "작성 중인 메모"
        ' A new lookup while the memo holds unsaved text saves it with ca_tempsave "1" and clears
        ' the box.
        Key(frm.txtNumber, Keys.Enter)
        Assert.Equal("1", Note("작성 중인 메모")("ca_tempsave"))
        Assert.Equal("", frm.txtMemo.Text)

        Key(frm.txtNumber, Keys.Enter)
        ' With a temp-saved note present, the temp tab header is expected to turn orange
        ' (255,128,0).
        Assert.Equal(Color.FromArgb(255, 128, 0), frm.xTabTemp.Appearance.Header.BackColor)
        frm.dtpSymd2.Value = frm.dtpSymd2.Value.AddDays(-1)
        ' After dtpSymd2 moves back one day, the temp grid is expected to hold exactly one row.
        Assert.Equal(1, frm.hisCtrl2.spr과거력.Sheets(0).RowCount)

        frm.sBtnCancel.PerformClick()
        Assert.Equal("", frm.txtChart.Text & frm.txtNumber.Text)
        ' Cancel clears the chart and number and resets the tab colour to Transparent.
        Assert.Equal(Color.Transparent, frm.xTabTemp.Appearance.Header.BackColor)
    End Sub

    <Fact>
    Public Sub History_ListsNotesInRange_DeleteKeyRemovesOne_DoubleClickLoadsIt()
        ' Two notes are dated today; the one dated 20000101 falls outside the 7-day range set
        ' below.
        Exec("INSERT INTO crmadvice (ca_ymd, ca_chart, ca_name, ca_tel, ca_memo, ca_gubun, ca_cheori) VALUES " &
             "(DATE_FORMAT(NOW(), '%Y%m%d'), '00000005', '이순신', '01055550000', '첫 메모', '1', '4'), " &
             "(DATE_FORMAT(NOW(), '%Y%m%d'), '00000005', '이순신', '01055550000', '둘째 메모', '3', '2'), " &
             "('20000101', '00000005', '이순신', '01055550000', '오래된 메모', '1', '1')")
        Dim frm = Main
        frm.sBtnCancel.PerformClick()
        frm.txtChart.Text = "00000005"
        frm.txtNumber.Text = "010-5555-0000"
        ' Changing dtpSymd1 reloads the history with the chart and number already set, without
        ' pressing Enter.
        frm.dtpSymd1.Value = Today.AddDays(-7)
        Dim grid = frm.hisCtrl1.spr과거력
        With grid.Sheets(0)
            Assert.Equal(2, .RowCount)
            ' The later note is expected in row 0, with gubun '3' shown as 기타 and cheori '2' as
            ' 미처리.
            Assert.Equal("둘째 메모", .Cells(0, .Columns("통화내용").Index).Value)
            Assert.Equal("기타", .Cells(0, .Columns("구분").Index).Value)
            Assert.Equal("미처리", .Cells(0, .Columns("처리").Index).Value)

            .SetActiveCell(1, 1)
            ' No keeps the row; Yes removes it from crmadvice, not just flags it, so the count
            ' drops to 0.
            Answer = DialogResult.No
            Key(grid, Keys.Delete)
            Assert.Equal(2, .RowCount)
            Answer = DialogResult.Yes
            Key(grid, Keys.Delete)
            Assert.Equal(1, .RowCount)
            Assert.Equal("0", Scalar("SELECT COUNT(*) FROM crmadvice WHERE ca_memo = '첫 메모'"))

            DoubleClick(grid, 0, 1)
            Assert.Equal("둘째 메모", frm.txtMemo.Text)
            ' The loaded note's DataRow is kept in txtMemo.Tag.
            Assert.Equal("둘째 메모", DirectCast(frm.txtMemo.Tag, DataRow)("ca_memo"))

            ' History loaded by a number without a chart keeps that number for a search and a delete.
            Exec("INSERT INTO crmadvice (ca_ymd, ca_tel, ca_memo, ca_gubun, ca_cheori) VALUES " &
                 "(DATE_FORMAT(NOW(), '%Y%m%d'), '01044440000', '번호 메모', '1', '1'), (DATE_FORMAT(NOW(), '%Y%m%d'), '01044440000', '번호 둘째', '1', '1')")
            LookUp("010-4444-0000")
            ' A right-click on the 통화내용 header shows TxtPastSearch; searching 둘째 leaves one row.
            HeaderClick(grid, .Columns("통화내용").Index, MouseButtons.Right)
            frm.hisCtrl1.TxtPastSearch.Text = "둘째"
            Key(frm.hisCtrl1.TxtPastSearch, Keys.Enter)
            Assert.Equal(1, .RowCount)
            .SetActiveCell(0, 1)
            ' The delete uses the default Yes; the reload by the number then still lists the other
            ' note.
            Key(grid, Keys.Delete)
            Assert.Equal("번호 메모", .Cells(0, .Columns("통화내용").Index).Value)
        End With
    End Sub

    <Fact>
    Public Sub DeleteLoadedNote_AfterYes_MarksItDeletedAndClears()
        Dim frm = LookUp("010-1234-5678")
        frm.txtMemo.Text = "지울 메모"
        frm.sBtnSave.PerformClick()
        Dim row = Note("지울 메모")
        Call New ixteVo.FrmCallList(frm).LinkCallList(row)

        ' No leaves ca_dc at "0"; after the reload, Yes sets it to "1", clears the memo and drops
        ' the row from Tag.
        Answer = DialogResult.No
        frm.sBtnDelete.PerformClick()
        Assert.Equal("0", Note("지울 메모")("ca_dc"))
        Answer = DialogResult.Yes

        Call New ixteVo.FrmCallList(frm).LinkCallList(row)
        frm.sBtnDelete.PerformClick()
        Assert.Equal("1", Note("지울 메모")("ca_dc"))
        Assert.Equal("", frm.txtMemo.Text)
        Assert.Null(frm.txtMemo.Tag)
    End Sub

End Class
