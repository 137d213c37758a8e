''' <summary>
''' A commission employee: the base employe fields plus the amounts below. They are saved as a
''' second set of elements tied to the employee by name.
''' </summary>
Public Class commission
    Inherits employe

#Region " Variables privées "
    ''' <summary>
    ''' Holds the period's CO amount. Of the 18 fields in this class, only this one, COc and
    ''' ImpotDebutAnnee_M have no namesake in employe. Each other field pairs with a base field that
    ''' has the same letter code without the trailing c, such as CotisationRPA_F1c with
    ''' CotisationRPA_F1. All 18 start at zero, which the parameterless constructor relies on.
    ''' </summary>
    Private _CommissionPeriode_CO As Decimal
    Private _CommissionCumulative_COc As Decimal
    Private _SalaireRegulierCumulatif_G1c As Decimal
    Private _AvantagesImposablesCumulatif_G2c As Decimal
    ''' <summary>
    ''' ImpotDebutAnnee_M has no base counterpart and no per-period parameter. It reaches the file
    ''' only through ajouterCommission, as the fifth argument after the name.
    ''' </summary>
    Private _ImpotDebutAnnee_M As Decimal
    Private _CotisationRPA_F1c As Decimal
    Private _VersementEpargneRetraiteCumulatif_F2c As Decimal
    Private _CotisationConventionRetraiteCumulatif_F3c As Decimal
    Private _PartRenumerationCFICumulatif_F4c As Decimal
    Private _EtrangerCumulatif_F5c As Decimal
    Private _DeductRIC_F6c As Decimal
    Private _DeductRegEloigneCumulatif_F7c As Decimal
    Private _DeducAchatTitres_F8c As Decimal
    Private _DeductionEmploi_Hc As Decimal
    Private _MontantFondaction_Q1c As Decimal
    Private _MontantFTQ_Qc As Decimal
    ''' <summary>
    ''' In the full constructor, varVolonEpargRetraiteCumulatif_F9c comes right after its base half,
    ''' varVolonEpargRetraite_F9, following Qc. It is not grouped with the other F amounts that end
    ''' at F8c.
    ''' </summary>
    Private _VolonEpargRetraiteCumulatif_F9c As Decimal
    Private _RevenuNonAssujettisEmploiCumulatif_EXHc As Decimal
#End Region

#Region " Accesseur "
    ''' <summary>
    ''' Every property in this class is a plain field wrapper with no check and no change notice. A
    ''' negative or unusual amount is stored exactly as given.
    ''' </summary>
    Public Property CommissionPeriode_CO() As Decimal
        Get
            Return (_CommissionPeriode_CO)
        End Get
        Set(ByVal value As Decimal)
            _CommissionPeriode_CO = value
        End Set
    End Property

    ''' <summary>
    ''' ajouterCommission reads the backing fields directly, not these properties. Anything added to
    ''' a getter here would therefore not change what is saved.
    ''' </summary>
    Public Property CommissionCumulative_COc() As Decimal
        Get
            Return (_CommissionCumulative_COc)
        End Get
        Set(ByVal value As Decimal)
            _CommissionCumulative_COc = value
        End Set
    End Property

    ''' <summary>
    ''' Its base counterpart is SalaireRegulier_G1, which is set through MyBase.New. The constructor
    ''' fills this one separately from varSalaireRegulierCumulatif_G1c, so the two are independent
    ''' values and nothing checks that they agree.
    ''' </summary>
    Public Property SalaireRegulierCumulatif_G1c() As Decimal
        Get
            Return (_SalaireRegulierCumulatif_G1c)
        End Get
        Set(ByVal value As Decimal)
            _SalaireRegulierCumulatif_G1c = value
        End Set
    End Property

    Public Property AvantagesImposablesCumulatif_G2c() As Decimal
        Get
            Return (_AvantagesImposablesCumulatif_G2c)
        End Get
        Set(ByVal value As Decimal)
            _AvantagesImposablesCumulatif_G2c = value
        End Set
    End Property

    Public Property ImpotDebutAnnee_M() As Decimal
        Get
            Return (_ImpotDebutAnnee_M)
        End Get
        Set(ByVal value As Decimal)
            _ImpotDebutAnnee_M = value
        End Set
    End Property

    Public Property CotisationRPA_F1c() As Decimal
        Get
            Return (_CotisationRPA_F1c)
        End Get
        Set(ByVal value As Decimal)
            _CotisationRPA_F1c = value
        End Set
    End Property

    Public Property VersementEpargneRetraiteCumulatif_F2c() As Decimal
        Get
            Return (_VersementEpargneRetraiteCumulatif_F2c)
        End Get
        Set(ByVal value As Decimal)
            _VersementEpargneRetraiteCumulatif_F2c = value
        End Set
    End Property

    Public Property CotisationConventionRetraiteCumulatif_F3c() As Decimal
        Get
            Return (_CotisationConventionRetraiteCumulatif_F3c)
        End Get
        Set(ByVal value As Decimal)
            _CotisationConventionRetraiteCumulatif_F3c = value
        End Set
    End Property

    Public Property PartRenumerationCFICumulatif_F4c() As Decimal
        Get
            Return (_PartRenumerationCFICumulatif_F4c)
        End Get
        Set(ByVal value As Decimal)
            _PartRenumerationCFICumulatif_F4c = value
        End Set
    End Property

    Public Property EtrangerCumulatif_F5c() As Decimal
        Get
            Return (_EtrangerCumulatif_F5c)
        End Get
        Set(ByVal value As Decimal)
            _EtrangerCumulatif_F5c = value
        End Set
    End Property

    Public Property DeductRIC_F6c() As Decimal
        Get
            Return (_DeductRIC_F6c)
        End Get
        Set(ByVal value As Decimal)
            _DeductRIC_F6c = value
        End Set
    End Property

    Public Property DeductRegEloigneCumulatif_F7c() As Decimal
        Get
            Return (_DeductRegEloigneCumulatif_F7c)
        End Get
        Set(ByVal value As Decimal)
            _DeductRegEloigneCumulatif_F7c = value
        End Set
    End Property

    Public Property DeducAchatTitres_F8c() As Decimal
        Get
            Return (_DeducAchatTitres_F8c)
        End Get
        Set(ByVal value As Decimal)
            _DeducAchatTitres_F8c = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with the base DeductionEmploi_H. The constructor takes varDeductionEmploi_H early in
    ''' its list for the base and varDeductionEmploi_Hc much later. Both are Decimal, so a call that
    ''' swaps them compiles and stores each amount in the other's field.
    ''' </summary>
    Public Property DeductionEmploi_Hc() As Decimal
        Get
            Return (_DeductionEmploi_Hc)
        End Get
        Set(ByVal value As Decimal)
            _DeductionEmploi_Hc = value
        End Set
    End Property

    Public Property MontantFondaction_Q1c() As Decimal
        Get
            Return (_MontantFondaction_Q1c)
        End Get
        Set(ByVal value As Decimal)
            _MontantFondaction_Q1c = value
        End Set
    End Property

    Public Property MontantFTQ_Qc() As Decimal
        Get
            Return (_MontantFTQ_Qc)
        End Get
        Set(ByVal value As Decimal)
            _MontantFTQ_Qc = value
        End Set
    End Property

    Public Property VolonEpargRetraiteCumulatif_F9c() As Decimal
        Get
            Return (_VolonEpargRetraiteCumulatif_F9c)
        End Get
        Set(ByVal value As Decimal)
            _VolonEpargRetraiteCumulatif_F9c = value
        End Set
    End Property

    ''' <summary>
    ''' This is the last commission amount, both in the constructor assignments and in the outilXML
    ''' call. ajouterEmployeCommission receives 19 arguments: the name, then the 18 fields in their
    ''' declaration order. Adding a field means adding it to that call in the matching place.
    ''' </summary>
    Public Property RevenuNonAssujettisEmploiCumulatif_EXHc() As Decimal
        Get
            Return (_RevenuNonAssujettisEmploiCumulatif_EXHc)
        End Get
        Set(ByVal value As Decimal)
            _RevenuNonAssujettisEmploiCumulatif_EXHc = value
        End Set
    End Property
