' Stand-in for the DevExpress Utils appearance types (AppearanceObject with Shared DefaultFont, GroupElementLocation, Svg.SvgImage, LookAndFeel.UserLookAndFeel): plain holders the WinForms-based controls apply.
Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
    End Class

    ' Font and colours of a control part; Changed lets the owning control apply them.
    Public Class AppearanceObject
        Private _back As Color = Color.Empty
        Private _fore As Color = Color.Empty
        Private _font As Font

        Public Shared Property DefaultFont As Font

        Public Event Changed As EventHandler

        Public ReadOnly Property Options As New AppearanceOptions

        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ' Copies the values that were set onto a WinForms control.
        Friend Sub ApplyTo(ctrl As Control)
            If _font IsNot Nothing Then ctrl.Font = _font
            If Not _fore.IsEmpty Then ctrl.ForeColor = _fore
            If Not _back.IsEmpty Then ctrl.BackColor = _back
        End Sub
    End Class

    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum

End Namespace

Namespace DevExpress.Utils.Svg
    ' Vector image placeholder (the designers only pass it on; absent resource keys give Nothing).
    Public Class SvgImage
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace
