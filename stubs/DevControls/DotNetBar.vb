' Stand-in for the DevComponents DotNetBar controls (PanelEx, TabControlPanel, LabelX, ButtonX, ToastNotification,
' style objects and enums; in Controls: TextBoxX, ComboBoxEx, Line): WinForms Panel/Label/Button/TextBox/ComboBox based.
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        [Default]
        Square
        Rounded
        Diagonal
    End Enum

    Public Enum eDotNetBarStyle
        OfficeXP
        Office2003
        VS2005
        Office2007
        StyleManagerControlled
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        Dash
        Dot
    End Enum

    Public Enum eShortcut
        None
        AltDown
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        DoubleLine
    End Enum

    <Flags>
    Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
        All = 15
    End Enum

    Public Enum eSymbolSet
        Awesome
        Material
    End Enum

    Public Enum eButtonColor
        [Default]
        OrangeWithBackground
    End Enum

    Public Enum eToastGlowColor
        None
        Red
        Blue
        Orange
        Green
    End Enum

    Public Enum eToastPosition
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    ' Background/border settings the designers set on labels, text boxes and date inputs (kept, not drawn).
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderTop As eStyleBorderType
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BorderTopWidth As Integer
    End Class

    Public Class ItemStyleColor
        Private _color As Color = Color.Empty
        Private _part As eColorSchemePart
        Public Event Changed As EventHandler
        Public Property Color As Color
            Get
                Return _color
            End Get
            Set(value As Color)
                _color = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ColorSchemePart As eColorSchemePart
            Get
                Return _part
            End Get
            Set(value As eColorSchemePart)
                _part = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ' Panel style: colours, gradient, border and text alignment.
    Public Class ItemStyle
        Private _align As StringAlignment = StringAlignment.Near
        Private _angle As Integer
        Private _border As eBorderType
        Private _side As eBorderSide = eBorderSide.All
        Public Event Changed As EventHandler
        Public ReadOnly Property BackColor1 As New ItemStyleColor
        Public ReadOnly Property BackColor2 As New ItemStyleColor
        Public ReadOnly Property BorderColor As New ItemStyleColor
        Public ReadOnly Property ForeColor As New ItemStyleColor

        Public Sub New()
            For Each c In {BackColor1, BackColor2, BorderColor, ForeColor}
                AddHandler c.Changed, AddressOf OnPartChanged
            Next
        End Sub

        Private Sub OnPartChanged(sender As Object, e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Alignment As StringAlignment
            Get
                Return _align
            End Get
            Set(value As StringAlignment)
                _align = value
                OnPartChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property GradientAngle As Integer
            Get
                Return _angle
            End Get
            Set(value As Integer)
                _angle = value
                OnPartChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Border As eBorderType
            Get
                Return _border
            End Get
            Set(value As eBorderType)
                _border = value
                OnPartChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property BorderSide As eBorderSide
            Get
                Return _side
            End Get
            Set(value As eBorderSide)
                _side = value
                OnPartChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ' A WinForms Panel painted from its Style (colours, gradient, border, caption text).
    Public Class PanelEx
        Inherits Panel
        Public ReadOnly Property Style As New ItemStyle
        ''' <summary>
        ''' In this stub CanvasColor, ColorSchemeStyle and DisabledBackColor are only stored.
        ''' DotNetBar's PanelEx uses them when painting.
        ''' </summary>
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            AddHandler Style.Changed, AddressOf ApplyStyle
        End Sub

        ''' <summary>
        ''' In this stub only an explicit BackColor1 or ForeColor colour reaches the panel.
        ''' ColorSchemePart choices are stored but never turned into colours, whereas DotNetBar
        ''' resolves them from its colour scheme.
        ''' </summary>
        Private Sub ApplyStyle(sender As Object, e As EventArgs)
            If Not Style.BackColor1.Color.IsEmpty Then BackColor = Style.BackColor1.Color
            If Not Style.ForeColor.Color.IsEmpty Then ForeColor = Style.ForeColor.Color
            Invalidate()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Dim c1 = Style.BackColor1.Color, c2 = Style.BackColor2.Color
            If Not c1.IsEmpty AndAlso Not c2.IsEmpty AndAlso c1 <> c2 AndAlso Width > 0 AndAlso Height > 0 Then
                Using b As New LinearGradientBrush(ClientRectangle, c1, c2, Style.GradientAngle)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Text <> "" Then
                Using sf As New StringFormat With {.Alignment = Style.Alignment, .LineAlignment = StringAlignment.Center},
                      b As New SolidBrush(ForeColor)
                    e.Graphics.DrawString(Text, Font, b, ClientRectangle, sf)
                End Using
            End If
            If Style.Border <> eBorderType.None Then
                Dim bc = If(Style.BorderColor.Color.IsEmpty, SystemColors.ControlDark, Style.BorderColor.Color)
                Dim r = Width - 1, btm = Height - 1
                Using p As New Pen(bc)
                    If (Style.BorderSide And eBorderSide.Left) <> 0 Then e.Graphics.DrawLine(p, 0, 0, 0, btm)
                    If (Style.BorderSide And eBorderSide.Right) <> 0 Then e.Graphics.DrawLine(p, r, 0, r, btm)
                    If (Style.BorderSide And eBorderSide.Top) <> 0 Then e.Graphics.DrawLine(p, 0, 0, r, 0)
                    If (Style.BorderSide And eBorderSide.Bottom) <> 0 Then e.Graphics.DrawLine(p, 0, btm, r, btm)
                End Using
            End If
        End Sub
    End Class

    ''' <summary>
    ''' This stub's TabControlPanel adds nothing to PanelEx. DotNetBar's TabControlPanel belongs to
    ''' a TabControl and its tab item.
    ''' </summary>
    Public Class TabControlPanel
        Inherits PanelEx
    End Class

    ' A WinForms Label that draws its text itself on one line, clipped to the control, placed by
    ' TextAlignment / TextLineAlignment.
    Public Class LabelX
        Inherits Label
        Private _h As StringAlignment = StringAlignment.Near
        Private _v As StringAlignment = StringAlignment.Center

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Symbol As String = ""
        Public Property SymbolSize As Single
        Public Property SymbolColor As Color

        Public Property TextAlignment As StringAlignment
            Get
                Return _h
            End Get
            Set(value As StringAlignment)
                _h = value
                Invalidate()
            End Set
        End Property

        Public Property TextLineAlignment As StringAlignment
            Get
                Return _v
            End Get
            Set(value As StringAlignment)
                _v = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' In this stub Symbol, SymbolSize, SymbolColor and BackgroundStyle are never drawn, unlike
        ''' DotNetBar's LabelX, which paints the symbol and background style.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' TextFormatFlags: Left/HorizontalCenter/Right are 0/1/2, Top/VerticalCenter/Bottom 0/4/8.
            Dim flags = CType(CInt(_h) Or (CInt(_v) << 2), TextFormatFlags) Or TextFormatFlags.SingleLine
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, flags)
        End Sub
    End Class

    ' A WinForms Button; HoverImage shows while the mouse is over it.
    Public Class ButtonX
        Inherits Button
        Private _normal As Image
        Public Property ColorTable As eButtonColor
        Public Property HoverImage As Image
        Public Property ImageFixedSize As Size
        Public Property Style As eDotNetBarStyle
        Public Property SymbolSet As eSymbolSet
        Public Property SymbolSize As Single

        ''' <summary>
        ''' In this stub ColorTable, Style, SymbolSet and SymbolSize are only stored, so the button
        ''' looks like a standard WinForms button. DotNetBar's ButtonX draws its own styled face.
        ''' </summary>
        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            MyBase.OnMouseEnter(e)
            If HoverImage IsNot Nothing Then
                _normal = Image
                Image = HoverImage
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            If HoverImage IsNot Nothing AndAlso Image Is HoverImage Then Image = _normal
        End Sub
    End Class

    ' Shows a message briefly over a control without blocking.
    Public Class ToastNotification
        ''' <summary>
        ''' In this stub glowColor is ignored and the toast is a plain dark Label placed on the
        ''' parent's form. DotNetBar shows its own notification window with the chosen glow.
        ''' </summary>
        Public Shared Sub Show(parent As Control, message As String, image As Image, timeoutInterval As Integer,
                               glowColor As eToastGlowColor, position As eToastPosition)
            If parent Is Nothing OrElse parent.IsDisposed Then Return
            Dim host As Control = If(TryCast(parent, Form), If(CType(parent.FindForm(), Control), parent))
            Dim area = If(host Is parent, parent.ClientRectangle,
                          host.RectangleToClient(parent.RectangleToScreen(parent.ClientRectangle)))
            Dim lbl As New Label With {
                .AutoSize = True,
                .Text = message,
                .BackColor = Color.FromArgb(48, 48, 48),
                .ForeColor = Color.White,
                .Padding = New Padding(6),
                .Image = image,
                .ImageAlign = ContentAlignment.MiddleLeft
            }
            If image IsNot Nothing Then lbl.Padding = New Padding(image.Width + 10, 6, 6, 6)
            host.Controls.Add(lbl)
            Dim sz = lbl.PreferredSize
            Dim col = CInt(position) Mod 3, row = CInt(position) \ 3
            Dim x = area.Left + If(col = 0, 8, If(col = 1, (area.Width - sz.Width) \ 2, area.Width - sz.Width - 8))
            Dim y = area.Top + If(row = 0, 8, If(row = 1, (area.Height - sz.Height) \ 2, area.Height - sz.Height - 8))
            lbl.Location = New Point(Math.Max(0, x), Math.Max(0, y))
            lbl.BringToFront()
            Dim t As New Timer With {.Interval = Math.Max(1, timeoutInterval)}
            AddHandler t.Tick,
                Sub()
                    t.Stop()
                    t.Dispose()
                    host.Controls.Remove(lbl)
                    lbl.Dispose()
                End Sub
            t.Start()
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ' A WinForms TextBox; PreventEnterBeep swallows the Enter key press.
    Public Class TextBoxX
        Inherits TextBox
        ''' <summary>
        ''' In this stub Border and DisabledBackColor are kept but not applied. DotNetBar's TextBoxX
        ''' paints its border and disabled background from them.
        ''' </summary>
        Public ReadOnly Property Border As New DevComponents.DotNetBar.ElementStyle
        Public Property DisabledBackColor As Color
        Public Property PreventEnterBeep As Boolean

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If PreventEnterBeep AndAlso e.KeyChar = ChrW(13) Then e.Handled = True
        End Sub
    End Class

    ' A WinForms ComboBox that draws its own items when DrawMode is owner-draw.
    Public Class ComboBoxEx
        Inherits ComboBox
        ''' <summary>
        ''' In this stub Style is stored only and does not change how items are drawn.
        ''' </summary>
        Public Property Style As DevComponents.DotNetBar.eDotNetBarStyle

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), If(e.Font, Font), e.Bounds, e.ForeColor,
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ' A small control drawing a horizontal (or, when taller than wide, vertical) line in ForeColor.
    Public Class Line
        Inherits Control
        Private _thickness As Integer = 1

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property Thickness As Integer
            Get
                Return _thickness
            End Get
            Set(value As Integer)
                _thickness = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(ForeColor, _thickness)
                If Width >= Height Then
                    e.Graphics.DrawLine(p, 0, Height \ 2, Width, Height \ 2)
                Else
                    e.Graphics.DrawLine(p, Width \ 2, 0, Width \ 2, Height)
                End If
            End Using
        End Sub
    End Class

End Namespace
