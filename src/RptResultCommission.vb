' Shows a read-only results form for one commission record. The constructor sets up two number
' formats and stores the record, then fills every value label from the Calculer_* helpers and sets
' the culture-dependent title, button images and label position. Form events raise
' afficherResultat and ChangementDeFocus so that a listener can tell whether the form is showing
' and focused. Printing goes through the print dialog, saves the chosen settings in
' frmMain.Printer and draws a bitmap of the form onto a page. changementLangue re-reads every
' caption from RM after the UI culture changes and ends with the same loadChampNonRef step the
' constructor runs.
Imports System.Globalization

Public Class RptResultCommission

#Region "Buisness"
    ''' <summary>
    ''' GetString resolves against the thread's current UI culture at the time of each call, so
    ''' captions are looked up again in changementLangue rather than kept.
    ''' </summary>
    Private RM As System.Resources.ResourceManager = New System.Resources.ResourceManager("WinRAS.RptResultCommission", GetType(RptResultCommission).Assembly)
    ''' <summary>
    ''' Set once in the constructor; the Load handler, changementLangue and loadChampNonRef all read
    ''' it, so it must be assigned before ajusterInterface runs.
    ''' </summary>
    Private emplo As commission
    Public Event afficherResultat(ByVal value As Boolean)
    Public Event ChangementDeFocus(ByVal NewValue As Boolean)

    ''' <summary>
    ''' WithEvents binds PD_PrintPage to this document; imprimer replaces its PrinterSettings with
    ''' frmMain.Printer before every print.
    ''' </summary>
    Private WithEvents PD As New Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Two separate instances are needed because the constructor gives each a different digit
    ''' count; one shared object would keep only the last value written. With fr-CA separators,
    ''' 1234.5 formats as 1 234,50 with two decimals, and 0.05 in P format with three decimals shows
    ''' as 5,000 %.
    ''' </summary>
    Public deuxDigitFormat As CultureInfo = New CultureInfo("fr-CA")
    Public troisDigitFormat As CultureInfo = New CultureInfo("fr-CA")

    ''' <summary>
    ''' Order matters: InitializeComponent must create the labels before ajusterInterface writes to
    ''' them, and emplo must be set before either helper reads it.
    ''' </summary>
    Public Sub New(ByRef employe As commission, ByVal emploExist As Boolean)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        deuxDigitFormat.NumberFormat.NumberDecimalDigits = 2
        deuxDigitFormat.NumberFormat.PercentDecimalDigits = 2
        troisDigitFormat.NumberFormat.NumberDecimalDigits = 3
        troisDigitFormat.NumberFormat.PercentDecimalDigits = 3
        ' Initialisation après l'appel InitializeComponent()
        emplo = employe


        ajusterInterface()
        loadChampNonRef()

    End Sub

    Private Sub RptResultCommission_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        RaiseEvent ChangementDeFocus(True)
    End Sub

    ''' <summary>
    ''' Every close raises False for both events, including a close started by btn_fermer_Click.
    ''' </summary>
    Private Sub RptResultCommission_FormClosing(ByVal sender As Object, _
                                                ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent afficherResultat(False)
        RaiseEvent ChangementDeFocus(False)
    End Sub

    Private Sub RptResultCommission_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Repeats the title that loadChampNonRef already set in the constructor;
        ' afficherResultat(True) then tells listeners that the form is showing.
        Me.Text = RM.GetString("Me.Text") & emplo.Nom
        RaiseEvent afficherResultat(True)

    End Sub

    Private Sub PD_PrintPage(ByVal sender As Object, _
                            ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PD.PrintPage
        ' Captures the form at its outer size and draws it at the graphics origin. The border is
        ' included unless imprimer has removed it. HasMorePages is never set, so one page is
        ' printed per call.
        Dim imageForm As New Bitmap(Me.Width, Me.Height)
        Me.DrawToBitmap(imageForm, New Rectangle(0, 0, imageForm.Width, imageForm.Height))
        e.Graphics.DrawImage(imageForm, 0, 0)
        imageForm.Dispose()
    End Sub

    Private Sub ajusterInterface()
        lblRep_Nom.Text = emplo.Nom
        ' A NAS of 0 is treated as not entered and shows a blank placeholder instead of the digit
        ' 0.
        lblRep_Nas.Text = If(emplo.NAS = 0, "___ ___ ___", CStr(emplo.NAS))
        ' The resource key suffix follows the pay-period value: the first case uses the bare key,
        ' and the rest use Items1 through Items10 in order. Any value outside these eleven cases
        ' leaves the label's designer text in place.
        Select Case emplo.PeriodePaie_P
            Case commission.Definition_Periode_Paie.Par_Jour
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items")
            Case commission.Definition_Periode_Paie.Par_Semaine
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items1")
            Case commission.Definition_Periode_Paie.Toutes_Les_Semaines
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items2")
            Case commission.Definition_Periode_Paie.Toutes_Les_Deux_Semaines
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items3")
            Case commission.Definition_Periode_Paie.Par_Demi_Mois
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items4")
            Case commission.Definition_Periode_Paie.Par_Mois
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items5")
            Case commission.Definition_Periode_Paie.Tous_Les_Deux_Mois
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items6")
            Case commission.Definition_Periode_Paie.Tous_Les_Trois_Mois
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items7")
            Case commission.Definition_Periode_Paie.Tous_Les_Quatre_Mois
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items8")
            Case commission.Definition_Periode_Paie.Par_Trimestre
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items9")
            Case commission.Definition_Periode_Paie.Par_Annee_Civile
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items10")
        End Select
        ' The stored period is shown one higher, so a stored 0 displays as 1.
        lblRep_numPerPaie_P.Text = CStr(emplo.PeriodeCourante_PC + 1)
        lblRep_codeRetenue.Text = Calculer_CodeRetenues_O(emplo)
        lblRep_revBrut_G.Text = Calculer_G(emplo, False).ToString("N", deuxDigitFormat)
        lblRep_revImpo_IP.Text = Calculer_IP(emplo).ToString("N", deuxDigitFormat)
        lblRep_impotRevBrut_A.Text = Calculer_A(emplo).ToString("N", deuxDigitFormat)
        lblRep_cotisImpotRRQ_C.Text = Calculer_C(emplo).ToString("N", deuxDigitFormat)
        lblRep_cotisImpotRQAP_AP.Text = Calculer_AP(emplo).ToString("N", deuxDigitFormat)
        ' The total adds the two unformatted values again instead of summing the label text, so it
        ' can differ by a cent from the figures shown: 10.004 and 5.004 display as 10,00 and 5,00
        ' but total 15,01.
        lblRep_totalCotis.Text = (Calculer_C(emplo) + Calculer_AP(emplo)).ToString("N", deuxDigitFormat)
        lblRep_cotisRRQ.Text = Calculer_C(emplo).ToString("N", deuxDigitFormat)
        ' The P format multiplies by 100, and these rates use three decimals.
        lblRep_tauxCotisRRQ.Text = tauxCotisRRQ.ToString("P", troisDigitFormat)
        lblRep_cotisRQAP_AP1.Text = Calculer_AP1(emplo).ToString("N", deuxDigitFormat)
        lblRep_tauxCotisRQAP.Text = tauxCotisRQAPemployeur.ToString("P", troisDigitFormat)
        lblRep_cotisFSS_D2.Text = Calculer_Cotis_FSS_D2(emplo).ToString("N", deuxDigitFormat)
        ' Unlike the two rates above, this rate is formatted with only two decimals.
        lblRep_tauxCotisFSS_W.Text = Calcul_Taux_Cotis_FSS_W().ToString("P", deuxDigitFormat)
        cbRep_reducVerte_IW.Checked = reducVerteFSS_IW
        lbl_tauxAnneeImposable.Text = RM.GetString("lbl_tauxAnneeImposable.Text") & " " & anneeImposition & "."
        ' D2 pads version to two digits, so 3 prints as 03 after the year.
        lbl_Titre.Text = RM.GetString("lbl_Titre.Text") & anneeImposition & "." & version.ToString("D2")
    End Sub

    ''' <summary>
    ''' Each hover and leave pair swaps between the normal and _over image. fr-CA gets the fermer
    ''' and impression images, and every other culture gets close and print.
    ''' </summary>
    Private Sub btn_fermer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseHover
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer_over
        Else
            btn_fermer.Image = My.Resources.close_over
        End If
    End Sub


    Private Sub btn_fermer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseLeave
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer
        Else
            btn_fermer.Image = My.Resources.close
        End If

    End Sub

    Private Sub btn_imprimer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_imprimer.MouseHover
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_imprimer.Image = My.Resources.impression_over
        Else
            btn_imprimer.Image = My.Resources.print_over
        End If

    End Sub


    Private Sub btn_imprimer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_imprimer.MouseLeave
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_imprimer.Image = My.Resources.impression
        Else
            btn_imprimer.Image = My.Resources.print
        End If
    End Sub

    Private Sub btn_imprimer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_imprimer.Click
        ' The dialog starts from the shared printer settings. Both branches write the dialog's
        ' settings back to frmMain.Printer, but only OK prints.
        PrintDialog.PrinterSettings = frmMain.Printer
        PrintDialog.UseEXDialog = True
        If PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            frmMain.Printer = PrintDialog.PrinterSettings
            imprimer()
        Else
            frmMain.Printer = PrintDialog.PrinterSettings
        End If

    End Sub

#End Region
#Region "Impression"

    Public Sub imprimer()

        ' PrintPage captures the form itself, so the border, both buttons and the scroll bars are
        ' hidden first and restored after PD.Print returns or fails. Print raises PrintPage on this
        ' thread, so the capture sees the hidden state.
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        btn_fermer.Visible = False
        btn_imprimer.Visible = False
        VerticalScroll.Visible = False
        HorizontalScroll.Visible = False
        ' Takes the printer chosen in btn_imprimer_Click through frmMain.Printer.
        PD.PrinterSettings = frmMain.Printer
        Try
            PD.Print()
        Finally
            ' The border is restored to FixedSingle specifically, not to whatever style it had
            ' before imprimer ran.
            FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            btn_fermer.Visible = True
            btn_imprimer.Visible = True
            VerticalScroll.Visible = True
            HorizontalScroll.Visible = True
        End Try

    End Sub


#End Region

#Region "change Langue"
    Private Sub btn_fermer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Re-localises an open form: it sets the pay-period caption and withholding code again, then
    ''' every static caption, then loadChampNonRef. Numeric labels are left as they are because
    ''' their formats are fixed to fr-CA regardless of UI culture.
    ''' </summary>
    Public Sub changementLangue()


        Select Case emplo.PeriodePaie_P
            Case commission.Definition_Periode_Paie.Par_Jour
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items")
            Case commission.Definition_Periode_Paie.Par_Semaine
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items1")
            Case commission.Definition_Periode_Paie.Toutes_Les_Semaines
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items2")
            Case commission.Definition_Periode_Paie.Toutes_Les_Deux_Semaines
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items3")
            Case commission.Definition_Periode_Paie.Par_Demi_Mois
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items4")
            Case commission.Definition_Periode_Paie.Par_Mois
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items5")
            Case commission.Definition_Periode_Paie.Tous_Les_Deux_Mois
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items6")
            Case commission.Definition_Periode_Paie.Tous_Les_Trois_Mois
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items7")
            Case commission.Definition_Periode_Paie.Tous_Les_Quatre_Mois
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items8")
            Case commission.Definition_Periode_Paie.Par_Trimestre
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items9")
            Case commission.Definition_Periode_Paie.Par_Annee_Civile
                lblRep_NbPaie.Text = RM.GetString("cob_PeriodePaie_P.Items10")
        End Select

        lblRep_codeRetenue.Text = Calculer_CodeRetenues_O(emplo)

        lbl_codeRetenue.Text = RM.GetString("lbl_codeRetenue.Text")
        lbl_cotisFSS.Text = RM.GetString("lbl_cotisFSS.Text")
        lbl_cotisImpotRQAP.Text = RM.GetString("lbl_cotisImpotRQAP.Text")
        lbl_cotisImpotRRQ.Text = RM.GetString("lbl_cotisImpotRRQ.Text")
        lbl_cotisPerPaie.Text = RM.GetString("lbl_cotisPerPaie.Text")
        lbl_cotisRQAP.Text = RM.GetString("lbl_cotisRQAP.Text")
        lbl_cotisRRQ.Text = RM.GetString("lbl_cotisRRQ.Text")
        lbl_FSS.Text = RM.GetString("lbl_FSS.Text")
        lbl_impotRevBrut.Text = RM.GetString("lbl_impotRevBrut.Text")
        lbl_NAS.Text = RM.GetString("lbl_NAS.Text")
        lbl_nbPaie.Text = RM.GetString("lbl_nbPaie.Text")
        lbl_nom.Text = RM.GetString("lbl_nom.Text")
        lbl_numPerPaie.Text = RM.GetString("lbl_numPerPaie.Text")
        lbl_retenueSourcePerPaie.Text = RM.GetString("lbl_retenueSourcePerPaie.Text")
        lbl_revBrut.Text = RM.GetString("lbl_revBrut.Text")
        lbl_revImpo.Text = RM.GetString("lbl_revImpo.Text")
        lbl_RevPerPaie.Text = RM.GetString("lbl_RevPerPaie.Text")

        lbl_RQAP.Text = RM.GetString("lbl_RQAP.Text")
        lbl_RRQ.Text = RM.GetString("lbl_RRQ.Text")
        lbl_taux.Text = RM.GetString("lbl_taux.Text")
        ' These two labels rebuild the same year and version suffixes as ajusterInterface so the
        ' appended values survive the caption change.
        lbl_tauxAnneeImposable.Text = RM.GetString("lbl_tauxAnneeImposable.Text") & " " & anneeImposition & "."
        lbl_tauxCotisFSS.Text = RM.GetString("lbl_tauxCotisFSS.Text")
        lbl_tauxCotisRQAP.Text = RM.GetString("lbl_tauxCotisRQAP.Text")
        lbl_tauxCotisRRQ.Text = RM.GetString("lbl_tauxCotisRRQ.Text")
        lbl_totalCotis.Text = RM.GetString("lbl_totalCotis.Text")
        lbl_Titre.Text = RM.GetString("lbl_Titre.Text") & anneeImposition & "." & version.ToString("D2")
        lbl_sousTitre1.Text = RM.GetString("lbl_sousTitre1.Text")
        lbl_sousTitre2.Text = RM.GetString("lbl_sousTitre2.Text")
        lbl_reducVerte.Text = RM.GetString("lbl_reducVerte.Text")
        loadChampNonRef()
    End Sub
    ''' <summary>
    ''' Covers what the per-label lookups do not: the window title with the record's name, the
    ''' button images for the current UI culture, and the year label's position.
    ''' </summary>
    Private Sub loadChampNonRef()
        Me.Text = RM.GetString("Me.Text") & emplo.Nom
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer
            btn_imprimer.Image = My.Resources.impression
        Else
            btn_fermer.Image = My.Resources.close
            btn_imprimer.Image = My.Resources.print
        End If
        ' Places lbl_tauxAnneeImposable on lbl_taux's row, starting 3 pixels before lbl_taux ends.
        ' For example, lbl_taux at X=20 and width 100 puts it at X=117. It runs again after each
        ' language change because lbl_taux's width may change with its text.
        lbl_tauxAnneeImposable.Location = New Point(lbl_taux.Location.X + lbl_taux.Size.Width - 3, lbl_taux.Location.Y)
    End Sub
#End Region


End Class
