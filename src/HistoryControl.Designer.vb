<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HistoryControl
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.spr과거력 = New FarPoint.Win.Spread.FpSpread()
        Me.spr과거력_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TxtPastSearch = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmDelete = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.spr과거력, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr과거력_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmsMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'spr과거력
        '
        Me.spr과거력.AccessibleDescription = "spr과거력, Sheet1, Row 0, Column 0"
        Me.spr과거력.BackColor = System.Drawing.Color.White
        Me.spr과거력.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spr과거력.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr과거력.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr과거력.Location = New System.Drawing.Point(0, 0)
        Me.spr과거력.Name = "spr과거력"
        Me.spr과거력.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr과거력_Sheet1})
        Me.spr과거력.Size = New System.Drawing.Size(605, 270)
        Me.spr과거력.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.spr과거력.TabIndex = 318
        '
        'spr과거력_Sheet1
        '
        Me.spr과거력_Sheet1.Reset()
        Me.spr과거력_Sheet1.SheetName = "Sheet1"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.spr과거력_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr과거력_Sheet1.ColumnCount = 14
        Me.spr과거력_Sheet1.RowCount = 100
        Me.spr과거력_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr과거력_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr과거력_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr과거력_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.spr과거력_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr과거력_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr과거력_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr과거력_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.spr과거력_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr과거력_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "구분"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "처리"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "고객명"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "작성자"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "전화번호"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "통화내용"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "보호자"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "관계"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 10).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "시작시간"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 11).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "종료시간"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "내선번호"
        Me.spr과거력_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "AUTO"
        Me.spr과거력_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr과거력_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr과거력_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.spr과거력_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr과거력_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.ColumnHeader.Rows.Get(0).Height = 25.0!
        Me.spr과거력_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.spr과거력_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(0).Label = "일자"
        Me.spr과거력_Sheet1.Columns.Get(0).Locked = True
        Me.spr과거력_Sheet1.Columns.Get(0).Tag = "일자"
        Me.spr과거력_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(0).Width = 70.0!
        Me.spr과거력_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.spr과거력_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(1).Label = "구분"
        Me.spr과거력_Sheet1.Columns.Get(1).Locked = True
        Me.spr과거력_Sheet1.Columns.Get(1).Tag = "구분"
        Me.spr과거력_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(1).Width = 40.0!
        Me.spr과거력_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.spr과거력_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(2).Label = "처리"
        Me.spr과거력_Sheet1.Columns.Get(2).Tag = "처리"
        Me.spr과거력_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType1.Multiline = True
        TextCellType1.WordWrap = True
        Me.spr과거력_Sheet1.Columns.Get(3).CellType = TextCellType1
        Me.spr과거력_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.spr과거력_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(3).Label = "차트번호"
        Me.spr과거력_Sheet1.Columns.Get(3).Locked = True
        Me.spr과거력_Sheet1.Columns.Get(3).Tag = "차트번호"
        Me.spr과거력_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(3).Visible = False
        Me.spr과거력_Sheet1.Columns.Get(3).Width = 80.0!
        Me.spr과거력_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.spr과거력_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(4).Label = "고객명"
        Me.spr과거력_Sheet1.Columns.Get(4).Tag = "고객명"
        Me.spr과거력_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(4).Visible = False
        Me.spr과거력_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.spr과거력_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(5).Label = "작성자"
        Me.spr과거력_Sheet1.Columns.Get(5).Tag = "작성자"
        Me.spr과거력_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.spr과거력_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(6).Label = "전화번호"
        Me.spr과거력_Sheet1.Columns.Get(6).Tag = "전화번호"
        Me.spr과거력_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(6).Width = 95.0!
        TextCellType2.MaxLength = 100000
        TextCellType2.Multiline = True
        TextCellType2.WordWrap = True
        Me.spr과거력_Sheet1.Columns.Get(7).CellType = TextCellType2
        Me.spr과거력_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.spr과거력_Sheet1.Columns.Get(7).Label = "통화내용"
        Me.spr과거력_Sheet1.Columns.Get(7).Locked = True
        Me.spr과거력_Sheet1.Columns.Get(7).Tag = "통화내용"
        Me.spr과거력_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr과거력_Sheet1.Columns.Get(7).Width = 280.0!
        Me.spr과거력_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.spr과거력_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(8).Label = "보호자"
        Me.spr과거력_Sheet1.Columns.Get(8).Tag = "보호자"
        Me.spr과거력_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.spr과거력_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(9).Label = "관계"
        Me.spr과거력_Sheet1.Columns.Get(9).Tag = "관계"
        Me.spr과거력_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.spr과거력_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(10).Label = "시작시간"
        Me.spr과거력_Sheet1.Columns.Get(10).Locked = True
        Me.spr과거력_Sheet1.Columns.Get(10).Tag = "시작시간"
        Me.spr과거력_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(10).Width = 63.0!
        Me.spr과거력_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.spr과거력_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(11).Label = "종료시간"
        Me.spr과거력_Sheet1.Columns.Get(11).Locked = True
        Me.spr과거력_Sheet1.Columns.Get(11).Tag = "종료시간"
        Me.spr과거력_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(11).Width = 63.0!
        Me.spr과거력_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(12).Label = "내선번호"
        Me.spr과거력_Sheet1.Columns.Get(12).Tag = "내선번호"
        Me.spr과거력_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(12).Visible = False
        Me.spr과거력_Sheet1.Columns.Get(12).Width = 65.0!
        Me.spr과거력_Sheet1.Columns.Get(13).Font = New System.Drawing.Font("맑은 고딕", 9.75!)
        Me.spr과거력_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(13).Label = "AUTO"
        Me.spr과거력_Sheet1.Columns.Get(13).Tag = "AUTO"
        Me.spr과거력_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr과거력_Sheet1.Columns.Get(13).Visible = False
        Me.spr과거력_Sheet1.Columns.Get(13).Width = 45.0!
        Me.spr과거력_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr과거력_Sheet1.DefaultStyle.Locked = False
        Me.spr과거력_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr과거력_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr과거력_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr과거력_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr과거력_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.spr과거력_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr과거력_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr과거력_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr과거력_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.spr과거력_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr과거력_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.spr과거력_Sheet1.Protect = True
        Me.spr과거력_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr과거력_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr과거력_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr과거력_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.spr과거력_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr과거력_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.RowHeader.Visible = False
        Me.spr과거력_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.spr과거력_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spr과거력_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr과거력_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr과거력_Sheet1.SheetCornerStyle.Locked = False
        Me.spr과거력_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.spr과거력_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr과거력_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr과거력_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TxtPastSearch
        '
        Me.TxtPastSearch.BackColor = System.Drawing.Color.White
        Me.TxtPastSearch.Border.Class = "TextBoxBorder"
        Me.TxtPastSearch.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPastSearch.DisabledBackColor = System.Drawing.Color.White
        Me.TxtPastSearch.ForeColor = System.Drawing.Color.Black
        Me.TxtPastSearch.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TxtPastSearch.Location = New System.Drawing.Point(329, 3)
        Me.TxtPastSearch.Name = "TxtPastSearch"
        Me.TxtPastSearch.PreventEnterBeep = True
        Me.TxtPastSearch.Size = New System.Drawing.Size(80, 21)
        Me.TxtPastSearch.TabIndex = 319
        Me.TxtPastSearch.Visible = False
        '
        'CmsMenu
        '
        Me.CmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmDelete})
        Me.CmsMenu.Name = "CmsMenu"
        Me.CmsMenu.Size = New System.Drawing.Size(147, 26)
        '
        'tsmDelete
        '
        Me.tsmDelete.Name = "tsmDelete"
        Me.tsmDelete.Size = New System.Drawing.Size(146, 22)
        Me.tsmDelete.Text = "과거내역삭제"
        '
        'HistoryControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TxtPastSearch)
        Me.Controls.Add(Me.spr과거력)
        Me.Name = "HistoryControl"
        Me.Size = New System.Drawing.Size(605, 270)
        CType(Me.spr과거력, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr과거력_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmsMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents spr과거력 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr과거력_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents TxtPastSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CmsMenu As ContextMenuStrip
    Friend WithEvents tsmDelete As ToolStripMenuItem
End Class