#End Region

#Region " Constructeurs "
    ''' <summary>
    ''' Forces Categorie to False and leaves every amount at zero.
    ''' </summary>
    Public Sub New()
        ' Categorie is not Overridable, so MyClass behaves like Me here. Categorie is forced only
        ' in this constructor; the full constructor stores varCategorie exactly as passed, so a
        ' commission built that way carries whatever Categorie the caller supplies.
        MyClass.Categorie = False
    End Sub

    ''' <summary>
    ''' F9 and E2 belong to the base and sit where frmCopie passes them: F9 before F9c, E2 last.
    ''' </summary>
    Public Sub New(ByVal varNom As String, _
                   ByVal varNAS As Decimal, _
                   ByVal varCategorie As Boolean, _
                   ByVal varPeriodePaie_P As Integer, _
                   ByVal varPeriodeCourante_PC As Integer, _
                   ByVal varSalaireRegulier_G1 As Decimal, _
                   ByVal varAvantagesImposables_G2 As Decimal, _
                   ByVal varSalaireNonadmissibleRRQ_EXS3 As Decimal, _
                   ByVal varCotisationRRQ_A5 As Decimal, _
                   ByVal varSalaireNonadmissibleRQAP_EXS4 As Decimal, _
                   ByVal varCotisationRQAP_A6 As Decimal, _
                   ByVal varDeductionEmploi_H As Decimal, _
                   ByVal varGratification_B As Decimal, _
                   ByVal varGratificationCumulatif_Bc As Decimal, _
                   ByVal varMontantLigne7_E As Decimal, _
                   ByVal varDeductionLigne16_J As Decimal, _
                   ByVal varDeductionLigne11_L As Decimal, _
                   ByVal varDeductionLigne19_J3 As Decimal, _
                   ByVal varDeductionAnnuelleMRQ_J1 As Decimal, _
                   ByVal varCreditAnnuelMRQ_K1 As Decimal, _
                   ByVal varVersementEpargneRetraite_F2 As Decimal, _
                   ByVal varDeductRIC_F6 As Decimal, _
                   ByVal varEtranger_F5 As Decimal, _
                   ByVal varCotisationConventionRetraite_F3 As Decimal, _
                   ByVal varMontantFTQ_Q As Decimal, _
                   ByVal varPartRenumerationCFI_F4 As Decimal, _
                   ByVal varMontantFondaction_Q1 As Decimal, _
                   ByVal varCotisationRPA_F1 As Decimal, _
                   ByVal varDeducAchatTitres_F8 As Decimal, _
                   ByVal varDeductRegEloigne_F7 As Decimal, _
                   ByVal varRevenuNonAssujettisEmploi_EXH As Decimal, _
                   ByVal varCommissionPeriode_CO As Decimal, _
                   ByVal varCommissionCumulative_COc As Decimal, _
                   ByVal varSalaireRegulierCumulatif_G1c As Decimal, _
                   ByVal varAvantagesImposablesCumulatif_G2c As Decimal, _
                   ByVal varImpotDebutAnnee_M As Decimal, _
                   ByVal varCotisationRPA_F1c As Decimal, _
                   ByVal varVersementEpargneRetraiteCumulatif_F2c As Decimal, _
                   ByVal varCotisationConventionRetraiteCumulatif_F3c As Decimal, _
                   ByVal varPartRenumerationCFICumulatif_F4c As Decimal, _
                   ByVal varEtrangerCumulatif_F5c As Decimal, _
                   ByVal varDeductRIC_F6c As Decimal, _
                   ByVal varDeductRegEloigneCumulatif_F7c As Decimal, _
                   ByVal varDeducAchatTitres_F8c As Decimal, _
                   ByVal varDeductionEmploi_Hc As Decimal, _
                   ByVal varMontantFondaction_Q1c As Decimal, _
                   ByVal varMontantFTQ_Qc As Decimal, _
                   ByVal varVolonEpargRetraite_F9 As Decimal, _
                   ByVal varVolonEpargRetraiteCumulatif_F9c As Decimal, _
                   ByVal varRevenuNonAssujettisEmploiCumulatif_EXHc As Decimal, _
                   ByVal varMontantLigne9_E2 As Decimal)
        ' MyBase.New has to be the first statement of a constructor. Its 33 arguments are
        ' positional, and all of them except the name, the Boolean and the two Integers are
        ' Decimal. Two transposed amounts would compile and land in each other's fields, so this
        ' list must follow employe's parameter order one for one.
        MyBase.New(varNom, varNAS, varCategorie, varPeriodePaie_P, varPeriodeCourante_PC, varSalaireRegulier_G1, varAvantagesImposables_G2, varSalaireNonadmissibleRRQ_EXS3, varCotisationRRQ_A5, varSalaireNonadmissibleRQAP_EXS4, varCotisationRQAP_A6, varDeductionEmploi_H, varGratification_B, varGratificationCumulatif_Bc, varMontantLigne7_E, varDeductionLigne16_J, varDeductionLigne11_L, varDeductionLigne19_J3, varDeductionAnnuelleMRQ_J1, varCreditAnnuelMRQ_K1, varVersementEpargneRetraite_F2, varDeductRIC_F6, varEtranger_F5, varCotisationConventionRetraite_F3, varMontantFTQ_Q, varPartRenumerationCFI_F4, varMontantFondaction_Q1, varCotisationRPA_F1, varDeducAchatTitres_F8, varDeductRegEloigne_F7, varRevenuNonAssujettisEmploi_EXH, varVolonEpargRetraite_F9, varMontantLigne9_E2)

        ' The commission fields are set after the base is built, each from the parameter of the
        ' same name with the var prefix. Their order has no effect, since no assignment reads
        ' another field.
        _CommissionPeriode_CO = varCommissionPeriode_CO
        _CommissionCumulative_COc = varCommissionCumulative_COc
        _SalaireRegulierCumulatif_G1c = varSalaireRegulierCumulatif_G1c
        _AvantagesImposablesCumulatif_G2c = varAvantagesImposablesCumulatif_G2c
        _ImpotDebutAnnee_M = varImpotDebutAnnee_M
        _CotisationRPA_F1c = varCotisationRPA_F1c
        _VersementEpargneRetraiteCumulatif_F2c = varVersementEpargneRetraiteCumulatif_F2c
        _CotisationConventionRetraiteCumulatif_F3c = varCotisationConventionRetraiteCumulatif_F3c
        _PartRenumerationCFICumulatif_F4c = varPartRenumerationCFICumulatif_F4c
        _EtrangerCumulatif_F5c = varEtrangerCumulatif_F5c
        _DeductRIC_F6c = varDeductRIC_F6c
        _DeductRegEloigneCumulatif_F7c = varDeductRegEloigneCumulatif_F7c
        _DeducAchatTitres_F8c = varDeducAchatTitres_F8c
        _DeductionEmploi_Hc = varDeductionEmploi_Hc
        _MontantFondaction_Q1c = varMontantFondaction_Q1c
        _MontantFTQ_Qc = varMontantFTQ_Qc
        _VolonEpargRetraiteCumulatif_F9c = varVolonEpargRetraiteCumulatif_F9c
        _RevenuNonAssujettisEmploiCumulatif_EXHc = varRevenuNonAssujettisEmploiCumulatif_EXHc
    End Sub
