''' <summary>
''' Shows a commission report: the form reads amounts from the commission object passed to it and
''' writes them into labels, formatted with the fr-CA culture, then fills the other captions from
''' the WinRAS.RptCommission2 resources. The constructor must set emplo before ajusterInterface
''' runs, because every amount comes from it. imprimerForm paints a snapshot of the form onto a
''' print page.
''' </summary>
Public Class RptCommission2
    Private RM As New System.Resources.ResourceManager("WinRAS.RptCommission2", GetType(RptCommission2).Assembly)
    Private emplo As commission

    Public deuxDigitFormat As New System.Globalization.CultureInfo("fr-CA")

    Public Sub New(ByRef employe As commission)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        emplo = employe
        Me.ajusterInterface()
        ' These two-decimal settings apply to later formatting; ajusterInterface has already run
        ' on the line above.
        deuxDigitFormat.NumberFormat.NumberDecimalDigits = 2
        deuxDigitFormat.NumberFormat.PercentDecimalDigits = 2

    End Sub

    Public Function imprimerForm(ByVal e As System.Drawing.Printing.PrintPageEventArgs) As System.Drawing.Printing.PrintPageEventArgs
        ' The bitmap matches the whole form, borders included, and is drawn unscaled at the page's
        ' top-left corner. The same event args object is returned.
        Dim imageForm As New System.Drawing.Bitmap(Me.Width, Me.Height)
        Me.DrawToBitmap(imageForm, New Rectangle(0, 0, imageForm.Width, imageForm.Height))
        e.Graphics.DrawImage(imageForm, 0, 0)
        imageForm.Dispose()
        Return e
    End Function

    Private Sub ajusterInterface()

        ' A separate zero-decimal culture keeps Partie A amounts whole while still grouping
        ' thousands, so 1234.7 shows as 1 235.
        Dim entierFormat As New System.Globalization.CultureInfo("fr-CA")
        entierFormat.NumberFormat.NumberDecimalDigits = 0

        'Partie A
        lblRep_MontantLigne7_E.Text = emplo.MontantLigne7_E.ToString("N", entierFormat)
        lblRep_MontantLigne9_E2.Text = emplo.MontantLigne9_E2.ToString("N", entierFormat)

        'Partie B
        lblRep_DeductionLigne11_L.Text = emplo.DeductionLigne11_L.ToString("N", deuxDigitFormat)
        lblRep_DeductionLigne19_J3.Text = emplo.DeductionLigne16_J.ToString("N", deuxDigitFormat)

        'Partie C
        lblRep_K1.Text = emplo.CreditAnnuelMRQ_K1.ToString("N", deuxDigitFormat)
        lblRep_J1.Text = emplo.DeductionAnnuelleMRQ_J1.ToString("N", deuxDigitFormat)

        'On ajuste les textes selon la langue
        gb_credit.Text = RM.GetString("gb_credit.Text")
        gb_RenseiForm.Text = RM.GetString("gb_RenseiForm.Text")
        lbl_creditAnnuel2.Text = RM.GetString("lbl_creditAnnuel2.Text")
        lbl_creditLigne19.Text = RM.GetString("lbl_creditLigne19.Text")
        lbl_deducAnnuel2.Text = RM.GetString("lbl_deducAnnuel2.Text")
        ' The tax year and a two-digit version are appended, so version 3 shows as "03", followed
        ' by a closing parenthesis.
        lbl_ligne9.Text = RM.GetString("lbl_ligne9.Text") & Taux.anneeImposition & "-" & Taux.version.ToString("D2") & ")"
        lbl_aucunMontant.Text = RM.GetString("lbl_aucunMontant.Text")
        lbl_ligne10.Text = RM.GetString("lbl_ligne10.Text") & Taux.anneeImposition & "-" & Taux.version.ToString("D2") & ")"
        lbl_ligne11.Text = RM.GetString("lbl_ligne11.Text")
        lbl_montBase.Text = RM.GetString("lbl_montBase.Text")
        lbl_montInscrit.Text = RM.GetString("lbl_montInscrit.Text")
        lbl_ou2.Text = RM.GetString("lbl_ou2.Text")
        lbl_ou3.Text = RM.GetString("lbl_ou3.Text")
        lbl_ou4.Text = RM.GetString("lbl_ou4.Text")
        lbl_pagination.Text = RM.GetString("lbl_pagination.Text")
    End Sub

End Class
