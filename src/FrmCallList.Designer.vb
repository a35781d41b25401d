Partial Class FrmCallList
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCallList))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.LbDCSServer = New DevComponents.DotNetBar.LabelX()
        Me.sbtnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.sbtnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.Linecs = New DevComponents.DotNetBar.Controls.Line()
        Me.txtSearchGubun = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.pnlRight = New DevComponents.DotNetBar.PanelEx()
        Me.XtraTab1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.sprCsList = New FarPoint.Win.Spread.FpSpread()
        Me.sprCsList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpEYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.sprSum = New FarPoint.Win.Spread.FpSpread()
        Me.sprSum_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.sprPList = New FarPoint.Win.Spread.FpSpread()
        Me.sprPList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.radioList수신 = New DevComponents.DotNetBar.PanelEx()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cmb수신자 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtpPSYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.dtpPEYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.sprTempList = New FarPoint.Win.Spread.FpSpread()
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprTempList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.dtpTSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpTEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtMiSearchGubun = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.sprMiList = New FarPoint.Win.Spread.FpSpread()
        Me.sprMiList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.txtSuName = New System.Windows.Forms.TextBox()
        Me.sbtnChartSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.chkConvGubun = New System.Windows.Forms.CheckBox()
        Me.sbtnTelSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.sbtnConv = New DevExpress.XtraEditors.SimpleButton()
        Me.txtChart = New System.Windows.Forms.TextBox()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.dtpMSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpMEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.cmsRecode = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmRecodeDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.pnlRight.SuspendLayout()
        CType(Me.XtraTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTab1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.sprCsList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCsList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.sprSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSum_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.sprPList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx5.SuspendLayout()
        Me.radioList수신.SuspendLayout()
        CType(Me.dtpPSYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPEYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.sprTempList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsMenu.SuspendLayout()
        CType(Me.sprTempList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.dtpTSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.sprMiList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprMiList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx6.SuspendLayout()
        CType(Me.dtpMSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsRecode.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.LbDCSServer)
        Me.PanelEx1.Controls.Add(Me.sbtnPrint)
        Me.PanelEx1.Controls.Add(Me.sbtnExcel)
        Me.PanelEx1.Controls.Add(Me.sBtnRefresh)
        Me.PanelEx1.Controls.Add(Me.sBtnExit)
        Me.PanelEx1.Controls.Add(Me.Linecs)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(998, 40)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 77
        '
        'LbDCSServer
        '
        Me.LbDCSServer.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LbDCSServer.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LbDCSServer.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LbDCSServer.ForeColor = System.Drawing.Color.Black
        Me.LbDCSServer.Location = New System.Drawing.Point(513, 7)
        Me.LbDCSServer.Name = "LbDCSServer"
        Me.LbDCSServer.Size = New System.Drawing.Size(135, 23)
        Me.LbDCSServer.Symbol = ChrW(&HF108)
        Me.LbDCSServer.SymbolSize = 12.0!
        Me.LbDCSServer.TabIndex = 0
        Me.LbDCSServer.Text = "DCS서버바로가기"
        Me.LbDCSServer.Visible = False
        '
        'sbtnPrint
        '
        Me.sbtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbtnPrint.Appearance.Options.UseFont = True
        Me.sbtnPrint.ImageOptions.Image = CType(resources.GetObject("sbtnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.sbtnPrint.Location = New System.Drawing.Point(738, 3)
        Me.sbtnPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sbtnPrint.Name = "sbtnPrint"
        Me.sbtnPrint.Size = New System.Drawing.Size(84, 29)
        Me.sbtnPrint.TabIndex = 58
        Me.sbtnPrint.Text = "출력&P"
        '
        'sbtnExcel
        '
        Me.sbtnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbtnExcel.Appearance.Options.UseFont = True
        Me.sbtnExcel.ImageOptions.Image = CType(resources.GetObject("sbtnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.sbtnExcel.Location = New System.Drawing.Point(652, 3)
        Me.sbtnExcel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sbtnExcel.Name = "sbtnExcel"
        Me.sbtnExcel.Size = New System.Drawing.Size(84, 29)
        Me.sbtnExcel.TabIndex = 57
        Me.sbtnExcel.Text = "엑셀&E"
        '
        'sBtnRefresh
        '
        Me.sBtnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sBtnRefresh.Appearance.Options.UseFont = True
        Me.sBtnRefresh.ImageOptions.Image = CType(resources.GetObject("sBtnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnRefresh.Location = New System.Drawing.Point(824, 3)
        Me.sBtnRefresh.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnRefresh.Name = "sBtnRefresh"
        Me.sBtnRefresh.Size = New System.Drawing.Size(84, 29)
        Me.sBtnRefresh.TabIndex = 55
        Me.sBtnRefresh.Text = "새로고침&C"
        '
        'sBtnExit
        '
        Me.sBtnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sBtnExit.Appearance.Options.UseFont = True
        Me.sBtnExit.ImageOptions.Image = CType(resources.GetObject("sBtnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnExit.Location = New System.Drawing.Point(910, 3)
        Me.sBtnExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnExit.Name = "sBtnExit"
        Me.sBtnExit.Size = New System.Drawing.Size(84, 29)
        Me.sBtnExit.TabIndex = 56
        Me.sBtnExit.Text = "종료&X"
        '
        'Linecs
        '
        Me.Linecs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Linecs.BackColor = System.Drawing.Color.White
        Me.Linecs.ForeColor = System.Drawing.Color.Black
        Me.Linecs.Location = New System.Drawing.Point(2, 33)
        Me.Linecs.Name = "Linecs"
        Me.Linecs.Size = New System.Drawing.Size(1000, 5)
        Me.Linecs.TabIndex = 0
        Me.Linecs.Text = "Line1"
        Me.Linecs.Thickness = 2
        '
        'txtSearchGubun
        '
        Me.txtSearchGubun.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSearchGubun.Border.Class = "TextBoxBorder"
        Me.txtSearchGubun.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSearchGubun.DisabledBackColor = System.Drawing.Color.White
        Me.txtSearchGubun.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSearchGubun.ForeColor = System.Drawing.Color.Black
        Me.txtSearchGubun.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSearchGubun.Location = New System.Drawing.Point(481, 32)
        Me.txtSearchGubun.Name = "txtSearchGubun"
        Me.txtSearchGubun.PreventEnterBeep = True
        Me.txtSearchGubun.Size = New System.Drawing.Size(38, 23)
        Me.txtSearchGubun.TabIndex = 5
        Me.txtSearchGubun.Visible = False
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.pnlRight)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 40)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(998, 591)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 84
        Me.PanelEx2.Text = "PanelEx2"
        '
        'pnlRight
        '
        Me.pnlRight.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlRight.Controls.Add(Me.XtraTab1)
        Me.pnlRight.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight.Location = New System.Drawing.Point(0, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(998, 591)
        Me.pnlRight.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRight.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlRight.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlRight.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlRight.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlRight.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlRight.Style.GradientAngle = 90
        Me.pnlRight.TabIndex = 26
        Me.pnlRight.Text = "PanelEx5"
        '
        'XtraTab1
        '
        Me.XtraTab1.AppearancePage.Header.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTab1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTab1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTab1.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.XtraTab1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraTab1.Name = "XtraTab1"
        Me.XtraTab1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTab1.Size = New System.Drawing.Size(998, 591)
        Me.XtraTab1.TabIndex = 55
        Me.XtraTab1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.Header.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.XtraTabPage1.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage1.Controls.Add(Me.Panel2)
        Me.XtraTabPage1.Controls.Add(Me.Panel1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(992, 559)
        Me.XtraTabPage1.Text = "통화내용리스트"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtSearchGubun)
        Me.Panel2.Controls.Add(Me.sprCsList)
        Me.Panel2.Controls.Add(Me.PanelEx4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(887, 559)
        Me.Panel2.TabIndex = 58
        '
        'sprCsList
        '
        Me.sprCsList.AccessibleDescription = "sprCsList, Sheet1, Row 0, Column 0, "
        Me.sprCsList.BackColor = System.Drawing.Color.White
        Me.sprCsList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprCsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprCsList.Location = New System.Drawing.Point(0, 30)
        Me.sprCsList.Name = "sprCsList"
        Me.sprCsList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCsList_Sheet1})
        Me.sprCsList.Size = New System.Drawing.Size(887, 529)
        Me.sprCsList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprCsList.TabIndex = 0
        Me.sprCsList.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprCsList_Sheet1
        '
        Me.sprCsList_Sheet1.Reset()
        Me.sprCsList_Sheet1.SheetName = "Sheet1"
        Me.sprCsList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCsList_Sheet1.ColumnCount = 14
        Me.sprCsList_Sheet1.RowCount = 0
        Me.sprCsList_Sheet1.ActiveColumnIndex = -1
        Me.sprCsList_Sheet1.ActiveRowIndex = -1
        Me.sprCsList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCsList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCsList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCsList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprCsList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCsList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCsList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCsList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprCsList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCsList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "구분"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "처리"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "고객명"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "작성자"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "전화번호"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "통화내용"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "보호자"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "관계"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 10).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "시작시간"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 11).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "종료시간"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "내선번호"
        Me.sprCsList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "AUTO"
        Me.sprCsList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCsList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCsList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprCsList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCsList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.ColumnHeader.Rows.Get(0).Height = 25.0!
        Me.sprCsList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(0).Label = "일자"
        Me.sprCsList_Sheet1.Columns.Get(0).Locked = True
        Me.sprCsList_Sheet1.Columns.Get(0).Tag = "일자"
        Me.sprCsList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprCsList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(1).Label = "구분"
        Me.sprCsList_Sheet1.Columns.Get(1).Locked = True
        Me.sprCsList_Sheet1.Columns.Get(1).Tag = "구분"
        Me.sprCsList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprCsList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(2).Label = "처리"
        Me.sprCsList_Sheet1.Columns.Get(2).Locked = True
        Me.sprCsList_Sheet1.Columns.Get(2).Tag = "처리"
        Me.sprCsList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType1.Multiline = True
        TextCellType1.WordWrap = True
        Me.sprCsList_Sheet1.Columns.Get(3).CellType = TextCellType1
        Me.sprCsList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(3).Label = "차트번호"
        Me.sprCsList_Sheet1.Columns.Get(3).Locked = True
        Me.sprCsList_Sheet1.Columns.Get(3).Tag = "차트번호"
        Me.sprCsList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(3).Width = 70.0!
        Me.sprCsList_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(4).Label = "고객명"
        Me.sprCsList_Sheet1.Columns.Get(4).Locked = True
        Me.sprCsList_Sheet1.Columns.Get(4).Tag = "고객명"
        Me.sprCsList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(5).Label = "작성자"
        Me.sprCsList_Sheet1.Columns.Get(5).Locked = True
        Me.sprCsList_Sheet1.Columns.Get(5).Tag = "작성자"
        Me.sprCsList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(6).Label = "전화번호"
        Me.sprCsList_Sheet1.Columns.Get(6).Locked = True
        Me.sprCsList_Sheet1.Columns.Get(6).Tag = "전화번호"
        Me.sprCsList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(6).Width = 95.0!
        TextCellType2.MaxLength = 100000
        TextCellType2.Multiline = True
        TextCellType2.WordWrap = True
        Me.sprCsList_Sheet1.Columns.Get(7).CellType = TextCellType2
        Me.sprCsList_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(7).Label = "통화내용"
        Me.sprCsList_Sheet1.Columns.Get(7).Locked = True
        Me.sprCsList_Sheet1.Columns.Get(7).Tag = "통화내용"
        Me.sprCsList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprCsList_Sheet1.Columns.Get(7).Width = 350.0!
        Me.sprCsList_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(8).Label = "보호자"
        Me.sprCsList_Sheet1.Columns.Get(8).Locked = True
        Me.sprCsList_Sheet1.Columns.Get(8).Tag = "보호자"
        Me.sprCsList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(9).Label = "관계"
        Me.sprCsList_Sheet1.Columns.Get(9).Locked = True
        Me.sprCsList_Sheet1.Columns.Get(9).Tag = "관계"
        Me.sprCsList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(10).Label = "시작시간"
        Me.sprCsList_Sheet1.Columns.Get(10).Locked = True
        Me.sprCsList_Sheet1.Columns.Get(10).Tag = "시작시간"
        Me.sprCsList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(10).Width = 63.0!
        Me.sprCsList_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(11).Label = "종료시간"
        Me.sprCsList_Sheet1.Columns.Get(11).Locked = True
        Me.sprCsList_Sheet1.Columns.Get(11).Tag = "종료시간"
        Me.sprCsList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(11).Width = 63.0!
        Me.sprCsList_Sheet1.Columns.Get(12).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(12).Label = "내선번호"
        Me.sprCsList_Sheet1.Columns.Get(12).Tag = "내선번호"
        Me.sprCsList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(12).Visible = False
        Me.sprCsList_Sheet1.Columns.Get(13).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprCsList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(13).Label = "AUTO"
        Me.sprCsList_Sheet1.Columns.Get(13).Tag = "AUTO"
        Me.sprCsList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCsList_Sheet1.Columns.Get(13).Visible = False
        Me.sprCsList_Sheet1.Columns.Get(13).Width = 45.0!
        Me.sprCsList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCsList_Sheet1.DefaultStyle.Locked = False
        Me.sprCsList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCsList_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCsList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCsList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprCsList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprCsList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCsList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCsList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCsList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprCsList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCsList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprCsList_Sheet1.Protect = True
        Me.sprCsList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCsList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.RowHeader.Columns.Get(0).Width = 26.0!
        Me.sprCsList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCsList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCsList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprCsList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCsList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprCsList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprCsList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCsList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCsList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCsList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprCsList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCsList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCsList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.LabelX2)
        Me.PanelEx4.Controls.Add(Me.cmbGubun)
        Me.PanelEx4.Controls.Add(Me.dtpSymd)
        Me.PanelEx4.Controls.Add(Me.dtpEYmd)
        Me.PanelEx4.Controls.Add(Me.LabelX3)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(887, 30)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 1
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(265, 3)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(34, 23)
        Me.LabelX2.TabIndex = 404
        Me.LabelX2.Text = "구분"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbGubun
        '
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGubun.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 18
        Me.cmbGubun.Location = New System.Drawing.Point(305, 4)
        Me.cmbGubun.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(89, 24)
        Me.cmbGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbGubun.TabIndex = 403
        '
        'dtpSymd
        '
        Me.dtpSymd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.ForeColor = System.Drawing.Color.Black
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(40, 4)
        '
        '
        '
        '
        '
        '
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(109, 23)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpSymd.TabIndex = 12
        '
        'dtpEYmd
        '
        Me.dtpEYmd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpEYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpEYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEYmd.ButtonDropDown.Visible = True
        Me.dtpEYmd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEYmd.ForeColor = System.Drawing.Color.Black
        Me.dtpEYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpEYmd.IsPopupCalendarOpen = False
        Me.dtpEYmd.Location = New System.Drawing.Point(152, 4)
        '
        '
        '
        '
        '
        '
        Me.dtpEYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEYmd.MonthCalendar.ClearButtonVisible = True
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpEYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEYmd.Name = "dtpEYmd"
        Me.dtpEYmd.Size = New System.Drawing.Size(109, 23)
        Me.dtpEYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEYmd.TabIndex = 13
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(2, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(34, 23)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "기간"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.sprSum)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(887, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(105, 559)
        Me.Panel1.TabIndex = 57
        '
        'sprSum
        '
        Me.sprSum.AccessibleDescription = "sprCsList, Sheet1, Row 0, Column 0, "
        Me.sprSum.BackColor = System.Drawing.Color.White
        Me.sprSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprSum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSum.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSum.Location = New System.Drawing.Point(0, 30)
        Me.sprSum.Name = "sprSum"
        Me.sprSum.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSum_Sheet1})
        Me.sprSum.Size = New System.Drawing.Size(105, 529)
        Me.sprSum.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSum.TabIndex = 1
        Me.sprSum.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprSum_Sheet1
        '
        Me.sprSum_Sheet1.Reset()
        Me.sprSum_Sheet1.SheetName = "Sheet1"
        Me.sprSum_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSum_Sheet1.ColumnCount = 3
        Me.sprSum_Sheet1.RowCount = 0
        Me.sprSum_Sheet1.ActiveColumnIndex = -1
        Me.sprSum_Sheet1.ActiveRowIndex = -1
        Me.sprSum_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSum_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "구분"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "합계"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprSum_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.ColumnHeader.Rows.Get(0).Height = 25.0!
        Me.sprSum_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprSum_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(0).Label = "구분"
        Me.sprSum_Sheet1.Columns.Get(0).Locked = True
        Me.sprSum_Sheet1.Columns.Get(0).Tag = "구분"
        Me.sprSum_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprSum_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprSum_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(1).Label = "합계"
        Me.sprSum_Sheet1.Columns.Get(1).Locked = True
        Me.sprSum_Sheet1.Columns.Get(1).Tag = "합계"
        Me.sprSum_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(1).Width = 50.0!
        TextCellType3.Multiline = True
        TextCellType3.WordWrap = True
        Me.sprSum_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.sprSum_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprSum_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(2).Label = "차트번호"
        Me.sprSum_Sheet1.Columns.Get(2).Locked = True
        Me.sprSum_Sheet1.Columns.Get(2).Tag = "차트번호"
        Me.sprSum_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(2).Visible = False
        Me.sprSum_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprSum_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.DefaultStyle.Locked = False
        Me.sprSum_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSum_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSum_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSum_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprSum_Sheet1.Protect = True
        Me.sprSum_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSum_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.RowHeader.Columns.Get(0).Width = 1.0!
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprSum_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSum_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSum_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSum_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LabelX4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(105, 30)
        Me.Panel3.TabIndex = 0
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(3, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(82, 23)
        Me.LabelX4.TabIndex = 1
        Me.LabelX4.Text = "구분별 합계"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Appearance.Header.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.XtraTabPage2.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage2.Controls.Add(Me.sprPList)
        Me.XtraTabPage2.Controls.Add(Me.PanelEx5)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(992, 559)
        Me.XtraTabPage2.Text = "수발신/부재중내역"
        '
        'sprPList
        '
        Me.sprPList.AccessibleDescription = "sprPList, Sheet1, Row 0, Column 0"
        Me.sprPList.BackColor = System.Drawing.Color.White
        Me.sprPList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprPList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprPList.Location = New System.Drawing.Point(0, 30)
        Me.sprPList.Name = "sprPList"
        Me.sprPList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPList_Sheet1})
        Me.sprPList.Size = New System.Drawing.Size(992, 529)
        Me.sprPList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprPList.TabIndex = 0
        '
        'sprPList_Sheet1
        '
        Me.sprPList_Sheet1.Reset()
        Me.sprPList_Sheet1.SheetName = "Sheet1"
        Me.sprPList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPList_Sheet1.ColumnCount = 10
        Me.sprPList_Sheet1.RowCount = 0
        Me.sprPList_Sheet1.ActiveColumnIndex = -1
        Me.sprPList_Sheet1.ActiveRowIndex = -1
        Me.sprPList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprPList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprPList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprPList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprPList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "고객명"
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "전화번호"
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수신자"
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수신일"
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "수신시간"
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("맑은 고딕", 9.75!)
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "수/발신"
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "녹취여부"
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "재생"
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprPList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "녹취"
        Me.sprPList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprPList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.ColumnHeader.Rows.Get(0).Height = 25.0!
        Me.sprPList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprPList_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.sprPList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(0).Width = 100.0!
        Me.sprPList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(1).Label = "고객명"
        Me.sprPList_Sheet1.Columns.Get(1).Locked = False
        Me.sprPList_Sheet1.Columns.Get(1).Tag = "고객명"
        Me.sprPList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprPList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(2).Label = "전화번호"
        Me.sprPList_Sheet1.Columns.Get(2).Locked = True
        Me.sprPList_Sheet1.Columns.Get(2).Tag = "전화번호"
        Me.sprPList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(2).Width = 125.0!
        Me.sprPList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(3).Label = "수신자"
        Me.sprPList_Sheet1.Columns.Get(3).Locked = True
        Me.sprPList_Sheet1.Columns.Get(3).Tag = "수신자"
        Me.sprPList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(3).Width = 70.0!
        Me.sprPList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(4).Label = "수신일"
        Me.sprPList_Sheet1.Columns.Get(4).Locked = True
        Me.sprPList_Sheet1.Columns.Get(4).Tag = "수신일"
        Me.sprPList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(4).Width = 90.0!
        Me.sprPList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(5).Label = "수신시간"
        Me.sprPList_Sheet1.Columns.Get(5).Locked = True
        Me.sprPList_Sheet1.Columns.Get(5).Tag = "수신시간"
        Me.sprPList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(5).Width = 75.0!
        Me.sprPList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(6).Label = "수/발신"
        Me.sprPList_Sheet1.Columns.Get(6).Locked = True
        Me.sprPList_Sheet1.Columns.Get(6).Tag = "수발신"
        Me.sprPList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(7).Label = "녹취여부"
        Me.sprPList_Sheet1.Columns.Get(7).Locked = False
        Me.sprPList_Sheet1.Columns.Get(7).Tag = "녹취여부"
        Me.sprPList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(8).Label = "재생"
        Me.sprPList_Sheet1.Columns.Get(8).Locked = False
        Me.sprPList_Sheet1.Columns.Get(8).Tag = "재생"
        Me.sprPList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(9).Label = "녹취"
        Me.sprPList_Sheet1.Columns.Get(9).Locked = False
        Me.sprPList_Sheet1.Columns.Get(9).Tag = "다운로드"
        Me.sprPList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPList_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprPList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPList_Sheet1.DefaultStyle.Locked = False
        Me.sprPList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprPList_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprPList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprPList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.Protect = True
        Me.sprPList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprPList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprPList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.radioList수신)
        Me.PanelEx5.Controls.Add(Me.LabelX6)
        Me.PanelEx5.Controls.Add(Me.cmb수신자)
        Me.PanelEx5.Controls.Add(Me.dtpPSYmd)
        Me.PanelEx5.Controls.Add(Me.LabelX5)
        Me.PanelEx5.Controls.Add(Me.dtpPEYmd)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx5.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(992, 30)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 5
        '
        'radioList수신
        '
        Me.radioList수신.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.radioList수신.Controls.Add(Me.RadioButton2)
        Me.radioList수신.Controls.Add(Me.RadioButton1)
        Me.radioList수신.DisabledBackColor = System.Drawing.Color.Empty
        Me.radioList수신.Location = New System.Drawing.Point(441, 2)
        Me.radioList수신.Name = "radioList수신"
        Me.radioList수신.Size = New System.Drawing.Size(170, 25)
        Me.radioList수신.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.radioList수신.Style.BackColor1.Color = System.Drawing.Color.White
        Me.radioList수신.Style.BackColor2.Color = System.Drawing.Color.White
        Me.radioList수신.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.radioList수신.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.radioList수신.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.radioList수신.Style.GradientAngle = 90
        Me.radioList수신.TabIndex = 0
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(98, 4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(61, 19)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "1"
        Me.RadioButton2.Text = "부재중"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(9, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(78, 19)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "0"
        Me.RadioButton1.Text = "수신/발신"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(283, 3)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(53, 23)
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.Text = "수신자"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelX6.Visible = False
        '
        'cmb수신자
        '
        Me.cmb수신자.DisplayMember = "Text"
        Me.cmb수신자.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb수신자.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cmb수신자.ForeColor = System.Drawing.Color.Black
        Me.cmb수신자.FormattingEnabled = True
        Me.cmb수신자.ItemHeight = 18
        Me.cmb수신자.Location = New System.Drawing.Point(337, 4)
        Me.cmb수신자.Name = "cmb수신자"
        Me.cmb수신자.Size = New System.Drawing.Size(103, 24)
        Me.cmb수신자.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmb수신자.TabIndex = 0
        Me.cmb수신자.Visible = False
        '
        'dtpPSYmd
        '
        Me.dtpPSYmd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpPSYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpPSYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpPSYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpPSYmd.ButtonDropDown.Visible = True
        Me.dtpPSYmd.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.dtpPSYmd.ForeColor = System.Drawing.Color.Black
        Me.dtpPSYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpPSYmd.IsPopupCalendarOpen = False
        Me.dtpPSYmd.Location = New System.Drawing.Point(40, 4)
        '
        '
        '
        '
        '
        '
        Me.dtpPSYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPSYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpPSYmd.MonthCalendar.ClearButtonVisible = True
        Me.dtpPSYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpPSYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpPSYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpPSYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpPSYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpPSYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpPSYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPSYmd.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpPSYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpPSYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpPSYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpPSYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPSYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpPSYmd.Name = "dtpPSYmd"
        Me.dtpPSYmd.Size = New System.Drawing.Size(109, 23)
        Me.dtpPSYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpPSYmd.TabIndex = 0
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(2, 3)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(34, 23)
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "기간"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpPEYmd
        '
        Me.dtpPEYmd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpPEYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpPEYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpPEYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpPEYmd.ButtonDropDown.Visible = True
        Me.dtpPEYmd.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.dtpPEYmd.ForeColor = System.Drawing.Color.Black
        Me.dtpPEYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpPEYmd.IsPopupCalendarOpen = False
        Me.dtpPEYmd.Location = New System.Drawing.Point(152, 4)
        '
        '
        '
        '
        '
        '
        Me.dtpPEYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPEYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpPEYmd.MonthCalendar.ClearButtonVisible = True
        Me.dtpPEYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpPEYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpPEYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpPEYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpPEYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpPEYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpPEYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPEYmd.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpPEYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpPEYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpPEYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpPEYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPEYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpPEYmd.Name = "dtpPEYmd"
        Me.dtpPEYmd.Size = New System.Drawing.Size(109, 23)
        Me.dtpPEYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpPEYmd.TabIndex = 0
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.sprTempList)
        Me.XtraTabPage3.Controls.Add(Me.PanelEx3)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(992, 559)
        Me.XtraTabPage3.Text = "임시저장리스트"
        '
        'sprTempList
        '
        Me.sprTempList.AccessibleDescription = "sprCsList, Sheet1, Row 0, Column 0, "
        Me.sprTempList.BackColor = System.Drawing.Color.White
        Me.sprTempList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprTempList.ContextMenuStrip = Me.cmsMenu
        Me.sprTempList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprTempList.Location = New System.Drawing.Point(0, 30)
        Me.sprTempList.Name = "sprTempList"
        Me.sprTempList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprTempList_Sheet1})
        Me.sprTempList.Size = New System.Drawing.Size(992, 529)
        Me.sprTempList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprTempList.TabIndex = 10
        Me.sprTempList.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'cmsMenu
        '
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmDelete})
        Me.cmsMenu.Name = "cmsMenu"
        Me.cmsMenu.Size = New System.Drawing.Size(151, 26)
        '
        'tsmDelete
        '
        Me.tsmDelete.Name = "tsmDelete"
        Me.tsmDelete.Size = New System.Drawing.Size(150, 22)
        Me.tsmDelete.Text = "통화내역 삭제"
        '
        'sprTempList_Sheet1
        '
        Me.sprTempList_Sheet1.Reset()
        Me.sprTempList_Sheet1.SheetName = "Sheet1"
        Me.sprTempList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprTempList_Sheet1.ColumnCount = 14
        Me.sprTempList_Sheet1.RowCount = 0
        Me.sprTempList_Sheet1.ActiveColumnIndex = -1
        Me.sprTempList_Sheet1.ActiveRowIndex = -1
        Me.sprTempList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprTempList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTempList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprTempList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprTempList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTempList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTempList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprTempList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprTempList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTempList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "구분"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "처리"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "고객명"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "작성자"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "전화번호"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "통화내용"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "보호자"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "관계"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 10).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "시작시간"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 11).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "종료시간"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "내선번호"
        Me.sprTempList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "AUTO"
        Me.sprTempList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTempList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprTempList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprTempList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTempList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.ColumnHeader.Rows.Get(0).Height = 25.0!
        Me.sprTempList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(0).Label = "일자"
        Me.sprTempList_Sheet1.Columns.Get(0).Locked = True
        Me.sprTempList_Sheet1.Columns.Get(0).Tag = "일자"
        Me.sprTempList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprTempList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(1).Label = "구분"
        Me.sprTempList_Sheet1.Columns.Get(1).Locked = True
        Me.sprTempList_Sheet1.Columns.Get(1).Tag = "구분"
        Me.sprTempList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprTempList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprTempList_Sheet1.Columns.Get(2).Label = "처리"
        Me.sprTempList_Sheet1.Columns.Get(2).Locked = True
        Me.sprTempList_Sheet1.Columns.Get(2).Tag = "처리"
        Me.sprTempList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType4.Multiline = True
        TextCellType4.WordWrap = True
        Me.sprTempList_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.sprTempList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(3).Label = "차트번호"
        Me.sprTempList_Sheet1.Columns.Get(3).Locked = True
        Me.sprTempList_Sheet1.Columns.Get(3).Tag = "차트번호"
        Me.sprTempList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(3).Width = 70.0!
        Me.sprTempList_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(4).Label = "고객명"
        Me.sprTempList_Sheet1.Columns.Get(4).Locked = True
        Me.sprTempList_Sheet1.Columns.Get(4).Tag = "고객명"
        Me.sprTempList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(5).Label = "작성자"
        Me.sprTempList_Sheet1.Columns.Get(5).Locked = True
        Me.sprTempList_Sheet1.Columns.Get(5).Tag = "작성자"
        Me.sprTempList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(6).Label = "전화번호"
        Me.sprTempList_Sheet1.Columns.Get(6).Locked = True
        Me.sprTempList_Sheet1.Columns.Get(6).Tag = "전화번호"
        Me.sprTempList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(6).Width = 95.0!
        TextCellType5.MaxLength = 100000
        TextCellType5.Multiline = True
        TextCellType5.WordWrap = True
        Me.sprTempList_Sheet1.Columns.Get(7).CellType = TextCellType5
        Me.sprTempList_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(7).Label = "통화내용"
        Me.sprTempList_Sheet1.Columns.Get(7).Locked = True
        Me.sprTempList_Sheet1.Columns.Get(7).Tag = "통화내용"
        Me.sprTempList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprTempList_Sheet1.Columns.Get(7).Width = 320.0!
        Me.sprTempList_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(8).Label = "보호자"
        Me.sprTempList_Sheet1.Columns.Get(8).Locked = True
        Me.sprTempList_Sheet1.Columns.Get(8).Tag = "보호자"
        Me.sprTempList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(9).Label = "관계"
        Me.sprTempList_Sheet1.Columns.Get(9).Locked = True
        Me.sprTempList_Sheet1.Columns.Get(9).Tag = "관계"
        Me.sprTempList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(10).Label = "시작시간"
        Me.sprTempList_Sheet1.Columns.Get(10).Locked = True
        Me.sprTempList_Sheet1.Columns.Get(10).Tag = "시작시간"
        Me.sprTempList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(10).Width = 63.0!
        Me.sprTempList_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(11).Label = "종료시간"
        Me.sprTempList_Sheet1.Columns.Get(11).Locked = True
        Me.sprTempList_Sheet1.Columns.Get(11).Tag = "종료시간"
        Me.sprTempList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(11).Width = 63.0!
        Me.sprTempList_Sheet1.Columns.Get(12).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(12).Label = "내선번호"
        Me.sprTempList_Sheet1.Columns.Get(12).Tag = "내선번호"
        Me.sprTempList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(12).Visible = False
        Me.sprTempList_Sheet1.Columns.Get(13).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprTempList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(13).Label = "AUTO"
        Me.sprTempList_Sheet1.Columns.Get(13).Tag = "AUTO"
        Me.sprTempList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTempList_Sheet1.Columns.Get(13).Visible = False
        Me.sprTempList_Sheet1.Columns.Get(13).Width = 45.0!
        Me.sprTempList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTempList_Sheet1.DefaultStyle.Locked = False
        Me.sprTempList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprTempList_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTempList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTempList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprTempList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprTempList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTempList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTempList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprTempList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprTempList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTempList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprTempList_Sheet1.Protect = True
        Me.sprTempList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprTempList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTempList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprTempList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprTempList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTempList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprTempList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprTempList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTempList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTempList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprTempList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprTempList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTempList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprTempList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.dtpTSymd)
        Me.PanelEx3.Controls.Add(Me.dtpTEymd)
        Me.PanelEx3.Controls.Add(Me.LabelX1)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(992, 30)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 5
        Me.PanelEx3.Visible = False
        '
        'dtpTSymd
        '
        Me.dtpTSymd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpTSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpTSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpTSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpTSymd.ButtonDropDown.Visible = True
        Me.dtpTSymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.dtpTSymd.ForeColor = System.Drawing.Color.Black
        Me.dtpTSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpTSymd.IsPopupCalendarOpen = False
        Me.dtpTSymd.Location = New System.Drawing.Point(40, 4)
        '
        '
        '
        '
        '
        '
        Me.dtpTSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpTSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpTSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpTSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpTSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpTSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpTSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpTSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTSymd.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpTSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpTSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpTSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpTSymd.Name = "dtpTSymd"
        Me.dtpTSymd.Size = New System.Drawing.Size(109, 23)
        Me.dtpTSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpTSymd.TabIndex = 12
        '
        'dtpTEymd
        '
        Me.dtpTEymd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpTEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpTEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpTEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpTEymd.ButtonDropDown.Visible = True
        Me.dtpTEymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.dtpTEymd.ForeColor = System.Drawing.Color.Black
        Me.dtpTEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpTEymd.IsPopupCalendarOpen = False
        Me.dtpTEymd.Location = New System.Drawing.Point(152, 4)
        '
        '
        '
        '
        '
        '
        Me.dtpTEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpTEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpTEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpTEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpTEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpTEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpTEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpTEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTEymd.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpTEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpTEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpTEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpTEymd.Name = "dtpTEymd"
        Me.dtpTEymd.Size = New System.Drawing.Size(109, 23)
        Me.dtpTEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpTEymd.TabIndex = 13
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(2, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(34, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "기간"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.Panel4)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(992, 559)
        Me.XtraTabPage4.Text = "차트 미등록리스트"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtMiSearchGubun)
        Me.Panel4.Controls.Add(Me.sprMiList)
        Me.Panel4.Controls.Add(Me.PanelEx6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(992, 559)
        Me.Panel4.TabIndex = 59
        '
        'txtMiSearchGubun
        '
        Me.txtMiSearchGubun.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtMiSearchGubun.Border.Class = "TextBoxBorder"
        Me.txtMiSearchGubun.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMiSearchGubun.DisabledBackColor = System.Drawing.Color.White
        Me.txtMiSearchGubun.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtMiSearchGubun.ForeColor = System.Drawing.Color.Black
        Me.txtMiSearchGubun.Location = New System.Drawing.Point(161, 31)
        Me.txtMiSearchGubun.Name = "txtMiSearchGubun"
        Me.txtMiSearchGubun.PreventEnterBeep = True
        Me.txtMiSearchGubun.Size = New System.Drawing.Size(38, 23)
        Me.txtMiSearchGubun.TabIndex = 5
        Me.txtMiSearchGubun.Visible = False
        '
        'sprMiList
        '
        Me.sprMiList.AccessibleDescription = "sprCsList, Sheet1, Row 0, Column 0, "
        Me.sprMiList.BackColor = System.Drawing.Color.White
        Me.sprMiList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprMiList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprMiList.Location = New System.Drawing.Point(0, 30)
        Me.sprMiList.Name = "sprMiList"
        Me.sprMiList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprMiList_Sheet1})
        Me.sprMiList.Size = New System.Drawing.Size(992, 529)
        Me.sprMiList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprMiList.TabIndex = 0
        Me.sprMiList.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprMiList_Sheet1
        '
        Me.sprMiList_Sheet1.Reset()
        Me.sprMiList_Sheet1.SheetName = "Sheet1"
        Me.sprMiList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprMiList_Sheet1.ColumnCount = 15
        Me.sprMiList_Sheet1.RowCount = 0
        Me.sprMiList_Sheet1.ActiveColumnIndex = -1
        Me.sprMiList_Sheet1.ActiveRowIndex = -1
        Me.sprMiList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprMiList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMiList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprMiList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprMiList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMiList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMiList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprMiList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprMiList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMiList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "일자"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "구분"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "처리"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "차트번호"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "고객명"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "작성자"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "전화번호"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "통화내용"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "보호자"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "관계"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "시작시간"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "종료시간"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "내선번호"
        Me.sprMiList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "AUTO"
        Me.sprMiList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMiList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprMiList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprMiList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMiList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.ColumnHeader.Rows.Get(0).Height = 25.0!
        Me.sprMiList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprMiList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprMiList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(0).Width = 25.0!
        Me.sprMiList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(1).Label = "일자"
        Me.sprMiList_Sheet1.Columns.Get(1).Locked = True
        Me.sprMiList_Sheet1.Columns.Get(1).Tag = "일자"
        Me.sprMiList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprMiList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(2).Label = "구분"
        Me.sprMiList_Sheet1.Columns.Get(2).Locked = True
        Me.sprMiList_Sheet1.Columns.Get(2).Tag = "구분"
        Me.sprMiList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(2).Width = 40.0!
        Me.sprMiList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(3).Label = "처리"
        Me.sprMiList_Sheet1.Columns.Get(3).Locked = True
        Me.sprMiList_Sheet1.Columns.Get(3).Tag = "처리"
        Me.sprMiList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType6.Multiline = True
        TextCellType6.WordWrap = True
        Me.sprMiList_Sheet1.Columns.Get(4).CellType = TextCellType6
        Me.sprMiList_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(4).Label = "차트번호"
        Me.sprMiList_Sheet1.Columns.Get(4).Locked = True
        Me.sprMiList_Sheet1.Columns.Get(4).Tag = "차트번호"
        Me.sprMiList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(4).Width = 70.0!
        Me.sprMiList_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(5).Label = "고객명"
        Me.sprMiList_Sheet1.Columns.Get(5).Locked = True
        Me.sprMiList_Sheet1.Columns.Get(5).Tag = "고객명"
        Me.sprMiList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(6).Label = "작성자"
        Me.sprMiList_Sheet1.Columns.Get(6).Locked = True
        Me.sprMiList_Sheet1.Columns.Get(6).Tag = "작성자"
        Me.sprMiList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(7).Label = "전화번호"
        Me.sprMiList_Sheet1.Columns.Get(7).Locked = True
        Me.sprMiList_Sheet1.Columns.Get(7).Tag = "전화번호"
        Me.sprMiList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(7).Width = 95.0!
        TextCellType7.MaxLength = 100000
        TextCellType7.Multiline = True
        TextCellType7.WordWrap = True
        Me.sprMiList_Sheet1.Columns.Get(8).CellType = TextCellType7
        Me.sprMiList_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(8).Label = "통화내용"
        Me.sprMiList_Sheet1.Columns.Get(8).Locked = True
        Me.sprMiList_Sheet1.Columns.Get(8).Tag = "통화내용"
        Me.sprMiList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprMiList_Sheet1.Columns.Get(8).Width = 360.0!
        Me.sprMiList_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(9).Label = "보호자"
        Me.sprMiList_Sheet1.Columns.Get(9).Locked = True
        Me.sprMiList_Sheet1.Columns.Get(9).Tag = "보호자"
        Me.sprMiList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(10).Label = "관계"
        Me.sprMiList_Sheet1.Columns.Get(10).Locked = True
        Me.sprMiList_Sheet1.Columns.Get(10).Tag = "관계"
        Me.sprMiList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(11).Label = "시작시간"
        Me.sprMiList_Sheet1.Columns.Get(11).Locked = True
        Me.sprMiList_Sheet1.Columns.Get(11).Tag = "시작시간"
        Me.sprMiList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(11).Width = 63.0!
        Me.sprMiList_Sheet1.Columns.Get(12).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(12).Label = "종료시간"
        Me.sprMiList_Sheet1.Columns.Get(12).Locked = True
        Me.sprMiList_Sheet1.Columns.Get(12).Tag = "종료시간"
        Me.sprMiList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(12).Width = 63.0!
        Me.sprMiList_Sheet1.Columns.Get(13).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(13).Label = "내선번호"
        Me.sprMiList_Sheet1.Columns.Get(13).Tag = "내선번호"
        Me.sprMiList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(13).Visible = False
        Me.sprMiList_Sheet1.Columns.Get(14).Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.sprMiList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(14).Label = "AUTO"
        Me.sprMiList_Sheet1.Columns.Get(14).Tag = "AUTO"
        Me.sprMiList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMiList_Sheet1.Columns.Get(14).Width = 45.0!
        Me.sprMiList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMiList_Sheet1.DefaultStyle.Locked = False
        Me.sprMiList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprMiList_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMiList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMiList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprMiList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprMiList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMiList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMiList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprMiList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprMiList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMiList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.Protect = True
        Me.sprMiList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprMiList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.RowHeader.Columns.Get(0).Width = 26.0!
        Me.sprMiList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMiList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprMiList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprMiList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMiList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMiList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMiList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprMiList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprMiList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMiList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprMiList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.txtSuName)
        Me.PanelEx6.Controls.Add(Me.sbtnChartSearch)
        Me.PanelEx6.Controls.Add(Me.chkConvGubun)
        Me.PanelEx6.Controls.Add(Me.sbtnTelSearch)
        Me.PanelEx6.Controls.Add(Me.txtTel)
        Me.PanelEx6.Controls.Add(Me.LabelX9)
        Me.PanelEx6.Controls.Add(Me.sbtnConv)
        Me.PanelEx6.Controls.Add(Me.txtChart)
        Me.PanelEx6.Controls.Add(Me.LabelX7)
        Me.PanelEx6.Controls.Add(Me.dtpMSymd)
        Me.PanelEx6.Controls.Add(Me.dtpMEymd)
        Me.PanelEx6.Controls.Add(Me.LabelX8)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx6.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(992, 30)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 1
        '
        'txtSuName
        '
        Me.txtSuName.BackColor = System.Drawing.Color.White
        Me.txtSuName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSuName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSuName.ForeColor = System.Drawing.Color.Black
        Me.txtSuName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSuName.Location = New System.Drawing.Point(807, 3)
        Me.txtSuName.MaxLength = 8
        Me.txtSuName.Name = "txtSuName"
        Me.txtSuName.Size = New System.Drawing.Size(55, 23)
        Me.txtSuName.TabIndex = 64
        '
        'sbtnChartSearch
        '
        Me.sbtnChartSearch.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sbtnChartSearch.Appearance.Options.UseFont = True
        Me.sbtnChartSearch.ImageOptions.Image = CType(resources.GetObject("sbtnChartSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.sbtnChartSearch.Location = New System.Drawing.Point(866, 1)
        Me.sbtnChartSearch.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sbtnChartSearch.Name = "sbtnChartSearch"
        Me.sbtnChartSearch.Size = New System.Drawing.Size(60, 28)
        Me.sbtnChartSearch.TabIndex = 63
        Me.sbtnChartSearch.Text = "검색&B"
        '
        'chkConvGubun
        '
        Me.chkConvGubun.AutoSize = True
        Me.chkConvGubun.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkConvGubun.Location = New System.Drawing.Point(268, 4)
        Me.chkConvGubun.Name = "chkConvGubun"
        Me.chkConvGubun.Size = New System.Drawing.Size(102, 19)
        Me.chkConvGubun.TabIndex = 62
        Me.chkConvGubun.Text = "이전 변환내역"
        Me.chkConvGubun.UseVisualStyleBackColor = True
        '
        'sbtnTelSearch
        '
        Me.sbtnTelSearch.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sbtnTelSearch.Appearance.Options.UseFont = True
        Me.sbtnTelSearch.ImageOptions.Image = CType(resources.GetObject("sbtnTelSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.sbtnTelSearch.Location = New System.Drawing.Point(560, 1)
        Me.sbtnTelSearch.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sbtnTelSearch.Name = "sbtnTelSearch"
        Me.sbtnTelSearch.Size = New System.Drawing.Size(60, 28)
        Me.sbtnTelSearch.TabIndex = 61
        Me.sbtnTelSearch.Text = "검색&S"
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.Color.White
        Me.txtTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTel.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTel.ForeColor = System.Drawing.Color.Black
        Me.txtTel.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtTel.Location = New System.Drawing.Point(451, 3)
        Me.txtTel.MaxLength = 255
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(105, 23)
        Me.txtTel.TabIndex = 60
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(390, 3)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(55, 23)
        Me.LabelX9.TabIndex = 59
        Me.LabelX9.Text = "전화번호"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'sbtnConv
        '
        Me.sbtnConv.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sbtnConv.Appearance.Options.UseFont = True
        Me.sbtnConv.ImageOptions.Image = CType(resources.GetObject("sbtnConv.ImageOptions.Image"), System.Drawing.Image)
        Me.sbtnConv.Location = New System.Drawing.Point(930, 1)
        Me.sbtnConv.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sbtnConv.Name = "sbtnConv"
        Me.sbtnConv.Size = New System.Drawing.Size(60, 28)
        Me.sbtnConv.TabIndex = 58
        Me.sbtnConv.Text = "변환&T"
        '
        'txtChart
        '
        Me.txtChart.BackColor = System.Drawing.Color.White
        Me.txtChart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChart.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtChart.ForeColor = System.Drawing.Color.Black
        Me.txtChart.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtChart.Location = New System.Drawing.Point(731, 3)
        Me.txtChart.MaxLength = 8
        Me.txtChart.Name = "txtChart"
        Me.txtChart.Size = New System.Drawing.Size(70, 23)
        Me.txtChart.TabIndex = 15
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Black
        Me.LabelX7.Location = New System.Drawing.Point(629, 3)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(96, 23)
        Me.LabelX7.TabIndex = 14
        Me.LabelX7.Text = "변환할 차트번호"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpMSymd
        '
        Me.dtpMSymd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpMSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpMSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpMSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpMSymd.ButtonDropDown.Visible = True
        Me.dtpMSymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpMSymd.ForeColor = System.Drawing.Color.Black
        Me.dtpMSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpMSymd.IsPopupCalendarOpen = False
        Me.dtpMSymd.Location = New System.Drawing.Point(40, 4)
        '
        '
        '
        '
        '
        '
        Me.dtpMSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpMSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpMSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpMSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpMSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpMSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpMSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpMSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpMSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpMSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpMSymd.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpMSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpMSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpMSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpMSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpMSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpMSymd.Name = "dtpMSymd"
        Me.dtpMSymd.Size = New System.Drawing.Size(109, 23)
        Me.dtpMSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpMSymd.TabIndex = 12
        '
        'dtpMEymd
        '
        Me.dtpMEymd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpMEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpMEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpMEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpMEymd.ButtonDropDown.Visible = True
        Me.dtpMEymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpMEymd.ForeColor = System.Drawing.Color.Black
        Me.dtpMEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpMEymd.IsPopupCalendarOpen = False
        Me.dtpMEymd.Location = New System.Drawing.Point(152, 4)
        '
        '
        '
        '
        '
        '
        Me.dtpMEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpMEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpMEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpMEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpMEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpMEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpMEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpMEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpMEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpMEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpMEymd.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpMEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpMEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpMEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpMEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpMEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpMEymd.Name = "dtpMEymd"
        Me.dtpMEymd.Size = New System.Drawing.Size(109, 23)
        Me.dtpMEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpMEymd.TabIndex = 13
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(2, 3)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(34, 23)
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = "기간"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmsRecode
        '
        Me.cmsRecode.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmRecodeDelete})
        Me.cmsRecode.Name = "cmsRecode"
        Me.cmsRecode.Size = New System.Drawing.Size(151, 26)
        '
        'tsmRecodeDelete
        '
        Me.tsmRecodeDelete.Name = "tsmRecodeDelete"
        Me.tsmRecodeDelete.Size = New System.Drawing.Size(180, 22)
        Me.tsmRecodeDelete.Text = "녹취기록 삭제"
        '
        'FrmCallList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(998, 631)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject("FrmCallList.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmCallList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "통화 내역"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.pnlRight.ResumeLayout(False)
        CType(Me.XtraTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTab1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.sprCsList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCsList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSum_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.sprPList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx5.ResumeLayout(False)
        Me.radioList수신.ResumeLayout(False)
        Me.radioList수신.PerformLayout()
        CType(Me.dtpPSYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPEYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.sprTempList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsMenu.ResumeLayout(False)
        CType(Me.sprTempList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.dtpTSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTEymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.sprMiList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMiList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        CType(Me.dtpMSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMEymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsRecode.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
