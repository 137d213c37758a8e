''' <summary>
''' An "About" dialog that shows the WinRAS version, effective date and tax year taken from Taux,
''' with links into the help file. The constructor builds the controls, fills the value labels and
''' picks the close-button image for the current UI culture. Hovering over the close button swaps in
''' a highlighted image, and leaving restores the normal one, both chosen by culture. The public
''' changementLangue reloads the static label texts from resources and reapplies the button image
''' after the UI culture changes.
''' </summary>
Public Class frmAPropos

#Region " Variables privées "
    ''' <summary>
    ''' GetString on this manager resolves against the thread's current UI culture, which is what
    ''' lets changementLangue relabel the form after a culture switch.
    ''' </summary>
    Private RM As New System.Resources.ResourceManager("WinRAS.frmAPropos", GetType(frmAPropos).Assembly)
#End Region

#Region " Constructeur "
    Sub New()
        InitializeComponent()
        ' InitializeComponent must run first, because the labels and the button filled here only
        ' exist after it.
        AfficherTexte()
        loadChampNonRef()
    End Sub
#End Region

#Region "** Méthodes privées standards **"

    Private Sub AfficherTexte()
        ' Version 3 and sub-version 1 give "WinRAS <year>.03.1"; D2 pads the version to two
        ' digits.
        lbl_versionVal.Text = "WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2") & "." & Taux.sousVersion.ToString("D1")
        lbl_dateEntreVal.Text = Taux.dateEntreeVigueur
        lbl_anImposVal.Text = Taux.anneeImposition
    End Sub

    Private Sub btn_fermer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the exact name "fr-CA" gets the French image, so "fr-FR" falls back to the English one.
    ''' </summary>
    Private Sub btn_fermer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseHover
        'permet de faire varier l'image du bouton quitter selon la langue
        If System.Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer_over
        Else
            btn_fermer.Image = My.Resources.close_over
        End If
    End Sub

    Private Sub btn_fermer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseLeave
        'permet de remettre l'image d'origine du bouton quitter selon la luangue
        If System.Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then btn_fermer.Image = My.Resources.fermer Else btn_fermer.Image = My.Resources.close
    End Sub

    ''' <summary>
    ''' The three value labels are left alone, because they hold data that does not depend on the
    ''' language.
    ''' </summary>
    Public Sub changementLangue()
        'change la langue de l'écran
        lbl_anImpos.Text = RM.GetString("lbl_anImpos.Text")
        lbl_configMin.Text = RM.GetString("lbl_configMin.Text")
        lbl_dateEntree.Text = RM.GetString("lbl_dateEntree.Text")
        lbl_servClient.Text = RM.GetString("lbl_servClient.Text")
        lbl_titre.Text = RM.GetString("lbl_titre.Text")
        lbl_version.Text = RM.GetString("lbl_version.Text")
        lkl_configMin.Text = RM.GetString("lkl_configMin.Text")
        lkl_servClient.Text = RM.GetString("lkl_servClient.Text")
        'charge les images pour les champs non references
        loadChampNonRef()
    End Sub

    ''' <summary>
    ''' Shared by the constructor and changementLangue, and it matches the MouseLeave logic, so the
    ''' button always starts from its non-hover image.
    ''' </summary>
    Private Sub loadChampNonRef()
        'permet de charger les images du bouton quitter
        If System.Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then btn_fermer.Image = My.Resources.fermer Else btn_fermer.Image = My.Resources.close
    End Sub

    Private Sub lkl_servClient_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lkl_servClient.LinkClicked
        ' This uses the help file namespace of frmMain's default instance, so the main form's
        ' HelpProvider must already be set up.
        Help.ShowHelp(Me, My.Forms.frmMain.hlpPrvHelpChmFile.HelpNamespace, "Assistance_Technique.htm")
    End Sub

    Private Sub lkl_configMin_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lkl_configMin.LinkClicked
        Help.ShowHelp(Me, My.Forms.frmMain.hlpPrvHelpChmFile.HelpNamespace, "ConfigurationRequise.htm")
    End Sub

#End Region

End Class
