' Stand-in for one member of Windows Forms on this machine: Mono's SendKeys.Send("{F1}") types the
' letter p instead of pressing F1, and sends nothing at all without a window manager. The program
' sends only F1, from the sheets' help links and the toolbar help button, to ask for help on the
' focused control of the active window: this Send hands F1 to frmMain's key handling first, as its
' KeyPreview would, then asks frmMain's help provider for it.
Public Class SendKeys
    Public Shared Sub Send(ByVal keys As String)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(My.Forms.frmMain, New Object() {New KeyEventArgs(System.Windows.Forms.Keys.F1)})
        Dim actif As Control = If(My.Forms.frmMain.ActiveMdiChild, CType(My.Forms.frmMain, Form))
        While TypeOf actif Is ContainerControl AndAlso CType(actif, ContainerControl).ActiveControl IsNot Nothing
            actif = CType(actif, ContainerControl).ActiveControl
        End While
        CType(My.Forms.frmMain.hlpPrvHelpChmFile, FournisseurAide).AfficherAide(actif)
    End Sub
End Class
