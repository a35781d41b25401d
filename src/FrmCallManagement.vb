' Declares the fields of a call-management window built on the DevExpress XtraForm base: a small
' set of private state fields and a long list of control and component references. The
' DesignerGenerated attribute marks this as the designer half of a partial class, so it holds only
' declarations and no logic. Every control is declared Friend WithEvents, so any method in the
' class with a Handles clause on one of them is attached automatically when the field is assigned.
' Two telephony ActiveX hosts (LG, KT) and two call manager objects sit beside a private field
' typed by the ICallManager interface.
Imports AxLGUBASEOPENAPILib
Imports ConvenientLib.MessageSocket
Imports System.ComponentModel
Imports pelnodexModCommon
Imports pelnodexModCommon.Utils
Imports pelnodexVarSetupSpace.CsAppTools
Imports System.Threading
Imports FarPoint.Win.Spread
Imports Newtonsoft.Json
Imports ConvenientLib
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports AxKTPCBizLib
Imports KTPCBizLib
Imports DevExpress.XtraEditors
Imports MySql.Data
Imports System.Windows.Forms

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmCallManagement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Friend fields are readable and writable from any code in the same assembly, not only this
    ''' form; as a Long it starts at 0 until assigned.
    ''' </summary>
    Friend CcAuto As Long
    ''' <summary>
    ''' Starts as False, the Boolean default, until some code sets it.
    ''' </summary>
    Friend Opening As Boolean

    ''' <summary>
    ''' Typed by the interface rather than by either concrete manager below, and Nothing until
    ''' assigned, so any call through it before assignment raises a NullReferenceException.
    ''' </summary>
    Private callManager As ICallManager
    ''' <summary>
    ''' Holds DateTime.MinValue until assigned, so an elapsed-time calculation made before
    ''' assignment would produce a span of roughly two thousand years.
    ''' </summary>
    Private loginTime As DateTime
    Private _server As SocketServer
    ''' <summary>
    ''' Defaults to False; as a plain Boolean it carries no locking, so concurrent readers and
    ''' writers on different threads are not ordered against each other.
    ''' </summary>
    Private _isShutdownCalled As Boolean
    Private RoadState As BstrRoad
    ''' <summary>
    ''' String fields here start as Nothing, not an empty string; VB's = operator treats Nothing and
    ''' "" as equal, but calling an instance method such as .Length on Nothing throws.
    ''' </summary>
    Private BtnValue As String
    Private Time As String
    Private CTime As String
    ''' <summary>
    ''' Private counterpart in type to the Friend CcAuto field above; both Long fields start at 0.
    ''' </summary>
    Private CallAuto As Long
    Private CsBigoTT As String
    Private TongsinStr As String
    Private TonghwaStr As String
    Private CallState As String
    Private RecodeCallId As String

    ''' <summary>
    ''' Standard designer container for non-control components such as timers and tooltips, so that
    ''' they can be disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' Each FpSpread is paired with a SheetView field; the sheet belongs to the spread's Sheets
    ''' collection, so both references must point at the same grid for cell access to show on
    ''' screen.
    ''' </summary>
    Friend WithEvents sprPL As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprPL_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' WinForms radio buttons are mutually exclusive only among siblings inside the same parent
    ''' container, so whichever panel they are placed in decides which choices exclude each other.
    ''' </summary>
    Friend WithEvents radioList수신 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnPCall As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmb수신자 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dtpPSYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpPEYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents ctms과거력 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 통화시간조회ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Linecs As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents lbSub As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so handlers may
    ''' touch controls directly but will stall the window if they block.
    ''' </summary>
    Friend WithEvents tmr As System.Windows.Forms.Timer
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblGubun As System.Windows.Forms.Label
    Friend WithEvents lbNumber As System.Windows.Forms.Label
    Friend WithEvents lbName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtNumber As System.Windows.Forms.TextBox
    Friend WithEvents pnl전화 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbPCS As DevComponents.DotNetBar.LabelX
    Friend WithEvents p수신대기 As System.Windows.Forms.PictureBox
    Friend WithEvents lbPNum As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lb통화일시 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lb통화일시sub As DevComponents.DotNetBar.LabelX
    Friend WithEvents lb마지막통화자 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lb마지막통화자sub As DevComponents.DotNetBar.LabelX
    Friend WithEvents pBox As System.Windows.Forms.PictureBox
    Friend WithEvents p통화중 As System.Windows.Forms.PictureBox
    Friend WithEvents lBox As System.Windows.Forms.ListBox
    Friend WithEvents lBox2 As System.Windows.Forms.ListBox
    Friend WithEvents lbox3 As System.Windows.Forms.ListBox
    Friend WithEvents pnlBon As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' ActiveX wrapper generated for a COM control; such hosts must be created and used on the
    ''' form's single-threaded UI thread.
    ''' </summary>
    Friend WithEvents LG As AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
    Friend WithEvents txtEtime As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtStime As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNaesun As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCcauto As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents p부재중 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents hisCtrl1 As ixteVo.HistoryControl
    Friend WithEvents sbtn전화걸기 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbtn통화내용내역 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbtn전화번호관리 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Second ActiveX telephony host, also declared WithEvents so its COM events can reach handlers
    ''' in this class the same way as the LG control's.
    ''' </summary>
    Friend WithEvents KT As AxKTPCBizLib.AxKTPCBizX
    ''' <summary>
    ''' Concrete manager fields declared WithEvents so their events can be handled here, kept
    ''' separate from the interface-typed callManager field.
    ''' </summary>
    Friend WithEvents lgCallManager As LGCallManager
    Friend WithEvents ktCallManager As KTCallManager
    Friend WithEvents sBtnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnReserve As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnWj As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnDelete As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A DropDownButton can show a PopupMenu as its drop-down, and its item clicks are raised by
    ''' the BarButtonItem objects rather than by the button.
    ''' </summary>
    Friend WithEvents dBtnAPISetting As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    ''' <summary>
    ''' A DevExpress BarManager needs its four dock controls (top, bottom, left, right) to lay out
    ''' bars; the BarButtonItem fields below are items owned by this manager and shown through the
    ''' popup menus.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bBtn회선청약 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn환경설정 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn비밀번호찾기 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn도움말 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popKTApi As DevExpress.XtraBars.PopupMenu
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtwjChamgo As System.Windows.Forms.RichTextBox
    Friend WithEvents txtwjMemo As System.Windows.Forms.RichTextBox
    Friend WithEvents radioList2 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' The digit suffixes 1 to 5 on these radio button names are part of the identifiers only;
    ''' nothing in these declarations gives them numeric meaning.
    ''' </summary>
    Friend WithEvents rb처리불가5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb완료4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb보류3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb미처리2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb문의1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lbCheori As System.Windows.Forms.Label
    Friend WithEvents txtBirth As System.Windows.Forms.TextBox
    Friend WithEvents lbBirth As System.Windows.Forms.Label
    Friend WithEvents dtpSymd1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpEYmd1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbBlack As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbBohoja As DevComponents.DotNetBar.LabelX
    Friend WithEvents ctms단축키 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsm단축키설정 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents pnlTonghwaLeft As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnlPastLeft As System.Windows.Forms.Panel
    Friend WithEvents xTabHis As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xTabHistory As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xTabTemp As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Lv2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents bBtn전화설정 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn화면저장 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn화면초기화 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popSetting As DevExpress.XtraBars.PopupMenu
    Friend WithEvents dBtnSetting As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents bBtnAPI로그아웃 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtnAPI재연결 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtTelBigo As System.Windows.Forms.RichTextBox
    Friend WithEvents lbChart As System.Windows.Forms.Label
    Friend WithEvents txtChart As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A NotifyIcon stays in the system tray until it is hidden or disposed, so a form that exits
    ''' without doing either can leave a stale icon behind.
    ''' </summary>
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    ''' <summary>
    ''' Context menu whose two items are declared next; their Click events reach this class through
    ''' WithEvents like every other control here.
    ''' </summary>
    Friend WithEvents cmsTrayIcon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents xTabCallList As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents hisCtrl2 As HistoryControl
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents dtpEYmd2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpSymd2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents radioList수신1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents dtpPSYmd1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpPEYmd1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents sprPList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprPList_Sheet1 As FarPoint.Win.Spread.SheetView
    ''' <summary>
    ''' Context menu and its delete item, declared as a pair so the item's Click handler can be
    ''' attached through WithEvents.
    ''' </summary>
    Friend WithEvents cmsRecode As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmRecodeDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bBtn계정로그아웃 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem

End Class
