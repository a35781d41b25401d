' Stand-in for the DevExpress XtraTab controls (XtraTabControl, XtraTabPage, TabPageChangedEventArgs): a WinForms TabControl with owner-drawn tabs coloured by each page's Appearance.Header.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class

    ' Header / HeaderActive / PageClient appearances of a page (or of all pages).
    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property HeaderActive As New AppearanceObject
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    Public Class TabPageImageOptions
        Public Property Padding As Padding
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property SvgImageSize As Size
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private _prev As XtraTabPage
        Private _pending As XtraTabPage
        Private ReadOnly _appearance As New AppearanceObject

        Public ReadOnly Property AppearancePage As New PageAppearance
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Event SelectedPageChanged As TabPageChangedEventHandler

        Public Sub New()
            DrawMode = TabDrawMode.OwnerDrawFixed
            ' All tabs share one fixed size that UpdateTabs takes from the widest caption, unlike
            ' DevExpress, which sizes each tab header to its own caption by default.
            SizeMode = TabSizeMode.Fixed
            AddHandler AppearancePage.Header.Changed, Sub() UpdateTabs()
            UpdateTabs()
        End Sub

        Public Shadows ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso Not TabPages.Contains(value) Then
                    _pending = value   ' the designer selects before it adds the pages
                Else
                    SelectedTab = value
                End If
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If _pending IsNot Nothing AndAlso e.Control Is _pending Then
                _pending = Nothing
                SelectedTab = CType(e.Control, TabPage)
            End If
            If _prev Is Nothing Then _prev = SelectedTabPage
            UpdateTabs()
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim page = SelectedTabPage
            If page IsNot _prev Then
                Dim old = _prev
                _prev = page
                RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(old, page))
            End If
            Invalidate()
        End Sub

        Friend Function HeaderFont(p As XtraTabPage) As Font
            If p IsNot Nothing AndAlso p.Appearance.Header.Font IsNot Nothing Then Return p.Appearance.Header.Font
            Return If(AppearancePage.Header.Font, If(AppearanceObject.DefaultFont, Font))
        End Function

        ' Fixed tab size large enough for every caption in its header font.
        Friend Sub UpdateTabs()
            Dim w = 60, h = Font.Height + 8
            For Each tp As TabPage In TabPages
                Dim f = HeaderFont(TryCast(tp, XtraTabPage))
                Dim sz = TextRenderer.MeasureText(tp.Text, f)
                w = Math.Max(w, sz.Width + 20)
                h = Math.Max(h, sz.Height + 8)
            Next
            ItemSize = New Size(w, h)
            Invalidate()
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            If e.Index < 0 OrElse e.Index >= TabPages.Count Then Return
            Dim tp = TabPages(e.Index)
            Dim p = TryCast(tp, XtraTabPage)
            ' Only the page's own Header colours are used; HeaderActive and the control-wide
            ' AppearancePage.Header colours are ignored, though DevExpress applies both,
            ' HeaderActive to the selected tab.
            Dim back = If(e.Index = SelectedIndex, SystemColors.Window, SystemColors.Control)
            If p IsNot Nothing Then
                Dim hc = p.Appearance.Header.BackColor
                If Not hc.IsEmpty AndAlso hc.A > 0 Then back = hc
            End If
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, e.Bounds)
            End Using
            Dim fc = If(p IsNot Nothing AndAlso Not p.Appearance.Header.ForeColor.IsEmpty, p.Appearance.Header.ForeColor, SystemColors.ControlText)
            TextRenderer.DrawText(e.Graphics, tp.Text, HeaderFont(p), e.Bounds, fc,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            MyBase.OnDrawItem(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            UpdateTabs()
        End Sub
    End Class

    ' A WinForms TabPage; Text is the tab caption, Appearance.Header colours the tab, PageClient the page.
    Public Class XtraTabPage
        Inherits TabPage
        Public ReadOnly Property Appearance As New PageAppearance
        ''' <summary>
        ''' ImageOptions is only stored, and OnDrawItem draws no image, unlike DevExpress, which
        ''' shows the SvgImage in the tab header.
        ''' </summary>
        Public ReadOnly Property ImageOptions As New TabPageImageOptions

        Public Sub New()
            AddHandler Appearance.Header.Changed, Sub() RefreshTab()
            AddHandler Appearance.PageClient.Changed,
                Sub()
                    If Not Appearance.PageClient.BackColor.IsEmpty Then
                        UseVisualStyleBackColor = False
                        BackColor = Appearance.PageClient.BackColor
                    End If
                End Sub
        End Sub

        Private Sub RefreshTab()
            Dim tc = TryCast(Parent, XtraTabControl)
            If tc IsNot Nothing Then tc.UpdateTabs()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RefreshTab()
        End Sub
    End Class

End Namespace
