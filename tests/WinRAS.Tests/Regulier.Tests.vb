''' <summary>
''' The salaried sheet as frmMain opens it: entry and checks, results, save, print, bonus
''' information and language.
''' </summary>
Public Class RegulierTests
    Inherits AvecPrincipal

    ''' <summary>File > New > salaried employee, filled as a user does: 52 pays, the first one, 1000,00.</summary>
    Private Function NouvelleFiche(ByVal nom As String) As frmRegulier
        principal.EmployeASalaireToolStripMenuItem.PerformClick()
        Outils.Attendre()
        Dim fiche As frmRegulier = CType(principal.ActiveMdiChild, frmRegulier)
        fiche.txt_Nom.Text = nom
        fiche.cob_PeriodePaie_P.SelectedIndex = 1
        fiche.cob_PeriodeCourante_PC.SelectedIndex = 0
        fiche.txt_SalaireRegulier_G1.Text = "1 000,00"
        fiche.txt_MontantLigne7_E.Text = "11635"
        Return fiche
    End Function

    <Fact>
    Public Sub SaisieEtVerifications()
        Dim fiche As frmRegulier = NouvelleFiche("Morin")
        fiche.txt_NAS.Text = "123 456 789"
        Outils.Valider(fiche.txt_NAS)
        Assert.True(Outils.Montre("E03"))
        Outils.Vider()
        fiche.txt_NAS.Text = "046 454 286"
        Outils.Valider(fiche.txt_NAS)
        Outils.Quitter(fiche.txt_NAS)
        Assert.Empty(Outils.Messages)
        Assert.Equal(46454286D, fiche.emploForm.NAS)

        ' An amount is formatted when the box is left.
        fiche.txt_AvantagesImposables_G2.Text = "12,5"
        Outils.Quitter(fiche.txt_AvantagesImposables_G2)
        Assert.Equal("12,50", fiche.txt_AvantagesImposables_G2.Text)
        ' A lone space reads as 0; a space after the decimal comma is refused.
        fiche.txt_CotisationRPA_F1.Text = " "
        Assert.Equal(0D, fiche.emploForm.CotisationRPA_F1)
        fiche.txt_CotisationRPA_F1.Text = "12,"
        Assert.True(Outils.Refuse(fiche.txt_CotisationRPA_F1, " "c))

        ' A period count typed while line 16 holds an amount empties line 16 and is kept.
        fiche.txt_DeductionLigne16_J.Text = "100,00"
        fiche.txt_NombrePeriode_PRJ.Text = "10"
        Assert.Equal("", fiche.txt_DeductionLigne16_J.Text)
        Assert.Equal("10", fiche.txt_NombrePeriode_PRJ.Text)

        ' A bonus paid after the first pay needs the gross income since the start of the year.
        fiche.cob_PeriodeCourante_PC.SelectedIndex = 5
        fiche.txt_SalaireParPaie_GB2.Text = "2 000,00"
        Outils.Cliquer(fiche.btn_result)
        Assert.True(Outils.Montre("E64"))
        fiche.txt_SalaireParPaie_GB2.Text = ""
        fiche.cob_PeriodePaie_P.SelectedIndex = 0
        Outils.Cliquer(fiche.btn_result)
        Assert.True(Outils.Montre("E30"))
        Assert.Null(Outils.Enfant(principal, "RptResultRegulier"))
    End Sub

    <Fact>
    Public Sub ResultatsAvecGratification()
        Dim fiche As frmRegulier = NouvelleFiche("Fortin")
        ' A 2000,00 bonus at the first pay: both annual incomes fall in the 20 % bracket, so
        ' the bonus carries 400,00 of tax; the pay itself keeps A = 118,02 (see CalculsTests).
        ' QPIP takes 0,548 % and 0,767 % of the 3000,00 paid.
        fiche.txt_SalaireParPaie_GB2.Text = "2 000,00"
        Outils.Cliquer(fiche.btn_result)
        Dim resultat As RptResultRegulier = CType(Outils.Enfant(principal, "RptResultRegulier"), RptResultRegulier)
        Assert.Equal("118,02", resultat.lblRep_impotRevBrut_A.Text)
        Assert.Equal("400,00", resultat.lblRep_impotGratif_GA1.Text)
        Assert.Equal("16,44", resultat.lblRep_cotisImpotRQAP_AP.Text)
        Assert.Equal("23,01", resultat.lblRep_cotisRQAP_AP1.Text)
        ' The FSS menu item waits for the last results window to close.
        Assert.False(principal.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem.Enabled)
        resultat.Close()
        Outils.Attendre()
        Assert.True(principal.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub EnregistrementModificationEtRemplacement()
        Dim fiche As frmRegulier = NouvelleFiche("Gauthier")
        principal.SaveToolStripMenuItem.PerformClick()
        Assert.True(fiche.DocExistant)
        Assert.Equal(1000D, outilXML.lireEmploye("Gauthier").SalaireRegulier_G1)
        Assert.Contains("Gauthier", principal.TSS_enregistrer.Text)

        ' A change is written through ModifierValeur; closing with another asks Q03.
        fiche.txt_SalaireRegulier_G1.Text = "1 500,00"
        principal.SaveToolStripButton.PerformClick()
        Assert.Equal(1500D, outilXML.lireEmploye("Gauthier").SalaireRegulier_G1)
        fiche.txt_AvantagesImposables_G2.Text = "25,00"
        Outils.Repondre(DialogResult.Yes)
        fiche.Close()
        Outils.Attendre()
        Assert.True(Outils.Montre("Q03"))
        Assert.Equal(25D, outilXML.lireEmploye("Gauthier").AvantagesImposables_G2)
        Assert.Equal("Gauthier", outilXML.lireTousDernierEmplo()(0))

        ' A new sheet under the same name replaces it after Q06.
        fiche = NouvelleFiche("Gauthier")
        fiche.txt_SalaireRegulier_G1.Text = "900,00"
        Outils.Repondre(DialogResult.Yes)
        principal.SaveToolStripMenuItem.PerformClick()
        Assert.True(Outils.Montre("Q06"))
        Assert.Equal(900D, outilXML.lireEmploye("Gauthier").SalaireRegulier_G1)

        ' A new sheet closed unsaved asks Q04; No leaves nothing behind.
        fiche = NouvelleFiche("Girard")
        Outils.Repondre(DialogResult.No)
        fiche.Close()
        Outils.Attendre()
        Assert.True(Outils.Montre("Q04"))
        Assert.False(outilXML.verifEmployeExiste("Girard"))
    End Sub

    <Fact>
    Public Sub ImpressionDeLaFiche()
        NouvelleFiche("Pelletier")
        Assert.Equal(2, Outils.PagesImprimees(AddressOf principal.PrintToolStripMenuItem.PerformClick))
    End Sub

    <Fact>
    Public Sub ImpressionDesResultats()
        Outils.Cliquer(NouvelleFiche("Lapointe").btn_result)
        Dim resultat As RptResultRegulier = CType(Outils.Enfant(principal, "RptResultRegulier"), RptResultRegulier)
        Assert.Equal(1, Outils.PagesImprimees(Sub() Outils.Cliquer(resultat.btn_imprimer)))
        Assert.True(resultat.btn_imprimer.Visible)
    End Sub

    <Fact>
    Public Sub LiensDeGratificationOuvrentLInformation()
        Dim fiche As frmRegulier = NouvelleFiche("Caron")
        Dim ouverte As Form = Nothing
        Outils.Pendant(Sub(f)
                           ouverte = f
                           f.Close()
                       End Sub)
        Outils.Cliquer(fiche.lbl_gratifDeduc1)
        Assert.IsType(Of frmInfoGrat)(ouverte)
    End Sub

    <Fact>
    Public Sub LangueRedessineFicheEtResultatsSansToucherLesDonnees()
        Dim fiche As frmRegulier = NouvelleFiche("Bouchard")
        Outils.Cliquer(fiche.btn_result)
        Dim resultat As Form = Outils.Enfant(principal, "RptResultRegulier")
        Dim titreFiche As String = fiche.tp_generaux.Text
        Dim titreResultat As String = resultat.Text
        principal.LangueToolStripMenuItem.PerformClick()
        Assert.NotEqual(titreFiche, fiche.tp_generaux.Text)
        Assert.NotEqual(titreResultat, resultat.Text)
        Assert.Equal("Bouchard", fiche.txt_Nom.Text)
        Assert.Equal(1, fiche.cob_PeriodePaie_P.SelectedIndex)
        Assert.Equal(1000D, fiche.emploForm.SalaireRegulier_G1)
        Assert.Equal(11635D, fiche.emploForm.MontantLigne7_E)
        principal.LangueToolStripMenuItem.PerformClick()
    End Sub
End Class
