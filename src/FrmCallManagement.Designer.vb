Partial Class FrmCallManagement
    Inherits DevExpress.XtraEditors.XtraForm

    '메모: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCallManagement))
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprPL = New FarPoint.Win.Spread.FpSpread()
        Me.sprPL_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.radioList수신 = New DevComponents.DotNetBar.PanelEx()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.btnPCall = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cmb수신자 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtpPSYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.dtpPEYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.ctms과거력 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.통화시간조회ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.dBtnSetting = New DevExpress.XtraEditors.DropDownButton()
        Me.popSetting = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bBtn전화설정 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn화면저장 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn화면초기화 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bBtn회선청약 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn환경설정 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn비밀번호찾기 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn도움말 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnAPI로그아웃 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtnAPI재연결 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn계정로그아웃 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.lbBohoja = New DevComponents.DotNetBar.LabelX()
        Me.lbBlack = New DevComponents.DotNetBar.LabelX()
        Me.sBtnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.ktCallManager = New ixteVo.KTCallManager()
        Me.lgCallManager = New ixteVo.LGCallManager()
        Me.dBtnAPISetting = New DevExpress.XtraEditors.DropDownButton()
        Me.popKTApi = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.sBtnReserve = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnWj = New DevExpress.XtraEditors.SimpleButton()
        Me.sBtnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.KT = New AxKTPCBizLib.AxKTPCBizX()
        Me.txtCcauto = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNaesun = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LG = New AxLGUBASEOPENAPILib.AxLGUBaseOpenApi()
        Me.txtEtime = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtStime = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Linecs = New DevComponents.DotNetBar.Controls.Line()
        Me.lbSub = New DevComponents.DotNetBar.LabelX()
        Me.tmr = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.txtwjChamgo = New System.Windows.Forms.RichTextBox()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtwjMemo = New System.Windows.Forms.RichTextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtTelBigo = New System.Windows.Forms.RichTextBox()
        Me.pnlTonghwaLeft = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.radioList2 = New DevComponents.DotNetBar.PanelEx()
        Me.rb처리불가5 = New System.Windows.Forms.RadioButton()
        Me.rb완료4 = New System.Windows.Forms.RadioButton()
        Me.rb보류3 = New System.Windows.Forms.RadioButton()
        Me.rb미처리2 = New System.Windows.Forms.RadioButton()
        Me.rb문의1 = New System.Windows.Forms.RadioButton()
        Me.lbCheori = New System.Windows.Forms.Label()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblGubun = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lbChart = New System.Windows.Forms.Label()
        Me.txtBirth = New System.Windows.Forms.TextBox()
        Me.lbBirth = New System.Windows.Forms.Label()
        Me.sbtn전화번호관리 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNumber = New System.Windows.Forms.TextBox()
        Me.sbtn통화내용내역 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.sbtn전화걸기 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtChart = New System.Windows.Forms.TextBox()
        Me.lbNumber = New System.Windows.Forms.Label()
        Me.lbName = New System.Windows.Forms.Label()
        Me.lBox = New System.Windows.Forms.ListBox()
        Me.Lv2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lbox3 = New System.Windows.Forms.ListBox()
        Me.lBox2 = New System.Windows.Forms.ListBox()
        Me.pnl전화 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pBox = New System.Windows.Forms.PictureBox()
        Me.lb통화일시 = New DevComponents.DotNetBar.LabelX()
        Me.lb마지막통화자sub = New DevComponents.DotNetBar.LabelX()
        Me.lb마지막통화자 = New DevComponents.DotNetBar.LabelX()
        Me.lb통화일시sub = New DevComponents.DotNetBar.LabelX()
        Me.p수신대기 = New System.Windows.Forms.PictureBox()
        Me.lbPCS = New DevComponents.DotNetBar.LabelX()
        Me.lbPNum = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.p통화중 = New System.Windows.Forms.PictureBox()
        Me.p부재중 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnlPastLeft = New System.Windows.Forms.Panel()
        Me.xTabHis = New DevExpress.XtraTab.XtraTabControl()
        Me.xTabHistory = New DevExpress.XtraTab.XtraTabPage()
        Me.hisCtrl1 = New ixteVo.HistoryControl()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.dtpEYmd1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.dtpSymd1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.xTabTemp = New DevExpress.XtraTab.XtraTabPage()
        Me.hisCtrl2 = New ixteVo.HistoryControl()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.dtpEYmd2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.dtpSymd2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.xTabCallList = New DevExpress.XtraTab.XtraTabPage()
        Me.sprPList = New FarPoint.Win.Spread.FpSpread()
        Me.sprPList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.radioList수신1 = New DevComponents.DotNetBar.PanelEx()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.dtpPSYmd1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.dtpPEYmd1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.ctms단축키 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsm단축키설정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlBon = New DevComponents.DotNetBar.PanelEx()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmsTrayIcon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsRecode = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmRecodeDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.sprPL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPL_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx5.SuspendLayout()
        Me.radioList수신.SuspendLayout()
        CType(Me.dtpPSYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPEYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctms과거력.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.popSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popKTApi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.radioList2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnl전화.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.pBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p수신대기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p통화중, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p부재중, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.xTabHis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xTabHis.SuspendLayout()
        Me.xTabHistory.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.dtpEYmd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSymd1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xTabTemp.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.dtpEYmd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSymd2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xTabCallList.SuspendLayout()
        CType(Me.sprPList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.radioList수신1.SuspendLayout()
        CType(Me.dtpPSYmd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPEYmd1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctms단축키.SuspendLayout()
        Me.pnlBon.SuspendLayout()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsTrayIcon.SuspendLayout()
        Me.cmsRecode.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.sprPL)
        Me.TabControlPanel5.Controls.Add(Me.PanelEx5)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 30)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(898, 345)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 9
        '
        'sprPL
        '
        Me.sprPL.AccessibleDescription = "sprPL, Sheet1, Row 0, Column 0, "
        Me.sprPL.BackColor = System.Drawing.Color.White
        Me.sprPL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprPL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprPL.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprPL.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprPL.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprPL.Location = New System.Drawing.Point(1, 35)
        Me.sprPL.Name = "sprPL"
        Me.sprPL.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPL_Sheet1})
        Me.sprPL.Size = New System.Drawing.Size(896, 309)
        Me.sprPL.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprPL.TabIndex = 0
        Me.sprPL.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprPL.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprPL.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprPL_Sheet1
        '
        Me.sprPL_Sheet1.Reset()
        Me.sprPL_Sheet1.SheetName = "Sheet1"
        Me.sprPL_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPL_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprPL_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPL_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprPL_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprPL_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPL_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPL_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPL_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprPL_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPL_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "이름"
        Me.sprPL_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "전화번호"
        Me.sprPL_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "거래처"
        Me.sprPL_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수신자"
        Me.sprPL_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수신일"
        Me.sprPL_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "수신시간"
        Me.sprPL_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "수/발신"
        Me.sprPL_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPL_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPL_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprPL_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPL_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.ColumnHeader.Rows.Get(0).Height = 25.0!
        Me.sprPL_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPL_Sheet1.Columns.Get(0).Label = "이름"
        Me.sprPL_Sheet1.Columns.Get(0).Locked = True
        Me.sprPL_Sheet1.Columns.Get(0).Tag = "이름"
        Me.sprPL_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPL_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprPL_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPL_Sheet1.Columns.Get(1).Label = "전화번호"
        Me.sprPL_Sheet1.Columns.Get(1).Locked = True
        Me.sprPL_Sheet1.Columns.Get(1).Tag = "전화번호"
        Me.sprPL_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPL_Sheet1.Columns.Get(1).Width = 125.0!
        Me.sprPL_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPL_Sheet1.Columns.Get(2).Label = "거래처"
        Me.sprPL_Sheet1.Columns.Get(2).Locked = True
        Me.sprPL_Sheet1.Columns.Get(2).Tag = "거래처"
        Me.sprPL_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPL_Sheet1.Columns.Get(2).Width = 200.0!
        Me.sprPL_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPL_Sheet1.Columns.Get(3).Label = "수신자"
        Me.sprPL_Sheet1.Columns.Get(3).Locked = True
        Me.sprPL_Sheet1.Columns.Get(3).Tag = "수신자"
        Me.sprPL_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPL_Sheet1.Columns.Get(3).Width = 70.0!
        Me.sprPL_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPL_Sheet1.Columns.Get(4).Label = "수신일"
        Me.sprPL_Sheet1.Columns.Get(4).Locked = True
        Me.sprPL_Sheet1.Columns.Get(4).Tag = "수신일"
        Me.sprPL_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPL_Sheet1.Columns.Get(4).Width = 90.0!
        Me.sprPL_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPL_Sheet1.Columns.Get(5).Label = "수신시간"
        Me.sprPL_Sheet1.Columns.Get(5).Locked = True
        Me.sprPL_Sheet1.Columns.Get(5).Tag = "수신시간"
        Me.sprPL_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPL_Sheet1.Columns.Get(5).Width = 75.0!
        Me.sprPL_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPL_Sheet1.Columns.Get(6).Label = "수/발신"
        Me.sprPL_Sheet1.Columns.Get(6).Locked = True
        Me.sprPL_Sheet1.Columns.Get(6).Tag = "수발신"
        Me.sprPL_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPL_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPL_Sheet1.DefaultStyle.Locked = False
        Me.sprPL_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprPL_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPL_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPL_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPL_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprPL_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPL_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPL_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPL_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprPL_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPL_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPL_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPL_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPL_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprPL_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPL_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPL_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPL_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPL_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprPL_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPL_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPL_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.radioList수신)
        Me.PanelEx5.Controls.Add(Me.btnPCall)
        Me.PanelEx5.Controls.Add(Me.LabelX6)
        Me.PanelEx5.Controls.Add(Me.cmb수신자)
        Me.PanelEx5.Controls.Add(Me.dtpPSYmd)
        Me.PanelEx5.Controls.Add(Me.LabelX5)
        Me.PanelEx5.Controls.Add(Me.dtpPEYmd)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx5.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(896, 34)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 5
        '
        'radioList수신
        '
        Me.radioList수신.CanvasColor = System.Drawing.SystemColors.Control
        Me.radioList수신.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.radioList수신.Controls.Add(Me.RadioButton2)
        Me.radioList수신.Controls.Add(Me.RadioButton1)
        Me.radioList수신.DisabledBackColor = System.Drawing.Color.Empty
        Me.radioList수신.Location = New System.Drawing.Point(441, 4)
        Me.radioList수신.Name = "radioList수신"
        Me.radioList수신.Size = New System.Drawing.Size(170, 25)
        Me.radioList수신.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.radioList수신.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.radioList수신.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.radioList수신.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.radioList수신.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.radioList수신.Style.GradientAngle = 90
        Me.radioList수신.TabIndex = 0
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(98, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(59, 16)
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
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(9, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(77, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "0"
        Me.RadioButton1.Text = "수신/발신"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'btnPCall
        '
        Me.btnPCall.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPCall.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPCall.HoverImage = CType(resources.GetObject("btnPCall.HoverImage"), System.Drawing.Image)
        Me.btnPCall.Image = CType(resources.GetObject("btnPCall.Image"), System.Drawing.Image)
        Me.btnPCall.ImageFixedSize = New System.Drawing.Size(80, 28)
        Me.btnPCall.Location = New System.Drawing.Point(811, 3)
        Me.btnPCall.Name = "btnPCall"
        Me.btnPCall.Size = New System.Drawing.Size(80, 28)
        Me.btnPCall.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPCall.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnPCall.SymbolSize = 13.0!
        Me.btnPCall.TabIndex = 0
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(283, 5)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(53, 23)
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmb수신자
        '
        Me.cmb수신자.DisplayMember = "Text"
        Me.cmb수신자.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb수신자.ForeColor = System.Drawing.Color.Black
        Me.cmb수신자.FormattingEnabled = True
        Me.cmb수신자.ItemHeight = 20
        Me.cmb수신자.Location = New System.Drawing.Point(337, 4)
        Me.cmb수신자.Name = "cmb수신자"
        Me.cmb수신자.Size = New System.Drawing.Size(103, 26)
        Me.cmb수신자.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmb수신자.TabIndex = 0
        '
        'dtpPSYmd
        '
        Me.dtpPSYmd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpPSYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpPSYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPSYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpPSYmd.ButtonDropDown.Visible = True
        Me.dtpPSYmd.ForeColor = System.Drawing.Color.Black
        Me.dtpPSYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpPSYmd.IsPopupCalendarOpen = False
        Me.dtpPSYmd.Location = New System.Drawing.Point(44, 4)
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
        Me.dtpPSYmd.Size = New System.Drawing.Size(118, 21)
        Me.dtpPSYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpPSYmd.TabIndex = 0
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.White
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(2, 6)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(38, 23)
        Me.LabelX5.TabIndex = 0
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
        Me.dtpPEYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpPEYmd.ButtonDropDown.Visible = True
        Me.dtpPEYmd.ForeColor = System.Drawing.Color.Black
        Me.dtpPEYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpPEYmd.IsPopupCalendarOpen = False
        Me.dtpPEYmd.Location = New System.Drawing.Point(164, 4)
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
        Me.dtpPEYmd.Size = New System.Drawing.Size(118, 21)
        Me.dtpPEYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpPEYmd.TabIndex = 0
        '
        'ctms과거력
        '
        Me.ctms과거력.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.통화시간조회ToolStripMenuItem})
        Me.ctms과거력.Name = "ctms과거력"
        Me.ctms과거력.Size = New System.Drawing.Size(151, 26)
        '
        '통화시간조회ToolStripMenuItem
        '
        Me.통화시간조회ToolStripMenuItem.Name = "통화시간조회ToolStripMenuItem"
        Me.통화시간조회ToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.통화시간조회ToolStripMenuItem.Text = "통화시간 조회"
        '
        'PanelEx1
        '
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.dBtnSetting)
        Me.PanelEx1.Controls.Add(Me.lbBohoja)
        Me.PanelEx1.Controls.Add(Me.lbBlack)
        Me.PanelEx1.Controls.Add(Me.sBtnDelete)
        Me.PanelEx1.Controls.Add(Me.ktCallManager)
        Me.PanelEx1.Controls.Add(Me.lgCallManager)
        Me.PanelEx1.Controls.Add(Me.dBtnAPISetting)
        Me.PanelEx1.Controls.Add(Me.sBtnReserve)
        Me.PanelEx1.Controls.Add(Me.sBtnCancel)
        Me.PanelEx1.Controls.Add(Me.sBtnSave)
        Me.PanelEx1.Controls.Add(Me.sBtnWj)
        Me.PanelEx1.Controls.Add(Me.sBtnExit)
        Me.PanelEx1.Controls.Add(Me.KT)
        Me.PanelEx1.Controls.Add(Me.txtCcauto)
        Me.PanelEx1.Controls.Add(Me.txtNaesun)
        Me.PanelEx1.Controls.Add(Me.LG)
        Me.PanelEx1.Controls.Add(Me.txtEtime)
        Me.PanelEx1.Controls.Add(Me.txtStime)
        Me.PanelEx1.Controls.Add(Me.Linecs)
        Me.PanelEx1.Controls.Add(Me.lbSub)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(638, 72)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 73
        '
        'dBtnSetting
        '
        Me.dBtnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dBtnSetting.Appearance.Options.UseFont = True
        Me.dBtnSetting.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.dBtnSetting.DropDownControl = Me.popSetting
        Me.dBtnSetting.ImageOptions.Image = CType(resources.GetObject("dBtnSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.dBtnSetting.Location = New System.Drawing.Point(483, 4)
        Me.dBtnSetting.Name = "dBtnSetting"
        Me.dBtnSetting.Size = New System.Drawing.Size(75, 29)
        Me.dBtnSetting.TabIndex = 334
        Me.dBtnSetting.Text = "설정"
        '
        'popSetting
        '
        Me.popSetting.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn전화설정), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn화면저장), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn화면초기화)})
        Me.popSetting.Manager = Me.BarManager1
        Me.popSetting.Name = "popSetting"
        '
        'bBtn전화설정
        '
        Me.bBtn전화설정.Caption = "전화설정"
        Me.bBtn전화설정.Id = 10
        Me.bBtn전화설정.Name = "bBtn전화설정"
        '
        'bBtn화면저장
        '
        Me.bBtn화면저장.Caption = "화면저장"
        Me.bBtn화면저장.Id = 11
        Me.bBtn화면저장.Name = "bBtn화면저장"
        '
        'bBtn화면초기화
        '
        Me.bBtn화면초기화.Caption = "화면초기화"
        Me.bBtn화면초기화.Id = 12
        Me.bBtn화면초기화.Name = "bBtn화면초기화"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bBtn회선청약, Me.bBtn환경설정, Me.bBtn비밀번호찾기, Me.bBtn도움말, Me.bBtn전화설정, Me.bBtn화면저장, Me.bBtn화면초기화, Me.bBtnAPI로그아웃, Me.bBtnAPI재연결, Me.bBtn계정로그아웃, Me.BarButtonItem2})
        Me.BarManager1.MaxItemId = 17
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(638, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 912)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(638, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 912)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(638, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 912)
        '
        'bBtn회선청약
        '
        Me.bBtn회선청약.Caption = "회선청약"
        Me.bBtn회선청약.Id = 6
        Me.bBtn회선청약.Name = "bBtn회선청약"
        '
        'bBtn환경설정
        '
        Me.bBtn환경설정.Caption = "환경설정"
        Me.bBtn환경설정.Id = 7
        Me.bBtn환경설정.Name = "bBtn환경설정"
        '
        'bBtn비밀번호찾기
        '
        Me.bBtn비밀번호찾기.Caption = "비밀번호찾기"
        Me.bBtn비밀번호찾기.Id = 8
        Me.bBtn비밀번호찾기.Name = "bBtn비밀번호찾기"
        '
        'bBtn도움말
        '
        Me.bBtn도움말.Caption = "도움말"
        Me.bBtn도움말.Id = 9
        Me.bBtn도움말.Name = "bBtn도움말"
        '
        'bBtnAPI로그아웃
        '
        Me.bBtnAPI로그아웃.Caption = "API로그아웃"
        Me.bBtnAPI로그아웃.Id = 13
        Me.bBtnAPI로그아웃.Name = "bBtnAPI로그아웃"
        '
        'bBtnAPI재연결
        '
        Me.bBtnAPI재연결.Caption = "API재연결"
        Me.bBtnAPI재연결.Id = 14
        Me.bBtnAPI재연결.Name = "bBtnAPI재연결"
        '
        'bBtn계정로그아웃
        '
        Me.bBtn계정로그아웃.Caption = "계정 로그아웃"
        Me.bBtn계정로그아웃.Id = 15
        Me.bBtn계정로그아웃.Name = "bBtn계정로그아웃"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 16
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'lbBohoja
        '
        Me.lbBohoja.BackColor = System.Drawing.Color.Transparent
        Me.lbBohoja.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbBohoja.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbBohoja.ForeColor = System.Drawing.Color.Black
        Me.lbBohoja.Location = New System.Drawing.Point(152, 14)
        Me.lbBohoja.Name = "lbBohoja"
        Me.lbBohoja.Size = New System.Drawing.Size(175, 22)
        Me.lbBohoja.Symbol = ChrW(&HF007)
        Me.lbBohoja.TabIndex = 333
        Me.lbBohoja.Text = "보호자 입니다."
        Me.lbBohoja.Visible = False
        '
        'lbBlack
        '
        Me.lbBlack.BackColor = System.Drawing.Color.Transparent
        Me.lbBlack.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbBlack.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbBlack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbBlack.Location = New System.Drawing.Point(152, 42)
        Me.lbBlack.Name = "lbBlack"
        Me.lbBlack.Size = New System.Drawing.Size(163, 22)
        Me.lbBlack.Symbol = ChrW(&HF05E)
        Me.lbBlack.SymbolColor = System.Drawing.Color.Black
        Me.lbBlack.TabIndex = 332
        Me.lbBlack.Text = "블랙리스트 입니다."
        Me.lbBlack.Visible = False
        '
        'sBtnDelete
        '
        Me.sBtnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sBtnDelete.Appearance.Options.UseFont = True
        Me.sBtnDelete.ImageOptions.Image = CType(resources.GetObject("sBtnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnDelete.Location = New System.Drawing.Point(406, 34)
        Me.sBtnDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnDelete.Name = "sBtnDelete"
        Me.sBtnDelete.Size = New System.Drawing.Size(75, 30)
        Me.sBtnDelete.TabIndex = 330
        Me.sBtnDelete.Text = "삭제&D"
        '
        'ktCallManager
        '
        Me.ktCallManager.BackColor = System.Drawing.Color.Blue
        Me.ktCallManager.Location = New System.Drawing.Point(63, 3)
        Me.ktCallManager.Name = "ktCallManager"
        Me.ktCallManager.Size = New System.Drawing.Size(22, 18)
        Me.ktCallManager.TabIndex = 2
        Me.ktCallManager.Visible = False
        '
        'lgCallManager
        '
        Me.lgCallManager.BackColor = System.Drawing.Color.Red
        Me.lgCallManager.Location = New System.Drawing.Point(26, 3)
        Me.lgCallManager.Name = "lgCallManager"
        Me.lgCallManager.Size = New System.Drawing.Size(22, 18)
        Me.lgCallManager.TabIndex = 1
        Me.lgCallManager.Visible = False
        '
        'dBtnAPISetting
        '
        Me.dBtnAPISetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dBtnAPISetting.Appearance.Options.UseFont = True
        Me.dBtnAPISetting.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.dBtnAPISetting.DropDownControl = Me.popKTApi
        Me.dBtnAPISetting.ImageOptions.Image = CType(resources.GetObject("dBtnAPISetting.ImageOptions.Image"), System.Drawing.Image)
        Me.dBtnAPISetting.Location = New System.Drawing.Point(560, 4)
        Me.dBtnAPISetting.Name = "dBtnAPISetting"
        Me.dBtnAPISetting.Size = New System.Drawing.Size(75, 29)
        Me.dBtnAPISetting.TabIndex = 329
        Me.dBtnAPISetting.Text = "KTAPI"
        '
        'popKTApi
        '
        Me.popKTApi.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn회선청약), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn환경설정), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn비밀번호찾기), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn도움말), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnAPI로그아웃), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtnAPI재연결), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn계정로그아웃)})
        Me.popKTApi.Manager = Me.BarManager1
        Me.popKTApi.Name = "popKTApi"
        '
        'sBtnReserve
        '
        Me.sBtnReserve.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sBtnReserve.Appearance.Options.UseFont = True
        Me.sBtnReserve.ImageOptions.Image = CType(resources.GetObject("sBtnReserve.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnReserve.Location = New System.Drawing.Point(406, 3)
        Me.sBtnReserve.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnReserve.Name = "sBtnReserve"
        Me.sBtnReserve.Size = New System.Drawing.Size(75, 30)
        Me.sBtnReserve.TabIndex = 3
        Me.sBtnReserve.Text = "예약&R"
        '
        'sBtnCancel
        '
        Me.sBtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sBtnCancel.Appearance.Options.UseFont = True
        Me.sBtnCancel.ImageOptions.Image = CType(resources.GetObject("sBtnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnCancel.Location = New System.Drawing.Point(483, 34)
        Me.sBtnCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnCancel.Name = "sBtnCancel"
        Me.sBtnCancel.Size = New System.Drawing.Size(75, 30)
        Me.sBtnCancel.TabIndex = 3
        Me.sBtnCancel.Text = "취소&C"
        '
        'sBtnSave
        '
        Me.sBtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sBtnSave.Appearance.Options.UseFont = True
        Me.sBtnSave.ImageOptions.Image = CType(resources.GetObject("sBtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnSave.Location = New System.Drawing.Point(329, 35)
        Me.sBtnSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnSave.Name = "sBtnSave"
        Me.sBtnSave.Size = New System.Drawing.Size(75, 30)
        Me.sBtnSave.TabIndex = 1
        Me.sBtnSave.Text = "저장&S"
        '
        'sBtnWj
        '
        Me.sBtnWj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sBtnWj.Appearance.Options.UseFont = True
        Me.sBtnWj.ImageOptions.Image = CType(resources.GetObject("sBtnWj.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnWj.Location = New System.Drawing.Point(329, 3)
        Me.sBtnWj.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnWj.Name = "sBtnWj"
        Me.sBtnWj.Size = New System.Drawing.Size(75, 30)
        Me.sBtnWj.TabIndex = 4
        Me.sBtnWj.Text = "환자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "정보&I"
        '
        'sBtnExit
        '
        Me.sBtnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sBtnExit.Appearance.Options.UseFont = True
        Me.sBtnExit.ImageOptions.Image = CType(resources.GetObject("sBtnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.sBtnExit.Location = New System.Drawing.Point(560, 34)
        Me.sBtnExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.sBtnExit.Name = "sBtnExit"
        Me.sBtnExit.Size = New System.Drawing.Size(75, 30)
        Me.sBtnExit.TabIndex = 4
        Me.sBtnExit.Text = "종료&X"
        '
        'KT
        '
        Me.KT.Enabled = True
        Me.KT.Location = New System.Drawing.Point(3, 66)
        Me.KT.Name = "KT"
        Me.KT.OcxState = CType(resources.GetObject("KT.OcxState"), System.Windows.Forms.AxHost.State)
        Me.KT.Size = New System.Drawing.Size(192, 192)
        Me.KT.TabIndex = 328
        Me.KT.Visible = False
        '
        'txtCcauto
        '
        Me.txtCcauto.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtCcauto.Border.Class = "TextBoxBorder"
        Me.txtCcauto.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCcauto.DisabledBackColor = System.Drawing.Color.White
        Me.txtCcauto.ForeColor = System.Drawing.Color.Black
        Me.txtCcauto.Location = New System.Drawing.Point(53, 42)
        Me.txtCcauto.Name = "txtCcauto"
        Me.txtCcauto.PreventEnterBeep = True
        Me.txtCcauto.Size = New System.Drawing.Size(18, 21)
        Me.txtCcauto.TabIndex = 327
        Me.txtCcauto.Visible = False
        '
        'txtNaesun
        '
        Me.txtNaesun.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtNaesun.Border.Class = "TextBoxBorder"
        Me.txtNaesun.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNaesun.DisabledBackColor = System.Drawing.Color.White
        Me.txtNaesun.ForeColor = System.Drawing.Color.Black
        Me.txtNaesun.Location = New System.Drawing.Point(36, 42)
        Me.txtNaesun.Name = "txtNaesun"
        Me.txtNaesun.PreventEnterBeep = True
        Me.txtNaesun.Size = New System.Drawing.Size(18, 21)
        Me.txtNaesun.TabIndex = 326
        Me.txtNaesun.Visible = False
        '
        'LG
        '
        Me.LG.BackColor = System.Drawing.Color.White
        Me.LG.Enabled = True
        Me.LG.ForeColor = System.Drawing.Color.Black
        Me.LG.Location = New System.Drawing.Point(3, 3)
        Me.LG.Name = "LG"
        Me.LG.OcxState = CType(resources.GetObject("LG.OcxState"), System.Windows.Forms.AxHost.State)
        Me.LG.Size = New System.Drawing.Size(13, 13)
        Me.LG.TabIndex = 88
        Me.LG.Visible = False
        '
        'txtEtime
        '
        Me.txtEtime.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtEtime.Border.Class = "TextBoxBorder"
        Me.txtEtime.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEtime.DisabledBackColor = System.Drawing.Color.White
        Me.txtEtime.ForeColor = System.Drawing.Color.Black
        Me.txtEtime.Location = New System.Drawing.Point(21, 42)
        Me.txtEtime.Name = "txtEtime"
        Me.txtEtime.PreventEnterBeep = True
        Me.txtEtime.Size = New System.Drawing.Size(18, 21)
        Me.txtEtime.TabIndex = 325
        Me.txtEtime.Visible = False
        '
        'txtStime
        '
        Me.txtStime.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtStime.Border.Class = "TextBoxBorder"
        Me.txtStime.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtStime.DisabledBackColor = System.Drawing.Color.White
        Me.txtStime.ForeColor = System.Drawing.Color.Black
        Me.txtStime.Location = New System.Drawing.Point(3, 42)
        Me.txtStime.Name = "txtStime"
        Me.txtStime.PreventEnterBeep = True
        Me.txtStime.Size = New System.Drawing.Size(18, 21)
        Me.txtStime.TabIndex = 324
        Me.txtStime.Visible = False
        '
        'Linecs
        '
        Me.Linecs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Linecs.BackColor = System.Drawing.Color.White
        Me.Linecs.ForeColor = System.Drawing.Color.Black
        Me.Linecs.Location = New System.Drawing.Point(-2, 67)
        Me.Linecs.Name = "Linecs"
        Me.Linecs.Size = New System.Drawing.Size(644, 5)
        Me.Linecs.TabIndex = 0
        Me.Linecs.Text = "Line1"
        Me.Linecs.Thickness = 2
        '
        'lbSub
        '
        Me.lbSub.BackColor = System.Drawing.Color.White
        Me.lbSub.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSub.Font = New System.Drawing.Font("맑은 고딕", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSub.ForeColor = System.Drawing.Color.Black
        Me.lbSub.Location = New System.Drawing.Point(9, 17)
        Me.lbSub.Name = "lbSub"
        Me.lbSub.Size = New System.Drawing.Size(158, 36)
        Me.lbSub.TabIndex = 0
        Me.lbSub.Text = "통화매니저"
        '
        'PanelEx7
        '
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx7.Controls.Add(Me.Panel4)
        Me.PanelEx7.Controls.Add(Me.Panel6)
        Me.PanelEx7.Controls.Add(Me.Panel8)
        Me.PanelEx7.Controls.Add(Me.Panel3)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx7.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(638, 840)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 26
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.pnlTonghwaLeft)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 203)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(638, 387)
        Me.Panel4.TabIndex = 417
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupControl2)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.Panel10)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(2, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(636, 387)
        Me.Panel1.TabIndex = 362
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupControl2.AppearanceCaption.ForeColor = System.Drawing.Color.Black
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl2.CaptionImageOptions.Location = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl2.CaptionImageOptions.Padding = New System.Windows.Forms.Padding(15)
        Me.GroupControl2.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupControl2.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupControl2.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(1, 0)
        Me.GroupControl2.Controls.Add(Me.txtMemo)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(634, 155)
        Me.GroupControl2.TabIndex = 338
        Me.GroupControl2.Text = "통화내용"
        '
        'txtMemo
        '
        Me.txtMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtMemo.Location = New System.Drawing.Point(2, 35)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtMemo.Properties.Appearance.Options.UseFont = True
        Me.txtMemo.Size = New System.Drawing.Size(630, 118)
        Me.txtMemo.TabIndex = 0
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.GroupControl3)
        Me.Panel9.Controls.Add(Me.GroupControl4)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 155)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(634, 130)
        Me.Panel9.TabIndex = 362
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupControl3.AppearanceCaption.ForeColor = System.Drawing.Color.Black
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl3.CaptionImageOptions.Location = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl3.CaptionImageOptions.Padding = New System.Windows.Forms.Padding(15)
        Me.GroupControl3.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupControl3.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupControl3.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(1, 0)
        Me.GroupControl3.Controls.Add(Me.txtwjChamgo)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(317, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(317, 130)
        Me.GroupControl3.TabIndex = 360
        Me.GroupControl3.Text = "특이사항"
        '
        'txtwjChamgo
        '
        Me.txtwjChamgo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtwjChamgo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtwjChamgo.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtwjChamgo.Location = New System.Drawing.Point(2, 35)
        Me.txtwjChamgo.Name = "txtwjChamgo"
        Me.txtwjChamgo.ReadOnly = True
        Me.txtwjChamgo.Size = New System.Drawing.Size(313, 93)
        Me.txtwjChamgo.TabIndex = 1
        Me.txtwjChamgo.Text = ""
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupControl4.AppearanceCaption.ForeColor = System.Drawing.Color.Black
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl4.CaptionImageOptions.Location = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl4.CaptionImageOptions.Padding = New System.Windows.Forms.Padding(15)
        Me.GroupControl4.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupControl4.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupControl4.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(1, 0)
        Me.GroupControl4.Controls.Add(Me.txtwjMemo)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(5)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(317, 130)
        Me.GroupControl4.TabIndex = 361
        Me.GroupControl4.Text = "메모"
        '
        'txtwjMemo
        '
        Me.txtwjMemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtwjMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtwjMemo.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtwjMemo.Location = New System.Drawing.Point(2, 35)
        Me.txtwjMemo.Name = "txtwjMemo"
        Me.txtwjMemo.ReadOnly = True
        Me.txtwjMemo.Size = New System.Drawing.Size(313, 93)
        Me.txtwjMemo.TabIndex = 2
        Me.txtwjMemo.Text = ""
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.GroupControl1)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(0, 285)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(634, 100)
        Me.Panel10.TabIndex = 363
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupControl1.AppearanceCaption.ForeColor = System.Drawing.Color.Black
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl1.CaptionImageOptions.Location = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl1.CaptionImageOptions.Padding = New System.Windows.Forms.Padding(15)
        Me.GroupControl1.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupControl1.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupControl1.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(1, 0)
        Me.GroupControl1.Controls.Add(Me.txtTelBigo)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(634, 100)
        Me.GroupControl1.TabIndex = 339
        Me.GroupControl1.Text = "미등록번호 비고"
        '
        'txtTelBigo
        '
        Me.txtTelBigo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTelBigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTelBigo.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtTelBigo.Location = New System.Drawing.Point(2, 35)
        Me.txtTelBigo.Name = "txtTelBigo"
        Me.txtTelBigo.ReadOnly = True
        Me.txtTelBigo.Size = New System.Drawing.Size(630, 63)
        Me.txtTelBigo.TabIndex = 2
        Me.txtTelBigo.Text = ""
        '
        'pnlTonghwaLeft
        '
        Me.pnlTonghwaLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.pnlTonghwaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTonghwaLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlTonghwaLeft.Name = "pnlTonghwaLeft"
        Me.pnlTonghwaLeft.Size = New System.Drawing.Size(2, 387)
        Me.pnlTonghwaLeft.TabIndex = 362
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.radioList2)
        Me.Panel6.Controls.Add(Me.cmbGubun)
        Me.Panel6.Controls.Add(Me.lblGubun)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 170)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(638, 33)
        Me.Panel6.TabIndex = 334
        '
        'radioList2
        '
        Me.radioList2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radioList2.CanvasColor = System.Drawing.SystemColors.Control
        Me.radioList2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.radioList2.Controls.Add(Me.rb처리불가5)
        Me.radioList2.Controls.Add(Me.rb완료4)
        Me.radioList2.Controls.Add(Me.rb보류3)
        Me.radioList2.Controls.Add(Me.rb미처리2)
        Me.radioList2.Controls.Add(Me.rb문의1)
        Me.radioList2.Controls.Add(Me.lbCheori)
        Me.radioList2.DisabledBackColor = System.Drawing.Color.Empty
        Me.radioList2.Location = New System.Drawing.Point(321, 3)
        Me.radioList2.Name = "radioList2"
        Me.radioList2.Size = New System.Drawing.Size(313, 27)
        Me.radioList2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.radioList2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.radioList2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.radioList2.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.radioList2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.radioList2.Style.GradientAngle = 90
        Me.radioList2.TabIndex = 373
        '
        'rb처리불가5
        '
        Me.rb처리불가5.AutoSize = True
        Me.rb처리불가5.Dock = System.Windows.Forms.DockStyle.Left
        Me.rb처리불가5.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rb처리불가5.ForeColor = System.Drawing.Color.Black
        Me.rb처리불가5.Location = New System.Drawing.Point(230, 0)
        Me.rb처리불가5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.rb처리불가5.Name = "rb처리불가5"
        Me.rb처리불가5.Size = New System.Drawing.Size(78, 27)
        Me.rb처리불가5.TabIndex = 5
        Me.rb처리불가5.Tag = "5"
        Me.rb처리불가5.Text = "처리불가"
        Me.rb처리불가5.UseVisualStyleBackColor = True
        '
        'rb완료4
        '
        Me.rb완료4.AutoSize = True
        Me.rb완료4.Dock = System.Windows.Forms.DockStyle.Left
        Me.rb완료4.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rb완료4.ForeColor = System.Drawing.Color.Black
        Me.rb완료4.Location = New System.Drawing.Point(178, 0)
        Me.rb완료4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.rb완료4.Name = "rb완료4"
        Me.rb완료4.Size = New System.Drawing.Size(52, 27)
        Me.rb완료4.TabIndex = 0
        Me.rb완료4.Tag = "4"
        Me.rb완료4.Text = "완료"
        Me.rb완료4.UseVisualStyleBackColor = True
        '
        'rb보류3
        '
        Me.rb보류3.AutoSize = True
        Me.rb보류3.Dock = System.Windows.Forms.DockStyle.Left
        Me.rb보류3.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rb보류3.ForeColor = System.Drawing.Color.Black
        Me.rb보류3.Location = New System.Drawing.Point(126, 0)
        Me.rb보류3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.rb보류3.Name = "rb보류3"
        Me.rb보류3.Size = New System.Drawing.Size(52, 27)
        Me.rb보류3.TabIndex = 3
        Me.rb보류3.Tag = "3"
        Me.rb보류3.Text = "보류"
        Me.rb보류3.UseVisualStyleBackColor = True
        '
        'rb미처리2
        '
        Me.rb미처리2.AutoSize = True
        Me.rb미처리2.Dock = System.Windows.Forms.DockStyle.Left
        Me.rb미처리2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rb미처리2.ForeColor = System.Drawing.Color.Black
        Me.rb미처리2.Location = New System.Drawing.Point(61, 0)
        Me.rb미처리2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.rb미처리2.Name = "rb미처리2"
        Me.rb미처리2.Size = New System.Drawing.Size(65, 27)
        Me.rb미처리2.TabIndex = 2
        Me.rb미처리2.Tag = "2"
        Me.rb미처리2.Text = "미처리"
        Me.rb미처리2.UseVisualStyleBackColor = True
        '
        'rb문의1
        '
        Me.rb문의1.AutoSize = True
        Me.rb문의1.Checked = True
        Me.rb문의1.Dock = System.Windows.Forms.DockStyle.Left
        Me.rb문의1.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rb문의1.ForeColor = System.Drawing.Color.Black
        Me.rb문의1.Location = New System.Drawing.Point(9, 0)
        Me.rb문의1.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.rb문의1.Name = "rb문의1"
        Me.rb문의1.Size = New System.Drawing.Size(52, 27)
        Me.rb문의1.TabIndex = 1
        Me.rb문의1.TabStop = True
        Me.rb문의1.Tag = "1"
        Me.rb문의1.Text = "문의"
        Me.rb문의1.UseVisualStyleBackColor = True
        '
        'lbCheori
        '
        Me.lbCheori.AutoSize = True
        Me.lbCheori.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbCheori.Location = New System.Drawing.Point(0, 0)
        Me.lbCheori.Name = "lbCheori"
        Me.lbCheori.Size = New System.Drawing.Size(9, 12)
        Me.lbCheori.TabIndex = 0
        Me.lbCheori.Tag = "100"
        Me.lbCheori.Text = " "
        '
        'cmbGubun
        '
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGubun.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 20
        Me.cmbGubun.Location = New System.Drawing.Point(75, 4)
        Me.cmbGubun.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(165, 26)
        Me.cmbGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbGubun.TabIndex = 402
        '
        'lblGubun
        '
        Me.lblGubun.BackColor = System.Drawing.Color.White
        Me.lblGubun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGubun.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblGubun.ForeColor = System.Drawing.Color.Black
        Me.lblGubun.Location = New System.Drawing.Point(2, 3)
        Me.lblGubun.Name = "lblGubun"
        Me.lblGubun.Size = New System.Drawing.Size(67, 27)
        Me.lblGubun.TabIndex = 315
        Me.lblGubun.Text = "구  분"
        Me.lblGubun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(246, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 27)
        Me.Label1.TabIndex = 369
        Me.Label1.Text = "처리결과"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Panel7)
        Me.Panel8.Controls.Add(Me.pnl전화)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(638, 170)
        Me.Panel8.TabIndex = 424
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.lbChart)
        Me.Panel7.Controls.Add(Me.txtBirth)
        Me.Panel7.Controls.Add(Me.lbBirth)
        Me.Panel7.Controls.Add(Me.sbtn전화번호관리)
        Me.Panel7.Controls.Add(Me.txtNumber)
        Me.Panel7.Controls.Add(Me.sbtn통화내용내역)
        Me.Panel7.Controls.Add(Me.txtName)
        Me.Panel7.Controls.Add(Me.sbtn전화걸기)
        Me.Panel7.Controls.Add(Me.txtChart)
        Me.Panel7.Controls.Add(Me.lbNumber)
        Me.Panel7.Controls.Add(Me.lbName)
        Me.Panel7.Controls.Add(Me.lBox)
        Me.Panel7.Controls.Add(Me.Lv2)
        Me.Panel7.Controls.Add(Me.lbox3)
        Me.Panel7.Controls.Add(Me.lBox2)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(350, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(288, 170)
        Me.Panel7.TabIndex = 334
        '
        'lbChart
        '
        Me.lbChart.BackColor = System.Drawing.Color.White
        Me.lbChart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbChart.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbChart.ForeColor = System.Drawing.Color.Black
        Me.lbChart.Location = New System.Drawing.Point(3, 1)
        Me.lbChart.Name = "lbChart"
        Me.lbChart.Size = New System.Drawing.Size(66, 27)
        Me.lbChart.TabIndex = 312
        Me.lbChart.Text = "차트번호"
        Me.lbChart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBirth
        '
        Me.txtBirth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBirth.BackColor = System.Drawing.Color.White
        Me.txtBirth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBirth.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBirth.ForeColor = System.Drawing.Color.Black
        Me.txtBirth.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBirth.Location = New System.Drawing.Point(71, 97)
        Me.txtBirth.Name = "txtBirth"
        Me.txtBirth.Size = New System.Drawing.Size(213, 27)
        Me.txtBirth.TabIndex = 410
        '
        'lbBirth
        '
        Me.lbBirth.BackColor = System.Drawing.Color.White
        Me.lbBirth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBirth.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbBirth.ForeColor = System.Drawing.Color.Black
        Me.lbBirth.Location = New System.Drawing.Point(3, 97)
        Me.lbBirth.Name = "lbBirth"
        Me.lbBirth.Size = New System.Drawing.Size(66, 27)
        Me.lbBirth.TabIndex = 409
        Me.lbBirth.Text = "생년월일"
        Me.lbBirth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sbtn전화번호관리
        '
        Me.sbtn전화번호관리.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sbtn전화번호관리.Appearance.ForeColor = System.Drawing.Color.Black
        Me.sbtn전화번호관리.Appearance.Options.UseFont = True
        Me.sbtn전화번호관리.Appearance.Options.UseForeColor = True
        Me.sbtn전화번호관리.ImageOptions.Image = CType(resources.GetObject("sbtn전화번호관리.ImageOptions.Image"), System.Drawing.Image)
        Me.sbtn전화번호관리.Location = New System.Drawing.Point(144, 127)
        Me.sbtn전화번호관리.Name = "sbtn전화번호관리"
        Me.sbtn전화번호관리.Size = New System.Drawing.Size(140, 43)
        Me.sbtn전화번호관리.TabIndex = 353
        Me.sbtn전화번호관리.Text = "전화번호 리스트"
        '
        'txtNumber
        '
        Me.txtNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumber.BackColor = System.Drawing.Color.White
        Me.txtNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumber.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNumber.ForeColor = System.Drawing.Color.Black
        Me.txtNumber.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtNumber.Location = New System.Drawing.Point(71, 65)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(135, 27)
        Me.txtNumber.TabIndex = 3
        '
        'sbtn통화내용내역
        '
        Me.sbtn통화내용내역.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sbtn통화내용내역.Appearance.ForeColor = System.Drawing.Color.Black
        Me.sbtn통화내용내역.Appearance.Options.UseFont = True
        Me.sbtn통화내용내역.Appearance.Options.UseForeColor = True
        Me.sbtn통화내용내역.ImageOptions.Image = CType(resources.GetObject("sbtn통화내용내역.ImageOptions.Image"), System.Drawing.Image)
        Me.sbtn통화내용내역.Location = New System.Drawing.Point(3, 127)
        Me.sbtn통화내용내역.Name = "sbtn통화내용내역"
        Me.sbtn통화내용내역.Size = New System.Drawing.Size(140, 43)
        Me.sbtn통화내용내역.TabIndex = 352
        Me.sbtn통화내용내역.Text = "통화내역     "
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtName.Location = New System.Drawing.Point(71, 33)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(213, 27)
        Me.txtName.TabIndex = 2
        '
        'sbtn전화걸기
        '
        Me.sbtn전화걸기.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbtn전화걸기.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sbtn전화걸기.Appearance.ForeColor = System.Drawing.Color.Black
        Me.sbtn전화걸기.Appearance.Options.UseFont = True
        Me.sbtn전화걸기.Appearance.Options.UseForeColor = True
        Me.sbtn전화걸기.ImageOptions.Image = CType(resources.GetObject("sbtn전화걸기.ImageOptions.Image"), System.Drawing.Image)
        Me.sbtn전화걸기.Location = New System.Drawing.Point(207, 64)
        Me.sbtn전화걸기.Name = "sbtn전화걸기"
        Me.sbtn전화걸기.Size = New System.Drawing.Size(77, 28)
        Me.sbtn전화걸기.TabIndex = 345
        Me.sbtn전화걸기.Text = "전화걸기"
        '
        'txtChart
        '
        Me.txtChart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChart.BackColor = System.Drawing.Color.White
        Me.txtChart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChart.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtChart.ForeColor = System.Drawing.Color.Black
        Me.txtChart.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtChart.Location = New System.Drawing.Point(71, 1)
        Me.txtChart.MaxLength = 8
        Me.txtChart.Name = "txtChart"
        Me.txtChart.Size = New System.Drawing.Size(213, 27)
        Me.txtChart.TabIndex = 1
        '
        'lbNumber
        '
        Me.lbNumber.BackColor = System.Drawing.Color.White
        Me.lbNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNumber.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbNumber.ForeColor = System.Drawing.Color.Black
        Me.lbNumber.Location = New System.Drawing.Point(3, 65)
        Me.lbNumber.Name = "lbNumber"
        Me.lbNumber.Size = New System.Drawing.Size(66, 27)
        Me.lbNumber.TabIndex = 314
        Me.lbNumber.Text = "전화번호"
        Me.lbNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbName
        '
        Me.lbName.BackColor = System.Drawing.Color.White
        Me.lbName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbName.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbName.ForeColor = System.Drawing.Color.Black
        Me.lbName.Location = New System.Drawing.Point(3, 33)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(66, 27)
        Me.lbName.TabIndex = 313
        Me.lbName.Text = "발신자명"
        Me.lbName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lBox
        '
        Me.lBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lBox.BackColor = System.Drawing.Color.White
        Me.lBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lBox.ForeColor = System.Drawing.Color.Black
        Me.lBox.FormattingEnabled = True
        Me.lBox.ItemHeight = 20
        Me.lBox.Location = New System.Drawing.Point(54, 28)
        Me.lBox.Name = "lBox"
        Me.lBox.Size = New System.Drawing.Size(230, 122)
        Me.lBox.TabIndex = 0
        Me.lBox.Visible = False
        '
        'Lv2
        '
        Me.Lv2.BackColor = System.Drawing.Color.White
        Me.Lv2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.Lv2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Lv2.ForeColor = System.Drawing.Color.Black
        Me.Lv2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.Lv2.HideSelection = False
        Me.Lv2.Location = New System.Drawing.Point(54, 60)
        Me.Lv2.MultiSelect = False
        Me.Lv2.Name = "Lv2"
        Me.Lv2.Size = New System.Drawing.Size(229, 173)
        Me.Lv2.TabIndex = 268
        Me.Lv2.UseCompatibleStateImageBehavior = False
        Me.Lv2.View = System.Windows.Forms.View.Details
        Me.Lv2.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 245
        '
        'lbox3
        '
        Me.lbox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbox3.BackColor = System.Drawing.Color.White
        Me.lbox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lbox3.ForeColor = System.Drawing.Color.Black
        Me.lbox3.FormattingEnabled = True
        Me.lbox3.ItemHeight = 20
        Me.lbox3.Location = New System.Drawing.Point(3, 92)
        Me.lbox3.Name = "lbox3"
        Me.lbox3.Size = New System.Drawing.Size(280, 122)
        Me.lbox3.TabIndex = 0
        Me.lbox3.Visible = False
        '
        'lBox2
        '
        Me.lBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lBox2.BackColor = System.Drawing.Color.White
        Me.lBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lBox2.ForeColor = System.Drawing.Color.Black
        Me.lBox2.FormattingEnabled = True
        Me.lBox2.ItemHeight = 20
        Me.lBox2.Location = New System.Drawing.Point(54, 60)
        Me.lBox2.Name = "lBox2"
        Me.lBox2.Size = New System.Drawing.Size(230, 122)
        Me.lBox2.TabIndex = 0
        Me.lBox2.Visible = False
        '
        'pnl전화
        '
        Me.pnl전화.CanvasColor = System.Drawing.SystemColors.ControlDark
        Me.pnl전화.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl전화.Controls.Add(Me.Panel2)
        Me.pnl전화.Controls.Add(Me.p수신대기)
        Me.pnl전화.Controls.Add(Me.lbPCS)
        Me.pnl전화.Controls.Add(Me.lbPNum)
        Me.pnl전화.Controls.Add(Me.PictureBox2)
        Me.pnl전화.Controls.Add(Me.p통화중)
        Me.pnl전화.Controls.Add(Me.p부재중)
        Me.pnl전화.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl전화.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnl전화.Location = New System.Drawing.Point(0, 0)
        Me.pnl전화.Name = "pnl전화"
        Me.pnl전화.Size = New System.Drawing.Size(350, 170)
        Me.pnl전화.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl전화.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.pnl전화.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.pnl전화.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl전화.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl전화.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl전화.Style.GradientAngle = 90
        Me.pnl전화.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pBox)
        Me.Panel2.Controls.Add(Me.lb통화일시)
        Me.Panel2.Controls.Add(Me.lb마지막통화자sub)
        Me.Panel2.Controls.Add(Me.lb마지막통화자)
        Me.Panel2.Controls.Add(Me.lb통화일시sub)
        Me.Panel2.Location = New System.Drawing.Point(3, 111)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(344, 55)
        Me.Panel2.TabIndex = 267
        '
        'pBox
        '
        Me.pBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pBox.ForeColor = System.Drawing.Color.Black
        Me.pBox.Image = CType(resources.GetObject("pBox.Image"), System.Drawing.Image)
        Me.pBox.Location = New System.Drawing.Point(286, 0)
        Me.pBox.Name = "pBox"
        Me.pBox.Size = New System.Drawing.Size(56, 52)
        Me.pBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pBox.TabIndex = 262
        Me.pBox.TabStop = False
        Me.pBox.Visible = False
        '
        'lb통화일시
        '
        Me.lb통화일시.BackColor = System.Drawing.Color.Transparent
        Me.lb통화일시.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lb통화일시.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lb통화일시.ForeColor = System.Drawing.Color.Black
        Me.lb통화일시.Location = New System.Drawing.Point(80, 5)
        Me.lb통화일시.Name = "lb통화일시"
        Me.lb통화일시.Size = New System.Drawing.Size(182, 19)
        Me.lb통화일시.TabIndex = 0
        Me.lb통화일시.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'lb마지막통화자sub
        '
        Me.lb마지막통화자sub.BackColor = System.Drawing.Color.Transparent
        Me.lb마지막통화자sub.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lb마지막통화자sub.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lb마지막통화자sub.ForeColor = System.Drawing.Color.Black
        Me.lb마지막통화자sub.Location = New System.Drawing.Point(15, 30)
        Me.lb마지막통화자sub.Name = "lb마지막통화자sub"
        Me.lb마지막통화자sub.Size = New System.Drawing.Size(96, 19)
        Me.lb마지막통화자sub.TabIndex = 0
        Me.lb마지막통화자sub.Text = "마지막 통화자"
        Me.lb마지막통화자sub.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'lb마지막통화자
        '
        Me.lb마지막통화자.BackColor = System.Drawing.Color.Transparent
        Me.lb마지막통화자.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lb마지막통화자.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lb마지막통화자.ForeColor = System.Drawing.Color.Black
        Me.lb마지막통화자.Location = New System.Drawing.Point(117, 30)
        Me.lb마지막통화자.Name = "lb마지막통화자"
        Me.lb마지막통화자.Size = New System.Drawing.Size(145, 19)
        Me.lb마지막통화자.TabIndex = 0
        Me.lb마지막통화자.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'lb통화일시sub
        '
        Me.lb통화일시sub.BackColor = System.Drawing.Color.Transparent
        Me.lb통화일시sub.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lb통화일시sub.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lb통화일시sub.ForeColor = System.Drawing.Color.Black
        Me.lb통화일시sub.Location = New System.Drawing.Point(15, 5)
        Me.lb통화일시sub.Name = "lb통화일시sub"
        Me.lb통화일시sub.Size = New System.Drawing.Size(59, 19)
        Me.lb통화일시sub.TabIndex = 0
        Me.lb통화일시sub.Text = "통화일시"
        Me.lb통화일시sub.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'p수신대기
        '
        Me.p수신대기.BackgroundImage = CType(resources.GetObject("p수신대기.BackgroundImage"), System.Drawing.Image)
        Me.p수신대기.ForeColor = System.Drawing.Color.Black
        Me.p수신대기.Location = New System.Drawing.Point(7, 66)
        Me.p수신대기.Name = "p수신대기"
        Me.p수신대기.Size = New System.Drawing.Size(105, 37)
        Me.p수신대기.TabIndex = 265
        Me.p수신대기.TabStop = False
        '
        'lbPCS
        '
        Me.lbPCS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPCS.Font = New System.Drawing.Font("맑은 고딕", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbPCS.ForeColor = System.Drawing.Color.Black
        Me.lbPCS.Location = New System.Drawing.Point(6, 5)
        Me.lbPCS.Name = "lbPCS"
        Me.lbPCS.Size = New System.Drawing.Size(338, 55)
        Me.lbPCS.TabIndex = 0
        Me.lbPCS.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbPNum
        '
        Me.lbPNum.BackColor = System.Drawing.Color.White
        Me.lbPNum.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPNum.Font = New System.Drawing.Font("맑은 고딕", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbPNum.ForeColor = System.Drawing.Color.Black
        Me.lbPNum.Location = New System.Drawing.Point(117, 69)
        Me.lbPNum.Name = "lbPNum"
        Me.lbPNum.Size = New System.Drawing.Size(224, 31)
        Me.lbPNum.TabIndex = 0
        Me.lbPNum.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbPNum.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.ForeColor = System.Drawing.Color.Black
        Me.PictureBox2.Location = New System.Drawing.Point(115, 67)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(228, 37)
        Me.PictureBox2.TabIndex = 264
        Me.PictureBox2.TabStop = False
        '
        'p통화중
        '
        Me.p통화중.BackgroundImage = CType(resources.GetObject("p통화중.BackgroundImage"), System.Drawing.Image)
        Me.p통화중.ForeColor = System.Drawing.Color.Black
        Me.p통화중.Location = New System.Drawing.Point(7, 66)
        Me.p통화중.Name = "p통화중"
        Me.p통화중.Size = New System.Drawing.Size(105, 37)
        Me.p통화중.TabIndex = 265
        Me.p통화중.TabStop = False
        '
        'p부재중
        '
        Me.p부재중.BackgroundImage = CType(resources.GetObject("p부재중.BackgroundImage"), System.Drawing.Image)
        Me.p부재중.ForeColor = System.Drawing.Color.Black
        Me.p부재중.Location = New System.Drawing.Point(7, 66)
        Me.p부재중.Name = "p부재중"
        Me.p부재중.Size = New System.Drawing.Size(105, 37)
        Me.p부재중.TabIndex = 266
        Me.p부재중.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnlPastLeft)
        Me.Panel3.Controls.Add(Me.xTabHis)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 590)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(638, 250)
        Me.Panel3.TabIndex = 418
        '
        'pnlPastLeft
        '
        Me.pnlPastLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.pnlPastLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlPastLeft.Location = New System.Drawing.Point(0, 250)
        Me.pnlPastLeft.Name = "pnlPastLeft"
        Me.pnlPastLeft.Size = New System.Drawing.Size(3, 0)
        Me.pnlPastLeft.TabIndex = 363
        '
        'xTabHis
        '
        Me.xTabHis.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.xTabHis.Appearance.Options.UseBackColor = True
        Me.xTabHis.Dock = System.Windows.Forms.DockStyle.Top
        Me.xTabHis.Location = New System.Drawing.Point(0, 0)
        Me.xTabHis.Name = "xTabHis"
        Me.xTabHis.SelectedTabPage = Me.xTabHistory
        Me.xTabHis.Size = New System.Drawing.Size(638, 250)
        Me.xTabHis.TabIndex = 1
        Me.xTabHis.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xTabHistory, Me.xTabTemp, Me.xTabCallList})
        '
        'xTabHistory
        '
        Me.xTabHistory.Appearance.Header.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.xTabHistory.Appearance.Header.Options.UseFont = True
        Me.xTabHistory.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.xTabHistory.Appearance.PageClient.Options.UseBackColor = True
        Me.xTabHistory.Controls.Add(Me.hisCtrl1)
        Me.xTabHistory.Controls.Add(Me.Panel11)
        Me.xTabHistory.Name = "xTabHistory"
        Me.xTabHistory.Size = New System.Drawing.Size(632, 205)
        Me.xTabHistory.Text = "과거내역"
        '
        'hisCtrl1
        '
        Me.hisCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.hisCtrl1.Location = New System.Drawing.Point(0, 29)
        Me.hisCtrl1.Name = "hisCtrl1"
        Me.hisCtrl1.Size = New System.Drawing.Size(632, 176)
        Me.hisCtrl1.TabIndex = 0
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.dtpEYmd1)
        Me.Panel11.Controls.Add(Me.LabelX3)
        Me.Panel11.Controls.Add(Me.dtpSymd1)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(632, 29)
        Me.Panel11.TabIndex = 1
        '
        'dtpEYmd1
        '
        Me.dtpEYmd1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpEYmd1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEYmd1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEYmd1.ButtonDropDown.Visible = True
        Me.dtpEYmd1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.dtpEYmd1.ForeColor = System.Drawing.Color.Black
        Me.dtpEYmd1.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpEYmd1.IsPopupCalendarOpen = False
        Me.dtpEYmd1.Location = New System.Drawing.Point(164, 2)
        '
        '
        '
        Me.dtpEYmd1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEYmd1.MonthCalendar.ClearButtonVisible = True
        Me.dtpEYmd1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEYmd1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEYmd1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEYmd1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEYmd1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpEYmd1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEYmd1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd1.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpEYmd1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEYmd1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEYmd1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEYmd1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd1.MonthCalendar.TodayButtonVisible = True
        Me.dtpEYmd1.Name = "dtpEYmd1"
        Me.dtpEYmd1.Size = New System.Drawing.Size(109, 23)
        Me.dtpEYmd1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEYmd1.TabIndex = 16
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(13, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(34, 15)
        Me.LabelX3.TabIndex = 14
        Me.LabelX3.Text = "기간"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpSymd1
        '
        Me.dtpSymd1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpSymd1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd1.ButtonDropDown.Visible = True
        Me.dtpSymd1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.dtpSymd1.ForeColor = System.Drawing.Color.Black
        Me.dtpSymd1.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpSymd1.IsPopupCalendarOpen = False
        Me.dtpSymd1.Location = New System.Drawing.Point(52, 2)
        '
        '
        '
        Me.dtpSymd1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd1.MonthCalendar.ClearButtonVisible = True
        Me.dtpSymd1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSymd1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd1.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpSymd1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd1.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd1.Name = "dtpSymd1"
        Me.dtpSymd1.Size = New System.Drawing.Size(109, 23)
        Me.dtpSymd1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpSymd1.TabIndex = 15
        '
        'xTabTemp
        '
        Me.xTabTemp.Appearance.Header.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.xTabTemp.Appearance.Header.Options.UseBackColor = True
        Me.xTabTemp.Appearance.Header.Options.UseFont = True
        Me.xTabTemp.Appearance.HeaderActive.Options.UseBackColor = True
        Me.xTabTemp.Appearance.PageClient.BackColor = System.Drawing.Color.DarkRed
        Me.xTabTemp.Appearance.PageClient.Options.UseBackColor = True
        Me.xTabTemp.Controls.Add(Me.hisCtrl2)
        Me.xTabTemp.Controls.Add(Me.Panel12)
        Me.xTabTemp.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 15, 0, 15)
        Me.xTabTemp.ImageOptions.SvgImage = CType(resources.GetObject("xTabTemp.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.xTabTemp.ImageOptions.SvgImageSize = New System.Drawing.Size(1, 0)
        Me.xTabTemp.Name = "xTabTemp"
        Me.xTabTemp.Size = New System.Drawing.Size(636, 208)
        Me.xTabTemp.Text = "임시저장내역"
        '
        'hisCtrl2
        '
        Me.hisCtrl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.hisCtrl2.Location = New System.Drawing.Point(0, 29)
        Me.hisCtrl2.Name = "hisCtrl2"
        Me.hisCtrl2.Size = New System.Drawing.Size(636, 179)
        Me.hisCtrl2.TabIndex = 3
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.dtpEYmd2)
        Me.Panel12.Controls.Add(Me.LabelX1)
        Me.Panel12.Controls.Add(Me.dtpSymd2)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(636, 29)
        Me.Panel12.TabIndex = 2
        '
        'dtpEYmd2
        '
        Me.dtpEYmd2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpEYmd2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEYmd2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEYmd2.ButtonDropDown.Visible = True
        Me.dtpEYmd2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.dtpEYmd2.ForeColor = System.Drawing.Color.Black
        Me.dtpEYmd2.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpEYmd2.IsPopupCalendarOpen = False
        Me.dtpEYmd2.Location = New System.Drawing.Point(164, 2)
        '
        '
        '
        Me.dtpEYmd2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEYmd2.MonthCalendar.ClearButtonVisible = True
        Me.dtpEYmd2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEYmd2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEYmd2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEYmd2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEYmd2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpEYmd2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEYmd2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd2.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpEYmd2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEYmd2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEYmd2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEYmd2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd2.MonthCalendar.TodayButtonVisible = True
        Me.dtpEYmd2.Name = "dtpEYmd2"
        Me.dtpEYmd2.Size = New System.Drawing.Size(109, 23)
        Me.dtpEYmd2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEYmd2.TabIndex = 16
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(13, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(34, 15)
        Me.LabelX1.TabIndex = 14
        Me.LabelX1.Text = "기간"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpSymd2
        '
        Me.dtpSymd2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpSymd2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd2.ButtonDropDown.Visible = True
        Me.dtpSymd2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.dtpSymd2.ForeColor = System.Drawing.Color.Black
        Me.dtpSymd2.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpSymd2.IsPopupCalendarOpen = False
        Me.dtpSymd2.Location = New System.Drawing.Point(52, 2)
        '
        '
        '
        Me.dtpSymd2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd2.MonthCalendar.ClearButtonVisible = True
        Me.dtpSymd2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSymd2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd2.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpSymd2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd2.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd2.Name = "dtpSymd2"
        Me.dtpSymd2.Size = New System.Drawing.Size(109, 23)
        Me.dtpSymd2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpSymd2.TabIndex = 15
        '
        'xTabCallList
        '
        Me.xTabCallList.Appearance.Header.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold)
        Me.xTabCallList.Appearance.Header.Options.UseBackColor = True
        Me.xTabCallList.Appearance.Header.Options.UseFont = True
        Me.xTabCallList.Controls.Add(Me.sprPList)
        Me.xTabCallList.Controls.Add(Me.PanelEx2)
        Me.xTabCallList.Name = "xTabCallList"
        Me.xTabCallList.Size = New System.Drawing.Size(636, 208)
        Me.xTabCallList.Text = "수발신/부재중내역"
        '
        'sprPList
        '
        Me.sprPList.AccessibleDescription = "sprPList, Sheet1, Row 0, Column 0"
        Me.sprPList.BackColor = System.Drawing.Color.White
        Me.sprPList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprPList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprPList.Location = New System.Drawing.Point(0, 29)
        Me.sprPList.Name = "sprPList"
        Me.sprPList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPList_Sheet1})
        Me.sprPList.Size = New System.Drawing.Size(636, 179)
        Me.sprPList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprPList.TabIndex = 10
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
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.radioList수신1)
        Me.PanelEx2.Controls.Add(Me.dtpPSYmd1)
        Me.PanelEx2.Controls.Add(Me.LabelX4)
        Me.PanelEx2.Controls.Add(Me.dtpPEYmd1)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(636, 29)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 9
        '
        'radioList수신1
        '
        Me.radioList수신1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.radioList수신1.Controls.Add(Me.rb2)
        Me.radioList수신1.Controls.Add(Me.rb1)
        Me.radioList수신1.DisabledBackColor = System.Drawing.Color.Empty
        Me.radioList수신1.Location = New System.Drawing.Point(441, 2)
        Me.radioList수신1.Name = "radioList수신1"
        Me.radioList수신1.Size = New System.Drawing.Size(170, 25)
        Me.radioList수신1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.radioList수신1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.radioList수신1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.radioList수신1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.radioList수신1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.radioList수신1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.radioList수신1.Style.GradientAngle = 90
        Me.radioList수신1.TabIndex = 0
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.rb2.ForeColor = System.Drawing.Color.Black
        Me.rb2.Location = New System.Drawing.Point(98, 4)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(61, 19)
        Me.rb2.TabIndex = 0
        Me.rb2.TabStop = True
        Me.rb2.Tag = "1"
        Me.rb2.Text = "부재중"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Checked = True
        Me.rb1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.rb1.ForeColor = System.Drawing.Color.Black
        Me.rb1.Location = New System.Drawing.Point(9, 4)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(78, 19)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Tag = "0"
        Me.rb1.Text = "수신/발신"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'dtpPSYmd1
        '
        Me.dtpPSYmd1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpPSYmd1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpPSYmd1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPSYmd1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpPSYmd1.ButtonDropDown.Visible = True
        Me.dtpPSYmd1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.dtpPSYmd1.ForeColor = System.Drawing.Color.Black
        Me.dtpPSYmd1.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpPSYmd1.IsPopupCalendarOpen = False
        Me.dtpPSYmd1.Location = New System.Drawing.Point(52, 3)
        '
        '
        '
        Me.dtpPSYmd1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPSYmd1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpPSYmd1.MonthCalendar.ClearButtonVisible = True
        Me.dtpPSYmd1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpPSYmd1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpPSYmd1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpPSYmd1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpPSYmd1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpPSYmd1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpPSYmd1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPSYmd1.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpPSYmd1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpPSYmd1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpPSYmd1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpPSYmd1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPSYmd1.MonthCalendar.TodayButtonVisible = True
        Me.dtpPSYmd1.Name = "dtpPSYmd1"
        Me.dtpPSYmd1.Size = New System.Drawing.Size(109, 23)
        Me.dtpPSYmd1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpPSYmd1.TabIndex = 0
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.White
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(13, 2)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(34, 23)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "기간"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpPEYmd1
        '
        Me.dtpPEYmd1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.dtpPEYmd1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpPEYmd1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPEYmd1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpPEYmd1.ButtonDropDown.Visible = True
        Me.dtpPEYmd1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.dtpPEYmd1.ForeColor = System.Drawing.Color.Black
        Me.dtpPEYmd1.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpPEYmd1.IsPopupCalendarOpen = False
        Me.dtpPEYmd1.Location = New System.Drawing.Point(164, 3)
        '
        '
        '
        Me.dtpPEYmd1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPEYmd1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpPEYmd1.MonthCalendar.ClearButtonVisible = True
        Me.dtpPEYmd1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpPEYmd1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpPEYmd1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpPEYmd1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpPEYmd1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpPEYmd1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpPEYmd1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPEYmd1.MonthCalendar.DisplayMonth = New Date(2020, 6, 1, 0, 0, 0, 0)
        Me.dtpPEYmd1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpPEYmd1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpPEYmd1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpPEYmd1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPEYmd1.MonthCalendar.TodayButtonVisible = True
        Me.dtpPEYmd1.Name = "dtpPEYmd1"
        Me.dtpPEYmd1.Size = New System.Drawing.Size(109, 23)
        Me.dtpPEYmd1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpPEYmd1.TabIndex = 0
        '
        'ctms단축키
        '
        Me.ctms단축키.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm단축키설정})
        Me.ctms단축키.Name = "ctms단축키"
        Me.ctms단축키.Size = New System.Drawing.Size(139, 26)
        '
        'tsm단축키설정
        '
        Me.tsm단축키설정.Name = "tsm단축키설정"
        Me.tsm단축키설정.Size = New System.Drawing.Size(138, 22)
        Me.tsm단축키설정.Text = "단축키 설정"
        '
        'pnlBon
        '
        Me.pnlBon.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlBon.Controls.Add(Me.PanelEx7)
        Me.pnlBon.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBon.Location = New System.Drawing.Point(0, 72)
        Me.pnlBon.Name = "pnlBon"
        Me.pnlBon.Size = New System.Drawing.Size(638, 840)
        Me.pnlBon.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBon.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlBon.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlBon.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlBon.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBon.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBon.Style.GradientAngle = 90
        Me.pnlBon.TabIndex = 81
        Me.pnlBon.Text = "PanelEx8"
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.ContextMenuStrip = Me.cmsTrayIcon
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "통화매니저"
        Me.NotifyIcon.Visible = True
        '
        'cmsTrayIcon
        '
        Me.cmsTrayIcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmOpen, Me.tsmClose})
        Me.cmsTrayIcon.Name = "cmsTrayIcon"
        Me.cmsTrayIcon.Size = New System.Drawing.Size(99, 48)
        '
        'tsmOpen
        '
        Me.tsmOpen.Name = "tsmOpen"
        Me.tsmOpen.Size = New System.Drawing.Size(98, 22)
        Me.tsmOpen.Text = "열기"
        '
        'tsmClose
        '
        Me.tsmClose.Name = "tsmClose"
        Me.tsmClose.Size = New System.Drawing.Size(98, 22)
        Me.tsmClose.Text = "종료"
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
        Me.tsmRecodeDelete.Size = New System.Drawing.Size(150, 22)
        Me.tsmRecodeDelete.Text = "녹취기록 삭제"
        '
        'FrmCallManagement
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(638, 912)
        Me.Controls.Add(Me.pnlBon)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject("FrmCallManagement.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = CType(resources.GetObject("FrmCallManagement.IconOptions.Image"), System.Drawing.Image)
        Me.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FrmCallManagement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "통화매니저"
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.sprPL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPL_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx5.ResumeLayout(False)
        Me.radioList수신.ResumeLayout(False)
        Me.radioList수신.PerformLayout()
        CType(Me.dtpPSYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPEYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctms과거력.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.popSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popKTApi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx7.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.txtMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.radioList2.ResumeLayout(False)
        Me.radioList2.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnl전화.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.pBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p수신대기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p통화중, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p부재중, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.xTabHis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xTabHis.ResumeLayout(False)
        Me.xTabHistory.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.dtpEYmd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSymd1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xTabTemp.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        CType(Me.dtpEYmd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSymd2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xTabCallList.ResumeLayout(False)
        CType(Me.sprPList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.radioList수신1.ResumeLayout(False)
        Me.radioList수신1.PerformLayout()
        CType(Me.dtpPSYmd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPEYmd1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctms단축키.ResumeLayout(False)
        Me.pnlBon.ResumeLayout(False)
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsTrayIcon.ResumeLayout(False)
        Me.cmsRecode.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
