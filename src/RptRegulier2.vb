' Fills a printable form page with one employee's withholding figures taken from the regulier
' object passed to the constructor, then prints that page as an image. The constructor stores the
' object and calls ajusterInterface. That method formats every value label, loads each caption
' from the resource manager, and moves the sentence-fragment labels next to each other. A caller's
' print handler can then pass its PrintPageEventArgs to imprimerForm, which copies the whole form
' onto the page.
Imports System.Drawing.Printing
Imports System.Resources
Public Class RptRegulier2
    ''' <summary>
    ''' Captions are looked up by control name in the assembly resources under the base name
    ''' WinRAS.RptRegulier2; a missing key makes GetString return Nothing, which leaves that label
    ''' empty.
    ''' </summary>
    Dim RM As New ResourceManager("WinRAS.RptRegulier2", GetType(RptRegulier2).Assembly)
    '/*création d'un objet regulier pour déclarer l'objet regulier du form principal (regulier.vb)*/
    Dim emplo As regulier
    ''' <summary>
    ''' This culture is public so other code can format amounts the same way.
    ''' </summary>
    Public deuxDigitFormat As New Globalization.CultureInfo("fr-CA")


    Public Sub New(ByRef employe As regulier)

        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Forms.
        InitializeComponent()

        ' This must be assigned before ajusterInterface, because that method reads every amount
        ' from emplo.
        emplo = employe
        Call ajusterInterface()

        ' These settings run after ajusterInterface has already formatted the labels, so they only
        ' affect later uses of deuxDigitFormat.
        deuxDigitFormat.NumberFormat.NumberDecimalDigits = 2
        deuxDigitFormat.NumberFormat.PercentDecimalDigits = 2

    End Sub

    Public Function imprimerForm(ByVal e As PrintPageEventArgs) As PrintPageEventArgs
        ' The bitmap takes the form's full outer size, so the captured image includes everything
        ' DrawToBitmap renders for the form.
        Dim bm As New Bitmap(Me.Width, Me.Height)
        Me.DrawToBitmap(bm, New Rectangle(0, 0, bm.Width, bm.Height))
        ' The image is drawn at the page origin, not inside e.MarginBounds. The same args object
        ' is returned, so the caller keeps control of HasMorePages.
        e.Graphics.DrawImage(bm, 0, 0)
        ' The bitmap is only needed for this one page, so it is released right after drawing.
        bm.Dispose()
        Return e
    End Function

    Private Sub ajusterInterface()
        Dim entierFormat As New Globalization.CultureInfo("fr-CA")
        entierFormat.NumberFormat.NumberDecimalDigits = 0

        '/*afficher les valeurs dans la fiche d'impression*/
        lblRep_MontantLigne7_E.Text = emplo.MontantLigne7_E.ToString("N", entierFormat)
        lblRep_MontantLigne9_E2.Text = emplo.MontantLigne9_E2.ToString("N", entierFormat)


        ' The remaining amounts are shown with the culture's thousands grouping and decimal
        ' digits.
        lblRep_CreditAnnuelMRQ_K1.Text = emplo.CreditAnnuelMRQ_K1.ToString("N", deuxDigitFormat)
        lblRep_CreditAuthoriseApresDebutAnnee_K2.Text = emplo.CreditAuthoriseApresDebutAnnee_K2.ToString("N", deuxDigitFormat)
        lblRep_DeductionAnnuelleMRQ_J1.Text = emplo.DeductionAnnuelleMRQ_J1.ToString("N", deuxDigitFormat)
        lblRep_DeductionAuthoriseeApresDebutAnnee_J2.Text = emplo.DeductionAuthoriseeApresDebutAnnee_J2.ToString("N", deuxDigitFormat)
        lblRep_DeductionEmploiRetenu_H1.Text = emplo.DeductionEmploiRetenu_H1.ToString("N", deuxDigitFormat)
        lblRep_DeductionLigne11_L.Text = emplo.DeductionLigne11_L.ToString("N", deuxDigitFormat)
        lblRep_DeductionLigne16_J.Text = emplo.DeductionLigne16_J.ToString("N", deuxDigitFormat)
        lblRep_DeductionLigne19_J3.Text = emplo.DeductionLigne19_J3.ToString("N", deuxDigitFormat)
        ' Str keeps a leading space for positive numbers, so a count of 26 displays as " 26".
        lblRep_NombrePeriode_PRJ.Text = Str(emplo.NombrePeriode_PRJ)
        lblRep_NombrePeriodeAvantFinAnnee_PRJ1K1.Text = Str(emplo.NombrePeriodeAvantFinAnnee_PRJ1K1)
        lblRep_RevenuBrut_GG1.Text = emplo.RevenuBrut_GG1.ToString("N", deuxDigitFormat)
        lblRep_SalaireDebutAnnee_GB1.Text = emplo.SalaireDebutAnnee_GB1.ToString("N", deuxDigitFormat)
        lblRep_SalaireParPaie_GB2.Text = emplo.SalaireParPaie_GB2.ToString("N", deuxDigitFormat)
        lblRep_SommesPeriode_GF1r.Text = emplo.SommesPeriode_GF1r.ToString("N", deuxDigitFormat)
        lblRep_SommesRetenues_F1r.Text = emplo.SommesRetenues_F1r.ToString("N", deuxDigitFormat)
        lblRep_SommesRetenus_GF1.Text = emplo.SommesRetenus_GF1.ToString("N", deuxDigitFormat)

        gb_RenseiForm.Text = RM.GetString("gb_RenseiForm.Text")
        ' The caption is the resource text plus the tax year, a dash, the rate version padded to
        ' two digits, and ")". For example, version 3 gives "-03)".
        lbl_ligne9.Text = RM.GetString("lbl_ligne9.Text") & Taux.anneeImposition & "-" & Taux.version.ToString("D2") & ")"
        lbl_aucunMontant.Text = RM.GetString("lbl_aucunMontant.Text")
        lbl_ligne10.Text = RM.GetString("lbl_ligne10.Text") & Taux.anneeImposition & "-" & Taux.version.ToString("D2") & ")"
        lbl_montBase.Text = RM.GetString("lbl_montBase.Text")
        lbl_montInscrit.Text = RM.GetString("lbl_montInscrit.Text")
        lbl_ligne11.Text = RM.GetString("lbl_ligne11.Text")
        lbl_formFin2.Text = RM.GetString("lbl_formFin2.Text")
        lbl_formFin1.Text = RM.GetString("lbl_formFin1.Text")
        lbl_formDebut2.Text = RM.GetString("lbl_formDebut2.Text")
        lbl_formDebut1.Text = RM.GetString("lbl_formDebut1.Text")
        lbl_avant1.Text = RM.GetString("lbl_avant1.Text")
        lbl_apres1.Text = RM.GetString("lbl_apres1.Text")
        lbl_ligne19.Text = RM.GetString("lbl_ligne19.Text")
        lbl_paieVenir.Text = RM.GetString("lbl_paieVenir.Text")
        ' The size is set after the text is assigned, so a longer translation must fit within 529
        ' by 34 pixels.
        lbl_paieVenir.Width = 529
        lbl_paieVenir.Height = 34

        lbl_creditLigne19.Text = RM.GetString("lbl_creditLigne19.Text")
        lbl_ou3.Text = RM.GetString("lbl_ou3.Text")
        lbl_ou2.Text = RM.GetString("lbl_ou2.Text")
        lbl_ou4.Text = RM.GetString("lbl_ou4.Text")
        gb_credit.Text = RM.GetString("gb_credit.Text")
        lbl_deducAnnuel.Text = RM.GetString("lbl_deducAnnuel.Text")
        lbl_creditFin2.Text = RM.GetString("lbl_creditFin2.Text")
        lbl_creditFin1.Text = RM.GetString("lbl_creditFin1.Text")
        lbl_creditDebut2.Text = RM.GetString("lbl_creditDebut2.Text")
        lbl_creditDebut1.Text = RM.GetString("lbl_creditDebut1.Text")
        lbl_creditAnnuel2.Text = RM.GetString("lbl_creditAnnuel2.Text")
        lbl_creditAnnuel.Text = RM.GetString("lbl_creditAnnuel.Text")
        lbl_apres2.Text = RM.GetString("lbl_apres2.Text")
        lbl_avant2.Text = RM.GetString("lbl_avant2.Text")
        lbl_nbPeriodePaie.Text = RM.GetString("lbl_nbPeriodePaie.Text")
        ' Same fixed size as lbl_paieVenir, applied after the translated text is set.
        lbl_nbPeriodePaie.Width = 529
        lbl_nbPeriodePaie.Height = 34

        lbl_deducAnnuel2.Text = RM.GetString("lbl_deducAnnuel2.Text")
        gb_gratif.Text = RM.GetString("gb_gratif.Text")
        lbl_gratifPerPaie.Text = RM.GetString("lbl_gratifPerPaie.Text")
        lbl_gratifPaiement.Text = RM.GetString("lbl_gratifPaiement.Text")
        lbl_gratifDebutAnnee.Text = RM.GetString("lbl_gratifDebutAnnee.Text")
        lbl_deducGratif.Text = RM.GetString("lbl_deducGratif.Text")
        lbl_gratifPerPaie2.Text = RM.GetString("lbl_gratifPerPaie2.Text")
        lbl_gratifDebutAnnee2.Text = RM.GetString("lbl_gratifDebutAnnee2.Text")
        lbl_gratifRevBrut.Text = RM.GetString("lbl_gratifRevBrut.Text")
        lbl_revBrutRetro.Text = RM.GetString("lbl_revBrutRetro.Text")
        lbl_gratifDeducEmplo.Text = RM.GetString("lbl_gratifDeducEmplo.Text")

        ' The position pass below must follow all text assignments, because it reads the label
        ' widths produced by that text.
        lbl_pagination.Text = RM.GetString("lbl_pagination.Text")

        ' Each fragment is placed at the right edge of the label before it, minus 3 pixels, so the
        ' pieces read as one sentence whatever their translated widths. For example,
        ' lbl_formDebut1 at X=10 with width 100 puts lbl_avant1 at X=107. Each chain is moved in
        ' order, because the next position reads the label just moved.
        Dim positionX As Integer
        positionX = lbl_formDebut1.Location.X + lbl_formDebut1.Size.Width - 3
        lbl_avant1.Location = New Point(positionX, lbl_avant1.Location.Y)
        positionX = lbl_avant1.Location.X + lbl_avant1.Size.Width - 3
        lbl_formFin1.Location = New Point(positionX, lbl_formFin1.Location.Y)
        positionX = lbl_formDebut2.Location.X + lbl_formDebut2.Size.Width - 3
        lbl_apres1.Location = New Point(positionX, lbl_apres1.Location.Y)
        positionX = lbl_apres1.Location.X + lbl_apres1.Size.Width - 3
        lbl_formFin2.Location = New Point(positionX, lbl_formFin2.Location.Y)
        ' The two credit-section chains repeat the same placement as the form-section chains
        ' above.
        positionX = lbl_creditDebut1.Location.X + lbl_creditDebut1.Size.Width - 3
        lbl_avant2.Location = New Point(positionX, lbl_avant2.Location.Y)
        positionX = lbl_avant2.Location.X + lbl_avant2.Size.Width - 3
        lbl_creditFin1.Location = New Point(positionX, lbl_creditFin1.Location.Y)
        positionX = lbl_creditDebut2.Location.X + lbl_creditDebut2.Size.Width - 3
        lbl_apres2.Location = New Point(positionX, lbl_apres2.Location.Y)
        positionX = lbl_apres2.Location.X + lbl_apres2.Size.Width - 3
        lbl_creditFin2.Location = New Point(positionX, lbl_creditFin2.Location.Y)


    End Sub
End Class
