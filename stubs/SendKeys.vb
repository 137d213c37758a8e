' Stand-in for one member of Windows Forms on this machine: Mono's SendKeys.Send("{F1}") types the
' letter p instead of pressing F1, and sends nothing at all without a window manager. The program
' sends only F1, from the sheets' help links and the toolbar help button, to ask for help on the
' focused control of the active window: this Send asks frmMain's help provider for it.
Public Class SendKeys
    Public Shared Sub Send(ByVal keys As String)
        Dim actif As Control = If(My.Forms.frmMain.ActiveMdiChild, CType(My.Forms.frmMain, Form))
        While TypeOf actif Is ContainerControl AndAlso CType(actif, ContainerControl).ActiveControl IsNot Nothing
            actif = CType(actif, ContainerControl).ActiveControl
        End While
        CType(My.Forms.frmMain.hlpPrvHelpChmFile, FournisseurAide).AfficherAide(actif)
    End Sub
End Class
