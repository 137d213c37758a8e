''' <summary>
''' Dialog of Help > Uninstall. It only tells how to remove the program through the system's list
''' of programs and uninstalls nothing itself. Its texts and the close image (French or English)
''' come from its own resources.
''' </summary>
Public Class frmDesinstaller

    Private Sub btn_fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_fermer.Click
        Me.Close()
    End Sub
End Class
