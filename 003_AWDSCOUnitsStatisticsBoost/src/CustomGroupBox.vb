''' <summary>
''' A GroupBox whose border is drawn in BorderColor; the caption sits on the top line as usual.
''' </summary>
Public Class CustomGroupBox
    Inherits GroupBox

    Public Property BorderColor As Color = Color.Black

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim caption As Size = TextRenderer.MeasureText(Text, Font)
        Dim top As Integer = caption.Height \ 2
        Using pen As New Pen(BorderColor)
            e.Graphics.DrawRectangle(pen, 0, top, Width - 1, Height - top - 1)
        End Using
        Using back As New SolidBrush(BackColor)
            e.Graphics.FillRectangle(back, 6, 0, caption.Width, caption.Height)
        End Using
        TextRenderer.DrawText(e.Graphics, Text, Font, New Point(6, 0), ForeColor)
    End Sub
End Class
