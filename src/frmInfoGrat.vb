' Shows a form of fixed informational labels with a close button whose images follow the UI
' culture. The constructor only sets the button image, while changementLangue reloads every
' label's text from the form's resources and then reapplies the image. Hovering and leaving the
' button swap between its normal and highlighted images.
Imports System.Resources
Imports System.Threading

Public Class frmInfoGrat

    ''' <summary>
    ''' Strings are looked up under "WinRAS.frmInfoGrat" in this assembly using the UI culture
    ''' current at each GetString call.
    ''' </summary>
    Dim RM As New ResourceManager("WinRAS.frmInfoGrat", GetType(WinRAS.frmInfoGrat).Assembly)

    Public Sub New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        loadChampNonRef()

    End Sub

    Private Sub btn_fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fermer.Click
        Me.Close()
    End Sub

    Private Sub btn_fermer_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseHover
        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer_over
        Else
            btn_fermer.Image = My.Resources.close_over
        End If

    End Sub

    Private Sub btn_fermer_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseLeave
        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer
        Else
            btn_fermer.Image = My.Resources.close
        End If
    End Sub

    ''' <summary>
    ''' Each label is reloaded under the key "&lt;control&gt;.Text", so a label without a matching
    ''' resource entry gets Nothing as its text.
    ''' </summary>
    Public Sub changementLangue()
        lbl_CFI.Text = RM.GetString("lbl_CFI.Text")
        lbl_deducEmplo.Text = RM.GetString("lbl_deducEmplo.Text")
        lbl_etranger.Text = RM.GetString("lbl_etranger.Text")
        lbl_FTQ.Text = RM.GetString("lbl_FTQ.Text")
        lbl_optionAchat.Text = RM.GetString("lbl_optionAchat.Text")
        lbl_REER.Text = RM.GetString("lbl_REER.Text")
        lbl_regionEloigne.Text = RM.GetString("lbl_regionEloigne.Text")
        lbl_retraite.Text = RM.GetString("lbl_retraite.Text")
        lbl_RIC.Text = RM.GetString("lbl_RIC.Text")
        lbl_RPA.Text = RM.GetString("lbl_RPA.Text")
        lbl_titre.Text = RM.GetString("lbl_titre.Text")
        lbl_RVER_RPAC.Text = RM.GetString("lbl_RVER_RPAC.Text")

        loadChampNonRef()
    End Sub

    Private Sub loadChampNonRef()
        ' Only "fr-CA" selects the French image; every other culture name uses the English one.
        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer
        Else
            btn_fermer.Image = My.Resources.close
        End If
    End Sub
End Class
