''' <summary>
''' The program's own message box. GestionMessage shows every message through it so that the
''' buttons carry the captions of the user's language, held in CSysMsgBoxHook.
''' </summary>
Public Class CMessageBox

    ''' <summary>
    ''' Shows text in a modal dialog titled caption and returns the DialogResult of the button
    ''' clicked. Each button's Name is its caption, e.g. "Oui" or "Yes".
    ''' </summary>
    Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, _
                                ByVal icon As MessageBoxIcon, ByVal defaultButton As MessageBoxDefaultButton) As DialogResult
        Dim fenetre As New Form
        Dim lblTexte As New Label
        Dim gauche As Integer = 12
        Dim boutons As New List(Of Button)
        Dim resultats As DialogResult()

        Select Case buttons
            Case MessageBoxButtons.OKCancel
                resultats = New DialogResult() {DialogResult.OK, DialogResult.Cancel}
            Case MessageBoxButtons.YesNo
                resultats = New DialogResult() {DialogResult.Yes, DialogResult.No}
            Case MessageBoxButtons.YesNoCancel
                resultats = New DialogResult() {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
            Case Else
                resultats = New DialogResult() {DialogResult.OK}
        End Select

        fenetre.Text = caption
        fenetre.FormBorderStyle = FormBorderStyle.FixedDialog
        fenetre.MinimizeBox = False
        fenetre.MaximizeBox = False
        fenetre.ShowInTaskbar = False
        fenetre.StartPosition = FormStartPosition.CenterScreen

        'Icône facultative
        Dim icone As Drawing.Icon = Nothing
        Select Case icon
            Case MessageBoxIcon.Question : icone = SystemIcons.Question
            Case MessageBoxIcon.Exclamation : icone = SystemIcons.Exclamation
            Case MessageBoxIcon.Information : icone = SystemIcons.Information
            Case MessageBoxIcon.Error : icone = SystemIcons.Error
        End Select
        If icone IsNot Nothing Then
            Dim pibIcone As New PictureBox
            pibIcone.Image = icone.ToBitmap()
            pibIcone.SetBounds(12, 12, 32, 32)
            fenetre.Controls.Add(pibIcone)
            gauche = 56
        End If

        lblTexte.Name = "lbl_texte"
        lblTexte.Text = text
        ' The text wraps at 400 pixels.
        lblTexte.Size = TextRenderer.MeasureText(text, fenetre.Font, New Size(400, Integer.MaxValue), TextFormatFlags.WordBreak) + New Size(4, 4)
        lblTexte.Location = New Point(gauche, 16)
        fenetre.Controls.Add(lblTexte)

        Dim largeur As Integer = Math.Max(gauche + lblTexte.Width + 12, resultats.Length * 81 + 18)
        Dim hauteurBoutons As Integer = Math.Max(56, lblTexte.Bottom + 16)
        fenetre.ClientSize = New Size(largeur, hauteurBoutons + 35)

        'Les boutons, alignés à droite, portent la légende de la langue choisie
        For i As Integer = 0 To resultats.Length - 1
            Dim bouton As New Button
            Select Case resultats(i)
                Case DialogResult.OK : bouton.Text = CSysMsgBoxHook.BUT_OK
                Case DialogResult.Yes : bouton.Text = CSysMsgBoxHook.BUT_YES
                Case DialogResult.No : bouton.Text = CSysMsgBoxHook.BUT_NO
                Case Else : bouton.Text = CSysMsgBoxHook.BUT_CANCEL
            End Select
            bouton.Name = bouton.Text
            bouton.DialogResult = resultats(i)
            bouton.SetBounds(largeur - (resultats.Length - i) * 81 - 6, hauteurBoutons, 75, 23)
            fenetre.Controls.Add(bouton)
            boutons.Add(bouton)
        Next

        ' Button1, Button2 and Button3 are 0, 256 and 512.
        Dim defaut As Button = boutons(Math.Min(CInt(defaultButton) \ 256, boutons.Count - 1))
        fenetre.AcceptButton = defaut
        fenetre.ActiveControl = defaut
        ' Escape and the close box answer Cancel, or OK when it is the only button; a Yes/No
        ' question has neither, as with the system message box.
        If Array.IndexOf(resultats, DialogResult.Cancel) >= 0 Then
            fenetre.CancelButton = boutons(Array.IndexOf(resultats, DialogResult.Cancel))
        ElseIf resultats.Length = 1 Then
            fenetre.CancelButton = defaut
        End If
        fenetre.ControlBox = fenetre.CancelButton IsNot Nothing

        Using fenetre
            Return fenetre.ShowDialog()
        End Using
    End Function

End Class

''' <summary>
''' The button captions of CMessageBox. GestionMessage.LanguageCulture sets them to the user's
''' language; they start in French, the program's neutral language.
''' </summary>
Public Class CSysMsgBoxHook
    Public Shared BUT_OK As String = "Ok"
    Public Shared BUT_NO As String = "Non"
    Public Shared BUT_YES As String = "Oui"
    Public Shared BUT_CANCEL As String = "Cancel"
End Class
