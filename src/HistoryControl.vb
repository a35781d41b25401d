' Lists rows of the crmadvice table in the spr과거력 grid, for either a chart number or a phone
' number, limited to the date range in Symd and Eymd. CallLoad builds the query, fills one grid
' row per record and stores each record's DataRow in the Tag of that row's first cell. A
' double-click passes that row on through the CellDoubleClick event. Right-clicking a column
' header opens a search box over that column, and pressing Enter in it reloads with a filter. The
' Delete key or the context menu removes the active record and reloads with the arguments CallLoad
' saved.
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Public Class HistoryControl
    ''' <summary>
    ''' Index of the first visible column after horizontal scrolling, taken from LeftChange and used
    ''' to place the search box.
    ''' </summary>
    Private newLeftSprLeft As Integer
    ''' <summary>
    ''' Together with searchTel and tempGubun, this keeps the last CallLoad arguments so that a
    ''' search or a delete can reload the same set of records.
    ''' </summary>
    Private chart As String '차트번호
    Private searchTel As String
    Private tempGubun As Boolean

    Private FormLoadChk As Boolean = False
    ''' <summary>
    ''' Carries the DataRow stored in the Tag of the first cell of the row that was double-clicked.
    ''' </summary>
    Public Event CellDoubleClick(dr As DataRow)

    ''' <summary>
    ''' Symd and Eymd are inclusive bounds compared against ca_ymd as text and put straight into the
    ''' query, so they must be set before CallLoad.
    ''' </summary>
    Friend Symd As String
    Friend Eymd As String

    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.spr과거력.Sheets(0).RowCount = 0
    End Sub

    Private Sub HistoryControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub

    ''' <summary>
    ''' A non-empty chart takes precedence and the phone number is then ignored. searchTel is saved
    ''' as it was passed, before Num is applied to it.
    ''' </summary>
    Public Sub CallLoad(chart As String, Optional SearchStr As String = "", Optional SearchTel As String = "", Optional TempGubun As Boolean = False)
        Me.chart = chart
        Me.searchTel = SearchTel
        Me.tempGubun = TempGubun
        Dim SpdData As DataTable
        Dim strQuery As String
        Dim i As Integer = 0

        If SearchTel <> "" Then
            SearchTel = Num(SearchTel)
        End If

        ' With both chart and phone number empty, the query matches ca_tel = ''. Only records with
        ' ca_dc '0' are listed.
        If chart <> "" Then
            strQuery = String.Format(" SELECT * FROM crmadvice WHERE ca_chart = '{0}' AND ca_dc = '0' ", MySqlHelper.EscapeString(chart))
        Else
            strQuery = String.Format(" SELECT * FROM crmadvice WHERE ca_tel = '{0}' AND ca_dc = '0' ", MySqlHelper.EscapeString(SearchTel & ""))
        End If

        ' Temp-saved and regular records are never listed together.
        If TempGubun = True Then
            strQuery += " AND ca_tempsave = '1' "
        Else
            strQuery += " AND ca_tempsave = '0' "
        End If

        ' The filter column comes from TxtPastSearch.Tag, which CellClick sets to the index of the
        ' right-clicked column.
        If SearchStr <> "" Then
            Select Case TxtPastSearch.Tag

                Case "1"
                    ' Here GubunRead turns the typed text into a code. The row loop below calls it
                    ' the other way round. An empty result adds no filter.
                    Dim strGubun As String = GubunRead("", SearchStr)

                    If strGubun <> "" Then
                        strQuery += String.Format(" AND ca_gubun = '{0}' ", strGubun)
                    End If

                Case "2"
                    ' Maps a status word to its code, for example "완료" to ca_cheori '4'. Any other
                    ' word adds no filter.
                    Dim strCheori As String = ""

                    Select Case SearchStr
                        Case "문의"
                            strCheori = "1"

                        Case "미처리"
                            strCheori = "2"

                        Case "보류"
                            strCheori = "3"

                        Case "완료"
                            strCheori = "4"

                        Case "처리불가"
                            strCheori = "5"
                    End Select

                    If strCheori <> "" Then
                        strQuery += String.Format(" AND ca_cheori = '{0}' ", strCheori)
                    End If

                ' The remaining cases do partial matches. The text arrives without ':' and '-', so
                ' typing "10:30" matches a stored "1030".
                Case "3"
                    strQuery += String.Format(" AND ca_chart LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))

                Case "4"
                    strQuery += String.Format(" AND ca_name LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))

                Case "5"
                    strQuery += String.Format(" AND ca_adduser LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))

                Case "6"
                    strQuery += String.Format(" AND ca_tel LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))

                Case "7"
                    strQuery += String.Format(" AND ca_memo LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))

                Case "8"
                    strQuery += String.Format(" AND ca_bohoja LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))

                Case "9"
                    strQuery += String.Format(" AND ca_kwange LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))

                Case "10"
                    strQuery += String.Format(" AND ca_stime LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))

                Case "11"
                    strQuery += String.Format(" AND ca_etime LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))

                Case "12"
                    strQuery += String.Format(" AND ca_callcode LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))

                Case "13"
                    strQuery += String.Format(" AND ca_auto LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))
            End Select
        End If

        ' Newest records come first, ordered by ca_auto descending.
        strQuery += String.Format(vbNewLine + "AND ca_ymd >= '{0}' AND ca_ymd <= '{1}' " + vbNewLine + "ORDER BY ca_auto DESC ", Symd, Eymd)

        SpdData = My_SELECT(myCon, strQuery, WSREC.DBDir)

        ' With no matches, the grid is emptied rather than left showing the previous results.
        If SpdData.Rows.Count = 0 Then
            SpdData.Dispose()
            Me.spr과거력.Sheets(0).RowCount = 0
            Exit Sub
        End If

        With Me.spr과거력.Sheets(0)
            Me.spr과거력.SuspendLayout()

            ' Rows are sized once up front. Then i advances with each DataRow, so grid rows follow
            ' the query order.
            .RowCount = SpdData.Rows.Count

            For Each dRow As DataRow In SpdData.Rows
                Dim gubun As String = Trim(dRow("ca_gubun") & "")
                Dim cheori As String = Trim(dRow("ca_cheori") & "")
                Dim cheoriName As String = ""

                ' Reverses the status mapping used by the search filter in case "2".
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

                '----- 새로운 문의 창
                .Cells(i, 0).Tag = dRow

                ' Digits are formatted with a dash mask, for example 12345678 becomes
                ' "1234-56-78".
                If Trim(dRow("ca_ymd")) <> "" Then
                    .Cells(i, .Columns("일자").Index).Value = Format(Val(Trim(dRow("ca_ymd"))), "0000-00-00")
                End If

                .Cells(i, .Columns("구분").Index).Value = GubunRead(gubun, "")
                .Cells(i, .Columns("처리").Index).Value = cheoriName
                .Cells(i, .Columns("차트번호").Index).Value = Trim(dRow("ca_chart") & "")
                .Cells(i, .Columns("고객명").Index).Value = Trim(dRow("ca_name") & "")
                .Cells(i, .Columns("작성자").Index).Value = Trim(dRow("ca_adduser") & "")
                .Cells(i, .Columns("전화번호").Index).Value = MakeHypen(Num(dRow("ca_tel") & ""))
                .Cells(i, .Columns("통화내용").Index).Value = Trim(dRow("ca_memo") & "")
                .Cells(i, .Columns("보호자").Index).Value = Trim(dRow("ca_bohoja") & "")
                .Cells(i, .Columns("관계").Index).Value = Trim(dRow("ca_kwange") & "")
                ' A value such as "093015" goes through Val to 93015 and is formatted as
                ' "09:30:15".
                .Cells(i, .Columns("시작시간").Index).Value = If(dRow("ca_stime") <> "", Format(Val(Trim(dRow("ca_stime"))), "00:00:00"), "")
                .Cells(i, .Columns("종료시간").Index).Value = If(dRow("ca_etime") <> "", Format(Val(Trim(dRow("ca_etime"))), "00:00:00"), "")
                .Cells(i, .Columns("AUTO").Index).Value = Trim(dRow("ca_auto") & "")

                ' Bands rows by date. The colour switches between white and light grey each time
                ' the 일자 text differs from the row above, so rows with the same date share a
                ' colour.
                If i = 0 Then
                    .Rows(i).BackColor = Color.FromArgb(255, 255, 255)
                ElseIf .Cells(i - 1, .Columns("일자").Index).Value <> .Cells(i, .Columns("일자").Index).Value Then
                    If .Rows(i - 1).BackColor = Color.FromArgb(255, 255, 255) Then
                        .Rows(i).BackColor = Color.FromArgb(241, 241, 241)
                    Else
                        .Rows(i).BackColor = Color.FromArgb(255, 255, 255)
                    End If
                Else
                    .Rows(i).BackColor = .Rows(i - 1).BackColor
                End If
                ' Fits the height to the cell contents so multi-line 통화내용 text is shown in full.
                .Rows(i).Height = .GetPreferredRowHeight(i, True, True)

                i += 1
            Next
            Me.spr과거력.ResumeLayout()
        End With

        SpdData.Dispose()
    End Sub

    ''' <summary>
    ''' Only empties the grid. The saved chart, phone number and flag are kept for later reloads.
    ''' </summary>
    Public Sub Clear()
        Me.spr과거력.Sheets(0).RowCount = 0
    End Sub

    Private Sub spr과거력_KeyDown(sender As Object, e As KeyEventArgs) Handles spr과거력.KeyDown
        If e.KeyCode = Keys.Delete Then
            AdviceDelete()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing on an empty grid or when the user answers No. Otherwise it deletes the record
    ''' in the active row by its ca_auto value.
    ''' </summary>
    Private Sub AdviceDelete()
        With Me.spr과거력.Sheets(0)
            If .RowCount = 0 Then
                Exit Sub
            End If

            If Msg("선택한 과거내역을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                Exit Sub
            End If

            ' Converts the AUTO cell text of the active row to the numeric key.
            Dim intAuto As Integer = .Cells(.ActiveRowIndex, .Columns("AUTO").Index).Value

            Dim strQueryC As String = String.Format(" DELETE FROM crmadvice WHERE ca_auto = {0} ", intAuto)

            My_EXECUTE(myCon, strQueryC, WSREC.DBDir)

            Popup("과거내역이 삭제되었습니다.", Me, 3000)

            ' Reloading with the loaded chart, number and temp-saved flag drops any active search
            ' filter.
            CallLoad(chart, "", searchTel, tempGubun)
        End With
    End Sub

    Private Sub tsmDelete_Click(sender As Object, e As EventArgs) Handles tsmDelete.Click
        AdviceDelete()
    End Sub


    ''' <summary>
    ''' Enter with empty text reloads without a filter. In both cases the box is hidden afterwards.
    ''' </summary>
    Private Sub TxtPastSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtPastSearch.KeyDown
        If e.KeyCode = Keys.Enter Then

            If TxtPastSearch.Text <> "" Then
                ' Removing ':' and '-' lets formatted times, dates and phone numbers match the
                ' plain digits stored in the table.
                Dim SearchStr As String = Replace(Replace(TxtPastSearch.Text, ":", ""), "-", "")
                ' The search keeps the loaded chart, number and temp-saved flag.
                CallLoad(chart, SearchStr, searchTel, tempGubun)
            Else
                CallLoad(chart, "", searchTel, tempGubun)
            End If

            TxtPastSearch.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box throws away whatever was typed, so no search runs.
    ''' </summary>
    Private Sub TxtPastSearch_LostFocus(sender As Object, e As EventArgs) Handles TxtPastSearch.LostFocus
        TxtPastSearch.Text = ""
        TxtPastSearch.Visible = False
    End Sub

    ''' <summary>
    ''' The search box is hidden because scrolling would leave it over the wrong column.
    ''' </summary>
    Private Sub spr과거력_LeftChange(sender As Object, e As LeftChangeEventArgs) Handles spr과거력.LeftChange
        Me.newLeftSprLeft = e.NewLeft
        TxtPastSearch.Visible = False
    End Sub

    ''' <summary>
    ''' Right-clicking a data cell selects it and opens the context menu. Right-clicking a header
    ''' other than column 0 opens the search box over that column.
    ''' </summary>
    Private Sub spr과거력_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr과거력.CellClick
        With Me.spr과거력.Sheets(0)
            If e.ColumnHeader = False Then
                If e.Button = MouseButtons.Right Then
                    SetActiveCell_RClick(sender, e)
                    CmsMenu.Show(Cursor.Position)
                End If
            Else
                If e.ColumnHeader = True AndAlso e.Button = MouseButtons.Right AndAlso e.Column > 0 Then
                    SetActiveCell_RClick(sender, e)

                    Dim width As Integer = 0

                    TxtPastSearch.Text = ""
                    TxtPastSearch.Visible = True
                    TxtPastSearch.BringToFront()
                    TxtPastSearch.Select()
                    TxtPastSearch.Tag = .Columns(e.Column).Index
                    TxtPastSearch.Width = .Columns(e.Column).Width

                    ' The x offset is the sum of the visible column widths from the first
                    ' scrolled-in column up to the clicked one, plus the row header and the grid's
                    ' left edge. For example, with newLeft 2, column 4 clicked, visible widths 80
                    ' and 60, a 40 header and a left of 10, the offset is 190.
                    For i As Integer = Me.newLeftSprLeft To e.Column - 1
                        If .Columns(i).Visible Then
                            width += .Columns(i).Width
                        End If
                    Next

                    Dim rowHeadr As Integer = 0

                    If .RowHeader.Visible Then
                        Dim col As Column
                        For Each col In .RowHeader.Columns
                            rowHeadr += col.Width
                        Next
                    End If
                    width += Me.spr과거력.Left + rowHeadr
                    TxtPastSearch.Location = New Point(width, TxtPastSearch.Location.Y)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Only left double-clicks on data cells count, and only when the stored Tag is a DataRow.
    ''' </summary>
    Private Sub spr과거력_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr과거력.CellDoubleClick
        With Me.spr과거력.Sheets(0)

            If e.ColumnHeader = False And e.Button = MouseButtons.Left Then
                Dim obj As Object = .Cells(e.Row, 0).Tag

                If TypeOf obj Is DataRow Then
                    RaiseEvent CellDoubleClick(obj)
                End If
            End If
        End With
    End Sub
End Class
