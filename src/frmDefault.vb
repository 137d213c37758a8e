''' <summary>
''' Welcome window. frmMain opens it as a child at the first start (no Default section in the rate
''' file) and modally from Help > Accueil. afficherMenu is raised with False when it opens and with
''' True when it closes, whatever closes it, so the main menus stay locked while it is shown.
''' </summary>
Public Class frmDefault
    Private RM As System.Resources.ResourceManager   'Pour la traduction

    Public Event afficherMenu(ByVal NewValue As Boolean)

    Public Sub New()
        RM = New System.Resources.ResourceManager("WinRAS.frmDefault", GetType(frmDefault).Assembly)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        loadChampNonRef()
    End Sub

    Private Sub frmDefault_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        RaiseEvent afficherMenu(False)
    End Sub

    Private Sub frmDefault_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed
        RaiseEvent afficherMenu(True)
    End Sub

    Private Sub btn_commencer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_commencer.Click
        ' Once the Default section exists, frmMain_Load no longer opens this window by itself.
        If Not Taux.VerifierSectionDefaultExiste() Then
            Taux.CreerSectionDefault()
        End If
        Me.Close()
    End Sub

    Private Sub btn_commencer_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_commencer.MouseHover
        If System.Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_commencer.Image = My.Resources.commencer_over
        Else
            btn_commencer.Image = My.Resources.start_over
        End If
    End Sub

    Private Sub btn_commencer_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_commencer.MouseLeave
        If System.Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_commencer.Image = My.Resources.commencer
        Else
            btn_commencer.Image = My.Resources.start
        End If
    End Sub

#Region "Méthode de traduction de la forme"
    Public Sub changementLangue()
        lbl_titre.Text = RM.GetString("lbl_titre.Text")
        lbl_texte.Text = RM.GetString("lbl_texte.Text")
        loadChampNonRef()
    End Sub

    Private Sub loadChampNonRef()
        Me.Text = RM.GetString("Me.Text")

        ' Only the exact culture name "fr-CA" gets the French image.
        If System.Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_commencer.Image = My.Resources.commencer
        Else
            btn_commencer.Image = My.Resources.start
        End If
    End Sub
#End Region
End Class
