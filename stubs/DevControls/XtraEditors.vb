' Stand-in for the DevExpress XtraEditors controls (XtraForm, SimpleButton, DropDownButton, GroupControl, MemoEdit, repository items, EditorButton, BorderStyles): WinForms Form/Button/Panel/TextBox based.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Public Class FormIconOptions
        Private ReadOnly _owner As Form
        Private _icon As Icon
        Friend Sub New(owner As Form)
            _owner = owner
        End Sub
        Public Property Icon As Icon
            Get
                Return _icon
            End Get
            Set(value As Icon)
                _icon = value
                If value IsNot Nothing Then _owner.Icon = value
            End Set
        End Property
        ''' <summary>
        ''' Image is only stored and never reaches the form's icon, unlike DevExpress, where
        ''' IconOptions.Image is shown as the form icon.
        ''' </summary>
        Public Property Image As Image
    End Class

    ' A plain WinForms Form (Load, Shown, FormClosing etc. come from Form).
    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property IconOptions As FormIconOptions
        ''' <summary>
        ''' Nothing in this form reads LookAndFeel, so skin settings leave its look unchanged,
        ''' unlike DevExpress, where LookAndFeel picks the skin the form paints with.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Sub New()
            IconOptions = New FormIconOptions(Me)
        End Sub
    End Class

    Public Class ButtonImageOptions
        Private ReadOnly _owner As ButtonBase
        Friend Sub New(owner As ButtonBase)
            _owner = owner
        End Sub
        Public Property Image As Image
            Get
                Return _owner.Image
            End Get
            Set(value As Image)
                _owner.Image = value
            End Set
        End Property
    End Class

    ' A WinForms Button showing Text and ImageOptions.Image, raising Click.
    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As ButtonImageOptions
        Public Sub New()
            ImageOptions = New ButtonImageOptions(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
            If AppearanceObject.DefaultFont IsNot Nothing Then Font = AppearanceObject.DefaultFont
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public Enum DropDownArrowStyle
        [Default]
        Show
        SplitButton
        Hide
    End Enum

    ' A button that opens its DropDownControl (a PopupMenu) under itself when clicked.
    Public Class DropDownButton
        Inherits SimpleButton
        Private _arrow As DropDownArrowStyle
        Public Property DropDownControl As Object
        Public Property DropDownArrowStyle As DropDownArrowStyle
            Get
                Return _arrow
            End Get
            Set(value As DropDownArrowStyle)
                _arrow = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            ' Every click opens the menu, whatever DropDownArrowStyle is, and a DropDownControl
            ' that is not a PopupMenu does nothing; in DevExpress a SplitButton opens its
            ' drop-down only from the arrow part.
            Dim pm = TryCast(DropDownControl, DevExpress.XtraBars.PopupMenu)
            If pm IsNot Nothing Then pm.ShowPopup(PointToScreen(New Point(0, Height)))
        End Sub

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            If _arrow = DropDownArrowStyle.Hide Then Return
            Dim x = Width - 11, y = Height \ 2 - 2
            Using b As New SolidBrush(ForeColor)
                pevent.Graphics.FillPolygon(b, {New Point(x, y), New Point(x + 7, y), New Point(x + 3, y + 4)})
            End Using
        End Sub
    End Class

    Public Class GroupCaptionImageOptions
        Public Property Location As GroupElementLocation
        Public Property Padding As Padding
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property SvgImageSize As Size
    End Class

    ' A panel with a caption bar showing Text above its children.
    Public Class GroupControl
        Inherits Panel
        Implements ISupportInitialize
        Private Const CaptionHeight As Integer = 26
        Private _border As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property CaptionImageOptions As New GroupCaptionImageOptions

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            Padding = New Padding(2, CaptionHeight, 2, 2)
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
            AddHandler AppearanceCaption.Changed, Sub() Invalidate()
        End Sub

        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return _border
            End Get
            Set(value As DevExpress.XtraEditors.Controls.BorderStyles)
                _border = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim cap As New Rectangle(0, 0, Width, CaptionHeight)
            Dim bc = BackColor
            Using b As New SolidBrush(Color.FromArgb(bc.R * 9 \ 10, bc.G * 9 \ 10, bc.B * 9 \ 10))
                e.Graphics.FillRectangle(b, cap)
            End Using
            Dim f = If(AppearanceCaption.Font, If(AppearanceObject.DefaultFont, Font))
            Dim c = If(AppearanceCaption.ForeColor.IsEmpty, ForeColor, AppearanceCaption.ForeColor)
            TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(6, 0, Width - 12, CaptionHeight), c,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            ' Every style but NoBorder gets the same one-pixel ControlDark line, unlike
            ' DevExpress, which draws Style3D, Flat and the other styles differently.
            If _border <> DevExpress.XtraEditors.Controls.BorderStyles.NoBorder Then
                ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A multi-line WinForms TextBox (Text, TextChanged, Tag, Focus).
    Public Class MemoEdit
        Inherits TextBox
        Public ReadOnly Property Properties As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        ''' <summary>
        ''' Because it is a TextBox, typing stops at the default MaxLength of 32767 characters,
        ''' while a DevExpress MemoEdit has no limit by default.
        ''' </summary>
        Public Sub New()
            Multiline = True
            AcceptsReturn = True
            ScrollBars = ScrollBars.Vertical
            If AppearanceObject.DefaultFont IsNot Nothing Then Font = AppearanceObject.DefaultFont
            AddHandler Properties.Appearance.Changed, Sub() Properties.Appearance.ApplyTo(Me)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ' Editor settings holder.
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItem
        Public ReadOnly Property Buttons As New List(Of DevExpress.XtraEditors.Controls.EditorButton)
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Class EditorButton
    End Class

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

End Namespace
