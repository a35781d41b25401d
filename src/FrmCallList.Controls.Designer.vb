Partial Class FrmCallList
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Linecs As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlRight As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtSearchGubun As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents sprCsList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCsList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpEYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprPList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprPList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents radioList수신 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmb수신자 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dtpPSYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpPEYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LbDCSServer As DevComponents.DotNetBar.LabelX
    Friend WithEvents XtraTab1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents sBtnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sBtnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents dtpTSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpTEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprTempList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprTempList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents sprSum As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSum_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sbtnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbtnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtMiSearchGubun As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents sprMiList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprMiList_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
