' Stand-in for one member of Windows Forms on this machine: under Mono, Form.DrawToBitmap paints
' the form alone and none of its controls, so the reports, which print through it, came out blank.
' The report forms inherit this class, whose DrawToBitmap paints the form, then each control and
' the controls inside it, at their places.
Public Class FormeImprimable
    Inherits System.Windows.Forms.Form

    Public Shadows Sub DrawToBitmap(ByVal bitmap As Bitmap, ByVal targetBounds As Rectangle)
        MyBase.DrawToBitmap(bitmap, targetBounds)
        Using g As Graphics = Graphics.FromImage(bitmap)
            dessinerControles(Me, g, targetBounds.Location)
        End Using
    End Sub

    ' The last control of a collection is the lowest, so it is drawn first.
    Private Shared Sub dessinerControles(ByVal parent As Control, ByVal g As Graphics, ByVal origine As Point)
        For i As Integer = parent.Controls.Count - 1 To 0 Step -1
            Dim c As Control = parent.Controls(i)
            If c.Visible AndAlso c.Width > 0 AndAlso c.Height > 0 Then
                Using image As New Bitmap(c.Width, c.Height)
                    c.DrawToBitmap(image, New Rectangle(0, 0, c.Width, c.Height))
                    g.DrawImage(image, origine.X + c.Left, origine.Y + c.Top)
                End Using
                dessinerControles(c, g, New Point(origine.X + c.Left, origine.Y + c.Top))
            End If
        Next
    End Sub
End Class
