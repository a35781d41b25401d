Public Class LabelS : Inherits Label

    Private Sub LabelS_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Fills a 7-pixel strip along the left edge, full label height.
        e.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(62, 69, 77)), New Rectangle(0, 0, 7, Me.Height))
    End Sub

End Class
