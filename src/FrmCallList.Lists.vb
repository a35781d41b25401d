' Fills three spreadsheet grids on the call-list form from MySQL through My_SELECT. The first grid
' lists call notes from crmadvice for a date range, the second counts those notes per category
' read from baselist, and the third lists the current user's own calls from crmcall. Changing
' either date picker reloads the list and the counts together. Right-clicking a column header puts
' a search box over that column and stores the column index in its Tag; pressing Enter reruns the
' list with a filter chosen by that index. Double-clicking a row hands its DataRow to an open
' FrmCallManagement and closes this form.
Imports pelnodexModCommon.modCommon
Partial Public Class FrmCallList
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Row picked by double-click; it is still set after the form closes.
    ''' </summary>
    Friend HistorydR As DataRow
    ''' <summary>
    ''' Index of the leftmost visible column of sprCsList, updated on horizontal scroll; it starts
    ''' at 0 and is used to place the search box.
    ''' </summary>
    Dim NewLeftSprCs As Integer

#Region "통화리스트"

    ''' <summary>
    ''' When Check is True and Str is not empty, one extra filter is added, chosen by the column
    ''' index held in txtSearchGubun.Tag; otherwise only the date range and the category combo
    ''' filter the rows.
    ''' </summary>
    Private Sub TodayCallLoad(Optional ByVal Check As Boolean = False, Optional ByVal Str As String = "")
        Dim GubunNum As String = ""

        Dim Symd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim Eymd As String = Format(dtpEYmd.Value, "yyyyMMdd")
        Dim sRow As Integer = 0

        ' Clearing first means an invalid range or an empty result leaves an empty grid rather
        ' than stale rows.
        sprCsList.Sheets(0).RowCount = 0

        ' End before start gives negative days, for example start on the 10th and end on the 9th
        ' gives -1, so the load stops and focus goes back to the start picker.
        Dim dvalue As TimeSpan = dtpEYmd.Value - dtpSymd.Value
        If dvalue.Days < 0 Then
            Msg("시작일자와 종료일자 기간이 맞지 않습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
            dtpSymd.Focus()
            Exit Sub
        End If

        ' Dates are compared as yyyyMMdd strings, whose text order matches date order. Only rows
        ' with ca_tempsave and ca_dc equal to '0' are listed.
        Dim sSql As String = "
  SELECT * FROM crmadvice 
  WHERE ca_ymd >= '" & Symd & "' 
  AND ca_ymd <= '" & Eymd & "' 
  AND ca_tempsave = '0' 
  AND ca_dc = '0' "
        ' The category filter uses the first character of the combo text. It is skipped when the
        ' combo has one item or fewer, when nothing is selected, or when the text starts with "0".
        If cmbGubun.Items.Count > 1 AndAlso Not Strings.Left(cmbGubun.Text, 1) = "0" AndAlso cmbGubun.SelectedIndex > -1 Then sSql += " 
  AND ca_gubun = '" & Strings.Left(cmbGubun.Text, 1) & "' "
        If Check And Str <> "" Then
            ' Backslashes and single quotes are doubled so the search text stays inside the quoted
            ' LIKE literal.
            Dim SqlStr As String = Replace(Replace(Str, "\", "\\"), "'", "''")
            ' Columns 1 and 2 turn the text into an exact code. Columns 3 to 13 become a contains
            ' match on the matching field. Any other index adds nothing.
            Select Case txtSearchGubun.Tag
                Case "1"
                    GubunNum = ModCRM.GubunRead("", Str)
                    ' An empty result from ModCRM.GubunRead adds no category filter.
                    If Not GubunNum = "" Then
                        sSql += " AND ca_gubun = '" & GubunNum & "' "
                    End If
                Case "2"
                    Dim costr As String = ""
                    ' Both "보완" and "보류" map to code "3". Text that matches no name adds no status
                    ' filter.
                    Select Case Str
                        Case "문의"
                            costr = "1"
                        Case "미처리"
                            costr = "2"
                        Case "보완", "보류"
                            costr = "3"
                        Case "완료"
                            costr = "4"
                        Case "처리불가"
                            costr = "5"
                    End Select
                    If Not costr = "" Then
                        sSql += " AND ca_cheori = '" & costr & "' "
                    End If
                Case "3"
                    sSql += " AND ca_chart LIKE '%" & SqlStr & "%' "
                Case "4"
                    sSql += " AND ca_name LIKE '%" & SqlStr & "%' "
                Case "5"
                    sSql += " AND ca_adduser LIKE '%" & SqlStr & "%' "
                Case "6"
                    sSql += " AND ca_tel LIKE '%" & SqlStr & "%' "
                Case "7"
                    sSql += " AND ca_memo LIKE '%" & SqlStr & "%' "
                Case "8"
                    sSql += " AND ca_bohoja LIKE '%" & SqlStr & "%' "
                Case "9"
                    sSql += " AND ca_kwange LIKE '%" & SqlStr & "%' "
                Case "10"
                    sSql += " AND ca_stime LIKE '%" & SqlStr & "%' "
                Case "11"
                    sSql += " AND ca_etime LIKE '%" & SqlStr & "%' "
                Case "12"
                    sSql += " AND ca_callcode LIKE '%" & SqlStr & "%' "
                Case "13"
                    sSql += " AND ca_auto LIKE '%" & SqlStr & "%' "
            End Select
        End If

        ' Sorting oldest first puts the latest call in the last row, which the selection at the
        ' end of this method relies on.
        sSql += " ORDER BY ca_ymd ASC, ca_stime ASC, ca_auto ASC "

        Dim dt As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)

        ' Returning here skips SuspendLayout, so no ResumeLayout is needed on this path.
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Exit Sub
        End If

        sprCsList.SuspendLayout()
        With sprCsList.Sheets(0)
            .RowCount = 0
            .RowCount = dt.Rows.Count

            sRow = 0

            Dim Gubun As String = ""
            For Each dR As DataRow In dt.Rows
                Gubun = Strings.Left(dR("ca_gubun"), 1)
                Dim cheori As String = Trim(dR("ca_cheori") & "")
                Dim cheoriName As String
                ' The reverse of the search mapping. Code "3" always shows as "보류", and unknown or
                ' empty codes show blank.
                Select Case cheori
                    Case "1"
                        cheoriName = "문의"
                    Case "2"
                        cheoriName = "미처리"
                    Case "3"
                        cheoriName = "보류"
                    Case "4"
                        cheoriName = "완료"
                    Case "5"
                        cheoriName = "처리불가"
                    Case Else
                        cheoriName = ""
                End Select

                ' Column 0's Tag keeps the whole DataRow; the double-click handler reads it back
                ' from there.
                .Cells(sRow, 0).Tag = dR

                If Not Trim(dR("ca_ymd")) = "" Then
                    ' The digits are formatted as a number, so 12345678 becomes "1234-56-78".
                    .Cells(sRow, .Columns("일자").Index).Value = Format(Val(Trim(dR("ca_ymd"))), "0000-00-00")
                End If
                .Cells(sRow, .Columns("구분").Index).Value = ModCRM.GubunRead(Gubun, "")
                .Cells(sRow, .Columns("처리").Index).Value = cheoriName
                .Cells(sRow, .Columns("차트번호").Index).Value = Trim(dR("ca_chart") & "")
                .Cells(sRow, .Columns("고객명").Index).Value = Trim(dR("ca_name") & "")
                .Cells(sRow, .Columns("작성자").Index).Value = Trim(dR("ca_adduser") & "")
                .Cells(sRow, .Columns("전화번호").Index).Value = ModCRM.MakeHypen(ModCRM.Num(dR("ca_tel") & ""))
                .Cells(sRow, .Columns("통화내용").Index).Value = Trim(dR("ca_memo") & "")
                .Cells(sRow, .Columns("보호자").Index).Value = Trim(dR("ca_bohoja") & "")
                .Cells(sRow, .Columns("관계").Index).Value = Trim(dR("ca_kwange") & "")
                ' A time stored as "93005" becomes 93005 and is formatted as "09:30:05", because
                ' the leading zero is padded back.
                .Cells(sRow, .Columns("시작시간").Index).Value = If(dR("ca_stime") <> "", Format(Val(Trim(dR("ca_stime"))), "00:00:00"), "")
                .Cells(sRow, .Columns("종료시간").Index).Value = If(dR("ca_etime") <> "", Format(Val(Trim(dR("ca_etime"))), "00:00:00"), "")
                .Cells(sRow, .Columns("내선번호").Index).Value = Trim(dR("ca_callcode") & "")
                .Cells(sRow, .Columns("AUTO").Index).Value = Trim(dR("ca_auto") & "")
                ' Each row grows to fit wrapped text, such as a long memo.
                .Rows(sRow).Height = .GetPreferredRowHeight(sRow, True, True)
                sRow += 1
            Next

            ' Selects and scrolls to the last row, which is the most recent call given the sort
            ' order.
            .SetActiveCell(.RowCount - 1, .Columns("일자").Index)
            sprCsList.ShowCell(0, 0, .RowCount - 1, 0, FarPoint.Win.Spread.VerticalPosition.Bottom, FarPoint.Win.Spread.HorizontalPosition.Left)
        End With
        sprCsList.ResumeLayout()
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the per-category count sheet in two queries. The first lays out the rows: row 0 is
    ''' the total, and rows 1 to n show each bl_code with its bl_myung in the row Tag. The second
    ''' counts crmadvice rows per Tag value. The counts use only the date range and ignore the
    ''' search and combo filters.
    ''' </summary>
    Private Sub GubunsCount()
        Dim Symd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim Eymd As String = Format(dtpEYmd.Value, "yyyyMMdd")
        Dim sRow As Integer = 0
        Dim listcnt As Integer = 0
        Dim sSql As String

        sSql = "
  SELECT bl_gubun, bl_code, bl_myung FROM baselist 
  WHERE bl_gubun = '통화매니저구분' 
  AND bl_code <> ''
  AND bl_myung <> ''
  ORDER BY bl_myung "

        With sprSum.Sheets(0)
            Dim dt As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)
            listcnt = dt.Rows.Count
            ' One extra row is reserved for the total in row 0.
            .RowCount = dt.Rows.Count + 1

            If dt.Rows.Count > 0 Then
                ' Old values are cleared only when categories exist. With none, the sheet is cut
                ' to one row and no counts are queried.
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
                .Cells(sRow, 0).Value = "전체"
                sRow += 1
                For Each dR As DataRow In dt.Rows
                    .Cells(sRow, 0).Value = Trim(dR("bl_code") & "")
                    .Rows(sRow).Tag = Trim(dR("bl_myung") & "")
                    .Rows(sRow).Height = .GetPreferredRowHeight(sRow, True, True)
                    sRow += 1
                Next
            Else
                dt.Dispose()
                Exit Sub
            End If
            dt.Dispose()
            ' Lets the form repaint between the two queries.
            Application.DoEvents()

            ' The WHERE clause repeats the base filter of TodayCallLoad, so the total here matches
            ' an unfiltered list for the same range.
            sSql = "
  SELECT COUNT(*) AS '전체' "
            For i As Integer = 1 To listcnt
                ' For three categories this adds columns '1', '2' and '3', each counting the code
                ' kept on row i; IFNULL turns an empty range's NULL sum into 0.
                sSql &= vbCrLf & "  , IFNULL(SUM( CASE WHEN ca_gubun = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(.Rows(i).Tag & "") & "' THEN 1 ELSE 0 END ), 0) AS '" & i & "' "
            Next
            sSql &= "
  FROM crmadvice 
  WHERE ca_ymd >= '" & Symd & "' 
  AND ca_ymd <= '" & Eymd & "' 
  AND ca_tempsave = '0' 
  AND ca_dc = '0' "


            Dim dt2 As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)

            ' The aggregate query returns a single row even when no notes match; in that case
            ' COUNT gives 0 and each IFNULL gives 0.
            If dt2.Rows.Count > 0 Then
                sRow = 0
                Dim dR2 As DataRow = dt2.Rows(0)
                .Cells(sRow, 1).Value = dR2("전체")
                sRow += 1
                For i As Integer = 1 To listcnt
                    ' Ordinal 0 is the total, so ordinal i is the count for row i's code, written
                    ' to row i.
                    .Cells(i, 1).Value = dR2(i)
                Next
            End If
            dt2.Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Both pickers share this handler. FormLoadChk keeps it from querying while the form is still
    ''' loading.
    ''' </summary>
    Private Sub dtpSymd_ValueChanged(sender As Object, e As EventArgs) Handles dtpSymd.ValueChanged, dtpEYmd.ValueChanged
        If Not FormLoadChk Then Exit Sub
        TodayCallLoad()
        GubunsCount()
    End Sub

    Private Sub sprCsList_LeftChange(sender As Object, e As FarPoint.Win.Spread.LeftChangeEventArgs) Handles sprCsList.LeftChange
        ' The search box is hidden because its computed position no longer matches the scrolled
        ' columns.
        NewLeftSprCs = e.NewLeft
        txtSearchGubun.Visible = False
    End Sub


    Private Sub sprCsList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCsList.CellClick
        If Not FormLoadChk Then Exit Sub

        With sprCsList.Sheets(0)
            ' Only a right-click on a column header opens the search box, and only for columns
            ' after column 0.
            If e.ColumnHeader AndAlso e.Button = MouseButtons.Right Then
                ModCRM.SetActiveCell_RClick(sender, e)

                If e.Column > 0 Then
                    txtSearchGubun.Text = ""
                    txtSearchGubun.Visible = True
                    txtSearchGubun.BringToFront()
                    txtSearchGubun.Select()
                    ' TodayCallLoad reads this column index to decide which field to filter on.
                    txtSearchGubun.Tag = e.Column

                    txtSearchGubun.Width = .Columns.Item(e.Column).Width

                    Dim Xpos As Integer = 0
                    Dim Ypos As Integer = 0
                    ' Adds up the widths of the visible columns from the leftmost scrolled column
                    ' up to the clicked one. For example, with NewLeftSprCs 0 and a click on
                    ' column 3 over widths 80, 100 and 60, Xpos is 240.
                    For i As Integer = NewLeftSprCs To e.Column - 1
                        If .Columns(i).Visible Then
                            Xpos += .Columns(i).Width
                        End If
                    Next

                    ' Here Ypos collects the row-header width, which shifts every data column
                    ' right.
                    If .RowHeader.Visible Then
                        For Each c As FarPoint.Win.Spread.Column In .RowHeader.Columns
                            Ypos += c.Width
                        Next
                    End If

                    ' Continuing the example, a 40-wide row header and a grid Left of 10 place the
                    ' box at 290. Its Y position stays where the designer put it.
                    Xpos += sprCsList.Left + Ypos
                    txtSearchGubun.Location = New Point(Xpos, txtSearchGubun.Location.Y)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' One handler serves two grids, and the sender's name picks which sheet to read.
    ''' </summary>
    Private Sub sprCsList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCsList.CellDoubleClick, sprTempList.CellDoubleClick
        If Not FormLoadChk Then Exit Sub

        Dim sp As FarPoint.Win.Spread.SheetView
        If sender.name = sprCsList.Name Then
            sp = sprCsList.Sheets(0)
        Else
            sp = sprTempList.Sheets(0)
        End If

        With sp
            ' Only left-clicks on data cells count. Rows whose column 0 Tag holds no DataRow are
            ' ignored.
            If Not e.ColumnHeader And e.Button = MouseButtons.Left Then
                If Not .Cells(e.Row, 0).Tag Is Nothing Then
                    HistorydR = .Cells(e.Row, 0).Tag
                    LinkCallList(HistorydR)
                    ' The form closes only after the row has been handed to the management form.
                    Me.Close()
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Finds the open form by the name "FrmCallManagement". If that form is not open, the call does
    ''' nothing. Otherwise the row is shown through HistoryRead and kept in txtMemo.Tag.
    ''' </summary>
    Friend Sub LinkCallList(dR As DataRow)
        Dim frm As Form = Application.OpenForms.Item("FrmCallManagement")

        If Not frm Is Nothing Then
            Dim oFrm As FrmCallManagement = frm
            oFrm.HistoryRead(dR)
            oFrm.txtMemo.Tag = dR
        End If

    End Sub
#End Region

#Region "개인리스트"

    ''' <summary>
    ''' Lists the current user's calls (cc_id) within the personal date range, skipping numbers of
    ''' three characters or fewer. The first three characters of the receiver combo become an
    ''' extension filter. The checked radio button's Tag picks the mode, and "0" is used when none
    ''' is checked.
    ''' </summary>
    Private Sub ListPHLoad()
        Dim sSql As String
        Dim sRow As Integer = 0
        Dim Symd As String = Format(dtpPSYmd.Value, "yyyyMMdd")
        Dim Eymd As String = Format(dtpPEYmd.Value, "yyyyMMdd")
        Dim selectGubun As String = ""
        If cmb수신자.Items.Count > 0 Then selectGubun = Strings.Left(cmb수신자.Text, 3)
        Dim radiochk = radioList수신.Controls.OfType(Of RadioButton)().FirstOrDefault(Function(r) r.Checked)
        Dim StrChk As String = If(radiochk Is Nothing, "0", radiochk.Tag)

        sSql = " 
SELECT * FROM crmcall     
WHERE cc_ymd BETWEEN '" & Symd & "' 
AND '" & Eymd & "' 
AND LENGTH(cc_tel) > 3 
AND cc_id = '" & ModCRM.CUsrR.ID & "' "
        If Trim(selectGubun) <> "" Then
            sSql += " 
AND cc_callcode = '" & selectGubun & "' "
        End If
        ' Mode "0" shows incoming calls with cc_chk '1' plus all outgoing calls. Mode "1" shows
        ' incoming calls with cc_chk '0', one row per distinct number, extension, day and creation
        ' time. Any other tag adds no direction filter.
        Select Case StrChk
            Case "0"
                sSql += " 
AND ((cc_gubun = '0' AND cc_chk = '1') OR ( cc_gubun = '1' ) ) "
            Case "1"
                sSql += " 
AND cc_gubun = '0' AND cc_chk = '0' 
GROUP BY cc_tel, cc_callcode, cc_ymd, cc_createdt "
        End Select
        ' Days run oldest first, and within a day the latest start time comes first.
        sSql += " 
ORDER BY cc_ymd, cc_stime DESC "
        Dim dt As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            sprPList.Sheets(0).RowCount = 0
            Exit Sub
        End If

        sprPList.SuspendLayout()

        With sprPList.ActiveSheet
            .RowCount = 0
            .RowCount = dt.Rows.Count

            ' Leftover values from an earlier load are cleared before the rows are refilled.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)

            sRow = 0
            For Each dr As DataRow In dt.Rows
                Dim ccAuto As Integer = dr("cc_auto")

                Dim chartNo As String = Trim(dr("cc_chart") & "")
                Dim myCdate As String = ""
                Dim MyRecording = Trim(dr("cc_recording") & "")
                Dim MyRecodeNum = Trim(dr("cc_etc1") & "")
                Dim MyRTime = Trim(dr("cc_etc3") & "")


                ' Without a stored chart number, ModCRM.ChartNameRead is tried with the row's
                ' cc_auto. When it returns False, the chart and name cells stay empty.
                If chartNo = "" Then
                    If ModCRM.ChartNameRead(ccAuto, chartNo, myCdate) = True Then
                        .Cells(sRow, .Columns("차트번호").Index).Value = chartNo
                        .Cells(sRow, .Columns("고객명").Index).Value = myCdate
                    End If
                Else
                    .Cells(sRow, .Columns("차트번호").Index).Value = chartNo
                    .Cells(sRow, .Columns("고객명").Index).Value = ModCRM.wjNameRead(chartNo)
                End If
                Dim MyTel As String = ModCRM.MakeHypen(ModCRM.Num(Trim(dr("cc_tel") & "")))
                Dim MyName As String = Trim(dr("cc_name") & "")
                .Cells(sRow, .Columns("전화번호").Index).Value = MyTel
                .Cells(sRow, .Columns("수신자").Index).Value = MyName
                .Cells(sRow, .Columns("수신일").Index).Value = Format(Val(Trim(dr("cc_ymd") & "")), "0000-00-00")
                .Cells(sRow, .Columns("수신시간").Index).Value = Format(dr("cc_createdt"), "HH:mm:ss")
                ' cc_gubun "0" shows as "수신"; any other value shows as "발신".
                .Cells(sRow, .Columns("수발신").Index).Value = If(Trim(dr("cc_gubun") & "") = "0", "수신", "발신")
                RecordingButtonVisible(sRow, MyRecording, MyRecodeNum, MyRTime)
                ' Odd rows get a light grey background to make the rows easier to tell apart.
                If (sRow Mod 2) = 1 Then .Rows(sRow).BackColor = Color.FromArgb(241, 241, 241)
                ' The row Tag keeps cc_auto so later actions can find the call record.
                .Rows(sRow).Tag = ccAuto
                sRow += 1
            Next

            ' Mode "1" lists only incoming calls, so the direction column is hidden there.
            If StrChk = "0" Then
                .Columns("수발신").Visible = True
            Else
                .Columns("수발신").Visible = False
            End If
        End With
        dt.Dispose()

        sprPList.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Turns the play and download cells of a row into buttons only when the download column is
    ''' visible, cc_recording is "2", and both the record number and the recording time are present.
    ''' The download cell's Tag keeps the record number.
    ''' </summary>
    Private Sub RecordingButtonVisible(Row As Integer, Recording As String, RecodeNum As String, Rtime As String)
        With sprPList.Sheets(0)
            If Not .Columns("다운로드").Visible Then Exit Sub

            If Recording = "2" AndAlso Not RecodeNum = "" AndAlso Not Rtime = "" Then

                Dim btnPlay As New FarPoint.Win.Spread.CellType.ButtonCellType
                Dim btnDn As New FarPoint.Win.Spread.CellType.ButtonCellType
                btnPlay.Text = "재생"
                btnDn.Text = "다운로드"
                .Cells(Row, .Columns("재생").Index).CellType = btnPlay
                .Cells(Row, .Columns("다운로드").Index).CellType = btnDn
                .Cells(Row, .Columns("다운로드").Index).Tag = RecodeNum

            End If
        End With
    End Sub

#End Region

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles sBtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter runs the search and then hides the box. Colons and hyphens are stripped first, so
    ''' "09:30" becomes "0930" and "12-34" becomes "1234", matching stored digit-only times and
    ''' numbers. An empty box reloads the list without a filter. Category counts are refreshed
    ''' either way.
    ''' </summary>
    Private Sub txtSearchGubun_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearchGubun.KeyDown
        If Not FormLoadChk Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            If Not txtSearchGubun.Text = "" Then
                Dim SearchStr As String = Replace(Replace(txtSearchGubun.Text, ":", ""), "-", "")
                TodayCallLoad(True, SearchStr)
                GubunsCount()
            Else
                TodayCallLoad()
                GubunsCount()
            End If
            txtSearchGubun.Text = ""
            txtSearchGubun.Visible = False
        End If
    End Sub

End Class
