''' <summary>
''' A Label that paints a dark slate strip, 7 pixels wide and full height, down its left edge on
''' each paint.
''' </summary>
Public Class LabelS : Inherits Label

    Private Sub LabelS_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Using Brush As New SolidBrush(Color.FromArgb(62, 69, 77))
            e.Graphics.FillRectangle(Brush, New Rectangle(0, 0, 7, Me.Height))
        End Using
    End Sub

End Class
