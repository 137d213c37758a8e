''' <summary>
''' The deductions that Calculs works out from the rate file's 2017 figures, checked against values
''' worked out by hand: 52 pays a year, 1000,00 a pay, the basic personal amount 11 635 as credit E.
''' </summary>
Public Class CalculsTests

    Public Sub New()
        Outils.ChargerTaux()
    End Sub

    Private Function Salarie() As employe
        Dim emplo As New regulier
        emplo.Nom = "Tremblay"
        emplo.PeriodePaie_P = 1
        emplo.SalaireRegulier_G1 = 1000D
        emplo.MontantLigne7_E = 11635D
        Return emplo
    End Function

    <Fact>
    Public Sub SalarieDeductionsDeLaPaie()
        Dim emplo As employe = Salarie()
        ' H = min(6 % x 1000, 1140 / 52) = 21,923077; I = 52 x (1000 - H) = 50 860, second bracket:
        ' Y = 20 % x 50 860 - 1708,20 - 20 % x 11 635 = 6136,80, A = Y / 52 = 118,015.
        Assert.Equal(118.015D, Calculs.Calculer_A(emplo))
        ' QPP: 5,4 % x (1000 - 3500 / 52) = 50,37; QPIP: 0,548 % and 0,767 % of 1000.
        Assert.Equal(50.37D, Math.Round(Calculs.Calculer_C(emplo), 2))
        Assert.Equal(50.37D, Math.Round(Calculs.Calcul_Cotis_RRQ_C_C1(emplo), 2))
        Assert.Equal(5.48D, Calculs.Calculer_AP(emplo))
        Assert.Equal(7.67D, Calculs.Calculer_AP1(emplo))
        Calculs.setCurrentLangue(New Globalization.CultureInfo("fr-CA"))
        Assert.Equal("A :      11 635 et moins", Outils.Texte(Calculs.Calculer_CodeRetenues_O(emplo)))
    End Sub

    <Fact>
    Public Sub CommissionDeductionsDeLaPaie()
        Dim emplo As employe = New commission
        emplo.Nom = "Gagnon"
        emplo.PeriodePaie_P = 1
        CType(emplo, commission).CommissionPeriode_CO = 1000D
        emplo.MontantLigne7_E = 11635D
        Assert.Equal(118.015D, Calculs.Calculer_A(emplo))
        Assert.Equal(5.48D, Calculs.Calculer_AP(emplo))
        ' With cumulative commissions the annual income is worked out from the year to date:
        ' period 9 and 9000 earned so far.
        emplo.PeriodeCourante_PC = 9
        CType(emplo, commission).CommissionCumulative_COc = 9000D
        Assert.Equal(1180.154D, Calculs.Calculer_A(emplo))
    End Sub

    <Fact>
    Public Sub CodeDeRetenueAuxBornes()
        Dim emplo As employe = Salarie()
        Calculs.setCurrentLangue(New Globalization.CultureInfo("fr-CA"))
        emplo.MontantLigne7_E = 0D
        Assert.Equal("0", Calculs.Calculer_CodeRetenues_O(emplo))
        emplo.MontantLigne7_E = 50000D
        Assert.StartsWith("O :", Calculs.Calculer_CodeRetenues_O(emplo))
        Assert.EndsWith(" et plus", Calculs.Calculer_CodeRetenues_O(emplo))
    End Sub

    <Fact>
    Public Sub TauxFSSAuxBornesEtEntre()
        Dim masse As Decimal = Taux.masseSalarialeFSS
        Dim reduc As Boolean = Taux.reducVerteFSS_IW
        Try
            Taux.reducVerteFSS_IW = False
            Taux.masseSalarialeFSS = 1000000D
            Assert.Equal(0.023D, Calculs.Calcul_Taux_Cotis_FSS_W())
            Taux.masseSalarialeFSS = 3000000D
            Assert.Equal(0.0328D, Calculs.Calcul_Taux_Cotis_FSS_W())
            Taux.masseSalarialeFSS = 5000000D
            Assert.Equal(0.0426D, Calculs.Calcul_Taux_Cotis_FSS_W())
            Taux.reducVerteFSS_IW = True
            Taux.masseSalarialeFSS = 500000D
            Assert.Equal(0.015D, Calculs.Calcul_Taux_Cotis_FSS_W())
            Taux.masseSalarialeFSS = 3000000D
            Assert.Equal(0.0288D, Calculs.Calcul_Taux_Cotis_FSS_W())
        Finally
            Taux.masseSalarialeFSS = masse
            Taux.reducVerteFSS_IW = reduc
        End Try
    End Sub
End Class
