' Drives the call-list form's list tabs and, above all, the tab of call records that carry no
' chart number. The date pickers, the conversion checkbox, the search box and the phone search all
' end in MIRegiListLoad, which builds a crmadvice query, runs it through My_SELECT and refills
' sprMiList. sbtnConv_Click checks the chart number with ChartNumCheck, then calls AdviceConv once
' for each checked row and reloads the list. Most handlers return at once until FormLoadChk is
' set, so control events raised while the form is set up run no queries. The shared TempBool and
' TempChart values decide how the temporary-save list is reloaded.
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports ixteVo.FarpointGrid
Imports pelnodexModCommon.modCommon
Imports Newtonsoft.Json
Imports System.Runtime.ExceptionServices
Imports WindowsApp.ModuleCallSpread
Imports System.Dynamic
Imports System.Net.Http
Imports Microsoft.Win32
Imports FarPoint.Win
Imports DevComponents.Editors
Imports pelnodexWonmu
Imports MySqlX.XDevAPI.Common

Partial Public Class FrmCallList
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Leaving the search box clears and hides it, so the next search starts from an empty box.
    ''' </summary>
    Private Sub txtSearchGubun_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchGubun.LostFocus
        If Not FormLoadChk Then Exit Sub
        txtSearchGubun.Text = ""
        txtSearchGubun.Visible = False
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, and each switch raises CheckedChanged on the button
    ''' losing the check and on the one gaining it; testing sender.Checked makes ListPHLoad run once
    ''' per switch, not twice.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged, RadioButton1.CheckedChanged
        If Not FormLoadChk Then Exit Sub
        If sender.Checked Then
            ListPHLoad()
        End If
    End Sub

    ''' <summary>
    ''' Reloads every list in turn: today's calls and their per-category counts, the customer list,
    ''' the temporary-save list and the chart-less call list.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sBtnRefresh.Click
        TodayCallLoad(False, "") '금일 콜
        GubunsCount()

        ListPHLoad() '고객리스트

        ' When TempBool is set, the temporary list is limited to TempChart and the temporary-save
        ' tab (index 2) is shown; otherwise the full list loads and the tab stays where it is.
        If TempBool = True Then
            TempListLoad(TempChart) '임시 저장 리스트
            XtraTab1.SelectedTabPageIndex = 2 '임시 저장 화면에서 등록 했을 경우, 임시 저장 탭으로 이동
        Else
            TempListLoad("")
        End If
        MIRegiListLoad()

        ' Clears the conversion inputs so a chart number from an earlier conversion is not reused
        ' by mistake.
        txtChart.Text = ""
        txtSuName.Text = ""
        txtTel.Text = ""
    End Sub

    Private Sub dtpPSYmd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpPSYmd.ValueChanged, dtpPEYmd.ValueChanged
        If Not FormLoadChk Then Exit Sub
        ListPHLoad()
    End Sub

    Private Sub cmbGubun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGubun.SelectedIndexChanged
        If Not FormLoadChk Then Exit Sub
        TodayCallLoad(False, "")
        GubunsCount()
    End Sub

    ''' <summary>
    ''' The summary grid's row index is used directly as the combo item index, so its rows must
    ''' follow the order of cmbGubun's items. Setting SelectedIndex raises
    ''' cmbGubun_SelectedIndexChanged, which reloads today's calls and counts.
    ''' </summary>
    Private Sub sprSum_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSum.CellClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If cmbGubun.Items.Count <= 0 Then Exit Sub

            cmbGubun.SelectedIndex = e.Row
        End If
    End Sub

    Private Sub sbtnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtnExcel.Click
        Dim sht As FarPoint.Win.Spread.SheetView
        Dim Grid As FarPoint.Win.Spread.FpSpread
        ' The selected tab picks the grid to export; any index other than 0, 1 or 2 falls back to
        ' sprCsList.
        Select Case XtraTab1.SelectedTabPageIndex
            Case 0
                sht = sprCsList.Sheets(0)
                Grid = sprCsList
            Case 1
                sht = sprPList.Sheets(0)
                Grid = sprPList
            Case 2
                sht = sprTempList.Sheets(0)
                Grid = sprTempList
            Case Else
                sht = sprCsList.Sheets(0)
                Grid = sprCsList
        End Select
        If sht.RowCount = 0 Then
            Msg("엑셀 저장 할 자료가 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim SFD As New SaveFileDialog
        ' The default file name is the word for call history, a space and today's date in
        ' yyyy-MM-dd form.
        SFD.FileName = "통화내역" & Space(1) & Format(Today, "yyyy-MM-dd")
        SFD.Title = "통화내역 Excel Download"
        SFD.Filter = "(*.xls)|*.xls|(*.csv)|*.csv|All files (*.*)|*.*"
        SFD.FilterIndex = 1
        SFD.RestoreDirectory = True

        If SFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Protection is turned off only for the save and then set to True again, whatever it
            ' was before.
            sht.Protect = False
            Grid.SaveExcel(SFD.FileName, FarPoint.Excel.ExcelSaveFlags.SaveBothCustomRowAndColumnHeaders)
            sht.Protect = True
            Popup("엑셀 저장 완료했습니다.", Me, 3000)
        End If
        SFD = Nothing
    End Sub

    Private Sub sbtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtnPrint.Click
        Dim sprTemp As FarPoint.Win.Spread.FpSpread

        ' Uses the same tab-to-grid mapping as the Excel export.
        Select Case XtraTab1.SelectedTabPageIndex
            Case 0
                sprTemp = sprCsList
            Case 1
                sprTemp = sprPList
            Case 2
                sprTemp = sprTempList
            Case Else
                sprTemp = sprCsList
        End Select

        sprTemp.SafePrint(sprTemp, 0)
    End Sub

    Private Sub tsmDelete_Click(sender As Object, e As EventArgs) Handles tsmDelete.Click
        If Msg("선택한 임시저장내역을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
        Dim sht = sprTempList.Sheets(0)
        ' Column 0's Tag holds the record's DataRow, and ca_auto is its key; if the Tag is not a
        ' DataRow, nothing is deleted, but the list is still reloaded below.
        If TypeOf sht.Cells(sht.ActiveRowIndex, 0).Tag Is DataRow Then
            DelCrmAdvice(CInt(CType(sht.Cells(sht.ActiveRowIndex, 0).Tag, DataRow)("ca_auto")))
        End If

        If TempBool = True Then
            TempListLoad(TempChart) '임시 저장 리스트
            XtraTab1.SelectedTabPageIndex = 2 '임시 저장 화면에서 등록 했을 경우, 임시 저장 탭으로 이동
        Else
            TempListLoad("")
        End If

        sht = Nothing
    End Sub

    ''' <summary>
    ''' Search terms apply only when Check is True and Str is not empty; otherwise the list shows
    ''' every row in the date range under the category and conversion filters.
    ''' </summary>
    Private Sub MIRegiListLoad(Optional Check As Boolean = False, Optional Str As String = "")
        Dim rsT As DataTable
        Dim sTmpGubun, sCheori As String
        Dim sbSQL As String
        Dim AData As DataRow
        Dim Gubun As String = ""
        Dim i As Integer
        Dim S_Date, E_Date As String
        S_Date = Format(dtpMSymd.Value, "yyyyMMdd")
        E_Date = Format(dtpMEymd.Value, "yyyyMMdd")

        i = 0

        ' The grid is emptied before the range check and the query, so an invalid range or an
        ' empty result leaves it with no rows.
        sprMiList.Sheets(0).RowCount = 0

        ' An end date one day before the start gives Days = -1 and stops here; the same start and
        ' end date gives 0 and loads that single day.
        Dim result As TimeSpan = dtpMEymd.Value - dtpMSymd.Value

        If result.Days < 0 Then
            Msg("시작일자와 종료일자 기간이 맞지 않습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
            dtpMSymd.Focus()
            Exit Sub
        End If

        ' ca_ymd is compared as yyyyMMdd text, which sorts in date order because the width is
        ' fixed. Rows flagged as temporary saves or with ca_dc set are left out.
        sbSQL = "
           SELECT * FROM crmadvice 
           WHERE ca_ymd >= '" & S_Date & "' 
           AND ca_ymd <= '" & E_Date & "' 
           AND ca_tempsave = '0' 
           AND ca_dc = '0' "

        ' The first character of the combo text is the category code, and a code of "0" means no
        ' category filter.
        If cmbGubun.Items.Count > 1 AndAlso (Strings.Left(cmbGubun.Text, 1) <> "0") AndAlso cmbGubun.SelectedIndex > -1 Then
            sbSQL = sbSQL & " 
           AND ca_gubun = '" & Strings.Left(cmbGubun.Text, 1) & "' "
        End If

        ' Checked shows rows already given a chart number by conversion; unchecked shows only rows
        ' with no chart number and no conversion flag.
        If chkConvGubun.Checked = True Then
            sbSQL = sbSQL & " AND ca_conv = '1' AND ca_chart <> '' "
        Else
            sbSQL = sbSQL & " AND ca_conv <> '1' AND ca_chart = '' "
        End If

        If Check = True And Str <> "" Then
            Dim sLike As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Str)

            ' Cases 1 and 2 turn the typed word into a stored code and add no filter when no code
            ' matches; every other case is a substring match on the escaped term.
            Select Case txtMiSearchGubun.Tag
                Case "1" '구분
                    sTmpGubun = GubunRead("", Str)
                    If sTmpGubun <> "" Then sbSQL = sbSQL & " AND ca_gubun = '" & sTmpGubun & "' "
                Case "2" '처리
                    sCheori = ""
                    Select Case Str
                        Case "문의"
                            sCheori = "1"
                        Case "미처리"
                            sCheori = "2"
                        ' Both words map to code 3, and code 3 is read back below as "보류".
                        Case "보완", "보류"
                            sCheori = "3"
                        Case "완료"
                            sCheori = "4"
                        Case "처리불가"
                            sCheori = "5"
                    End Select
                    If sCheori <> "" Then sbSQL = sbSQL & " AND ca_cheori = '" & sCheori & "' "
                Case "3" '차트번호
                    sbSQL = sbSQL & " AND ca_chart LIKE '%" & sLike & "%' "
                Case "4" '고객명
                    sbSQL = sbSQL & " AND ca_name LIKE '%" & sLike & "%' "
                Case "5" '작성자
                    sbSQL = sbSQL & " AND ca_adduser LIKE '%" & sLike & "%' "
                Case "6" '전화번호
                    sbSQL = sbSQL & " AND ca_tel LIKE '%" & sLike & "%' "
                Case "7" '통화내용
                    sbSQL = sbSQL & " AND ca_memo LIKE '%" & sLike & "%' "
                Case "8" '보호자
                    sbSQL = sbSQL & " AND ca_bohoja LIKE '%" & sLike & "%' "
                Case "9" '관계
                    sbSQL = sbSQL & " AND ca_kwange LIKE '%" & sLike & "%' "
                Case "10" '시작시간
                    sbSQL = sbSQL & " AND ca_stime LIKE '%" & sLike & "%' "
                Case "11" '종료시간
                    sbSQL = sbSQL & " AND ca_etime LIKE '%" & sLike & "%' "
                Case "12" '내선번호
                    sbSQL = sbSQL & " AND ca_callcode LIKE '%" & sLike & "%' "
                Case "13" 'AUTO
                    sbSQL = sbSQL & " AND ca_auto LIKE '%" & sLike & "%' "
            End Select
        End If

        ' Sorting by date, start time and then ca_auto puts the newest record last, which is where
        ' the active cell is placed.
        sbSQL = sbSQL & " ORDER BY ca_ymd ASC, ca_stime ASC, ca_auto ASC "
        rsT = My_SELECT(myCon, sbSQL, WSREC.DBDir)
        ' On an empty result the grid stays at zero rows from the clearing above.
        If rsT.Rows.Count = 0 Then
            rsT.Dispose()
            Exit Sub
        End If

        sprMiList.SuspendLayout()

        With sprMiList.Sheets(0)
            .RowCount = 0
            .RowCount = rsT.Rows.Count

            i = 0
            For Each AData In rsT.Rows
                Gubun = Strings.Left(AData("ca_gubun"), 1)

                Select Case Trim(AData("ca_cheori") & "")
                    Case "1"
                        sCheori = "문의"
                    Case "2"
                        sCheori = "미처리"
                    Case "3"
                        sCheori = "보류"
                    Case "4"
                        sCheori = "완료"
                    Case "5"
                        sCheori = "처리불가"
                    Case Else
                        sCheori = ""
                End Select

                ' The whole DataRow is kept on column 1's Tag so the record's other fields stay
                ' with the row.
                .Cells(i, 1).Tag = AData

                If Trim(AData("ca_ymd")) <> "" Then '조회일자
                    ' Val turns the 8-digit string into a number, and the "0000-00-00" format puts
                    ' hyphens between year, month and day.
                    .Cells(i, .Columns("일자").Index).Value = Format(Val(Trim(AData("ca_ymd"))), "0000-00-00")
                End If

                .Cells(i, .Columns("구분").Index).Value = GubunRead(Gubun, "") '구분
                .Cells(i, .Columns("처리").Index).Value = sCheori '처리
                .Cells(i, .Columns("차트번호").Index).Value = Trim(AData("ca_chart") & "") '차트번호
                .Cells(i, .Columns("고객명").Index).Value = Trim(AData("ca_name") & "") '고객명
                .Cells(i, .Columns("작성자").Index).Value = Trim(AData("ca_adduser") & "") '작성자
                .Cells(i, .Columns("전화번호").Index).Value = MakeHypen(Num(AData("ca_tel") & "")) '전화번호
                .Cells(i, .Columns("통화내용").Index).Value = Trim(AData("ca_memo") & "") '통화내용
                .Cells(i, .Columns("보호자").Index).Value = Trim(AData("ca_bohoja") & "") '보호자
                .Cells(i, .Columns("관계").Index).Value = Trim(AData("ca_kwange") & "") '관계
                ' Val drops leading zeros and the format adds them back, so a stored 93005 is
                ' shown as 09:30:05.
                .Cells(i, .Columns("시작시간").Index).Value = If(AData("ca_stime") <> "", Format(Val(Trim(AData("ca_stime"))), "00:00:00"), "") '시작시간
                .Cells(i, .Columns("종료시간").Index).Value = If(AData("ca_etime") <> "", Format(Val(Trim(AData("ca_etime"))), "00:00:00"), "") '종료시간
                .Cells(i, .Columns("내선번호").Index).Value = Trim(AData("ca_callcode") & "") '내선번호
                .Cells(i, .Columns("AUTO").Index).Value = Trim(AData("ca_auto") & "") 'Auto
                ' Each row's height is fitted to its content so long call notes show in full.
                .Rows(i).Height = .GetPreferredRowHeight(i, True, True)

                i = i + 1
            Next

            ' The newest record becomes active, and ShowCell below scrolls the grid so it is in
            ' view.
            .SetActiveCell(.RowCount - 1, .Columns("일자").Index)
        End With

        sprMiList.ShowCell(0, 0, sprMiList.Sheets(0).RowCount - 1, 0, VerticalPosition.Center, HorizontalPosition.Nearest)
        sprMiList.ResumeLayout()

        rsT.Dispose()
    End Sub

    Private Sub dtpMSymd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpMSymd.ValueChanged, dtpMEymd.ValueChanged
        If Not FormLoadChk Then Exit Sub
        MIRegiListLoad()
    End Sub

    Private Sub txtMiSearchGubun_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMiSearchGubun.KeyDown
        If Not FormLoadChk Then Exit Sub
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If txtMiSearchGubun.Text <> "" Then
                ' Colons and hyphens are stripped so typed times such as 09:30 or hyphenated phone
                ' numbers match the digit-only values stored in the table.
                Dim rpx = Replace(Replace(txtMiSearchGubun.Text, ":", ""), "-", "")
                MIRegiListLoad(True, rpx)
            Else
                MIRegiListLoad()
            End If

            txtMiSearchGubun.Text = ""
            txtMiSearchGubun.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns True when at least one wj row has exactly this chart number; sbtnConv_Click passes
    ''' the 8-digit padded form.
    ''' </summary>
    Private Function ChartNumCheck(Chart As String) As Boolean
        Dim Ret As Boolean
        Dim Sql As String
        Dim Rs As DataTable
        Sql = "
          SELECT wj_chart FROM wj WHERE wj_chart = '" & Chart & "' "
        Rs = My_SELECT(myCon, Sql, WSREC.DBDir)
        If Rs.Rows.Count > 0 Then '차트번호 존재
            Ret = True
        Else '존재 하지않음
            Ret = False
        End If
        Rs.Dispose()

        Return Ret
    End Function

    Private Sub txtChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChart.KeyDown
        If e.KeyCode = Keys.Enter Then

            Dim Chart As String = Trim(txtChart.Text & "")
            If Chart = "" Then Exit Sub
            If IsNumeric(Chart) = False Then Exit Sub
            ' Only numeric entries shorter than 8 characters are padded, so "123" becomes
            ' "00000123"; anything else is left as typed.
            If Chart.Length >= 8 Then Exit Sub
            txtChart.Text = Format(Val(Chart), "00000000")

            ' The caret is moved to the end so further typing appends.
            If txtChart.Text.Length > 0 Then txtChart.SelectionStart = txtChart.Text.Length
        End If
    End Sub

    ''' <summary>
    ''' Conversion requires a chart number that exists in wj and at least one checked row. The name
    ''' is taken from txtSuName as it stands, even when empty.
    ''' </summary>
    Private Sub sbtnConv_Click(sender As Object, e As EventArgs) Handles sbtnConv.Click
        Dim Name As String = Trim(txtSuName.Text & "")
        Dim Chart As String = Trim(txtChart.Text & "")
        Dim Auto As Integer = 0
        Dim Tel As String = ""

        If Chart = "" Then
            Msg("변환할 차트번호를 입력해주세요.", MessageBoxButtons.OK, 1, "")
            txtChart.Focus()
            Exit Sub
        End If

        ' Val of non-numeric text is 0, so such input becomes "00000000" and must then pass
        ' ChartNumCheck.
        Chart = Format(Val(Chart), "00000000")

        If ChartNumCheck(Chart) = False Then
            Msg("등록되지않은 차트번호입니다. 차트번호를 확인해주세요.", MessageBoxButtons.OK, 1, "")
            txtChart.Focus()
            Exit Sub
        End If

        Dim nCnt As Integer = 0
        With sprMiList.Sheets(0)
            For i As Integer = 0 To .Rows.Count - 1
                ' Column 0 holds the row's conversion checkbox.
                If .Cells(i, 0).Value = True Then
                    nCnt += 1
                End If
            Next

            If nCnt = 0 Then
                Msg("변환할 통화내용을 체크해주세요.", MessageBoxButtons.OK, 1, "")
                sprMiList.Focus()
                Exit Sub
            End If

            ' Any answer other than No goes ahead with the conversion.
            If Msg(Chart & " 차트번호로 통화내용을 변환하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.No Then
                For i As Integer = 0 To .Rows.Count - 1
                    If .Cells(i, 0).Value <> False Then
                        ' The key comes from the visible AUTO column; rows whose value reads as 0
                        ' are skipped.
                        Auto = Val(.Cells(i, .Columns("AUTO").Index).Value)
                        Tel = Trim(.Cells(i, .Columns("전화번호").Index).Value & "")
                        If Auto > 0 Then
                            ' The phone number is passed as displayed, with hyphens, and
                            ' AdviceConv strips them before use.
                            AdviceConv(Chart, Name, Auto, Tel)
                        End If
                    End If
                Next

                Popup("통화내용의 차트번호 변환이 완료되었습니다.", Me, 3000)
                ' After reloading, converted rows drop out of the list when the conversion
                ' checkbox is unchecked.
                MIRegiListLoad()
                Exit Sub
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the chart number and name to one crmadvice record and sets its conversion flag, then
    ''' gives the same chart to crmtel entries for that phone number that have none yet.
    ''' </summary>
    Private Sub AdviceConv(ByVal Chart As String, ByVal Name As String, ByVal Auto As Integer, ByVal Tel As String)
        Dim Sql As String
        Tel = Replace(Tel, "-", "")
        Dim sName As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Name)
        Dim sTel As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Tel)

        Sql = "
          UPDATE crmadvice SET ca_chart = '" & Chart & "', ca_name = '" & sName & "', ca_conv = '1' WHERE ca_auto = " & Auto & " "
        My_EXECUTE(myCon, Sql, WSREC.DBDir)

        ' With no phone number the crmtel update is skipped, so entries are never matched on an
        ' empty number.
        If Tel <> "" Then
            Sql = "
              UPDATE crmtel SET ct_chart = '" & Chart & "', ct_name = '" & sName & "' WHERE ct_tel = '" & sTel & "' AND ct_chart = '' "
            My_EXECUTE(myCon, Sql, WSREC.DBDir)
        End If
    End Sub

    Private Sub sbtnSearch_Click(sender As Object, e As EventArgs) Handles sbtnTelSearch.Click
        If txtTel.Text = "" Then
            MIRegiListLoad()
            Exit Sub
        End If

        Dim TempVar = Replace(Replace(txtTel.Text, ":", ""), "-", "")

        ' Code 6 selects the ca_tel filter in MIRegiListLoad; the Tag keeps this value for later
        ' searches from the search box.
        txtMiSearchGubun.Tag = 6
        MIRegiListLoad(True, TempVar)
    End Sub

    Private Sub txtTel_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTel.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtTel.Text = "" Then
                MIRegiListLoad()
                Exit Sub
            End If

            Dim TempVar = Replace(Replace(txtTel.Text, ":", ""), "-", "")

            txtMiSearchGubun.Tag = 6
            MIRegiListLoad(True, TempVar)
        End If
    End Sub

    Private Sub txtChart_Click(sender As Object, e As EventArgs) Handles txtChart.Click
        Dim Chart = Trim(txtChart.Text & "")
        ' The patient search opens on click only when the chart box is empty, so clicking to edit
        ' an entered number does not open it.
        If Chart <> "" Then Exit Sub
        InJukSeek()
    End Sub

    Private Sub sbtnChartSearch_Click(sender As Object, e As EventArgs) Handles sbtnChartSearch.Click
        InJukSeek()
    End Sub

    Private Sub InJukSeek()
        Dim objSeek As Object
        ' The object from DllReflection is late-bound; PatientSearch returns the picked patient,
        ' whose Chart and SuName are read through ?. so a Nothing result yields empty strings.
        objSeek = DllReflection("cspSeek.dll", "clsSeek")
        objSeek = objSeek.PatientSearch("")

        Dim Chart As String = Trim(objSeek?.Chart & "")
        Dim Name As String = Trim(objSeek?.SuName & "")

        ' Only non-empty values replace what is in the boxes, so cancelling the search keeps the
        ' current entries.
        If Chart <> "" Then
            txtChart.Text = Chart
        End If
        If Name <> "" Then
            txtSuName.Text = Name
        End If

        If txtChart.Text.Length > 0 Then txtChart.SelectionStart = txtChart.Text.Length
    End Sub

    ''' <summary>
    ''' This handler has no FormLoadChk guard, so a change made to the checkbox while the form is
    ''' being set up also runs a query.
    ''' </summary>
    Private Sub chkConvGubun_CheckedChanged(sender As Object, e As EventArgs) Handles chkConvGubun.CheckedChanged
        MIRegiListLoad()
    End Sub

    Private Sub LbDCSServer_Click(sender As Object, e As EventArgs) Handles LbDCSServer.Click

        ' The DCS window opens only when both the IP and the port are configured; each click
        ' creates and shows a new non-modal FrmDCS.
        If ModCRM.AR.IP = "" Then
            Msg("U+의 IP설정을 확인해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If ModCRM.AR.PORT = "" Then
            Msg("U+의 PORT 설정을 확인해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim Fr As New FrmDCS
        Fr.Show()
    End Sub

    Private Sub XtraTab1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTab1.SelectedPageChanged

        If Not FormLoadChk Then Exit Sub
    End Sub
End Class
