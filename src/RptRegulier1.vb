' Fills a printable form with one regular employee's payroll entries and localized captions, then
' prints it as a page. The constructor keeps the employee and fills every label through
' ajusterInterface. imprimerForm later copies the filled form onto a print page as an image.
' Captions and the pay-frequency wording are looked up by key in the RptRegulier1 resource set, so
' their text follows the current UI culture.
Imports System.Drawing
Imports System.Drawing.Printing

Public Class RptRegulier1

    ''' <summary>
    ''' Every caption below is read through this manager; GetString returns Nothing for a key it
    ''' cannot find, which leaves that label with no text.
    ''' </summary>
    Private RM As New Resources.ResourceManager("WinRAS.RptRegulier1", GetType(RptRegulier1).Assembly) 'pour accéder aux 'Strings' dans le fichier .resx
    Private emplo As regulier
    ''' <summary>
    ''' Shared culture for all amounts: the "N" format takes its decimal count from
    ''' NumberDecimalDigits, and fr-CA uses a comma for decimals and a space for grouping, so 1234.5
    ''' shows as "1 234,50".
    ''' </summary>
    Public deuxDigitFormat As New System.Globalization.CultureInfo("fr-CA")

    ''' <summary>
    ''' Only the reference is kept; the labels show the employee's values as they were when the form
    ''' was built.
    ''' </summary>
    Public Sub New(ByRef employe As regulier)
        InitializeComponent()
        emplo = employe
        ajusterInterface()
        deuxDigitFormat.NumberFormat.NumberDecimalDigits = 2
        deuxDigitFormat.NumberFormat.PercentDecimalDigits = 2

    End Sub

    ''' <summary>
    ''' Renders the form at its own pixel size into a bitmap and draws it at the page's top-left
    ''' corner with no scaling or margin; the same event args object is returned to the caller.
    ''' </summary>
    Public Function imprimerForm(ByVal e As PrintPageEventArgs) As PrintPageEventArgs
        Dim bitmap As New Bitmap(Me.Width, Me.Height)
        Me.DrawToBitmap(bitmap, New Rectangle(0, 0, bitmap.Width, bitmap.Height))
        e.Graphics.DrawImage(bitmap, 0, 0)
        ' The bitmap is only needed for the DrawImage call, so it is released right away.
        bitmap.Dispose()
        Return e
    End Function

    Private Sub ajusterInterface()

        lblRep_Nom.Text = emplo.Nom
        ' A NAS of zero is shown as an empty fill-in pattern; any other value is written as plain
        ' digits without grouping.
        lblRep_Nas.Text = If(emplo.NAS = 0D, "___ ___ ___", CStr(emplo.NAS))
        '------------------------------------------------------
        Select Case emplo.PeriodePaie_P

            ' The pay-frequency code 0 to 10 picks the matching combo-box item text; code 0 uses
            ' the key with no suffix, and a code outside this range leaves the label's designer
            ' text unchanged.
            Case 0
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items")
            Case 1
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items1")
            Case 2
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items2")
            Case 3
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items3")
            Case 4
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items4")
            Case 5
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items5")
            Case 6
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items6")
            Case 7
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items7")
            Case 8
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items8")
            Case 9
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items9")
            Case 10
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items10")
        End Select
        '------------------------------------------------------
        lblRep_numPerPaie.Text = Str(emplo.PeriodeCourante_PC + 1)
        ' Each amount below goes through the same "N" format with deuxDigitFormat, so all of them
        ' share one separator and rounding style.
        lblRep_salaire.Text = emplo.SalaireRegulier_G1.ToString("N", deuxDigitFormat)
        lblRep_autreRevenu.Text = emplo.RevenusRetraite_G1r.ToString("N", deuxDigitFormat)
        lblRep_avantaImpo.Text = emplo.AvantagesImposables_G2.ToString("N", deuxDigitFormat)
        lblRep_revNonAssujRRQ.Text = emplo.SalaireNonadmissibleRRQ_EXS3.ToString("N", deuxDigitFormat)
        lblRep_revNonAssujRQAP.Text = emplo.SalaireNonadmissibleRQAP_EXS4.ToString("N", deuxDigitFormat)
        lblRep_revNonAssujDeducEmplo.Text = emplo.RevenuNonAssujettisEmploi_EXH.ToString("N", deuxDigitFormat)
        lblRep_sommReteDepuisAnneeRRQ.Text = emplo.CotisationRRQ_A5.ToString("N", deuxDigitFormat)
        lblRep_sommReteDepuisAnneeRQAP.Text = emplo.CotisationRQAP_A6.ToString("N", deuxDigitFormat)
        lblRep_RPA.Text = emplo.CotisationRPA_F1.ToString("N", deuxDigitFormat)
        lblRep_REER.Text = emplo.VersementEpargneRetraite_F2.ToString("N", deuxDigitFormat)
        lblRep_RVER_RPAC.Text = emplo.VolonEpargRetraite_F9.ToString("N", deuxDigitFormat)
        lblRep_convRetrait_F3.Text = emplo.CotisationConventionRetraite_F3.ToString("N", deuxDigitFormat)
        lblRep_CFI.Text = emplo.PartRenumerationCFI_F4.ToString("N", deuxDigitFormat)
        lblRep_deducEtranger.Text = emplo.Etranger_F5.ToString("N", deuxDigitFormat)
        lblRep_RIC.Text = emplo.DeductRIC_F6.ToString("N", deuxDigitFormat)
        lblRep_voyage.Text = emplo.DeductRegEloigne_F7.ToString("N", deuxDigitFormat)
        lblRep_achatTitre.Text = emplo.DeducAchatTitres_F8.ToString("N", deuxDigitFormat)
        lblRep_deducEmplo.Text = emplo.DeductionEmploi_H.ToString("N", deuxDigitFormat)
        lblRep_FTQ.Text = emplo.MontantFTQ_Q.ToString("N", deuxDigitFormat)
        lblRep_fondAction.Text = emplo.MontantFondaction_Q1.ToString("N", deuxDigitFormat)
        ' The title joins the resource text with the tax year and a version padded to two digits,
        ' e.g. version 3 gives "year.03".
        lbl_Titre.Text = RM.GetString("lbl_Titre.Text") & " " & Taux.anneeImposition & "." & Taux.version.ToString("D2")
        '-------------------------------------------
        lbl_sousTitre1.Text = RM.GetString("lbl_sousTitre1.Text")
        lbl_sousTitre2.Text = RM.GetString("lbl_sousTitre2.Text")
        '---------------------------------------------
        gb_renseig.Text = RM.GetString("gb_renseig.Text")
        lbl_nom.Text = RM.GetString("lbl_nom.Text")
        lbl_NAS.Text = RM.GetString("lbl_NAS.Text")
        lbl_nbPaie.Text = RM.GetString("lbl_nbPaie.Text")
        lbl_numPerPaie.Text = RM.GetString("lbl_numPerPaie.Text")
        lbl_salaire.Text = RM.GetString("lbl_salaire.Text")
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
        ' The pagination caption is fixed text from resources; nothing on this form computes a
        ' page number.
        lbl_pagination.Text = RM.GetString("lbl_pagination.Text")

    End Sub

End Class
