''' <summary>
''' The main window's jobs on saved sheets: open, recent list, save as, delete, import, help,
''' cut / copy / paste and the status bar.
''' </summary>
Public Class FichesTests
    Inherits AvecPrincipal

    Private Sub Enregistrer(ByVal emplo As employe)
        ' Categorie True marks a regular employee. The sheet is written straight to the XML file,
        ' with no window opened.
        If emplo.Categorie Then CType(emplo, regulier).ajouterRegulier() Else CType(emplo, commission).ajouterCommission()
    End Sub

    Private Function Salarie(ByVal nom As String) As regulier
        Dim emplo As New regulier
        emplo.Nom = nom
        ' Pay frequency 6 and a 3000 salary, read back below as "3 000,00".
        emplo.PeriodePaie_P = 6
        emplo.SalaireRegulier_G1 = 3000D
        Enregistrer(emplo)
        Return emplo
    End Function

    Private Function Vendeur(ByVal nom As String) As commission
        Dim emplo As New commission
        emplo.Nom = nom
        ' Pay frequency 3 and 2500 of commissions.
        emplo.PeriodePaie_P = 3
        emplo.CommissionPeriode_CO = 2500D
        Enregistrer(emplo)
        Return emplo
    End Function

    Private Function Liste() As FrmOuvrir
        For Each f As Form In Outils.FormsOuvertes()
            ' The open list is looked for among all open forms, not among the MDI children, and
            ' only while visible. Nothing is returned when it is not shown.
            If TypeOf f Is FrmOuvrir AndAlso f.Visible Then Return CType(f, FrmOuvrir)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub OuvrirListeParNomEtOuvreChaqueSorte()
        principal.OpenToolStripMenuItem.PerformClick()
        Outils.Attendre()
        ' With no saved sheet, Open only shows E07.
        Assert.True(Outils.Montre("E07"))

        Salarie("Tremblay")
        Vendeur("Boucher")
        principal.OpenToolStripButton.PerformClick()
        Outils.Attendre()
        Dim ouvrir As FrmOuvrir = Liste()
        ' The list is sorted by name: Boucher comes first though it was saved second.
        Assert.Equal(New String() {"Boucher", "Tremblay"}, New String() {ouvrir.lst_emp.Items(0).ToString(), ouvrir.lst_emp.Items(1).ToString()})
        ouvrir.lst_emp.SetSelected(0, True)
        ouvrir.lst_emp.SetSelected(1, True)
        ' With both names selected, the button is clicked twice. The test expects exactly two
        ' sheets open afterwards, one of each kind.
        Outils.Cliquer(ouvrir.btn_ouvrir)
        Outils.Cliquer(ouvrir.btn_ouvrir)
        Assert.Equal(2, principal.MdiChildren.Length)
        Dim ficheVendeur As frmCommission = CType(Outils.Enfant(principal, "frmCommission"), frmCommission)
        Assert.Equal("2 500,00", Outils.Texte(ficheVendeur.txt_CommissionPeriode_CO.Text))
        Assert.Equal("3 000,00", Outils.Texte(CType(Outils.Enfant(principal, "frmRegulier"), frmRegulier).txt_SalaireRegulier_G1.Text))

        ' The status bar follows the active sheet, the last opened: saved, then not saved once changed.
        Dim fiche As frmRegulier = CType(principal.ActiveMdiChild, frmRegulier)
        ' The status text names the active sheet. Editing an amount changes that text and enables
        ' Save.
        Dim enregistre As String = principal.TSS_enregistrer.Text
        Assert.Contains("Tremblay", enregistre)
        fiche.txt_SalaireRegulier_G1.Text = "3 100,00"
        Outils.Attendre()
        Assert.Contains("Tremblay", principal.TSS_enregistrer.Text)
        Assert.NotEqual(enregistre, principal.TSS_enregistrer.Text)
        Assert.True(principal.SaveToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub FichesRecentesDuMenuFichier()
        Salarie("Ouellet")
        Dim emplo As employe = Vendeur("Cloutier")
        ' Cloutier is recorded first, then Ouellet, and the menu numbers the most recent first:
        ' Ouellet 1, Cloutier 2.
        outilXML.ajouterDernierEmploFermer(emplo)
        emplo = outilXML.lireEmploye("Ouellet")
        outilXML.ajouterDernierEmploFermer(emplo)
        ' Opening the File menu once fills in its recent entries, which start at item 15.
        principal.FileMenu.ShowDropDown()
        Outils.Attendre()
        principal.FileMenu.HideDropDown()
        Dim premier As ToolStripItem = principal.FileMenu.DropDownItems(15)
        Assert.Equal("1 - Ouellet", premier.Text)
        Assert.Equal("2 - Cloutier", principal.FileMenu.DropDownItems(16).Text)
        premier.PerformClick()
        Outils.Attendre()
        Assert.Equal("Ouellet", CType(principal.ActiveMdiChild, frmRegulier).emploForm.Nom)

        outilXML.SupprimerEmploye("Cloutier")
        ' The recent entry for a sheet deleted since must bring up E76.
        principal.FileMenu.DropDownItems(16).PerformClick()
        Assert.True(Outils.Montre("E76"))
    End Sub

    <Fact>
    Public Sub EnregistrerSousCopieEtOuvreLaCopie()
        principal.ouvrirEmplo(Vendeur("Gagné"))
        Outils.Attendre()
        ' Save As opens frmCopie, found among the open forms. The main window stays disabled until
        ' the copy is saved.
        principal.SaveAsToolStripMenuItem.PerformClick()
        Outils.Attendre()
        Dim copie As frmCopie = Nothing
        For Each f As Form In Outils.FormsOuvertes()
            If TypeOf f Is frmCopie Then copie = CType(f, frmCopie)
        Next
        Assert.False(principal.Enabled)
        copie.txt_Nom.Text = "Gagné, copie"
        ' A number with a digit left out is refused with E03.
        copie.txt_NAS.Text = "1 3 456 789"
        Outils.Cliquer(copie.btn_enregistrer)
        Assert.True(Outils.Montre("E03"))
        Assert.False(principal.Enabled)
        ' A valid number is stored as the decimal 46454286, so its leading zero is dropped. The
        ' copy keeps the commission and becomes the active sheet.
        copie.txt_NAS.Text = "046 454 286"
        Outils.Cliquer(copie.btn_enregistrer)
        Assert.True(principal.Enabled)
        Dim relu As commission = CType(outilXML.lireEmploye("Gagné, copie"), commission)
        Assert.Equal(46454286D, relu.NAS)
        Assert.Equal(2500D, relu.CommissionPeriode_CO)
        Assert.Equal("Gagné, copie", CType(principal.ActiveMdiChild, frmCommission).emploForm.Nom)
    End Sub

    <Fact>
    Public Sub SupprimerLaFicheActive()
        principal.ouvrirEmplo(Salarie("Roy"))
        Outils.Attendre()
        ' Yes is queued for Q05. Deleting removes the sheet from the file, closes its window and
        ' drops it from the recent list.
        Outils.Repondre(DialogResult.Yes)
        principal.SupprimerToolStripButton.PerformClick()
        Outils.Attendre()
        Assert.True(Outils.Montre("Q05"))
        Assert.False(outilXML.verifEmployeExiste("Roy"))
        Assert.Empty(principal.MdiChildren)
        Assert.DoesNotContain("Roy", outilXML.lireTousDernierEmplo())
    End Sub

    <Fact>
    Public Sub ImporterLesFichesDUnAutreFichier()
        Salarie("Bélanger")
        Dim autre As String = IO.Path.Combine(Outils.Dossier, "Import.XML")
        Dim ici As String = outilXML.Strfilename
        ' Strfilename is pointed at another file to build the sheets to import, then put back
        ' before the import runs.
        outilXML.Strfilename = autre
        outilXML.creeDocumentViergeXML()
        Salarie("Bélanger")
        Vendeur("Cyr").NAS = 0
        outilXML.Strfilename = ici

        ' The file dialog is modal, so its answer is queued: the path is typed and Open is
        ' pressed.
        Outils.Pendant(Sub(f) Outils.ChoisirFichier(f, autre))
        principal.ImporterLesFichesDeCalculDesEmployesToolStripMenuItem.PerformClick()
        Outils.Attendre()
        ' The import must show both I06 and I07. The test expects Cyr stored with pay frequency 3
        ' and a commission of 0.
        Assert.True(Outils.Montre("I06"))
        Assert.True(Outils.Montre("I07"))
        Dim importe As commission = CType(outilXML.lireEmploye("Cyr"), commission)
        Assert.Equal(3, importe.PeriodePaie_P)
        Assert.Equal(0D, importe.CommissionPeriode_CO)
    End Sub

    <Fact>
    Public Sub CouperCopierColler()
        principal.ouvrirEmplo(Salarie("Leblanc"))
        Outils.Attendre()
        Dim fiche As frmRegulier = CType(principal.ActiveMdiChild, frmRegulier)
        ' The salary is copied, then pasted into the pension box on the second tab. Cut then
        ' empties that box and sets its value in emploForm to 0.
        fiche.ActiveControl = fiche.txt_SalaireRegulier_G1
        principal.CopyToolStripMenuItem.PerformClick()
        fiche.tc_principal.SelectedIndex = 1
        fiche.ActiveControl = fiche.txt_CotisationRPA_F1
        principal.PasteToolStripButton.PerformClick()
        Assert.Equal(fiche.txt_SalaireRegulier_G1.Text, fiche.txt_CotisationRPA_F1.Text)
        principal.CutToolStripMenuItem.PerformClick()
        Assert.Equal("", fiche.txt_CotisationRPA_F1.Text)
        Assert.Equal(0D, fiche.emploForm.CotisationRPA_F1)
    End Sub

    <Fact>
    Public Sub AideSuitLaFenetreEtLOnglet()
        Dim journal As String = IO.Path.GetTempFileName()
        ' The help viewer is taken from MONO_HELP_VIEWER in the stubs folder. The test reads the
        ' topics requested from the file named in WINRAS_AIDE_JOURNAL.
        Environment.SetEnvironmentVariable("WINRAS_AIDE_JOURNAL", journal)
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", IO.Path.Combine(Outils.Racine, "stubs", "aide"))
        principal.ouvrirEmplo(Salarie("Côté"))
        Outils.Attendre()
        Dim fiche As frmRegulier = CType(principal.ActiveMdiChild, frmRegulier)
        fiche.tc_principal.SelectedIndex = 1
        Outils.Attendre()
        ' F1 on the main window with the sheet's second tab selected sets the help keyword to that
        ' tab's topic.
        Outils.Touche(principal, Keys.F1)
        Assert.Equal("SalaireOnglet2.htm", principal.hlpPrvHelpChmFile.GetHelpKeyword(principal))
        ' The tab's help link sends F1 to the sheet, which asks for its tab's topic.
        Outils.Cliquer(fiche.lbl_aideDeduc)
        ' A longer wait gives the help request time to reach the journal.
        Outils.Attendre(1500)
        Assert.Contains("Aide_WinRAS_vf.chm::/SalaireOnglet2.htm", IO.File.ReadAllText(journal))
        ' The toolbar help button on a commission results window asks for the results' topic.
        principal.ouvrirEmplo(Vendeur("Roy"))
        Outils.Attendre()
        Outils.Cliquer(CType(principal.ActiveMdiChild, frmCommission).btn_result)
        ' With a commission results window active, the toolbar help button asks for the results'
        ' topic.
        principal.HelpToolStripButton.PerformClick()
        Outils.Attendre(1500)
        Assert.Contains("Aide_WinRAS_vf.chm::/RetenuesCom.htm", IO.File.ReadAllText(journal))

        ' The help menu's WinRAS entry asks for the welcome topic.
        principal.AideSurWinRASToolStripMenuItem.PerformClick()
        Outils.Attendre(1500)
        Assert.Contains("Bienvenue.htm", IO.File.ReadAllText(journal))
    End Sub
End Class
