' Stand-in for one member of Windows Forms on this machine: Mono's HelpProvider keeps the keywords
' set on a window but shows no help on F1, and Mono raises HelpRequested on the focused control
' alone, without handing it on to the windows around it. frmMain's help provider is this class: F1
' on a control inside a window with a keyword shows that keyword's topic of HelpNamespace, as on
' Windows.
Public Class FournisseurAide
    Inherits System.Windows.Forms.HelpProvider

    Public Overrides Sub SetHelpKeyword(ByVal ctl As Control, ByVal keyword As String)
        MyBase.SetHelpKeyword(ctl, keyword)
        joindre(ctl)
    End Sub

    ' Each control is joined once, with the controls inside it.
    Private Sub joindre(ByVal ctl As Control)
        RemoveHandler ctl.HelpRequested, AddressOf demandeAide
        AddHandler ctl.HelpRequested, AddressOf demandeAide
        For Each enfant As Control In ctl.Controls
            joindre(enfant)
        Next
    End Sub

    ' Mono's own handler, on the controls that hold a keyword, only marks the request handled.
    Private Sub demandeAide(ByVal sender As Object, ByVal e As HelpEventArgs)
        e.Handled = AfficherAide(CType(sender, Control))
    End Sub

    ''' <summary>
    ''' The nearest control that holds a keyword, from this one up, gives the topic.
    ''' </summary>
    Public Function AfficherAide(ByVal ctl As Control) As Boolean
        While ctl IsNot Nothing AndAlso String.IsNullOrEmpty(GetHelpKeyword(ctl))
            ctl = ctl.Parent
        End While
        If ctl Is Nothing Then Return False
        ' The keywords are topics; Mono hands only this form of ShowHelp to its help viewer.
        Help.ShowHelp(ctl, HelpNamespace, GetHelpKeyword(ctl))
        Return True
    End Function
End Class
