Public Class myTextbox
    Inherits TextBox
    Private m_BorderColor As Color = Color.Red

    Public Function GetBorderColor() As Color
        Return m_BorderColor
    End Function

    Public Sub SetBorderColor(ByVal clrBorder As Color)
        m_BorderColor = clrBorder
        ' Repaint so the new colour shows straight away.
        Invalidate()
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Dim p As Pen = New Pen(GetBorderColor, 1.0F)
        ' The border follows the control's edge, whatever part is repainted. DrawRectangle covers
        ' Width+1 by Height+1 pixels, so subtracting one keeps the border inside the area.
        e.Graphics.DrawRectangle(p, New Rectangle(0, 0, ClientSize.Width - 1, ClientSize.Height - 1))
        p.Dispose()
    End Sub
End Class
