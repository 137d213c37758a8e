' Keeps the form's amount boxes consistent with each other and checks them before the user leaves
' a tab, validates the form, or asks for results. TextChanged handlers empty the boxes of a
' competing group as soon as one group gets text. ModifRafraichir stops those handlers from
' bouncing back, and they are skipped while rafraichir is set. Field Validated and Leave handlers
' each test one rule, show its message and set boNePasValider; the next tab Selecting or form
' Validating then cancels once and clears that flag instead of rerunning the tab checks.
' validerGeneral, validerDeduction and validerGratification each stop at their first failed rule,
' and validerFormulaire chains all three before afficherResultat opens the results window.
Partial Public Class frmRegulier
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typing a regular salary empties the retirement income box. That box's own handler then sees
    ''' it empty and re-enables the gratification tab. Nothing is cleared while rafraichir is set,
    ''' so both boxes can hold values then.
    ''' </summary>
    Private Sub txt_SalaireRegulier_G1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_SalaireRegulier_G1.TextChanged
        If txt_SalaireRegulier_G1.TextLength > 0 And Not rafraichir Then
            txt_RevenusRetraite_G1r.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' J1/K1 and J2/K2 are alternative groups: text in J1 or K1 empties J2 and K2, but PRJ1K1 is
    ''' left as it is. ModifRafraichir is raised around the clearing because emptying J2 or K2 fires
    ''' credit_et_deduction_j2_k2_TextChanged. While K2 or PRJ1K1 still has text, that handler would
    ''' otherwise clear J1 and K1 in turn.
    ''' </summary>
    Private Sub credit_et_deduction_j1_k1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_DeductionAnnuelleMRQ_J1.TextChanged, txt_CreditAnnuelMRQ_K1.TextChanged
        If (txt_DeductionAnnuelleMRQ_J1.TextLength > 0 Or txt_CreditAnnuelMRQ_K1.TextLength > 0) And Not rafraichir And Not ModifRafraichir Then
            ModifRafraichir = True
            txt_DeductionAuthoriseeApresDebutAnnee_J2.Text = ""
            txt_CreditAuthoriseApresDebutAnnee_K2.Text = ""
            ModifRafraichir = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the J1/K1 handler: text in J2, K2 or PRJ1K1 empties J1 and K1 under the same
    ''' guard, so the J1/K1 handler does not clear this group back.
    ''' </summary>
    Private Sub credit_et_deduction_j2_k2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_DeductionAuthoriseeApresDebutAnnee_J2.TextChanged, txt_CreditAuthoriseApresDebutAnnee_K2.TextChanged, txt_NombrePeriodeAvantFinAnnee_PRJ1K1.TextChanged
        If (txt_DeductionAuthoriseeApresDebutAnnee_J2.TextLength > 0 Or txt_CreditAuthoriseApresDebutAnnee_K2.TextLength > 0 Or txt_NombrePeriodeAvantFinAnnee_PRJ1K1.TextLength > 0) And Not rafraichir And Not ModifRafraichir Then
            ModifRafraichir = True
            txt_DeductionAnnuelleMRQ_J1.Text = ""
            txt_CreditAnnuelMRQ_K1.Text = ""
            ModifRafraichir = False

        End If
    End Sub

    ''' <summary>
    ''' J and the pair J3/PRJ are alternatives. Text in J empties J3 under the ModifRafraichir
    ''' guard. That keeps case_J_a_zero from clearing J again while PRJ still holds text.
    ''' </summary>
    Private Sub txt_DeductionLigne16_J_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_DeductionLigne16_J.TextChanged
        If txt_DeductionLigne16_J.TextLength > 0 And Not rafraichir And Not ModifRafraichir Then
            ModifRafraichir = True
            txt_DeductionLigne19_J3.Text = ""
            ModifRafraichir = False
        ElseIf Not ModifRafraichir Or txt_NombrePeriode_PRJ.TextLength = 0 Then
            ' Runs when J is emptied or while rafraichir is set, but keeps a PRJ typed by the user
            ' while J is cleared. Str puts a leading space before a non-negative number, so PRJ is
            ' never empty after this. Setting PRJ fires case_J_a_zero, which then clears J, already
            ' empty here.
            txt_NombrePeriode_PRJ.Text = Str(Calculs.Calculer_Periode(cob_PeriodePaie_P.SelectedIndex, CInt(cob_PeriodeCourante_PC.SelectedValue)))
        End If
    End Sub

    ''' <summary>
    ''' Text in J3 or PRJ empties J. Example: typing in J3 while PRJ is empty clears J, and the J
    ''' handler refills PRJ from Calculer_Periode. That PRJ change comes back here while
    ''' ModifRafraichir is still True, so nothing loops.
    ''' </summary>
    Private Sub case_J_a_zero_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_NombrePeriode_PRJ.TextChanged, txt_DeductionLigne19_J3.TextChanged
        If (txt_DeductionLigne19_J3.TextLength > 0 Or txt_NombrePeriode_PRJ.TextLength > 0) And Not rafraichir And Not ModifRafraichir Then
            ModifRafraichir = True
            txt_DeductionLigne16_J.Text = "" 'condition de rafraichissement des autres cases
            ModifRafraichir = False
        End If
    End Sub

    ''' <summary>
    ''' Retirement income excludes salary and gratification entries: any text here disables the
    ''' gratification tab and empties G1, G2, H1 and the gratification amounts. There is no
    ''' rafraichir check, so this also runs during a refresh. The emptied boxes' own handlers see
    ''' empty text and do nothing. Refresh repaints the tab control so the enabled state shows at
    ''' once.
    ''' </summary>
    Private Sub txt_RevenusRetraite_G1r_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RevenusRetraite_G1r.TextChanged
        If txt_RevenusRetraite_G1r.TextLength > 0 Then
            tp_gratification.Enabled = False
            txt_AvantagesImposables_G2.Text = ""
            txt_SalaireRegulier_G1.Text = ""
            txt_SalaireParPaie_GB2.Text = ""
            txt_SalaireDebutAnnee_GB1.Text = ""
            txt_SommesRetenues_F1r.Text = ""
            txt_SommesPeriode_GF1r.Text = ""
            txt_RevenuBrut_GG1.Text = ""
            txt_SommesRetenus_GF1.Text = ""
            txt_DeductionEmploiRetenu_H1.Text = ""
            tc_principal.Refresh()
        Else
            tp_gratification.Enabled = True
            tc_principal.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Same rule as for G1: outside a refresh, text in G2 empties the retirement income box, and
    ''' that re-enables the gratification tab.
    ''' </summary>
    Private Sub txt_AvantagesImposables_G2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AvantagesImposables_G2.TextChanged
        If txt_AvantagesImposables_G2.TextLength > 0 And Not rafraichir Then txt_RevenusRetraite_G1r.Text = ""
    End Sub

    ''' <summary>
    ''' Runs when the box loses focus. A bad value shows E03 and sets boNePasValider, so the next
    ''' tab change or form validation is cancelled once rather than rerunning the tab checks. A good
    ''' value clears the flag.
    ''' </summary>
    Private Sub txt_NAS_Validating(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_NAS.Validating
        If Not Valider_NAS() Then
            AfficherMessage(Me, "E03", "**Opt1**", "**Opt2**")
            boNePasValider = True
            RaiseEvent ErreurMessage(Me)
        Else
            boNePasValider = False
        End If
    End Sub

    ''' <summary>
    ''' Blank text after Trim counts as valid. Otherwise the untrimmed text must be 11 characters,
    ''' with digits at positions 1-3, 5-7 and 9-11; characters 4 and 8 are never read, so any
    ''' separator passes. The 2nd, 4th, 6th and 8th digits are doubled, and the total must be a
    ''' multiple of 10. Example: 123-456-782 gives 1+4+3+8+5+3+7+7+2 = 40, so it is valid. A
    ''' non-digit makes the Integer conversion throw; the Catch swallows it and the result stays
    ''' False.
    ''' </summary>
    Private Function Valider_NAS() As Boolean
        Valider_NAS = False
        Try
            If txt_NAS.Text.Trim = "" Then
                Valider_NAS = True
            ElseIf txt_NAS.Text.Length = 11 Then
                'algorithme :
                '###-###-### numéro de 9 chiffres, donc NAS = n0,n1, n2 - n3, n4, n5 - n6, n7, n8
                '1- Multipler par 2 les chiffres en position paire
                '2- Additionner tous les chiffres
                '3- Si le résultat est divisible par 10, alors le NAS est valide

                Dim n0 As Integer = Mid(txt_NAS.Text, 1, 1)
                Dim n1 As Integer = Mid(txt_NAS.Text, 2, 1)
                Dim n2 As Integer = Mid(txt_NAS.Text, 3, 1)
                Dim n4 As Integer = Mid(txt_NAS.Text, 5, 1) 'car n3 = l"espace entre deux puis 4 est plus  loin
                Dim n5 As Integer = Mid(txt_NAS.Text, 6, 1)
                Dim n6 As Integer = Mid(txt_NAS.Text, 7, 1)
                Dim n8 As Integer = Mid(txt_NAS.Text, 9, 1) 'les espaces
                Dim n9 As Integer = Mid(txt_NAS.Text, 10, 1)
                Dim n10 As Integer = Mid(txt_NAS.Text, 11, 1)
                n1 = n1 * 2
                ' A doubled digit of 10 to 18 is replaced by the sum of its two decimal digits,
                ' e.g. 8*2 = 16 becomes 1+6 = 7. Values under 10 stay as they are.
                If n1 >= 10 Then n1 = CInt(Mid(CStr(n1), 1, 1)) + CInt(Mid(CStr(n1), 2, 1))
                n4 = n4 * 2
                If n4 >= 10 Then n4 = CInt(Mid(CStr(n4), 1, 1)) + CInt(Mid(CStr(n4), 2, 1))
                n6 = n6 * 2
                If n6 >= 10 Then n6 = CInt(Mid(CStr(n6), 1, 1)) + CInt(Mid(CStr(n6), 2, 1))
                n9 = n9 * 2
                If n9 >= 10 Then n9 = CInt(Mid(CStr(n9), 1, 1)) + CInt(Mid(CStr(n9), 2, 1))
                ' n0, n2, n5, n8 and n10 enter the total undoubled.
                Dim somme As Integer = n0 + n1 + n2 + n4 + n5 + n6 + n8 + n9 + n10
                If somme Mod 10 = 0 Then Valider_NAS = True
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Sets the help topic for the tab now shown and stores its index in ancienOnglet, which
    ''' tc_principal_Selecting reads to know which tab is being left.
    ''' </summary>
    Private Sub tc_principal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tc_principal.SelectedIndexChanged
        Select Case tc_principal.SelectedIndex
            Case 0
                frmMain.hlpPrvHelpChmFile.SetHelpKeyword(Me, "SalaireOnglet1.htm")
            Case 1
                frmMain.hlpPrvHelpChmFile.SetHelpKeyword(Me, "SalaireOnglet2.htm")
            Case 2
                ' An empty box counts as 0. The box is rewritten from employe.MontantLigne7_E only
                ' when its parsed value differs, so an equal value keeps the text it has.
                If Decimal.Parse(If(txt_MontantLigne7_E.Text = "", "0", txt_MontantLigne7_E.Text), entierFormat) <> employe.MontantLigne7_E Then
                    txt_MontantLigne7_E.Text = employe.MontantLigne7_E.ToString("N", entierFormat)
                End If
                frmMain.hlpPrvHelpChmFile.SetHelpKeyword(Me, "SalaireOnglet3.htm")
            Case 3
                frmMain.hlpPrvHelpChmFile.SetHelpKeyword(Me, "SalaireOnglet4.htm")
            Case 4
                frmMain.hlpPrvHelpChmFile.SetHelpKeyword(Me, "SalaireOnglet5.htm")

        End Select
        ancienOnglet = tc_principal.SelectedIndex
    End Sub

    ''' <summary>
    ''' Checks the tab being left, read from ancienOnglet: 0 runs validerGeneral, 1 runs
    ''' validerDeduction and 4 runs validerGratification. Leaving tab 2 or 3 checks nothing.
    ''' </summary>
    Private Sub tc_principal_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tc_principal.Selecting

        If Not boNePasValider Then

            If ancienOnglet = 0 And tc_principal.SelectedIndex <> 0 Then
                If Not validerGeneral() Then
                    e.Cancel = True 'validation
                End If

            ElseIf ancienOnglet = 1 And tc_principal.SelectedIndex <> 1 Then
                If Not validerDeduction() Then
                    e.Cancel = True 'validation
                End If

            ElseIf ancienOnglet = 4 And tc_principal.SelectedIndex <> 4 Then
                If Not validerGratification() Then
                    e.Cancel = True 'validation
                End If

            End If


        Else

            ' A field handler has already shown its message. This one tab change is cancelled and
            ' the flag cleared, so the next attempt runs the tab checks normally.
            e.Cancel = True
            boNePasValider = False
        End If

    End Sub


    ''' <summary>
    ''' Skipped once DocEnregistrer or boModeClosing is set. Otherwise it checks the tab currently
    ''' shown, with the same one-shot flag rule as tab changes, and raises ErreurMessage whenever
    ''' the validation is cancelled.
    ''' </summary>
    Private Sub frmRegulier_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating

        If Not DocEnregistrer And Not boModeClosing Then


            If Not boNePasValider Then

                If tc_principal.SelectedIndex = 0 Then

                    If Not validerGeneral() Then
                        e.Cancel = True 'validation
                    End If

                ElseIf tc_principal.SelectedIndex = 1 Then

                    If Not validerDeduction() Then
                        e.Cancel = True 'validation
                    End If

                ElseIf tc_principal.SelectedIndex = 4 Then

                    If Not validerGratification() Then
                        e.Cancel = True 'validation
                    End If

                End If
            Else
                e.Cancel = True
                boNePasValider = False
            End If

            If e.Cancel Then
                RaiseEvent ErreurMessage(Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' EXS3 may not exceed G1 + G2 + G1r. Example: G1 1000, G2 50 and G1r empty give a limit of
    ''' 1050, so 1100 shows E26 and sets the flag that blocks the next tab change once. Each box is
    ''' parsed with montantFormat, and text that format cannot read makes Decimal.Parse throw.
    ''' </summary>
    Private Sub txt_SalaireNonadmissibleRRQ_EXS3_valider(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_SalaireNonadmissibleRRQ_EXS3.Validated

        Dim salReg As Decimal = If(txt_SalaireRegulier_G1.Text = "", 0D, Decimal.Parse(txt_SalaireRegulier_G1.Text, montantFormat))
        Dim avantImp As Decimal = If(txt_AvantagesImposables_G2.Text = "", 0D, Decimal.Parse(txt_AvantagesImposables_G2.Text, montantFormat))
        Dim revRetr As Decimal = If(txt_RevenusRetraite_G1r.Text = "", 0D, Decimal.Parse(txt_RevenusRetraite_G1r.Text, montantFormat))
        Dim salNonAdmissibleRRQ As Decimal = If(txt_SalaireNonadmissibleRRQ_EXS3.Text = "", 0D, Decimal.Parse(txt_SalaireNonadmissibleRRQ_EXS3.Text, montantFormat))

        If salNonAdmissibleRRQ > salReg + avantImp + revRetr And txt_SalaireNonadmissibleRRQ_EXS3.Text <> "" Then
            AfficherMessage(Me, "E26", "**Opt1**", "**Opt2**")
            boNePasValider = True
            RaiseEvent ErreurMessage(Me)
        Else
            boNePasValider = False
        End If

    End Sub

    ''' <summary>
    ''' Same rule as EXS3, applied to EXS4 against the same G1 + G2 + G1r sum, with message E27.
    ''' </summary>
    Private Sub txt_SalaireNonadmissibleRQAP_EXS4_valider(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_SalaireNonadmissibleRQAP_EXS4.Validated

        Dim salReg As Decimal = If(txt_SalaireRegulier_G1.Text = "", 0D, Decimal.Parse(txt_SalaireRegulier_G1.Text, montantFormat))
        Dim avantImp As Decimal = If(txt_AvantagesImposables_G2.Text = "", 0D, Decimal.Parse(txt_AvantagesImposables_G2.Text, montantFormat))
        Dim revRetr As Decimal = If(txt_RevenusRetraite_G1r.Text = "", 0D, Decimal.Parse(txt_RevenusRetraite_G1r.Text, montantFormat))
        Dim salNonAdmissibleRQAP As Decimal = If(txt_SalaireNonadmissibleRQAP_EXS4.Text = "", 0D, Decimal.Parse(txt_SalaireNonadmissibleRQAP_EXS4.Text, montantFormat))

        If salNonAdmissibleRQAP > salReg + avantImp + revRetr And txt_SalaireNonadmissibleRQAP_EXS4.Text <> "" Then
            AfficherMessage(Me, "E27", "**Opt1**", "**Opt2**")
            boNePasValider = True
            RaiseEvent ErreurMessage(Me)
        Else
            boNePasValider = False
        End If

    End Sub

    ''' <summary>
    ''' Same rule for EXH, with message E25. validerGeneral repeats all three sum checks in the
    ''' order EXS3, EXS4, EXH.
    ''' </summary>
    Private Sub txt_RevenuNonAssujettisEmploi_EXH_valider(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RevenuNonAssujettisEmploi_EXH.Validated

        Dim salReg As Decimal = If(txt_SalaireRegulier_G1.Text = "", 0D, Decimal.Parse(txt_SalaireRegulier_G1.Text, montantFormat))
        Dim avantImp As Decimal = If(txt_AvantagesImposables_G2.Text = "", 0D, Decimal.Parse(txt_AvantagesImposables_G2.Text, montantFormat))
        Dim revRetr As Decimal = If(txt_RevenusRetraite_G1r.Text = "", 0D, Decimal.Parse(txt_RevenusRetraite_G1r.Text, montantFormat))
        Dim revNonAssujettisEmploi As Decimal = If(txt_RevenuNonAssujettisEmploi_EXH.Text = "", 0D, Decimal.Parse(txt_RevenuNonAssujettisEmploi_EXH.Text, montantFormat))

        If revNonAssujettisEmploi > salReg + avantImp + revRetr And txt_RevenuNonAssujettisEmploi_EXH.Text <> "" Then
            AfficherMessage(Me, "E25", "**Opt1**", "**Opt2**")
            boNePasValider = True
            RaiseEvent ErreurMessage(Me)
        Else
            boNePasValider = False
        End If

    End Sub

    ''' <summary>
    ''' Hooked to Leave rather than Validated. An H1 above Taux.DeducEmploiMax shows E29 only when
    ''' no flag is pending. When a flag is pending, the check is skipped and the Else branch clears
    ''' the flag.
    ''' </summary>
    Private Sub txt_DeductionEmploiRetenu_H1_valider(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_DeductionEmploiRetenu_H1.Leave

        If If(txt_DeductionEmploiRetenu_H1.Text = "", 0D, Decimal.Parse(txt_DeductionEmploiRetenu_H1.Text, montantFormat)) > Taux.DeducEmploiMax And Not boNePasValider Then
            AfficherMessage(Me, "E29", "**Opt1**", "**Opt2**")
            boNePasValider = True
            RaiseEvent ErreurMessage(Me)
        Else
            boNePasValider = False
        End If

    End Sub

    Private Sub txt_CotisationRQAP_A6_valider(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_CotisationRQAP_A6.Validated

        ' A6 is compared with Taux.cotisMaxRQAP whatever boNePasValider holds, unlike the A5 and
        ' H1 handlers.
        If If(txt_CotisationRQAP_A6.Text = "", 0D, Decimal.Parse(txt_CotisationRQAP_A6.Text, montantFormat)) > Taux.cotisMaxRQAP Then
            AfficherMessage(Me, "E32", "**Opt1**", "**Opt2**")
            boNePasValider = True
            RaiseEvent ErreurMessage(Me)
        Else
            boNePasValider = False
        End If
    End Sub

    Private Sub txt_CotisationRRQ_A5_valider(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_CotisationRRQ_A5.Validated

        ' A5 is checked against Taux.cotisMaxRRQ with E31. As with H1, a pending flag skips the
        ' check and is then cleared.
        If If(txt_CotisationRRQ_A5.Text = "", 0D, Decimal.Parse(txt_CotisationRRQ_A5.Text, montantFormat)) > Taux.cotisMaxRRQ And Not boNePasValider Then
            AfficherMessage(Me, "E31", "**Opt1**", "**Opt2**")
            boNePasValider = True
            RaiseEvent ErreurMessage(Me)
        Else
            boNePasValider = False
        End If
    End Sub

    ''' <summary>
    ''' Both boxes share this handler, so leaving either one rechecks their sum, and an empty box
    ''' counts as 0. Example: 3000 in Q1 and 2500 in Q show E42 when Taux.montMaxE42 is below 5500.
    ''' </summary>
    Private Sub txt_fonds_valider(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_MontantFTQ_Q.Validated, txt_MontantFondaction_Q1.Validated

        Dim montFonda As Decimal = If(txt_MontantFondaction_Q1.Text = "", 0D, Decimal.Parse(txt_MontantFondaction_Q1.Text, montantFormat))
        Dim montFTQ As Decimal = If(txt_MontantFTQ_Q.Text = "", 0D, Decimal.Parse(txt_MontantFTQ_Q.Text, montantFormat))
        If montFonda + montFTQ > Taux.montMaxE42 Then
            AfficherMessage(Me, "E42", "**Opt1**", "**Opt2**")
            boNePasValider = True
            RaiseEvent ErreurMessage(Me)
        Else
            boNePasValider = False
        End If
    End Sub

    Private Function validerGratification() As Boolean
        Dim boValeurNonValide As Boolean = False    'Variable qui indique que le champ n'est pas valide
        ' GB2 is checked only when GG1 passes, so at most one gratification message is shown.
        If validerGratification_GG1() = False Then
            boValeurNonValide = True
        ElseIf validerGratification_GB2() = False Then
            boValeurNonValide = True
        End If

        ' The checkbox follows the seven employe amounts, not the text boxes, and is updated
        ' whether or not the checks above passed.
        If employe.SalaireParPaie_GB2 > 0 Or employe.SalaireDebutAnnee_GB1 > 0 _
            Or employe.SommesRetenues_F1r > 0 Or employe.SommesRetenus_GF1 > 0 _
            Or employe.SommesPeriode_GF1r > 0 Or employe.RevenuBrut_GG1 > 0 _
            Or employe.DeducContribSante_GFA > 0 Then
            Me.cbx_Indicateur_Gestion.Checked = True
        Else
            cbx_Indicateur_Gestion.Checked = False
        End If

        ' These are the tab's checks, not field checks: they leave no one-shot flag behind, so a
        ' corrected field passes at the next tab change.
        boNePasValider = False
        'Active le champ "Indicateur de gestion" s'il y a une valeur dans un des champs gratification
        validerGratification = Not boValeurNonValide
    End Function

    ''' <summary>
    ''' Example: GB2 holding 500, GG1 empty and the current period at index 3 show E64. With the
    ''' current period at index 0, the same entries pass.
    ''' </summary>
    Private Function validerGratification_GG1() As Boolean
        Dim boValeurNonValide As Boolean = False    'Variable qui indique que le champ n'est pas valide
        'Si la période est la période#1 et salaire par paie rempli alors ne plus exiger Revenu brut
        If txt_SalaireParPaie_GB2.Text <> "" And txt_RevenuBrut_GG1.Text = "" And Not cob_PeriodeCourante_PC.SelectedIndex = 0 Then
            AfficherMessage(Me, "E64", "**Opt1**", "**Opt2**")
            boNePasValider = True
            boValeurNonValide = True
            RaiseEvent ErreurMessage(Me)
        Else
            boNePasValider = False
        End If
        validerGratification_GG1 = Not boValeurNonValide
    End Function

    ''' <summary>
    ''' With GB2 empty, a positive amount in any of GB1, GG1, GF1, GF1r, F1r or H1 fails with E62.
    ''' Each inner If yields 1 for a parsed amount above 0 and 0 otherwise, empty included, so zero
    ''' or negative entries pass. Example: GB1 holding 0 passes, but GG1 holding 200 fails. With GB2
    ''' filled, nothing is checked.
    ''' </summary>
    Private Function validerGratification_GB2() As Boolean
        Dim boValeurNonValide As Boolean = False    'Variable qui indique que le champ n'est pas valide

        If txt_SalaireParPaie_GB2.Text = "" Then

            If If(txt_SalaireDebutAnnee_GB1.Text = "", 0, If(Decimal.Parse(txt_SalaireDebutAnnee_GB1.Text, montantFormat) > 0, 1, 0)) <> 0 Then boValeurNonValide = True
            If If(txt_RevenuBrut_GG1.Text = "", 0, If(Decimal.Parse(txt_RevenuBrut_GG1.Text, montantFormat) > 0, 1, 0)) <> 0 Then boValeurNonValide = True
            If If(txt_SommesRetenus_GF1.Text = "", 0, If(Decimal.Parse(txt_SommesRetenus_GF1.Text, montantFormat) > 0, 1, 0)) <> 0 Then boValeurNonValide = True
            If If(txt_SommesPeriode_GF1r.Text = "", 0, If(Decimal.Parse(txt_SommesPeriode_GF1r.Text, montantFormat) > 0, 1, 0)) <> 0 Then boValeurNonValide = True
            If If(txt_SommesRetenues_F1r.Text = "", 0, If(Decimal.Parse(txt_SommesRetenues_F1r.Text, montantFormat) > 0, 1, 0)) <> 0 Then boValeurNonValide = True
            If If(txt_DeductionEmploiRetenu_H1.Text = "", 0, If(Decimal.Parse(txt_DeductionEmploiRetenu_H1.Text, montantFormat) > 0, 1, 0)) <> 0 Then boValeurNonValide = True

        End If


        If boValeurNonValide Then
            AfficherMessage(Me, "E62", "**Opt1**", "**Opt2**")
            boNePasValider = True
            RaiseEvent ErreurMessage(Me)
        Else
            boNePasValider = False
        End If
        Return Not boValeurNonValide
    End Function

    '**********************************Validation de l'onglet Général **************************************
    Private Function validerGeneral() As Boolean
        Dim validationNOK As Boolean = False 'Variable qui indique que le champ n'est pas valide

        Dim salRegulier As Decimal = If(txt_SalaireRegulier_G1.Text = "", 0D, Decimal.Parse(txt_SalaireRegulier_G1.Text, montantFormat))
        Dim avantImpos As Decimal = If(txt_AvantagesImposables_G2.Text = "", 0D, Decimal.Parse(txt_AvantagesImposables_G2.Text, montantFormat))
        Dim revenuRetraite As Decimal = If(txt_RevenusRetraite_G1r.Text = "", 0D, Decimal.Parse(txt_RevenusRetraite_G1r.Text, montantFormat))
        Dim salNonAdmissibleRRQ As Decimal = If(txt_SalaireNonadmissibleRRQ_EXS3.Text = "", 0D, Decimal.Parse(txt_SalaireNonadmissibleRRQ_EXS3.Text, montantFormat))
        Dim salNonAdmissibleRQAP As Decimal = If(txt_SalaireNonadmissibleRQAP_EXS4.Text = "", 0D, Decimal.Parse(txt_SalaireNonadmissibleRQAP_EXS4.Text, montantFormat))
        Dim revNonAssujettisEmploi As Decimal = If(txt_RevenuNonAssujettisEmploi_EXH.Text = "", 0D, Decimal.Parse(txt_RevenuNonAssujettisEmploi_EXH.Text, montantFormat))
        Dim H1 As Decimal = If(txt_DeductionEmploiRetenu_H1.Text = "", 0D, Decimal.Parse(txt_DeductionEmploiRetenu_H1.Text, montantFormat))

        If txt_Nom.Text = "" Then
            AfficherMessage(Me, "E02", "**Opt1**", "**Opt2**")
            txt_Nom.Select()
            validationNOK = True

        ElseIf cob_PeriodePaie_P.SelectedIndex = -1 Or cob_PeriodePaie_P.SelectedIndex = 0 Then
            AfficherMessage(Me, "E30", "**Opt1**", "**Opt2**")
            cob_PeriodePaie_P.Select()
            validationNOK = True

        ElseIf cob_PeriodeCourante_PC.SelectedIndex = -1 Then
            AfficherMessage(Me, "E20", "**Opt1**", "**Opt2**")
            cob_PeriodeCourante_PC.Select()
            validationNOK = True

        ElseIf employe.SalaireRegulier_G1 = 0 And employe.RevenusRetraite_G1r = 0 Then
            AfficherMessage(Me, "E22", "**Opt1**", "**Opt2**")
            txt_SalaireRegulier_G1.Select()
            validationNOK = True

        ElseIf salNonAdmissibleRRQ > salRegulier + avantImpos + revenuRetraite Then
            AfficherMessage(Me, "E26", "**Opt1**", "**Opt2**")
            validationNOK = True

        ElseIf salNonAdmissibleRQAP > salRegulier + avantImpos + revenuRetraite Then
            AfficherMessage(Me, "E27", "**Opt1**", "**Opt2**")
            validationNOK = True

        ElseIf revNonAssujettisEmploi > salRegulier + avantImpos + revenuRetraite Then
            AfficherMessage(Me, "E25", "**Opt1**", "**Opt2**")
            validationNOK = True

        ElseIf H1 > Taux.DeducEmploiMax Then
            AfficherMessage(Me, "E29", "**Opt1**", "**Opt2**")
            validationNOK = True

        ElseIf If(txt_CotisationRQAP_A6.Text = "", 0D, Decimal.Parse(txt_CotisationRQAP_A6.Text, montantFormat)) > Taux.cotisMaxRQAP Then 'Message 545
            AfficherMessage(Me, "E32", "**Opt1**", "**Opt2**")
            validationNOK = True

        ElseIf If(txt_CotisationRRQ_A5.Text = "", 0D, Decimal.Parse(txt_CotisationRRQ_A5.Text, montantFormat)) > Taux.cotisMaxRRQ Then
            AfficherMessage(Me, "E31", "**Opt1**", "**Opt2**")
            validationNOK = True

        ElseIf Not Valider_NAS() Then
            AfficherMessage(Me, "E03", "**Opt1**", "**Opt2**")
            validationNOK = True
        End If

        ' H is recomputed through Calculs.Calculer_H from employe and shown with montantFormat
        ' only when every rule passed.
        If Not validationNOK Then
            txt_DeductionEmploi_H.Text = Calculs.Calculer_H(employe, False).ToString("N", montantFormat)
        End If
        Return Not validationNOK

    End Function


    '************************Validation de l'onglet Déduction**************************************
    Private Function validerDeduction() As Boolean
        ' Holds only the fund-sum rule of txt_fonds_valider and leaves boNePasValider untouched.
        Dim validationNOK As Boolean = False 'Variable qui indique que le champ n'est pas valide

        Dim montantFondaction As Decimal = If(txt_MontantFondaction_Q1.Text = "", 0D, Decimal.Parse(txt_MontantFondaction_Q1.Text, montantFormat))
        Dim montantFTQ As Decimal = If(txt_MontantFTQ_Q.Text = "", 0D, Decimal.Parse(txt_MontantFTQ_Q.Text, montantFormat))

        If montantFondaction + montantFTQ > Taux.montMaxE42 Then
            AfficherMessage(Me, "E42", "**Opt1**", "**Opt2**")
            validationNOK = True
        End If

        Return Not validationNOK

    End Function

    '************************Validation Globale **************************************
    Public Function validerFormulaire(Optional ByVal afficherMess As Boolean = True) As Boolean
        ' Runs the gratification, deduction and general checks in that order and stops at the
        ' first group that fails. validerGratification runs on every call, so
        ' cbx_Indicateur_Gestion is updated and boNePasValider cleared each time.
        Dim validationNOK As Boolean = False
        'Gratification
        If Not validerGratification() Then : validationNOK = True
            'Deduction
        ElseIf Not validerDeduction() Then : validationNOK = True
            'Général
        ElseIf Not validerGeneral() Then : validationNOK = True
        End If
        Return Not validationNOK

    End Function

    ''' <summary>
    ''' Valide le formulaire puis affiche la fenêtre de résultats de l'employé dans la fenêtre
    ''' principale.
    ''' </summary>
    Public Sub afficherResultat()
        ' The results window opens only when validerFormulaire passes. It receives Me.employe and
        ' Me.DocExistant and shares this form's MDI parent.
        If validerFormulaire(True) Then
            Dim fenResultat As New RptResultRegulier(Me.employe, Me.DocExistant)
            fenResultat.MdiParent = Me.MdiParent
            ' Son Load déclenche afficherResultat(True): FenFSSFermer informe frmMain qu'une
            ' fenêtre de résultats est ouverte.
            AddHandler fenResultat.afficherResultat, AddressOf Me.AfficherResultatHandler
            ' Focus changes in the results window are passed to the main form. CType throws if
            ' MdiParent is not a frmMain.
            AddHandler fenResultat.ChangementDeFocus, AddressOf CType(Me.MdiParent, frmMain).ChangementDeFocusHandler
            fenResultat.Show()
        End If
    End Sub

    Public Sub AfficherResultatHandler(ByVal NewValue As Boolean)
        ' boResultAff records whether the results window is shown, and FenFSSFermer carries the
        ' opposite value: True becomes FenFSSFermer(False).
        boResultAff = NewValue
        RaiseEvent FenFSSFermer(Not NewValue)
    End Sub

End Class
