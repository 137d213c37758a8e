''' <summary>
''' Displays one commission employee's payroll figures in a localized report form that can also
''' print itself. The constructor stores the commission object and calls ajusterInterface, which
''' copies that object's period, current and cumulative amounts into the value labels and reloads
''' every caption from the form's resource file. imprimerForm then captures the filled form as a
''' bitmap and draws it onto a print page. The object must therefore be passed in before the labels
''' are filled, and any change to it afterwards does not refresh the form.
''' </summary>
Public Class RptCommission1
    ''' <summary>
    ''' Resources are looked up under the form's own base name in this assembly, using the current
    ''' UI culture, so switching languages only needs that culture set before construction.
    ''' </summary>
    Dim RM As New System.Resources.ResourceManager("WinRAS.RptCommission1", GetType(RptCommission1).Assembly)
    ''' <summary>
    ''' Set once in the constructor; ajusterInterface reads every value from it, so it must not be
    ''' Nothing.
    ''' </summary>
    Private emplo As commission
    ''' <summary>
    ''' Each form gets its own CultureInfo instance, so changing its NumberFormat affects only this
    ''' form. With "N", fr-CA uses a space as group separator and a comma as decimal mark, so 1234.5
    ''' becomes "1 234,50".
    ''' </summary>
    Public deuxDigitFormat As New Globalization.CultureInfo("fr-CA") 'formatage avec +d'une décimale
    Public Sub New(ByRef employe As commission)
        ' l'appel est requis pour le concepteur.
        InitializeComponent()
        ' Must be assigned before ajusterInterface, which reads every figure from this object.
        Me.emplo = employe
        ajusterInterface()
        ' These settings come after ajusterInterface, so the labels it fills use the culture's own
        ' decimal settings at that point; only later formatting through the public deuxDigitFormat
        ' sees these values.
        deuxDigitFormat.NumberFormat.NumberDecimalDigits = 2
        deuxDigitFormat.NumberFormat.PercentDecimalDigits = 2
    End Sub
    ''' <summary>
    ''' Retourne l'image du formulaire sous forme de printPageEventargs pour la méthode BeginPrint
    ''' </summary>
    ''' <param name="e">Arguments à retourner avec l'image</param>
    ''' <returns>Printpageeventargs avec l'image du formulaire</returns>
    Public Function imprimerForm(ByVal e As System.Drawing.Printing.PrintPageEventArgs) As System.Drawing.Printing.PrintPageEventArgs
        ' Width and Height are the form's outer size, so the capture includes borders and title
        ' bar.
        Dim customImage As New Bitmap(Me.Width, Me.Height) 'Dimension de l'image
        Me.DrawToBitmap(customImage, New Rectangle(0, 0, customImage.Width, customImage.Height)) ' processus de copie
        ' Drawn at the page origin with no scaling, so any part of the form larger than the
        ' printable area is not shown.
        e.Graphics.DrawImage(customImage, 0, 0) 'impression
        ' Safe to release here because DrawImage has already rendered the pixels onto the page
        ' graphics.
        customImage.Dispose()
        ' Returns the same event object; the caller still decides HasMorePages.
        Return e
    End Function

    ''' <summary>
    ''' Formate l'interface pour qu'elle soit adaptée au contenu; le langage entre autre.
    ''' </summary>
    Private Sub ajusterInterface()
        ''Infos T4 employé
        lblRep_Nom.Text = emplo.Nom
        ' Zero stands for an unknown number and shows blank digit groups; any other value is
        ' printed as plain digits with no grouping.
        lblRep_Nas.Text = If(emplo.NAS = 0, "___ ___ ___", CStr(emplo.NAS))
        ' Values 0 to 10 pick the same resource texts as the pay-period combo box items; any other
        ' value leaves the label at its designer text.
        Select Case emplo.PeriodePaie_P
            Case 0 : lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items") 'Annuelle
            Case 1 : lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items1") 'Semestrielle
            Case 2 : lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items2") 'Trimestrielle
            Case 3 : lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items3")  'Bihebdomadaire 26
            Case 4 : lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items4")  'Bimensuelle
            Case 5 : lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items5") 'Bimensuelle
            Case 6 : lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items6") 'Hebdomadaire
            Case 7 : lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items7")  'Quadrihebdomadaire
            Case 8 : lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items8")  'Mensuelle
            Case 9 : lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items9")  'Bihebdomadaire 52 ou 53
            Case 10 : lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items10")  'Bimensuelle
        End Select
        ' The stored period is zero-based, so 4 is shown as period 5; Str prefixes non-negative
        ' numbers with a space, giving " 5".
        lblRep_numPerPaie.Text = Str(emplo.PeriodeCourante_PC + 1)

        ' Every amount below is formatted the same way, current period value next to its
        ' year-to-date cumulative value where the form has both.
        lblRep_Commission.Text = (emplo.CommissionPeriode_CO).ToString("N", deuxDigitFormat)
        lblRep_CommissionCumul.Text = (emplo.CommissionCumulative_COc).ToString("N", deuxDigitFormat)
        lblRep_salaire.Text = (emplo.SalaireRegulier_G1).ToString("N", deuxDigitFormat)
        lblRep_salaireCumul.Text = (emplo.SalaireRegulierCumulatif_G1c).ToString("N", deuxDigitFormat)
        lblRep_avantaImpo.Text = (emplo.AvantagesImposables_G2).ToString("N", deuxDigitFormat)
        lblRep_avantaImpoCumul.Text = (emplo.AvantagesImposablesCumulatif_G2c).ToString("N", deuxDigitFormat)
        lblRep_revNonAssujRRQ.Text = (emplo.SalaireNonadmissibleRRQ_EXS3).ToString("N", deuxDigitFormat)
        lblRep_revNonAssujRQAP.Text = (emplo.SalaireNonadmissibleRQAP_EXS4).ToString("N", deuxDigitFormat)
        lblRep_revNonAssujDeducEmplo.Text = (emplo.RevenuNonAssujettisEmploi_EXH).ToString("N", deuxDigitFormat)
        lblRep_RevenuNonAssujettisEmploiCumulatif_EXHc.Text = (emplo.RevenuNonAssujettisEmploiCumulatif_EXHc).ToString("N", deuxDigitFormat)

        ' This group shows amounts for the current year so far, which have no separate cumulative
        ' label.
        lblRep_impotQuebec.Text = (emplo.ImpotDebutAnnee_M).ToString("N", deuxDigitFormat)
        lblRep_sommReteDepuisAnneeRRQ.Text = (emplo.CotisationRRQ_A5).ToString("N", deuxDigitFormat)
        lblRep_sommReteDepuisAnneeRQAP.Text = (emplo.CotisationRQAP_A6).ToString("N", deuxDigitFormat)
        lblRep_RPA.Text = (emplo.CotisationRPA_F1).ToString("N", deuxDigitFormat)
        lblRep_RPACumul.Text = (emplo.CotisationRPA_F1c).ToString("N", deuxDigitFormat)
        lblRep_REER.Text = (emplo.VersementEpargneRetraite_F2).ToString("N", deuxDigitFormat) 'compte 1
        lblRep_REERCumul.Text = (emplo.VersementEpargneRetraiteCumulatif_F2c).ToString("N", deuxDigitFormat)

        lblRep_VolonEpargRetraite.Text = (emplo.VolonEpargRetraite_F9).ToString("N", deuxDigitFormat)
        lblRep_VolonEpargRetraiteCumul.Text = (emplo.VolonEpargRetraiteCumulatif_F9c).ToString("N", deuxDigitFormat)


        lblRep_convRetrait.Text = (emplo.CotisationConventionRetraite_F3).ToString("N", deuxDigitFormat)
        lblRep_convRetraitCumul.Text = (emplo.CotisationConventionRetraiteCumulatif_F3c).ToString("N", deuxDigitFormat)
        lblRep_CFI.Text = (emplo.PartRenumerationCFI_F4).ToString("N", deuxDigitFormat)
        lblRep_CFICumul.Text = (emplo.PartRenumerationCFICumulatif_F4c).ToString("N", deuxDigitFormat)
        lblRep_deducEtranger.Text = (emplo.Etranger_F5).ToString("N", deuxDigitFormat)
        lblRep_deducEtrangerCumul.Text = (emplo.EtrangerCumulatif_F5c).ToString("N", deuxDigitFormat)
        lblRep_RIC.Text = (emplo.DeductRIC_F6).ToString("N", deuxDigitFormat)
        lblRep_RICCumul.Text = (emplo.DeductRIC_F6c).ToString("N", deuxDigitFormat)
        lblRep_voyage.Text = (emplo.DeductRegEloigne_F7).ToString("N", deuxDigitFormat)
        lblRep_voyageCumul.Text = (emplo.DeductRegEloigneCumulatif_F7c).ToString("N", deuxDigitFormat)
        lblRep_achatTitre.Text = (emplo.DeducAchatTitres_F8).ToString("N", deuxDigitFormat)
        lblRep_achatTitreCumul.Text = (emplo.DeducAchatTitres_F8c).ToString("N", deuxDigitFormat)
        lblRep_deducEmplo.Text = (emplo.DeductionEmploi_H).ToString("N", deuxDigitFormat)
        lblRep_deducEmploCumul.Text = (emplo.DeductionEmploi_Hc).ToString("N", deuxDigitFormat)
        lblRep_FTQ.Text = (emplo.MontantFTQ_Q).ToString("N", deuxDigitFormat)
        lblRep_FTQCumul.Text = (emplo.MontantFTQ_Qc).ToString("N", deuxDigitFormat)
        lblRep_fondAction.Text = (emplo.MontantFondaction_Q1).ToString("N", deuxDigitFormat)
        lblRep_fondActionCumul.Text = (emplo.MontantFondaction_Q1c).ToString("N", deuxDigitFormat)
        'tant qu'à gérer l'ajustement d'interface sous code autant formater pour accommoder la langue
        lbl_Titre.Text = RM.GetString("lbl_Titre.Text") & " " & Taux.anneeImposition & "." & Taux.version.ToString("D2")
        ' Captions are reloaded from resources in code so the form follows the UI culture active
        ' when it is built.
        lbl_sousTitre1.Text = RM.GetString("lbl_sousTitre1.Text")
        lbl_sousTitre2.Text = RM.GetString("lbl_sousTitre2.Text")
        gb_renseig.Text = RM.GetString("gb_renseig.Text")
        lbl_nom.Text = RM.GetString("lbl_nom.Text")
        lbl_NAS.Text = RM.GetString("lbl_NAS.Text")
        lbl_nbPaie.Text = RM.GetString("lbl_nbPaie.Text")
        lbl_numPerPaie.Text = RM.GetString("lbl_numPerPaie.Text")
        lbl_Commissions.Text = RM.GetString("lbl_Commissions.Text")
        lbl_avantaImpo.Text = RM.GetString("lbl_avantaImpo.Text")
        lbl_autreRevenu.Text = RM.GetString("lbl_autreRevenu.Text")
        lbl_revNonAssujRRQ.Text = RM.GetString("lbl_revNonAssujRRQ.Text")
        lbl_revNonAssujRQAP.Text = RM.GetString("lbl_revNonAssujRQAP.Text")
        lbl_revNonAssujDeducEmplo.Text = RM.GetString("lbl_revNonAssujDeducEmplo.Text")
        lbl_revenNonAssuj.Text = RM.GetString("lbl_revenNonAssuj.Text")
        lbl_sommReteDepuisAnneeRRQ.Text = RM.GetString("lbl_sommReteDepuisAnneeRRQ.Text")
        lbl_sommReteDepuisAnneeRQAP.Text = RM.GetString("lbl_sommReteDepuisAnneeRQAP.Text")
        lbl_sommReteDepuisAnnee.Text = RM.GetString("lbl_sommReteDepuisAnnee.Text")
        gb_deduction.Text = RM.GetString("gb_deduction.Text")
        lbl_RPA.Text = RM.GetString("lbl_RPA.Text")
        lbl_REER.Text = RM.GetString("lbl_REER.Text")
        lbl_RVER_RPAC.Text = RM.GetString("lbl_RVER_RPAC.Text")
        lbl_convRetrait_F3.Text = RM.GetString("lbl_convRetrait_F3.Text")
        lbl_RIC.Text = RM.GetString("lbl_RIC.Text")
        lbl_CFI.Text = RM.GetString("lbl_CFI.Text")
        lbl_deducEtranger.Text = RM.GetString("lbl_deducEtranger.Text")
        lbl_voyage.Text = RM.GetString("lbl_voyage.Text")
        lbl_achatTitre.Text = RM.GetString("lbl_achatTitre.Text")
        lbl_deducEmplo.Text = RM.GetString("lbl_deducEmplo.Text")
        lbl_FTQ.Text = RM.GetString("lbl_FTQ.Text")
        lbl_fondAction.Text = RM.GetString("lbl_fondAction.Text")
        ' The pagination caption is static text from resources; it is not computed from any page
        ' count.
        lbl_pagination.Text = RM.GetString("lbl_pagination.Text")
    End Sub

End Class
