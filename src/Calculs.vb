Imports System.Math
Imports System.Globalization

Public Class Calculs

    ''' <summary>
    ''' This is shared by every caller in the process; setCurrentLangue changes the language of
    ''' every later code text. English is the default.
    ''' </summary>
    Public Shared currentLangue As CultureInfo = New CultureInfo("en-CA")
    Private Shared FrenchCulture As CultureInfo = New CultureInfo("fr-CA")

    Public Shared Sub setCurrentLangue(ByRef newCultureInfo As CultureInfo)
        currentLangue = newCultureInfo
    End Sub

    Public Shared Function Calculer_A(ByRef Employe As employe) As Decimal

        ' Categorie must be True exactly for regulier instances and False for commission ones,
        ' because every method casts on that flag alone. Salaried example: Y = 5200 over 52
        ' periods gives 100 + L.
        If Employe.Categorie Then
            'Si salarié
            Calculer_A = Calculer_Y(Employe) / Calculer_Periode(Employe.PeriodePaie_P) + Employe.DeductionLigne11_L
        Else
            'Si commission
            If ((Calculer_Y(Employe) / Calculer_S1(Employe) - CType(Employe, commission).ImpotDebutAnnee_M)) < 0 Then
                Calculer_A = Employe.DeductionLigne11_L
            Else
                Calculer_A = Calculer_Y(Employe) / Calculer_S1(Employe) - CType(Employe, commission).ImpotDebutAnnee_M + Employe.DeductionLigne11_L
            End If

        End If

        'Arrondir au triple de 2èmes standard
        Calculer_A = Arrondir(Calculer_A, 3)

    End Function

    Public Shared Function Calculer_AP(ByRef Employe As employe) As Decimal

        Dim cotisBrute As Decimal
        Dim cotisMax As Decimal

        cotisBrute = Taux.tauxCotisRQAPemployer * Calculer_S4(Employe)
        cotisMax = Taux.cotisMaxRQAP - Employe.CotisationRQAP_A6

        If cotisBrute < cotisMax Then
            Calculer_AP = cotisBrute
        Else
            Calculer_AP = cotisMax
        End If

        ' A positive amount under half a cent is raised to 0.01, so rounding cannot erase a
        ' contribution that is owed.
        If Calculer_AP > 0 And Calculer_AP < 0.005D Then Calculer_AP = 0.01D

        'Si le salarié est retraité, il doit avoir 0 en cotisation AP
        If Employe.Categorie Then
            ' This runs after the 0.01 minimum, so a retiree always ends at 0.
            If CType(Employe, regulier).RevenusRetraite_G1r > 0 Then Calculer_AP = 0
        End If

        ' A negative cap means A6 already exceeds the annual maximum; clamping here keeps the
        ' result from reversing earlier contributions.
        If Calculer_AP < 0 Then Calculer_AP = 0
        Calculer_AP = Arrondir(Calculer_AP, 2)

    End Function

    Public Shared Function Calculer_AP1(ByRef Employe As employe) As Decimal
        'Cotisation employeur (AP')

        Dim cotisBrute As Decimal
        Dim cotisMax As Decimal

        cotisBrute = Taux.tauxCotisRQAPemployeur * Calculer_S4(Employe)
        ' The employee's year-to-date contribution is converted to its employer equivalent with
        ' the rate ratio. Example: with rates 0.5 and 0.7, an A6 of 100 removes 140 from the
        ' employer maximum.
        cotisMax = Taux.cotisMaxRQAPemployeur - ((Taux.tauxCotisRQAPemployeur / Taux.tauxCotisRQAPemployer) * Employe.CotisationRQAP_A6)

        If cotisBrute < cotisMax Then
            Calculer_AP1 = cotisBrute
        Else
            Calculer_AP1 = cotisMax
        End If

        If Calculer_AP1 > 0 And Calculer_AP1 < 0.005D Then Calculer_AP1 = 0.01D
        'Si le salarié est retraité, il doit avoir 0 en cotisation AP'
        If Employe.Categorie Then
            If CType(Employe, regulier).RevenusRetraite_G1r > 0 Then Calculer_AP1 = 0
        End If

        ' Once the employee's year-to-date contribution reaches the employee maximum, the employer
        ' amount is 0 even when the scaled cap still leaves room.
        If Calculer_AP1 < 0 Or Employe.CotisationRQAP_A6 >= Taux.cotisMaxRQAP Then Calculer_AP1 = 0
        Calculer_AP1 = Arrondir(Calculer_AP1, 2)

    End Function

    Public Shared Function Calculer_C(ByRef Employe As employe) As Decimal

        ' The annual exemption is spread over the pays before the rate applies. Example: an
        ' exemption of 3500 over 52 pays removes 67.31 per pay.
        Calculer_C = Taux.tauxCotisRRQ * (Calculer_S3(Employe) - Taux.ExempAnnuelRRQ / Calculer_Periode(Employe.PeriodePaie_P))
        ' The cap keeps the year-to-date total at the annual maximum; a result that is already
        ' negative is cleared to 0 further down.
        If Calculer_C + Employe.CotisationRRQ_A5 > Taux.cotisMaxRRQ Then Calculer_C = Taux.cotisMaxRRQ - Employe.CotisationRRQ_A5
        'Si le salarié est retraité, il doit avoir 0 en cotisation RRQ
        If Employe.Categorie Then
            If CType(Employe, regulier).RevenusRetraite_G1r > 0 Then Calculer_C = 0
        End If


        If Calculer_C < 0 Then Calculer_C = 0

    End Function

    Public Shared Function Calcul_Cotis_RRQ_C_C1(ByRef Employe As employe) As Decimal

        Calcul_Cotis_RRQ_C_C1 = Taux.tauxCotisRRQ * (Calculer_S3(Employe) - Taux.ExempAnnuelRRQ / Calculer_Periode(Employe.PeriodePaie_P))

        If Calcul_Cotis_RRQ_C_C1 + Employe.CotisationRRQ_A5 > Taux.cotisMaxRRQ Then Calcul_Cotis_RRQ_C_C1 = Taux.cotisMaxRRQ - Employe.CotisationRRQ_A5

        'Si le salarié est retraité, il doit avoir 0 en cotisation RRQ
        If Employe.Categorie Then
            If CType(Employe, regulier).RevenusRetraite_G1r > 0 Then Calcul_Cotis_RRQ_C_C1 = 0
        End If

        If Calcul_Cotis_RRQ_C_C1 < 0 Then Calcul_Cotis_RRQ_C_C1 = 0

    End Function

    Public Shared Function Calcul_Cotis_RQAP_employeur_C2(ByRef Employe As employe) As Decimal

        Dim cotisBrute As Decimal
        Dim cotisMax As Decimal
        Dim baseCalcul As Decimal

        baseCalcul = Employe.SalaireRegulier_G1 + Employe.AvantagesImposables_G2 + Employe.Gratification_B - Employe.SalaireNonadmissibleRQAP_EXS4

        If Not Employe.Categorie Then 'Si commission

            baseCalcul += CType(Employe, commission).CommissionPeriode_CO

        Else 'Si salarié

            baseCalcul += CType(Employe, regulier).SalaireParPaie_GB2

        End If

        cotisBrute = Taux.tauxCotisRQAPemployer * baseCalcul
        cotisMax = Taux.cotisMaxRQAP - Employe.CotisationRQAP_A6

        If cotisBrute < cotisMax Then

            Calcul_Cotis_RQAP_employeur_C2 = cotisBrute

        Else

            Calcul_Cotis_RQAP_employeur_C2 = cotisMax

        End If

        'Si le salarié est retraité, il doit avoir 0 en cotisation AP'
        If Employe.Categorie Then
            If CType(Employe, regulier).RevenusRetraite_G1r > 0 Then Calcul_Cotis_RQAP_employeur_C2 = 0
        End If

        If Calcul_Cotis_RQAP_employeur_C2 < 0 Then
            Calcul_Cotis_RQAP_employeur_C2 = 0
        ElseIf Calcul_Cotis_RQAP_employeur_C2 < 0.005D And Calcul_Cotis_RQAP_employeur_C2 > 0 Then
            Calcul_Cotis_RQAP_employeur_C2 = 0.01D
        End If

        ' The cap, the retiree rule and the 0.01 minimum are all applied to the employee-rate
        ' amount, and only then is it scaled to the employer rate. The result is not rounded here,
        ' so a floored 0.01 becomes 0.01 times the rate ratio.
        Calcul_Cotis_RQAP_employeur_C2 = Calcul_Cotis_RQAP_employeur_C2 * (Taux.tauxCotisRQAPemployeur / Taux.tauxCotisRQAPemployer)

    End Function

    Private Shared Function Calculer_E(ByRef Employe As employe) As Decimal

        Calculer_E = Employe.MontantLigne7_E + Employe.MontantLigne9_E2

    End Function

    Private Shared Function Calculer_F(ByRef Employe As employe, Optional ByVal PeriodeAnnuel As Boolean = False) As Decimal

        Calculer_F = Employe.CotisationRPA_F1 + Employe.VersementEpargneRetraite_F2 + Employe.CotisationConventionRetraite_F3 + Employe.PartRenumerationCFI_F4 + Employe.Etranger_F5 + _
                        Employe.DeductRIC_F6 + _
                        Employe.DeductRegEloigne_F7 + _
                        Employe.DeducAchatTitres_F8 + _
                        Employe.VolonEpargRetraite_F9


        ' The cumulative commission deductions count only when the annual figure is requested.
        ' Salaried employees never add them.
        If Not Employe.Categorie And PeriodeAnnuel Then 'Si commission

            Calculer_F += CType(Employe, commission).CotisationRPA_F1c + _
                          CType(Employe, commission).VersementEpargneRetraiteCumulatif_F2c + _
                          CType(Employe, commission).CotisationConventionRetraiteCumulatif_F3c + _
                          CType(Employe, commission).PartRenumerationCFICumulatif_F4c + _
                          CType(Employe, commission).EtrangerCumulatif_F5c + _
                          CType(Employe, commission).DeductRIC_F6c + _
                          CType(Employe, commission).DeductRegEloigneCumulatif_F7c + _
                          CType(Employe, commission).DeducAchatTitres_F8c + _
                          CType(Employe, commission).VolonEpargRetraiteCumulatif_F9c

        End If

    End Function

    Public Shared Function Calculer_Fa(ByRef Employe As employe) As Decimal

        'F moins F4, F5 (etrangers), F6 (deduction RIC) et F8
        Calculer_Fa = Employe.CotisationRPA_F1 + Employe.VersementEpargneRetraite_F2 + Employe.CotisationConventionRetraite_F3 + Employe.DeductRegEloigne_F7 + Employe.VolonEpargRetraite_F9

        ' Unlike Calculer_F, the cumulative commission amounts are added on every call, with no
        ' flag.
        If Not Employe.Categorie Then 'Si commission

            Calculer_Fa += CType(Employe, commission).CotisationRPA_F1c + _
                           CType(Employe, commission).VersementEpargneRetraiteCumulatif_F2c + _
                           CType(Employe, commission).CotisationConventionRetraiteCumulatif_F3c + _
                           CType(Employe, commission).DeductRegEloigneCumulatif_F7c + _
                           CType(Employe, commission).VolonEpargRetraiteCumulatif_F9c


        End If

    End Function

    Public Shared Function Calculer_G(ByRef Employe As employe, Optional ByVal PeriodeAnnuel As Boolean = False) As Decimal

        Calculer_G = Employe.SalaireRegulier_G1 + Employe.AvantagesImposables_G2

        If Employe.Categorie Then 'Si salarié

            Calculer_G += CType(Employe, regulier).RevenusRetraite_G1r

        Else 'Si commission

            Calculer_G += CType(Employe, commission).CommissionPeriode_CO

            ' The cumulative amounts are added only for the annual figure; the per-period G is the
            ' current pay alone.
            If PeriodeAnnuel Then
                Calculer_G += CType(Employe, commission).SalaireRegulierCumulatif_G1c + _
                              CType(Employe, commission).AvantagesImposablesCumulatif_G2c + _
                              CType(Employe, commission).CommissionCumulative_COc
            End If


        End If

        Calculer_G = Arrondir(Calculer_G, 3)

    End Function

    ''' <summary>
    ''' GY2 includes the current pay and GY1 does not, so the difference is the annual tax
    ''' attributable to this pay. It is floored at 0 when the pay lowers the tax.
    ''' </summary>
    Public Shared Function Calculer_GA1(ByRef Employe As employe) As Decimal
        '(Calcul du crédit d'impôt annuel sur la rémunération de base)

        Calculer_GA1 = Calculer_GY2(Employe) - Calculer_GY1(Employe)

        If Calculer_GA1 < 0 Then Calculer_GA1 = 0

    End Function

    Private Shared Function Calculer_GI1(ByRef Employe As employe) As Decimal
        '(Calcul de l'impôt annuel sur la rémunération de base)

        If Employe.Categorie Then  'Si salarié
            Calculer_GI1 = CType(Employe, regulier).RevenuBrut_GG1 - CType(Employe, regulier).SommesRetenus_GF1 - CType(Employe, regulier).DeductionEmploiRetenu_H1
        End If

        ' For commission employees the value is still 0 at this point, so only the projected
        ' remaining periods count.
        Calculer_GI1 = Calculer_GI1 + Calculer_GPr(Employe) * (Calculer_G(Employe) - Calculer_F(Employe) - Calculer_H2(Employe)) - Calculer_J(Employe) - Calculer_J1(Employe)

    End Function

    Private Shared Function Calculer_GPr(ByRef Employe As employe) As Decimal

        ' This reduces to periods minus PC: the current and remaining pays. Example: 52 periods
        ' and PC = 10 give 42.
        Return CType(Calculer_Periode(Employe.PeriodePaie_P) - (Employe.PeriodeCourante_PC + 1) + 1, Decimal)

    End Function

    Public Shared Function Calculer_GR1(ByRef Employe As employe) As Decimal
        '(Calcul de l'impôt annuel progressif normal)
        '(inclut Fa au lieu de F)

        Calculer_GR1 = 0

        If Employe.Categorie Then  'Si salarié
            Calculer_GR1 = CType(Employe, regulier).RevenuBrut_GG1 - CType(Employe, regulier).DeducContribSante_GFA - CType(Employe, regulier).DeductionEmploiRetenu_H1
        End If

        'Supprimer entièrement l'impôt annuel progressif relatif aux périodes
        'qui restent à courir après que l'employé ait accompli sa tâche ou
        'lorsqu'il s'absente
        Calculer_GR1 = Calculer_GR1 + Calculer_GPr(Employe) * (Calculer_G(Employe) - Calculer_Fa(Employe) - Calculer_H2(Employe)) - Calculer_J(Employe) - Calculer_J1(Employe)

    End Function

    Private Shared Function Calculer_GY1(ByRef Employe As employe) As Decimal
        '(Traitements antérieurs à la période de paie en cours, rémunération de base)

        Dim TauxCredit As Decimal
        Dim RevenuBareme As Decimal
        Dim AjustementRevenu As Decimal

        If Employe.Categorie Then 'Cas d'un salarié
            TauxCredit = Taux.tauxCreditreg
            RevenuBareme = CType(Employe, regulier).SalaireDebutAnnee_GB1
            AjustementRevenu = CType(Employe, regulier).SalaireDebutAnnee_GB1 - CType(Employe, regulier).SommesPeriode_GF1r
        Else
            TauxCredit = Taux.tauxCreditcom
        End If

        'Arrondir GI1 à deux décimales
        RevenuBareme = Arrondir(Calculer_GI1(Employe) + RevenuBareme, 2)
        Dim TauxImpot As Decimal
        Dim ConstanteRedress As Decimal
        Bareme_Impot(RevenuBareme, TauxImpot, ConstanteRedress, Employe.Categorie)


        'Aller chercher la valeur absolue de Y
        Calculer_GY1 = TauxImpot * (Calculer_GI1(Employe) + AjustementRevenu) - ConstanteRedress - Calculer_K1(Employe) - TauxCredit * Calculer_E(Employe) - (Taux.tauxCreditFTQ * (CType(Calculer_Periode(Employe.PeriodePaie_P), Decimal) * Employe.MontantFTQ_Q)) - (Taux.tauxCreditFondaction * (CType(Calculer_Periode(Employe.PeriodePaie_P), Decimal) * Employe.MontantFondaction_Q1))

        If Calculer_GY1 < 0 Then Calculer_GY1 = 0

    End Function

    Private Shared Function Calculer_GY2(ByRef Employe As employe) As Decimal
        '(y compris la paie en cours)
        Dim TauxCredit As Decimal
        Dim RevenuBareme As Decimal
        Dim AjustementRevenu As Decimal

        If Employe.Categorie Then 'Cas d'un salarié
            TauxCredit = Taux.tauxCreditreg
            RevenuBareme = CType(Employe, regulier).SalaireDebutAnnee_GB1 + CType(Employe, regulier).SalaireParPaie_GB2
            AjustementRevenu = CType(Employe, regulier).SalaireDebutAnnee_GB1 - CType(Employe, regulier).SommesPeriode_GF1r + CType(Employe, regulier).SalaireParPaie_GB2 - CType(Employe, regulier).SommesRetenues_F1r
        Else
            TauxCredit = Taux.tauxCreditcom
        End If

        'Arrondir GI1 à deux décimales
        RevenuBareme = Arrondir(Calculer_GI1(Employe) + RevenuBareme, 2)
        Dim TauxImpot As Decimal
        Dim ConstanteRedress As Decimal
        Bareme_Impot(RevenuBareme, TauxImpot, ConstanteRedress, Employe.Categorie)

        'Aller chercher la valeur absolue de Y
        Calculer_GY2 = TauxImpot * (Calculer_GI1(Employe) + AjustementRevenu) - ConstanteRedress - Calculer_K1(Employe) - TauxCredit * Calculer_E(Employe) - (Taux.tauxCreditFTQ * (CType(Calculer_Periode(Employe.PeriodePaie_P), Decimal) * Employe.MontantFTQ_Q)) - (Taux.tauxCreditFondaction * (CType(Calculer_Periode(Employe.PeriodePaie_P), Decimal) * Employe.MontantFondaction_Q1))

        If Calculer_GY2 < 0 Then Calculer_GY2 = 0

    End Function

    Public Shared Function Calculer_H(ByRef Employe As employe, Optional ByVal cumulatif As Boolean = False) As Decimal

        Dim Deduction As Decimal
        Dim DeductionMaxPeriode As Decimal


        Deduction = 0
        DeductionMaxPeriode = 0


        If Employe.Categorie Then 'Cas d'un salarié

            'Pour les employés sans revenus de retraite
            If CType(Employe, regulier).RevenusRetraite_G1r <= 0 Then
                'cas salarié régulier
                Deduction = Taux.DeducEmploiTaux * (Calculer_G(Employe) - CType(Employe, regulier).RevenuNonAssujettisEmploi_EXH)
                ' The annual maximum is spread evenly. Example: a maximum of 1300 over 26 pays
                ' caps each pay at 50.
                DeductionMaxPeriode = Taux.DeducEmploiMax / CType(Calculer_Periode(Employe.PeriodePaie_P), Decimal)
            End If

            If CType(Employe, regulier).RevenusRetraite_G1r > 0 Then
                'Si revenus de retraite
                DeductionMaxPeriode = 0
            End If

        Else 'cas commissionné

            If cumulatif Then
                'cas commissionné
                'Calculer la deduction annuelle maximale des périodes à venir
                Deduction = Taux.DeducEmploiTaux * (Calculer_G(Employe) - CType(Employe, commission).RevenuNonAssujettisEmploi_EXH)
                ' The unused part of the annual maximum is spread over the pays left after the
                ' current one. PC must stay below the period count, or this divides by zero.
                DeductionMaxPeriode = (Taux.DeducEmploiMax - CType(Employe, commission).DeductionEmploi_Hc) / CType(Calculer_Periode(Employe.PeriodePaie_P) - Employe.PeriodeCourante_PC, Decimal)
            Else

                'cas commissionné
                Deduction = Taux.DeducEmploiTaux * (Calculer_G(Employe, True) - (CType(Employe, commission).RevenuNonAssujettisEmploi_EXH + CType(Employe, commission).RevenuNonAssujettisEmploiCumulatif_EXHc))
                ' This divides by S1, so it depends on a recognized pay period code.
                DeductionMaxPeriode = Taux.DeducEmploiMax / Calculer_S1(Employe)

            End If
        End If

        Calculer_H = Deduction
        If Calculer_H > DeductionMaxPeriode Then Calculer_H = DeductionMaxPeriode

        If Calculer_H < 0 Then Calculer_H = 0

    End Function

    Private Shared Function Calculer_H2(ByRef Employe As employe) As Decimal
        '(Calcul de la déduction pour l'emploi annuelle)
        '(Valeur absolue de H)

        Dim Deduction As Decimal
        Dim DeductionMaxPeriode As Decimal

        If Employe.Categorie Then 'Cas d'un salarié
            Deduction = CType(Employe, regulier).SalaireDebutAnnee_GB1 + CType(Employe, regulier).SalaireParPaie_GB2 + CType(Employe, regulier).RevenuBrut_GG1 + CType(Employe, regulier).RevenusRetraite_G1r
            DeductionMaxPeriode = CType(Employe, regulier).DeductionEmploiRetenu_H1
        End If

        'pour tous les employés
        Deduction = Taux.DeducEmploiTaux * (Deduction + Employe.SalaireRegulier_G1)
        ' For commission employees both terms start at 0, so the cap is the full annual maximum
        ' per period.
        DeductionMaxPeriode = (Taux.DeducEmploiMax - DeductionMaxPeriode) / CType(Calculer_Periode(Employe.PeriodePaie_P), Decimal)

        Calculer_H2 = Deduction
        If Calculer_H2 > DeductionMaxPeriode Then Calculer_H2 = DeductionMaxPeriode

        If Calculer_H2 < 0 Then Calculer_H2 = 0

    End Function

    ''' <summary>
    ''' Salaried income is one pay times the period count. Commission income is annualized with S1,
    ''' plus gratifications that are added once without scaling.
    ''' </summary>
    Private Shared Function Calculer_I(ByRef Employe As employe, Annuel As Boolean) As Decimal
        '(Calcul du revenu annuel déterminé)

        If Employe.Categorie Then 'Cas d'un salarié
            'Pour l'annee importante de la periode (R1)
            Calculer_I = CType(Calculer_Periode(Employe.PeriodePaie_P), Decimal) * (Calculer_G(Employe) - Calculer_F(Employe) - Calculer_H(Employe)) - Calculer_J(Employe) - Calculer_J1(Employe)
        Else
            'Pour les revenus annuels prévus (R)
            Calculer_I = Calculer_S1(Employe) * (Calculer_G(Employe, Annuel) - Calculer_F(Employe, Annuel) - Calculer_H(Employe)) + Employe.Gratification_B + Employe.GratificationCumulatif_Bc - Calculer_J(Employe) - Calculer_J1(Employe)
        End If

        If Calculer_I < 0 Then Calculer_I = 0

    End Function

    Public Shared Function Calculer_IP(ByRef Employe As employe) As Decimal

        ' Division binds tighter than subtraction, so only the annual J + J1 is brought back to
        ' one period. G, F and the stored H are already per period.
        Calculer_IP = Calculer_G(Employe) - Calculer_F(Employe) - Employe.DeductionEmploi_H - (Calculer_J(Employe) + Calculer_J1(Employe)) / Calculer_Periode(Employe.PeriodePaie_P)

        If Employe.Categorie Then 'Cas d'un salarié
            Calculer_IP += CType(Employe, regulier).SalaireParPaie_GB2 - CType(Employe, regulier).SommesRetenues_F1r
        End If

        If Calculer_IP < 0 Then Calculer_IP = 0

    End Function

    Private Shared Function Calculer_J(ByRef Employe As employe) As Decimal
        'Dans cette zone, le calcul se fait avec la F et G2 uniquement
        '(Retraitement des traitements d'avance pour l'année entière, Ligne 16)
        '(et modification en vue de diminuer les cotisations si J < cotisations)
        '(laménagementest présent dans la zone AY, pour diminuer l'impôt sur le revenu annuel déterminé (R1 ou R)

        Dim montant  As Decimal 'Valeur Paie
        montant = Employe.DeductionLigne16_J

        If Employe.Categorie And Employe.DeductionLigne16_J = 0 Then 'Cas d'un salarié
            If CType(Employe, regulier).NombrePeriode_PRJ <> 0 Then
                ' A stored J takes precedence. Otherwise the salaried amount is annualized, for
                ' example 52 periods × 1000 / 26 = 2000. A zero period count gives 0 instead of
                ' dividing by zero.
                montant = Calculer_Periode(Employe.PeriodePaie_P) * Employe.DeductionLigne19_J3 / CType(Employe, regulier).NombrePeriode_PRJ
            Else
                montant = 0
            End If

        End If

        'Attention il faut retourner la valeur enregistré dans DeductionLigne16_J pour ne pas modifier le dessin'
        Return montant


    End Function

    Private Shared Function Calculer_J1(ByRef Employe As employe) As Decimal
        '(Retraitement des traitements d'avance pour les périodes antérieures, ligne 17)

        Dim montant As Decimal 'Valeur Paie
        montant = Employe.DeductionAnnuelleMRQ_J1

        If Employe.Categorie And Employe.DeductionAnnuelleMRQ_J1 = 0 Then 'Cas d'un salarié

            If CType(Employe, regulier).NombrePeriodeAvantFinAnnee_PRJ1K1 <> 0 Then
                ' Same rule as J: a stored J1 wins, and a zero period count gives 0.
                montant = Calculer_Periode(Employe.PeriodePaie_P) * CType(Employe, regulier).DeductionAuthoriseeApresDebutAnnee_J2 / CType(Employe, regulier).NombrePeriodeAvantFinAnnee_PRJ1K1
            Else
                montant = 0
            End If

        End If


        'Attention il faut retourner la valeur enregistré dans DeductionAnnuelleMRQ_J1 pour ne pas modifier le dessin'
        Return montant


    End Function

    Private Shared Function Calculer_K1(ByRef Employe As employe) As Decimal
        '(Retraitement des crédits d'avance pour les périodes antérieures, ligne 17)

        Dim montant As Decimal 'Valeur Paie
        montant = Employe.CreditAnnuelMRQ_K1

        If Employe.Categorie And Employe.CreditAnnuelMRQ_K1 = 0 Then 'Cas d'un salarié

            If CType(Employe, regulier).NombrePeriodeAvantFinAnnee_PRJ1K1 <> 0 Then
                ' Same rule as J1: a stored K1 wins, and a zero period count gives 0.
                montant = CType(Calculer_Periode(Employe.PeriodePaie_P), Decimal) * CType(Employe, regulier).CreditAuthoriseApresDebutAnnee_K2 / CType(Employe, regulier).NombrePeriodeAvantFinAnnee_PRJ1K1
            Else
                montant = 0
            End If

        End If

        'Attention il faut retourner la valeur enregistré dans CreditAnnuelMRQ_K1 pour ne pas modifier le dessin'
        Return montant


    End Function

    ''' <summary>
    ''' Same shape as Calculer_I, but with Fa in place of F, without gratifications, and with
    ''' commission G always annual.
    ''' </summary>
    Public Shared Function Calculer_R(ByRef Employe As employe) As Decimal

        If Employe.Categorie Then 'Cas d'un salarié
            'Pour l'année importante de la période (R1)
            Calculer_R = CType(Calculer_Periode(Employe.PeriodePaie_P), Decimal) * (Calculer_G(Employe) - Calculer_Fa(Employe) - Calculer_H(Employe)) - Calculer_J(Employe) - Calculer_J1(Employe)

        Else
            'Pour les revenus annuels prévus (R)
            Calculer_R = Calculer_S1(Employe) * (Calculer_G(Employe, True) - Calculer_Fa(Employe) - Calculer_H(Employe)) - Calculer_J(Employe) - Calculer_J1(Employe)

        End If

        If Calculer_R < 0 Then Calculer_R = 0

    End Function

    Private Shared Function Calculer_S1(ByRef Employe As employe) As Decimal
        'Les revenus sur la période de paie en cours sont estimés égaux à ceux de la période en cours
        'NbPer = NombrePeriodessurlesquellesporteladéduction

        Calculer_S1 = Arrondir(CDec(Calculer_Periode(Employe.PeriodePaie_P) / (Employe.PeriodeCourante_PC + 1)), 4)

    End Function

    Private Shared Function Calculer_S2(ByRef Employe As employe) As Decimal

        'Base de la COTISATION FSS
        Calculer_S2 = Employe.SalaireRegulier_G1 + Employe.AvantagesImposables_G2 + Employe.Gratification_B
        If Employe.Categorie Then 'Cas d'un salarié
            Calculer_S2 += CType(Employe, regulier).SalaireParPaie_GB2
        Else
            Calculer_S2 += CType(Employe, commission).CommissionPeriode_CO
        End If

    End Function


    Private Shared Function Calculer_S3(ByRef Employe As employe) As Decimal

        'Assiette de la cotisation RRQ
        Calculer_S3 = Employe.SalaireRegulier_G1 + Employe.AvantagesImposables_G2 + Employe.Gratification_B - Employe.SalaireNonadmissibleRRQ_EXS3
        If Employe.Categorie Then 'Cas d'un salarié
            Calculer_S3 += CType(Employe, regulier).SalaireParPaie_GB2
        Else
            Calculer_S3 += CType(Employe, commission).CommissionPeriode_CO
        End If

    End Function

    Private Shared Function Calculer_S4(ByRef Employe As employe) As Decimal

        'Assiette de la cotisation du RQAP
        Calculer_S4 = Employe.SalaireRegulier_G1 + Employe.AvantagesImposables_G2 + Employe.Gratification_B - Employe.SalaireNonadmissibleRQAP_EXS4
        If Employe.Categorie Then 'Cas d'un salarié
            Calculer_S4 += CType(Employe, regulier).SalaireParPaie_GB2
        Else
            Calculer_S4 += CType(Employe, commission).CommissionPeriode_CO
        End If

    End Function

    Private Shared Function Calculer_Y(ByRef Employe As employe) As Decimal
        'Y est la valeur absolue de I partir du baremme

        Dim Tauximpot As Decimal
        Dim Redress As Decimal
        Dim I As Decimal

        I = Arrondir(Calculer_I(Employe, True), 2)

        'I est R1 ou R


        If Employe.Categorie Then 'Cas d'un salarié
            Bareme_Impot(I, Tauximpot, Redress, Employe.Categorie) 'Baremme d'imposition
            ' The per-pay FTQ and Fondaction amounts are annualized with the full period count
            ' before their credit rates apply.
            Calculer_Y = Tauximpot * Calculer_I(Employe, True) - Redress - Calculer_K1(Employe) - Taux.tauxCreditreg * Calculer_E(Employe) - (Taux.tauxCreditFTQ * (CType(Calculer_Periode(Employe.PeriodePaie_P), Decimal) * Employe.MontantFTQ_Q)) - (Taux.tauxCreditFondaction * (CType(Calculer_Periode(Employe.PeriodePaie_P), Decimal) * Employe.MontantFondaction_Q1))
        Else
            Bareme_Impot(I, Tauximpot, Redress, Employe.Categorie)
            ' Commission employees use the stored K1 as is, and the per-pay FTQ and Fondaction
            ' amounts are annualized with S1 instead of the period count.
            Calculer_Y = Tauximpot * Calculer_I(Employe, True) - Redress - CType(Employe, commission).CreditAnnuelMRQ_K1 - Taux.tauxCreditcom * Calculer_E(Employe) - (Taux.tauxCreditFTQ * (Calculer_S1(Employe) * Employe.MontantFTQ_Q)) - (Taux.tauxCreditFondaction * (Calculer_S1(Employe) * Employe.MontantFondaction_Q1))
        End If

        If Calculer_Y < 0 Then Calculer_Y = 0

        'Arrondir la valeur calculée au triple des 2emes standards
        Calculer_Y = Arrondir(Calculer_Y, 3)

    End Function

    ''' <summary>
    ''' Each range after the first starts one cent above the previous bound, so an amount strictly
    ''' between a bound and that bound plus 0.01 matches no range and falls to Case Else. Callers
    ''' pass amounts rounded to cents so every value lands in its own bracket.
    ''' </summary>
    Private Shared Sub Bareme_Impot(ByVal IOuGRAD As Decimal, ByRef T As Decimal, ByRef K As Decimal, ByVal Régulier As Boolean)
        '(Barème d'imposition : taux T et constante de redressement K selon le revenu)

        If Régulier Then

            Select Case IOuGRAD
                Case Is <= Taux.borne1Impot
                    T = Taux.tauxImpot1reg
                    K = Taux.consRedress1reg
                Case Taux.borne1Impot + 0.01D To Taux.borne2Impot
                    T = Taux.tauxImpot2reg
                    K = Taux.consRedress2reg
                Case Taux.borne2Impot + 0.01D To Taux.borne3Impot
                    T = Taux.tauxImpot3reg
                    K = Taux.consRedress3reg
                Case Else
                    T = Taux.tauxImpot4reg
                    K = Taux.consRedress4reg
            End Select

        Else

            Select Case IOuGRAD
                Case Is <= Taux.borne1Impot
                    T = Taux.tauxImpot1com
                    K = Taux.consRedress1com
                Case Taux.borne1Impot + 0.01D To Taux.borne2Impot
                    T = Taux.tauxImpot2com
                    K = Taux.consRedress2com
                Case Taux.borne2Impot + 0.01D To Taux.borne3Impot
                    T = Taux.tauxImpot3com
                    K = Taux.consRedress3com
                Case Else
                    T = Taux.tauxImpot4com
                    K = Taux.consRedress4com
            End Select

        End If


    End Sub

    Public Shared Function Calculer_Periode(ByVal PeriodePaie As Integer, Optional ByVal numPeriodeCourante As Integer = 0) As Integer
        '(supprimer entèrement l'impôt annuel progressif 'R1' relatif aux périodes
        ' qui restent à courir après que l'employé ait accompli sa tâche ou lorsqu'il s'absente)
        '(Traitement pour la périodepaie annuel)
        'Retourne le nombre de périodes de paie total pour l'année
        '(ou le nombre de périodes de paie restantes dans l'année seulement lorsque numPeriodeCourante différent de 0)
        Select Case PeriodePaie

            Case 1 ' "Hebdomadaire / 52"
                Calculer_Periode = 52
            Case 2 ' "Hebdomadaire / 53"
                Calculer_Periode = 53
            Case 3 ' "B-Hebdomadaire / 26"
                Calculer_Periode = 26
            Case 4 ' "C-Hebdomadaire / 27"
                Calculer_Periode = 27
            Case 5 ' "Bimensuelle / 24"
                Calculer_Periode = 24
            Case 6 ' "Mensuelle / 12"
                Calculer_Periode = 12
            Case 7 ' "TrimestriellePaie / 10"
                Calculer_Periode = 10
            Case 8 ' "Quadrimestrielle / 13"
                Calculer_Periode = 13
            Case 9 ' "Bimestrielle / 22"
                Calculer_Periode = 22
            Case 10 ' "Quarante sur 240"
                Calculer_Periode = 240
            Case Else
                ' An unknown code yields 0 periods. Callers that divide by this value, or by S1
                ' derived from it, then fail with a division by zero.
                Calculer_Periode = 0
        End Select

        ' This counts the current period as remaining. Example: weekly/52 with current period 10
        ' gives 43.
        If numPeriodeCourante <> 0 Then
            Calculer_Periode = Calculer_Periode - numPeriodeCourante + 1
        End If

    End Function

    Public Shared Function Calculer_CodeRetenues_O(ByRef Employe As employe) As String


        Dim Montant As Decimal
        Dim entierFormat As CultureInfo = New CultureInfo("fr-CA")
        ' The fr-CA format with no decimals is used for the amounts in both languages, so the
        ' separators do not follow currentLangue.
        entierFormat.NumberFormat.NumberDecimalDigits = 0
        Calculer_CodeRetenues_O = ""
        Dim separateur As String = ""
        Dim suffixeMoins As String = ""
        Dim suffixePlus As String = ""
        ' CultureInfo.Equals matches on the culture name, so only fr-CA selects French. Any other
        ' culture, fr-FR included, gets the English wording.
        If currentLangue.Equals(FrenchCulture) Then
            separateur = " à "
            suffixeMoins = " et moins"
            suffixePlus = " et plus"
        Else
            separateur = " to "
            suffixeMoins = " and less"
            suffixePlus = " and more"
        End If
        ' Montant de la cotisation RPA pour le calcul du code de retenu'
        ' Note que l'on passe E car la cotisation additionelle a déjà été ajoutée à E,
        ' pour le calcul du  code de retenu cela ne fait pas de différence car cette cotisation est inférieure au plancher
        ' de tous les codes de retenus
        Montant = Calculer_E(Employe)

        ' Vérifier si doit afficher le code A
        If Montant = 0 Then
            Calculer_CodeRetenues_O = "0"
        Else
            ' Each code covers its floor through one cent under the next floor. The label's upper
            ' bound shows the next floor minus 1.
            If Montant >= Taux.codeRetenuA And Montant <= (Taux.codeRetenuB - 0.01D) Then
                Calculer_CodeRetenues_O = "A :      " & (Taux.codeRetenuB - 1).ToString("N", entierFormat) & suffixeMoins
            ElseIf Montant >= Taux.codeRetenuB And Montant <= (Taux.codeRetenuC - 0.01D) Then
                Calculer_CodeRetenues_O = "B :     " & (Taux.codeRetenuB).ToString("N", entierFormat) & separateur & (Taux.codeRetenuC - 1).ToString("N", entierFormat)

            ElseIf Montant >= Taux.codeRetenuC And Montant <= (Taux.codeRetenuD - 0.01D) Then
                Calculer_CodeRetenues_O = "C :   " & (Taux.codeRetenuC).ToString("N", entierFormat) & separateur & (Taux.codeRetenuD - 1).ToString("N", entierFormat)
            ElseIf Montant >= Taux.codeRetenuD And Montant <= (Taux.codeRetenuE - 0.01D) Then
                Calculer_CodeRetenues_O = "D :   " & (Taux.codeRetenuD).ToString("N", entierFormat) & separateur & (Taux.codeRetenuE - 1).ToString("N", entierFormat)
            ElseIf Montant >= Taux.codeRetenuE And Montant <= (Taux.codeRetenuF - 0.01D) Then
                Calculer_CodeRetenues_O = "E :   " & (Taux.codeRetenuE).ToString("N", entierFormat) & separateur & (Taux.codeRetenuF - 1).ToString("N", entierFormat)

            ElseIf Montant >= Taux.codeRetenuF And Montant <= (Taux.codeRetenuG - 0.01D) Then
                Calculer_CodeRetenues_O = "F :   " & (Taux.codeRetenuF).ToString("N", entierFormat) & separateur & (Taux.codeRetenuG - 1).ToString("N", entierFormat)

            ElseIf Montant >= Taux.codeRetenuG And Montant <= (Taux.codeRetenuH - 0.01D) Then
                Calculer_CodeRetenues_O = "G :  " & (Taux.codeRetenuG).ToString("N", entierFormat) & separateur & (Taux.codeRetenuH - 1).ToString("N", entierFormat)
            ElseIf Montant >= Taux.codeRetenuH And Montant <= (Taux.codeRetenuI - 0.01D) Then
                Calculer_CodeRetenues_O = "H :   " & (Taux.codeRetenuH).ToString("N", entierFormat) & separateur & (Taux.codeRetenuI - 1).ToString("N", entierFormat)

            ElseIf Montant >= Taux.codeRetenuI And Montant <= (Taux.codeRetenuJ - 0.01D) Then
                Calculer_CodeRetenues_O = "I :   " & (Taux.codeRetenuI).ToString("N", entierFormat) & separateur & (Taux.codeRetenuJ - 1).ToString("N", entierFormat)

            ElseIf Montant >= Taux.codeRetenuJ And Montant <= (Taux.codeRetenuK - 0.01D) Then
                Calculer_CodeRetenues_O = "J :   " & (Taux.codeRetenuJ).ToString("N", entierFormat) & separateur & (Taux.codeRetenuK - 1).ToString("N", entierFormat)

            ElseIf Montant >= Taux.codeRetenuK And Montant <= (Taux.codeRetenuL - 0.01D) Then
                Calculer_CodeRetenues_O = "K :   " & (Taux.codeRetenuK).ToString("N", entierFormat) & separateur & (Taux.codeRetenuL - 1).ToString("N", entierFormat)

            ElseIf Montant >= Taux.codeRetenuL And Montant <= (Taux.codeRetenuM - 0.01D) Then
                Calculer_CodeRetenues_O = "L :   " & (Taux.codeRetenuL).ToString("N", entierFormat) & separateur & (Taux.codeRetenuM - 1).ToString("N", entierFormat)


            ElseIf Montant >= Taux.codeRetenuM And Montant <= (Taux.codeRetenuN - 0.01D) Then
                Calculer_CodeRetenues_O = "M :   " & (Taux.codeRetenuM).ToString("N", entierFormat) & separateur & (Taux.codeRetenuN - 1).ToString("N", entierFormat)


            ElseIf Montant >= Taux.codeRetenuN And Montant <= (Taux.codeRetenuO - 0.01D) Then
                Calculer_CodeRetenues_O = "N :   " & (Taux.codeRetenuN).ToString("N", entierFormat) & separateur & (Taux.codeRetenuO - 1).ToString("N", entierFormat)


            Else
                Calculer_CodeRetenues_O = "O :      " & (Taux.codeRetenuO).ToString("N", entierFormat) & suffixePlus
            End If

        End If

    End Function

    Public Shared Function Calculer_Cotis_FSS_D2(ByRef Employe As employe) As Decimal
        '(Calcul de la cotisation au FSS employeur)

        Dim exemptionFSS As Decimal

        'Déterminer le taux de l'exemption et des cotisations de la caisse santé (FSS)
        exemptionFSS = Calculer_Taux_exemptionFSS()

        'Déterminer le taux de la cotisation de base (FSS)
        Calculer_Cotis_FSS_D2 = Calcul_Taux_Cotis_FSS_W() * Calculer_S2(Employe)

        'Si le salarié est retraité, il doit avoir 0 en cotisation FSS'
        If Employe.Categorie Then
            ' Only retirees are zeroed; the computed exemption is not applied to the amount.
            If CType(Employe, regulier).RevenusRetraite_G1r > 0 Then Calculer_Cotis_FSS_D2 = 0
        End If

    End Function

    Public Shared Function Calculer_Taux_exemptionFSS() As Decimal
        '(Déterminer le taux de l'exemption et des cotisations de la caisse santé (FSS))

        'Déterminer le taux de l'exemption pour l'employeur de la cotisation au FSS
        If Taux.exemptionTempCotisFSS <= 20000000D And Taux.exemptionTempCotisFSS > 0 Then
            Calculer_Taux_exemptionFSS = 0.75D
        ElseIf Taux.exemptionTempCotisFSS = 0 Or Taux.exemptionTempCotisFSS >= 30000000D Then
            Calculer_Taux_exemptionFSS = 0D
        Else
            ' The exemption falls linearly from 0.75 at 20 000 000 to 0 at 30 000 000. Example: 25
            ' 000 000 gives 0.75 × (1 − 0.5) = 0.375.
            Calculer_Taux_exemptionFSS = 0.75D * (1 - ((Taux.exemptionTempCotisFSS - 20000000D) / 10000000D))
        End If

    End Function

    Public Shared Function Calcul_Taux_Cotis_FSS_W() As Decimal
        '(Déterminer le taux de la cotisation de base (FSS))
        Dim TauxCotisation As Decimal
        Dim X As Decimal

        'Formule utilisée selon la table de taux de cotisation FSS
        Select Case Taux.masseSalarialeFSS
            Case Is <= Taux.borne1FSS
                X = 1
            Case Is >= Taux.borne2FSS
                X = 5
            Case Taux.borne1FSS To Taux.borne2FSS
                ' Example: a payroll of 3 000 000 with a divisor of 1 000 000 gives X = 3, which
                ' stays between 1 and 5 when the bounds match the divisor.
                X = Arrondir(Taux.masseSalarialeFSS / Taux.diviseurMasseFSS, 2)
        End Select

        If Not Taux.reducVerteFSS_IW Then
            ' The table values are percentages; dividing by 100 gives the rate applied to S2.
            TauxCotisation = (Taux.FSS1 + Taux.FSS2 * X) / 100
        Else
            TauxCotisation = (Taux.FSSAdmi1 + Taux.FSSAdmi2 * X) / 100
        End If

        Calcul_Taux_Cotis_FSS_W = Arrondir(TauxCotisation, 4)
    End Function

End Class
