' Shows one employee's pay-period report: the withholdings, contributions and rates are read into
' labels from calculation functions and shared values such as anneeImposition and version. The
' constructor fills the values through ajusterInterface, then loadChampNonRef sets the caption,
' the button images for the current culture and one label position. changementLangue re-reads the
' resource strings after a UI culture change and calls loadChampNonRef again. Printing runs
' btn_imprimer_Click, then imprimer, then PD.Print, then PD_PrintPage, which draws a capture of
' the form; printer settings are kept in frmMain.Printer between prints.
Imports System.Drawing.Printing
Imports System.Threading


Public Class RptResultRegulier

    ''' <summary>
    ''' Raised with True from Load and with False from FormClosing, so a listener can tell whether
    ''' the report is open.
    ''' </summary>
    Public Event afficherResultat(ByVal value As Boolean)
    Public Event ChangementDeFocus(ByVal NewValue As Boolean)

    ''' <summary>
    ''' WithEvents lets PD_PrintPage handle this document's PrintPage event.
    ''' </summary>
    Private WithEvents PD As New PrintDocument
    ''' <summary>
    ''' GetString looks up the current UI culture at each call, so calling changementLangue again
    ''' after a culture change gives the new language's text.
    ''' </summary>
    Private RM As New System.Resources.ResourceManager("WinRAS.RptResultRegulier", GetType(RptResultRegulier).Assembly)

    ''' <summary>
    ''' Set only by the constructor; every label and the caption are read from this object.
    ''' </summary>
    Private emplo As regulier

    ''' <summary>
    ''' Two separate CultureInfo instances, so setting the decimal digits on one does not change the
    ''' other; the amounts use two decimals and most rates use three.
    ''' </summary>
    Public deuxDigitFormat As New Globalization.CultureInfo("fr-CA")
    Public troisDigitFormat As New Globalization.CultureInfo("fr-CA")

    ''' <summary>
    ''' InitializeComponent must run before ajusterInterface, because that method writes to the
    ''' designer's labels.
    ''' </summary>
    Public Sub New(ByRef employe As regulier, ByVal emploExist As Boolean)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' The digit counts must be set before ajusterInterface formats any value with these
        ' cultures.
        deuxDigitFormat.NumberFormat.NumberDecimalDigits = 2
        deuxDigitFormat.NumberFormat.PercentDecimalDigits = 2
        troisDigitFormat.NumberFormat.NumberDecimalDigits = 3
        troisDigitFormat.NumberFormat.PercentDecimalDigits = 3

        emplo = employe
        ajusterInterface()

        loadChampNonRef()

    End Sub

    Private Sub RptResultRegulier_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        RaiseEvent ChangementDeFocus(True)
        ' On activation the F1 help for this form opens the "Retenues.htm" topic of the main
        ' form's help provider.
        frmMain.hlpPrvHelpChmFile.SetHelpKeyword(Me, "Retenues.htm")
        frmMain.hlpPrvHelpChmFile.SetHelpNavigator(Me, Windows.Forms.HelpNavigator.Topic)
    End Sub

    Private Sub RptResultRegulier_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent afficherResultat(False)
    End Sub

    Private Sub RptResultRegulier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' loadChampNonRef already set this caption in the constructor; it is set again here when
        ' the form loads.
        Me.Text = RM.GetString("Me.Text") & emplo.Nom
        RaiseEvent afficherResultat(True)
    End Sub

    Private Sub PD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PD.PrintPage
        'Active et choisit la page courante et la met dans une image bitmap
        Dim bmp As New Bitmap(Me.Width, Me.Height)
        Me.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))

        ' The capture is drawn at the page origin at its own size. HasMorePages is not set, so one
        ' page is printed.
        e.Graphics.DrawImage(bmp, 0, 0)
        bmp.Dispose()
    End Sub


    Private Sub ajusterInterface()

        lblRep_Nom.Text = emplo.Nom

        ' A NAS of 0 counts as not entered and shows a blank placeholder instead of the number.
        If (emplo.NAS = 0) Then
            lblRep_Nas.Text = "___ ___ ___"
        Else
            lblRep_Nas.Text = emplo.NAS
        End If


        ' Values 0 to 10 pick the resource keys "cob_PeriodePaie_P.Items" (no suffix for 0)
        ' through "Items10". Any other value leaves the label's text unchanged.
        Select Case (emplo.PeriodePaie_P)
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

        ' The current period is zero-based and is shown one-based; a PeriodeCourante_PC of 0 shows
        ' "1".
        lblRep_numPerPaie_P.Text = emplo.PeriodeCourante_PC + 1

        lblRep_codeRetenue.Text = Calculer_CodeRetenues_O(emplo)

        lblRep_revBrut_G.Text = Calculer_G(emplo, False).ToString("N", deuxDigitFormat)

        lblRep_gratif_GB2.Text = emplo.SalaireParPaie_GB2.ToString("N", deuxDigitFormat)

        lblRep_revImpo_IP.Text = Calculer_IP(emplo).ToString("N", deuxDigitFormat)

        lblRep_impotRevBrut_A.Text = Calculer_A(emplo).ToString("N", deuxDigitFormat)

        lblRep_impotGratif_GA1.Text = Calculer_GA1(emplo).ToString("N", deuxDigitFormat)

        ' Each total calls both calculation functions again instead of reusing the values shown
        ' above, so each of those functions runs twice.
        lblRep_totalImpot.Text = (Calculer_GA1(emplo) + Calculer_A(emplo)).ToString("N", deuxDigitFormat)

        lblRep_cotisImpotRRQ_C.Text = Calculer_C(emplo).ToString("N", deuxDigitFormat)

        lblRep_cotisImpotRQAP_AP.Text = Calculer_AP(emplo).ToString("N", deuxDigitFormat)

        lblRep_totalCotis.Text = (Calculer_C(emplo) + Calculer_AP(emplo)).ToString("N", deuxDigitFormat)

        lblRep_cotisRRQ.Text = Calculer_C(emplo).ToString("N", deuxDigitFormat)

        ' The rates are fractions; format "P" multiplies them by 100, so 0.054 shows as 5,400 %
        ' with three decimals.
        lblRep_tauxCotisRRQ.Text = tauxCotisRRQ.ToString("P", troisDigitFormat)

        lblRep_cotisRQAP_AP1.Text = Calculer_AP1(emplo).ToString("N", deuxDigitFormat)

        lblRep_tauxCotisRQAP.Text = tauxCotisRQAPemployeur.ToString("P", troisDigitFormat)

        lblRep_cotisFSS_D2.Text = Calculer_Cotis_FSS_D2(emplo).ToString("N", deuxDigitFormat)

        ' The FSS rate uses the two-decimal culture, unlike the other rates.
        lblRep_tauxCotisFSS_W.Text = Calcul_Taux_Cotis_FSS_W().ToString("P", deuxDigitFormat)

        cbRep_reducVerte_IW.Checked = reducVerteFSS_IW

        lbl_tauxAnneeImposable.Text = RM.GetString("lbl_tauxAnneeImposable.Text") & " " & anneeImposition & "."
        ' The version is zero-padded to two digits, so year 2020 with version 3 gives a title
        ' ending in "2020.03". changementLangue builds the same title.
        lbl_Titre.Text = RM.GetString("lbl_Titre.Text") & anneeImposition & "." & version.ToString("D2")

    End Sub


    Private Sub btn_fermer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseHover
        
        ' Only the exact culture name "fr-CA" gets the French images; every other culture,
        ' including other French ones, gets the English images.
        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer_over
        Else
            btn_fermer.Image = My.Resources.close_over
        End If

    End Sub

    Private Sub btn_fermer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseLeave

        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer
        Else
            btn_fermer.Image = My.Resources.close
        End If

    End Sub

    Private Sub btn_imprimer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_imprimer.MouseHover

        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_imprimer.Image = My.Resources.impression_over
        Else
            btn_imprimer.Image = My.Resources.print_over
        End If

    End Sub

    Private Sub btn_imprimer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_imprimer.MouseLeave

        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_imprimer.Image = My.Resources.impression
        Else
            btn_imprimer.Image = My.Resources.print
        End If
    End Sub

    Private Sub btn_imprimer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_imprimer.Click

        ' The dialog opens with the shared settings. Both branches store the dialog's settings
        ' back, so frmMain.Printer keeps the dialog's settings whether or not the user printed.
        PrintDialog.PrinterSettings = frmMain.Printer
        PrintDialog.UseEXDialog = True

        If PrintDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then            '¦ Si l'utilisateur a cliquer sur le bouton Imprimer dans la boite de dialogue
            frmMain.Printer = PrintDialog.PrinterSettings
            imprimer()
        Else
            frmMain.Printer = PrintDialog.PrinterSettings
        End If

    End Sub

    ''' <summary>
    ''' The border, scroll bars and both buttons are hidden before PD.Print so the bitmap taken in
    ''' PD_PrintPage leaves them out. They are restored after Print returns or fails.
    ''' </summary>
    Public Sub imprimer()

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.VerticalScroll.Visible = False                   '¦ Enlever la Scroll bar pour que l'image se sauvegarde correctement
        Me.HorizontalScroll.Visible = False
        btn_fermer.Visible = False
        btn_imprimer.Visible = False

        ' imprimer reads its printer from frmMain.Printer, not from the dialog, so it can be
        ' called without the dialog showing.
        PD.PrinterSettings = frmMain.Printer
        Try
            PD.Print()
        Finally
            ' The style is always restored to FixedSingle, whatever it was before printing.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            btn_fermer.Visible = True
            btn_imprimer.Visible = True
            Me.VerticalScroll.Visible = True                    '¦ Remettre la Scroll bar
            Me.HorizontalScroll.Visible = True
        End Try

    End Sub

    Private Sub btn_fermer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the text labels, the pay-period label and the deduction code are read again here; the
    ''' amounts and rates keep the values formatted in the constructor.
    ''' </summary>
    Public Sub changementLangue()

        Select Case (emplo.PeriodePaie_P)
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

        ' The deduction code is calculated again here, unlike the other values.
        lblRep_codeRetenue.Text = Calculer_CodeRetenues_O(emplo)

        lbl_codeRetenue.Text = RM.GetString("lbl_codeRetenue.Text")
        lbl_cotisFSS.Text = RM.GetString("lbl_cotisFSS.Text")
        lbl_cotisImpotRQAP.Text = RM.GetString("lbl_cotisImpotRQAP.Text")
        lbl_cotisImpotRRQ.Text = RM.GetString("lbl_cotisImpotRRQ.Text")
        lbl_cotisPerPaie.Text = RM.GetString("lbl_cotisPerPaie.Text")
        lbl_cotisRQAP.Text = RM.GetString("lbl_cotisRQAP.Text")
        lbl_cotisRRQ.Text = RM.GetString("lbl_cotisRRQ.Text")
        lbl_FSS.Text = RM.GetString("lbl_FSS.Text")
        lbl_gratif.Text = RM.GetString("lbl_gratif.Text")
        lbl_impotGratif.Text = RM.GetString("lbl_impotGratif.Text")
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
        lbl_Titre.Text = RM.GetString("lbl_Titre.Text") & anneeImposition & "." & version.ToString("D2")
        lbl_sousTitre1.Text = RM.GetString("lbl_sousTitre1.Text")
        lbl_sousTitre2.Text = RM.GetString("lbl_sousTitre2.Text")
        lbl_taux.Text = RM.GetString("lbl_taux.Text")
        lbl_tauxAnneeImposable.Text = RM.GetString("lbl_tauxAnneeImposable.Text") & " " & anneeImposition & "."
        lbl_tauxCotisFSS.Text = RM.GetString("lbl_tauxCotisFSS.Text")
        lbl_tauxCotisRQAP.Text = RM.GetString("lbl_tauxCotisRQAP.Text")
        lbl_tauxCotisRRQ.Text = RM.GetString("lbl_tauxCotisRRQ.Text")
        lbl_totalCotis.Text = RM.GetString("lbl_totalCotis.Text")
        lbl_totalImpot.Text = RM.GetString("lbl_totalImpot.Text")
        lbl_reducVerte.Text = RM.GetString("lbl_reducVerte.Text")

        ' This runs last, so that the position set in loadChampNonRef uses lbl_taux's width after
        ' its new text.
        loadChampNonRef()
    End Sub

    Private Sub loadChampNonRef()
        Me.Text = RM.GetString("Me.Text") & emplo.Nom

        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer
            btn_imprimer.Image = My.Resources.impression
        Else
            btn_fermer.Image = My.Resources.close
            btn_imprimer.Image = My.Resources.print
        End If

        ' Puts lbl_tauxAnneeImposable 3 pixels inside lbl_taux's right edge, on the same line;
        ' lbl_taux at X 100 with width 80 gives X 177.
        lbl_tauxAnneeImposable.Location = New Point((lbl_taux.Location.X + lbl_taux.Size.Width - 3), lbl_taux.Location.Y)
    End Sub

End Class
