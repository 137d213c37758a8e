''' <summary>
''' The commission sheet as frmMain opens it: entry and checks, results with and without
''' cumulative amounts, save, print and language.
''' </summary>
Public Class CommissionTests
    Inherits AvecPrincipal

    ''' <summary>File > New > commission employee: 52 pays, the first one, 1000,00 of commissions.</summary>
    Private Function NouvelleFiche(ByVal nom As String) As frmCommission
        ' Opens an empty commission sheet. The wait lets the new MDI child load before
        ' ActiveMdiChild is read.
        principal.EmployeAComissionToolStripMenuItem.PerformClick()
        Outils.Attendre()
        Dim fiche As frmCommission = CType(principal.ActiveMdiChild, frmCommission)
        fiche.txt_Nom.Text = nom
        ' Index 1 is read back as PeriodePaie_P = 1 (see the save test), the 52-pay frequency that
        ' CalculsTests uses.
        fiche.cob_PeriodePaie_P.SelectedIndex = 1
        fiche.cob_PeriodeCourante_PC.SelectedIndex = 0
        ' Typed with the fr-CA group space; the sheet turns it into 1000 in emploForm, as the
        ' language test checks.
        fiche.txt_CommissionPeriode_CO.Text = "1 000,00"
        ' The same credit E as CalculsTests, so the results below can be checked against its
        ' hand-worked values.
        fiche.txt_MontantLigne7_E.Text = "11635"
        Return fiche
    End Function

    <Fact>
    Public Sub SaisieEtVerifications()
        Dim fiche As frmCommission = NouvelleFiche("Bergeron")
        ' The current-period list follows the pay frequency: index 3 gives 26 periods.
        fiche.cob_PeriodePaie_P.SelectedIndex = 3
        Assert.Equal(26, fiche.cob_PeriodeCourante_PC.Items.Count)

        ' Valider raises Validating then Validated, and this number must bring up E03.
        fiche.txt_NAS.Text = "123 456 789"
        Outils.Valider(fiche.txt_NAS)
        Assert.True(Outils.Montre("E03"))

        fiche.txt_CommissionPeriode_CO.Text = "1234,5"
        ' On leaving the box, the amount is reformatted to two decimals with a group space. Texte
        ' makes the fr-CA spaces plain before comparing.
        Outils.Quitter(fiche.txt_CommissionPeriode_CO)
        Assert.Equal("1 234,50", Outils.Texte(fiche.txt_CommissionPeriode_CO.Text))
        ' A blank box counts as zero in emploForm.
        fiche.txt_CotisationRPA_F1.Text = " "
        Assert.Equal(0D, fiche.emploForm.CotisationRPA_F1)
        fiche.txt_CotisationRPA_F1.Text = "12,"
        ' After "12," a further space is refused: Refuse returns the KeyPress Handled flag.
        Assert.True(Outils.Refuse(fiche.txt_CotisationRPA_F1, " "c))

        fiche.cob_PeriodeCourante_PC.SelectedIndex = 0
        fiche.txt_CommissionPeriode_CO.Text = ""
        ' Asking for results at the first period with no commission entered must bring up E23 and
        ' must not open a results window.
        Outils.Cliquer(fiche.btn_result)
        Assert.True(Outils.Montre("E23"))
        Assert.Null(Outils.Enfant(principal, "RptResultCommission"))
    End Sub

    <Fact>
    Public Sub ResultatsAvecEtSansCumulatifs()
        Outils.Cliquer(NouvelleFiche("Dubé").btn_result)
        Dim resultat As RptResultCommission = CType(Outils.Enfant(principal, "RptResultCommission"), RptResultCommission)
        ' A = 118,015 in CalculsTests, shown rounded to two decimals.
        Assert.Equal("118,02", resultat.lblRep_impotRevBrut_A.Text)
        Assert.Equal("5,48", resultat.lblRep_cotisImpotRQAP_AP.Text)
        ' The FSS menu item stays disabled while the results window is open and comes back once it
        ' closes. The wait lets the close finish.
        Assert.False(principal.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem.Enabled)
        resultat.Close()
        Outils.Attendre()
        Assert.True(principal.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem.Enabled)

        ' At the tenth pay with 9000,00 earned so far, the year is worked out from the year to
        ' date: A = 1180,154 (see CalculsTests).
        Dim fiche As frmCommission = NouvelleFiche("Hébert")
        fiche.cob_PeriodeCourante_PC.SelectedIndex = 9
        fiche.txt_CommissionCumulative_COc.Text = "9 000,00"
        Outils.Cliquer(fiche.btn_result)
        resultat = CType(Outils.Enfant(principal, "RptResultCommission"), RptResultCommission)
        ' Texte is needed because the group separator in 1 180,15 is an fr-CA space.
        Assert.Equal("1 180,15", Outils.Texte(resultat.lblRep_impotRevBrut_A.Text))
    End Sub

    <Fact>
    Public Sub EnregistrementModificationEtRemplacement()
        Dim fiche As frmCommission = NouvelleFiche("Lévesque")
        ' Index 3 is read back as PeriodeCourante_PC = 3, and 3 000,00 as 3000. Each field of the
        ' sheet is checked after a round trip through the XML file.
        fiche.cob_PeriodeCourante_PC.SelectedIndex = 3
        fiche.txt_CommissionCumulative_COc.Text = "3 000,00"
        principal.SaveToolStripMenuItem.PerformClick()
        Dim relu As commission = CType(outilXML.lireEmploye("Lévesque"), commission)
        Assert.Equal(1, relu.PeriodePaie_P)
        Assert.Equal(3, relu.PeriodeCourante_PC)
        Assert.Equal(1000D, relu.CommissionPeriode_CO)
        Assert.Equal(3000D, relu.CommissionCumulative_COc)
        Assert.Equal(11635D, relu.MontantLigne7_E)

        fiche.txt_CommissionPeriode_CO.Text = "1 200,00"
        ' Yes is queued before closing, so the question raised on closing a changed sheet (Q03) is
        ' answered Yes and the 1200 is written.
        Outils.Repondre(DialogResult.Yes)
        fiche.Close()
        Outils.Attendre()
        Assert.True(Outils.Montre("Q03"))
        Assert.Equal(1200D, CType(outilXML.lireEmploye("Lévesque"), commission).CommissionPeriode_CO)

        fiche = NouvelleFiche("Lévesque")
        fiche.txt_CommissionPeriode_CO.Text = "800,00"
        ' A new sheet under a name already saved: saving raises Q06, and Yes replaces the stored
        ' sheet with 800.
        Outils.Repondre(DialogResult.Yes)
        principal.SaveToolStripMenuItem.PerformClick()
        Assert.True(Outils.Montre("Q06"))
        Assert.Equal(800D, CType(outilXML.lireEmploye("Lévesque"), commission).CommissionPeriode_CO)

        fiche = NouvelleFiche("Poirier")
        ' Answering No to Q04 on closing a never-saved sheet leaves nothing in the file.
        Outils.Repondre(DialogResult.No)
        fiche.Close()
        Outils.Attendre()
        Assert.True(Outils.Montre("Q04"))
        Assert.False(outilXML.verifEmployeExiste("Poirier"))
    End Sub

    <Fact>
    Public Sub ImpressionDeLaFiche()
        NouvelleFiche("Simard")
        ' With the sheet active, the toolbar print button prints two pages.
        Assert.Equal(2, Outils.PagesImprimees(AddressOf principal.PrintToolStripButton.PerformClick))
    End Sub

    <Fact>
    Public Sub ImpressionDesResultats()
        ' The results window becomes the active child, so the menu's print goes to it and gives
        ' one page.
        Outils.Cliquer(NouvelleFiche("Paquette").btn_result)
        ' File > Print with the results window active prints the results.
        Assert.Equal(1, Outils.PagesImprimees(AddressOf principal.PrintToolStripMenuItem.PerformClick))
    End Sub

    <Fact>
    Public Sub LangueRedessineFicheEtResultatsSansToucherLesDonnees()
        Dim fiche As frmCommission = NouvelleFiche("Nadeau")
        Outils.Cliquer(fiche.btn_result)
        Dim resultat As Form = Outils.Enfant(principal, "RptResultCommission")
        Dim titreFiche As String = fiche.tp_generaux.Text
        Dim titreResultat As String = resultat.Text
        principal.LangueToolStripMenuItem.PerformClick()
        ' The language switch redraws the titles of both windows but keeps the name, the amount in
        ' emploForm and the chosen period.
        Assert.NotEqual(titreFiche, fiche.tp_generaux.Text)
        Assert.NotEqual(titreResultat, resultat.Text)
        Assert.Equal("Nadeau", fiche.txt_Nom.Text)
        Assert.Equal(1000D, CType(fiche.emploForm, commission).CommissionPeriode_CO)
        Assert.Equal(0, fiche.cob_PeriodeCourante_PC.SelectedIndex)
        principal.LangueToolStripMenuItem.PerformClick()
    End Sub
End Class