#End Region

#Region "** Méthodes public **"

    ''' <summary>
    ''' Writes the base employee first and the commission fields only if that succeeds.
    ''' </summary>
    Public Function ajouterCommission() As Boolean
        ' Starts False, so a failed base write returns False without ajouterEmployeCommission
        ' being called at all.
        Dim reussie As Boolean = False
        'Ajout du nouvel employé
        If MyBase.ajouterEmploye Then
            'Ajout des données de l'employé à commission
            reussie = outilXML.ajouterEmployeCommission(MyBase.Nom, _
                                                        _CommissionPeriode_CO, _
                                                        _CommissionCumulative_COc, _
                                                        _SalaireRegulierCumulatif_G1c, _
                                                        _AvantagesImposablesCumulatif_G2c, _
                                                        _ImpotDebutAnnee_M, _
                                                        _CotisationRPA_F1c, _
                                                        _VersementEpargneRetraiteCumulatif_F2c, _
                                                        _CotisationConventionRetraiteCumulatif_F3c, _
                                                        _PartRenumerationCFICumulatif_F4c, _
                                                        _EtrangerCumulatif_F5c, _
                                                        _DeductRIC_F6c, _
                                                        _DeductRegEloigneCumulatif_F7c, _
                                                        _DeducAchatTitres_F8c, _
                                                        _DeductionEmploi_Hc, _
                                                        _MontantFondaction_Q1c, _
                                                        _MontantFTQ_Qc, _
                                                        _VolonEpargRetraiteCumulatif_F9c, _
                                                        _RevenuNonAssujettisEmploiCumulatif_EXHc)
        End If
        ' A False can also come after the base record was written, when only
        ' ajouterEmployeCommission fails. Nothing in this method removes the EMPLOYE record
        ' already written in that case.
        Return (reussie)
    End Function

#End Region

End Class
