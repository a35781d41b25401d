' Shows call-consultation records in spreadsheet grids, mainly those saved temporarily in
' crmadvice. Load sets every date picker to today, except the month range, then fills the category
' combo and the other lists. Only after that does it load the temporary list, filtered to
' TempChart when TempBool is set. TempListLoad queries the temporary, non-deleted rows and turns
' each coded column into display text, one grid row per record.
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread.CellType
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports pelnodexModCommon
Imports FarPoint.Win.Spread

Imports GrapeCity.Spreadsheet
Imports GrapeCity.Spreadsheet.Data
Imports GrapeCity.Documents.Excel

Partial Public Class FrmCallList
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents dtpMSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpMEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sbtnConv As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtChart As TextBox
    Friend WithEvents sbtnTelSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTel As TextBox
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkConvGubun As CheckBox
    Friend WithEvents txtSuName As TextBox
    Friend WithEvents sbtnChartSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmsRecode As ContextMenuStrip
    Friend WithEvents tsmRecodeDelete As ToolStripMenuItem

    ''' <summary>
    ''' Declared WithEvents so that events raised by the owning form can be handled here.
    ''' </summary>
    Private WithEvents mainForm As FrmCallManagement

    ''' <summary>
    ''' The designer controls must be built before the owning form reference is kept.
    ''' </summary>
    Public Sub New(ByVal frmCallManagement As FrmCallManagement)
        InitializeComponent()
        '전달인자
        Me.mainForm = frmCallManagement
    End Sub
    ''' <summary>
    ''' Set by the caller before the form is shown: TempBool with TempChart opens the temporary list
    ''' filtered to that chart and switches to its tab.
    ''' </summary>
    Friend TempBool As Boolean = False
    Friend TempChart As String
    ''' <summary>
    ''' When this holds "LG", Load reveals the server label and the extension-number column.
    ''' </summary>
    Friend TongsinStr As String
    ''' <summary>
    ''' Stays False during Load and becomes True only after every list has loaded.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    Private Sub FrmCallList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ModCRM.SpreadSetCursor(Me)
        dtpSymd.Value = Date.Now
        dtpEYmd.Value = Date.Now
        dtpPSYmd.Value = Date.Now
        dtpPEYmd.Value = Date.Now
        dtpTSymd.Value = Date.Now
        dtpTEymd.Value = Date.Now
        ' The month range defaults to one month back through today.
        dtpMSymd.Value = Date.Now.AddMonths(-1)
        dtpMEymd.Value = Date.Now

        If TongsinStr = "LG" Then
            LbDCSServer.Visible = True
            sprCsList.Sheets(0).Columns("내선번호").Visible = True
        End If

        ModCRM.LoadGubun(cmbGubun)
        TodayCallLoad(False, "")
        MIRegiListLoad(False, "")
        GubunsCount()
        ModCRM.LoadKTRecodeSet(sprPList)
        ListPHLoad()
        ' The temporary list loads last, after all other lists, and the tab switch to index 2
        ' happens only on the filtered path.
        If TempBool Then
            Call TempListLoad(TempChart)
            XtraTab1.SelectedTabPageIndex = 2
        Else
            Call TempListLoad("")
        End If

        FormLoadChk = True
    End Sub

    Public Sub TempListLoad(Optional ByVal TempChart As String = "")
        Dim Gubun As String = ""
        Dim row As Integer = 0
        Dim SelSQL As String
        Dim DR As DataRow
        Dim DT As DataTable

        With sprTempList.Sheets(0)
            .RowCount = 0
            ' The check uses the dtpSymd/dtpEYmd pickers. A start two days after the end gives
            ' Days = -2, which shows the message and exits with the grid already emptied.
            Dim TimeSum As TimeSpan = dtpEYmd.Value - dtpSymd.Value
            If TimeSum.Days < 0 Then
                Msg("시작일자와 종료일자 기간이 맞지 않습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
                dtpSymd.Focus()
                Exit Sub
            End If

            SelSQL = "
  SELECT * FROM crmadvice 
  WHERE ca_tempsave = '1' 
  AND ca_dc = '0' "

            ' Backslashes and single quotes are doubled before the chart value is placed in the
            ' SQL text, so O'Neil becomes O''Neil.
            If TempChart <> "" Then
                SelSQL += String.Format("
  AND ca_chart = '{0}' ", TempChart.Replace("\", "\\").Replace("'", "''"))
            End If

            ' Rows come oldest first, with ca_auto breaking ties between rows that share a date
            ' and start time.
            SelSQL += " ORDER BY ca_ymd ASC, ca_stime ASC, ca_auto ASC "

            DT = My_SELECT(myCon, SelSQL, WSREC.DBDir)
            ' An empty result leaves the grid at zero rows, and SetActiveCell is never reached
            ' with RowCount - 1 = -1.
            If DT.Rows.Count = 0 Then
                DT.Dispose()
                Exit Sub
            End If

            ' Layout stays suspended while every row is written and is resumed once after the
            ' loop.
            sprTempList.SuspendLayout()

            With sprTempList.Sheets(0)
                .RowCount = 0
                .RowCount = DT.Rows.Count
                row = 0
                For Each DR In DT.Rows
                    '진료구분
                    Gubun = Strings.Left(DR("ca_gubun"), 1)
                    '처리상태
                    Dim ChuriStr As String
                    ' The status codes 1 to 5 map to fixed labels; any other value, blank
                    ' included, shows as empty text.
                    Select Case Trim(DR("ca_cheori") & "")
                        Case "1"
                            ChuriStr = "문의"
                        Case "2"
                            ChuriStr = "미처리"
                        Case "3"
                            ChuriStr = "보류"
                        Case "4"
                            ChuriStr = "완료"
                        Case "5"
                            ChuriStr = "처리불가"
                        Case Else
                            ChuriStr = ""
                    End Select

                    ' The whole DataRow is kept in the first cell's Tag so later actions can reach
                    ' every column of the record.
                    .Cells(row, 0).Tag = DR
                    ' An eight-digit value is grouped 4-2-2 with dashes, and a blank value leaves
                    ' the cell empty.
                    If Trim(DR("ca_ymd")) <> "" Then .Cells(row, .Columns("일자").Index).Value = Format(Val(Trim(DR("ca_ymd"))), "0000-00-00")
                    .Cells(row, .Columns("구분").Index).Value = ModCRM.GubunRead(Gubun, "")
                    .Cells(row, .Columns("처리").Index).Value = ChuriStr
                    .Cells(row, .Columns("차트번호").Index).Value = Trim(DR("ca_chart") & "")
                    .Cells(row, .Columns("고객명").Index).Value = Trim(DR("ca_name") & "")
                    .Cells(row, .Columns("작성자").Index).Value = Trim(DR("ca_adduser") & "")
                    .Cells(row, .Columns("전화번호").Index).Value = ModCRM.MakeHypen(ModCRM.Num(DR("ca_tel") & ""))
                    .Cells(row, .Columns("통화내용").Index).Value = Trim(DR("ca_memo") & "")
                    .Cells(row, .Columns("보호자").Index).Value = Trim(DR("ca_bohoja") & "")
                    .Cells(row, .Columns("관계").Index).Value = Trim(DR("ca_kwange") & "")
                    ' A start time of "093005" becomes 93005 through Val and is then formatted as
                    ' "09:30:05". Leading zeros lost by Val come back from the mask.
                    .Cells(row, .Columns("시작시간").Index).Value = If(DR("ca_stime") <> "", Format(Val(Trim(DR("ca_stime"))), "00:00:00"), "")
                    .Cells(row, .Columns("종료시간").Index).Value = If(DR("ca_etime") <> "", Format(Val(Trim(DR("ca_etime"))), "00:00:00"), "")
                    .Cells(row, .Columns("내선번호").Index).Value = Trim(DR("ca_callcode") & "")
                    .Cells(row, .Columns("AUTO").Index).Value = Trim(DR("ca_auto") & "")
                    ' Each row is sized to fit its wrapped text, such as a long memo.
                    .Rows(row).Height = .GetPreferredRowHeight(row, True, True)
                    row += 1
                Next
                ' The last, newest row becomes active, and the grid scrolls so that it sits at the
                ' bottom of the view.
                .SetActiveCell(.RowCount - 1, .Columns("일자").Index)
                sprTempList.ShowCell(0, 0, .RowCount - 1, 0, FarPoint.Win.Spread.VerticalPosition.Bottom, FarPoint.Win.Spread.HorizontalPosition.Left)
            End With
            sprTempList.ResumeLayout()
        End With
        DT.Dispose()
    End Sub

End Class
