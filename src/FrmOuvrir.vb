' Lists every employee returned by outilXML.lireTousEmploye in a sorted list box and hands the
' chosen ones to the main window's ouvrirEmplo, either one by double-click or all selected via the
' open button. If the list is empty when the form loads, it shows message E07 and closes itself.
' The public flag fenDejaOuvert is true from construction until the form starts closing, so other
' code can check it. loadChampNonRef sets the window title and button images for the current UI
' culture, and changementLangue reapplies them after a language change.
Imports System.Resources
Imports System.Threading

Public Class FrmOuvrir

    ''' <summary>
    ''' GetString reads the current UI culture at each call, so calling it again after the culture
    ''' changes returns the text for the new language.
    ''' </summary>
    Dim RM As New ResourceManager("WinRAS.FrmOuvrir", GetType(FrmOuvrir).Assembly)
    Private fenPrincipal As frmMain
    Public fenDejaOuvert As Boolean

    Public Sub New(ByRef fenPrin As frmMain)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        fenPrincipal = fenPrin
        fenDejaOuvert = True
        loadChampNonRef()
    End Sub

    Private Sub FrmOuvrir_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        fenDejaOuvert = False
    End Sub

    Private Sub frmOuvrir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rafraichirListe()
        ' An empty list means no employee can be opened, so the form reports it and closes during
        ' Load instead of staying open.
        If lst_emp.Items.Count = 0 Then
            GestionMessage.AfficherMessage(Me, "E07", "**Opt1**", "**Opt2**")
            Me.Close()
        End If
    End Sub

    Public Sub rafraichirListe()
        Dim listeEmp As List(Of Object) = outilXML.lireTousEmploye()
        ' Sort uses the elements' default comparer, so the objects returned must be comparable
        ' with one another or the sort throws.
        listeEmp.Sort()
        lst_emp.DataSource = listeEmp
    End Sub

    Private Sub lst_emp_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_emp.DoubleClick
        fenPrincipal.ouvrirEmplo(CType(lst_emp.SelectedItem, employe))
    End Sub

    Private Sub btn_fermer_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseHover
        ' The culture name is compared exactly, so only "fr-CA" gets the French images; "fr-FR" or
        ' any other culture falls to the English ones.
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


    Private Sub btn_ouvrir_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ouvrir.MouseHover
        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_ouvrir.Image = My.Resources.ouvrir_over
        Else
            btn_ouvrir.Image = My.Resources.ouvrir_over_a
        End If
    End Sub

    Private Sub btn_ouvrir_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ouvrir.MouseLeave
        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_ouvrir.Image = My.Resources.ouvrir
        Else
            btn_ouvrir.Image = My.Resources.ouvrir_a
        End If
    End Sub


    Private Sub btn_fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fermer.Click
        Me.Close()
    End Sub

    Private Sub btn_ouvrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ouvrir.Click
        ' Each selected item is opened in list order, one call per employee; with nothing selected
        ' the loop does nothing.
        For Each emploChoisi In lst_emp.SelectedItems
            fenPrincipal.ouvrirEmplo(CType(emploChoisi, employe))
        Next
    End Sub

    ''' <summary>
    ''' Only the title and button images are refreshed; the list contents stay as they are.
    ''' </summary>
    Public Sub changementLangue()
        loadChampNonRef()
    End Sub

    Private Sub loadChampNonRef()
        Me.Text = RM.GetString("me.Text")

        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer
            btn_ouvrir.Image = My.Resources.ouvrir
        Else
            btn_fermer.Image = My.Resources.close
            btn_ouvrir.Image = My.Resources.ouvrir_a
        End If
    End Sub
End Class
