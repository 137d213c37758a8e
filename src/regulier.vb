''' <summary>
''' A regular employee: the base employe fields plus the amounts below. They are saved as a second
''' record tied to the employee by name.
''' </summary>
Public Class regulier
    Inherits employe

#Region " Variables privées "
    ''' <summary>
    ''' The thirteen Decimal fields are declared in the same order in which ajouterRegulier passes
    ''' them to outilXML after the name. Adding a field means extending the full constructor, the
    ''' flag test if the field should count, and that save call.
    ''' </summary>
    Private _RevenusRetraite_G1r As Decimal
    Private _DeductionEmploiRetenu_H1 As Decimal
    ''' <summary>
    ''' This is a period count held as Decimal. The full constructor fills it from an Integer, but
    ''' the setter accepts fractional values such as 2.5 unchanged.
    ''' </summary>
    Private _NombrePeriodeAvantFinAnnee_PRJ1K1 As Decimal
    Private _CreditAuthoriseApresDebutAnnee_K2 As Decimal
    Private _DeductionAuthoriseeApresDebutAnnee_J2 As Decimal
    Private _RevenuBrut_GG1 As Decimal
    Private _SalaireDebutAnnee_GB1 As Decimal
    Private _SalaireParPaie_GB2 As Decimal
    Private _SommesRetenus_GF1 As Decimal
    Private _SommesPeriode_GF1r As Decimal
    ''' <summary>
    ''' This is a second period count held as Decimal. Like PRJ1K1, it comes from an Integer in the
    ''' full constructor and plays no part in the flag.
    ''' </summary>
    Private _NombrePeriode_PRJ As Decimal
    Private _SommesRetenues_F1r As Decimal
    ''' <summary>
    ''' This is the only non-Decimal field. The full constructor derives it from eight amounts (GB2,
    ''' GB1, GF1, GF1r, F1r, GG1, H1 and GFA), and ajouterRegulier saves it after them as the last
    ''' value.
    ''' </summary>
    Private _Indicateur_Gestion As Boolean
    Private _DeducContribSante_GFA As Decimal
#End Region

#Region " Accesseur "
    ''' <summary>
    ''' Setters store any value, zero or negative, without checking it.
    ''' </summary>
    Public Property RevenusRetraite_G1r() As Decimal
        Get
            Return (_RevenusRetraite_G1r)
        End Get
        Set(ByVal value As Decimal)
            _RevenusRetraite_G1r = value
        End Set
    End Property

    ''' <summary>
    ''' H1 is one of the amounts that sets the flag on its own when it is nonzero in the full
    ''' constructor. A value of 0.01 gives True even if every other amount is zero.
    ''' </summary>
    Public Property DeductionEmploiRetenu_H1() As Decimal
        Get
            Return (_DeductionEmploiRetenu_H1)
        End Get
        Set(ByVal value As Decimal)
            _DeductionEmploiRetenu_H1 = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns whatever was last stored, as a Decimal. When the full constructor built
    ''' the object, that value is an Integer widened without loss.
    ''' </summary>
    Public Property NombrePeriodeAvantFinAnnee_PRJ1K1() As Decimal
        Get
            Return (_NombrePeriodeAvantFinAnnee_PRJ1K1)
        End Get
        Set(ByVal value As Decimal)
            _NombrePeriodeAvantFinAnnee_PRJ1K1 = value
        End Set
    End Property

    ''' <summary>
    ''' K2, like J2 below, is saved with the record but is never read by the flag test. Changing it
    ''' cannot alter Indicateur_Gestion.
    ''' </summary>
    Public Property CreditAuthoriseApresDebutAnnee_K2() As Decimal
        Get
            Return (_CreditAuthoriseApresDebutAnnee_K2)
        End Get
        Set(ByVal value As Decimal)
            _CreditAuthoriseApresDebutAnnee_K2 = value
        End Set
    End Property

    Public Property DeductionAuthoriseeApresDebutAnnee_J2() As Decimal
        Get
            Return (_DeductionAuthoriseeApresDebutAnnee_J2)
        End Get
        Set(ByVal value As Decimal)
            _DeductionAuthoriseeApresDebutAnnee_J2 = value
        End Set
    End Property

    ''' <summary>
    ''' A nonzero gross amount here sets the flag in the full constructor. Editing it later through
    ''' this setter does not update the flag.
    ''' </summary>
    Public Property RevenuBrut_GG1() As Decimal
        Get
            Return (_RevenuBrut_GG1)
        End Get
        Set(ByVal value As Decimal)
            _RevenuBrut_GG1 = value
        End Set
    End Property

    Public Property SalaireDebutAnnee_GB1() As Decimal
        Get
            Return (_SalaireDebutAnnee_GB1)
        End Get
        Set(ByVal value As Decimal)
            _SalaireDebutAnnee_GB1 = value
        End Set
    End Property

    Public Property SalaireParPaie_GB2() As Decimal
        Get
            Return (_SalaireParPaie_GB2)
        End Get
        Set(ByVal value As Decimal)
            _SalaireParPaie_GB2 = value
        End Set
    End Property

    ''' <summary>
    ''' GF1 counts toward the flag only together with GF1r. With GF1 = 100 and GF1r = 50 the pair
    ''' gives True, but GF1 = 100 with GF1r = 0 does not.
    ''' </summary>
    Public Property SommesRetenus_GF1() As Decimal
        Get
            Return (_SommesRetenus_GF1)
        End Get
        Set(ByVal value As Decimal)
            _SommesRetenus_GF1 = value
        End Set
    End Property

    ''' <summary>
    ''' This is the second half of the GF1/GF1r pair. If either of the two is zero, the pair adds
    ''' nothing to the flag.
    ''' </summary>
    Public Property SommesPeriode_GF1r() As Decimal
        Get
            Return (_SommesPeriode_GF1r)
        End Get
        Set(ByVal value As Decimal)
            _SommesPeriode_GF1r = value
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts any Decimal, including fractions and negatives. Only the full constructor
    ''' restricts the source value to an Integer.
    ''' </summary>
    Public Property NombrePeriode_PRJ() As Decimal
        Get
            Return (_NombrePeriode_PRJ)
        End Get
        Set(ByVal value As Decimal)
            _NombrePeriode_PRJ = value
        End Set
    End Property

    Public Property SommesRetenues_F1r() As Decimal
        Get
            Return (_SommesRetenues_F1r)
        End Get
        Set(ByVal value As Decimal)
            _SommesRetenues_F1r = value
        End Set
    End Property

    ''' <summary>
    ''' Only the full constructor derives this flag. Changing amounts through the setters afterwards
    ''' leaves it as it was, so a caller that edits amounts must set it too.
    ''' </summary>
    Public Property Indicateur_Gestion() As Boolean
        Get
            Return (_Indicateur_Gestion)
        End Get
        Set(ByVal value As Boolean)
            ' ajouterRegulier saves whatever value was last set here, without recomputing it from
            ' the amounts. Setting it to True with every amount zero is stored as given.
            _Indicateur_Gestion = value
        End Set
    End Property

    ''' <summary>
    ''' GFA is the last amount in the flag test. A nonzero value, negative included, is enough on
    ''' its own to make the flag True.
    ''' </summary>
    Public Property DeducContribSante_GFA() As Decimal
        Get
            Return (_DeducContribSante_GFA)
        End Get
        Set(ByVal value As Decimal)
            _DeducContribSante_GFA = value
        End Set
    End Property

#End Region

#Region " Constructeurs "
    ''' <summary>
    ''' Forces Categorie to True and leaves every amount at zero. Indicateur_Gestion therefore stays
    ''' False until it is set.
    ''' </summary>
    Public Sub New()
        ' The parameterless constructor ignores any incoming category. The full constructor below
        ' forwards varCategorie unchanged, so only that path can produce an instance whose
        ' Categorie is False.
        MyClass.Categorie = True
    End Sub

    ''' <summary>
    ''' Parameters run in three groups: the base employee values first, then the thirteen regular
    ''' values, then the two base values F9 and E2. The base receives its arguments in its own order
    ''' with F9 and E2 appended, so renaming or reordering here means checking that call argument by
    ''' argument.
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
                   ByVal varRevenusRetraite_G1r As Decimal, _
                   ByVal varDeductionEmploiRetenu_H1 As Decimal, _
                   ByVal varNombrePeriodeAvantFinAnnee_PRJ1K1 As Integer, _
                   ByVal varCreditAuthoriseApresDebutAnnee_K2 As Decimal, _
                   ByVal varDeductionAuthoriseeApresDebutAnnee_J2 As Decimal, _
                   ByVal varRevenuBrut_GG1 As Decimal, _
                   ByVal varSalaireDebutAnnee_GB1 As Decimal, _
                   ByVal varSalaireParPaie_GB2 As Decimal, _
                   ByVal varSommesRetenus_GF1 As Decimal, _
                   ByVal varSommesPeriode_GF1r As Decimal, _
                   ByVal varNombrePeriode_PRJ As Integer, _
                   ByVal varSommesRetenues_F1r As Decimal, _
                   ByVal varDeducContribSante_GFA As Decimal, _
                   ByVal varVolonEpargRetraite_F9 As Decimal, _
                   ByVal varMontantLigne9_E2 As Decimal)
        ' F9 and E2 are declared last in this list but belong to the base. The argument order here
        ' must match the base constructor exactly.
        MyBase.New(varNom, varNAS, varCategorie, varPeriodePaie_P, varPeriodeCourante_PC, varSalaireRegulier_G1, varAvantagesImposables_G2, varSalaireNonadmissibleRRQ_EXS3, varCotisationRRQ_A5, varSalaireNonadmissibleRQAP_EXS4, varCotisationRQAP_A6, varDeductionEmploi_H, varGratification_B, varGratificationCumulatif_Bc, varMontantLigne7_E, varDeductionLigne16_J, varDeductionLigne11_L, varDeductionLigne19_J3, varDeductionAnnuelleMRQ_J1, varCreditAnnuelMRQ_K1, varVersementEpargneRetraite_F2, varDeductRIC_F6, varEtranger_F5, varCotisationConventionRetraite_F3, varMontantFTQ_Q, varPartRenumerationCFI_F4, varMontantFondaction_Q1, varCotisationRPA_F1, varDeducAchatTitres_F8, varDeductRegEloigne_F7, varRevenuNonAssujettisEmploi_EXH, varVolonEpargRetraite_F9, varMontantLigne9_E2)

        ' The backing fields are written directly rather than through the setters. All of these
        ' assignments must come before the flag test below, because that test reads the fields,
        ' not the parameters.
        _RevenusRetraite_G1r = varRevenusRetraite_G1r
        _DeductionEmploiRetenu_H1 = varDeductionEmploiRetenu_H1
        ' The Integer period counts widen to Decimal without loss.
        _NombrePeriodeAvantFinAnnee_PRJ1K1 = varNombrePeriodeAvantFinAnnee_PRJ1K1
        _CreditAuthoriseApresDebutAnnee_K2 = varCreditAuthoriseApresDebutAnnee_K2
        _DeductionAuthoriseeApresDebutAnnee_J2 = varDeductionAuthoriseeApresDebutAnnee_J2
        _RevenuBrut_GG1 = varRevenuBrut_GG1
        _SalaireDebutAnnee_GB1 = varSalaireDebutAnnee_GB1
        _SalaireParPaie_GB2 = varSalaireParPaie_GB2
        ' GF1 and GF1r are assigned on consecutive lines, and the flag test reads them only as a
        ' pair.
        _SommesRetenus_GF1 = varSommesRetenus_GF1
        _SommesPeriode_GF1r = varSommesPeriode_GF1r
        _NombrePeriode_PRJ = varNombrePeriode_PRJ
        _SommesRetenues_F1r = varSommesRetenues_F1r
        ' GFA is the last field assigned before the flag is derived. Moving this line below the
        ' flag test would leave a nonzero GFA unable to set the flag.
        _DeducContribSante_GFA = varDeducContribSante_GFA

        ' The flag is True when any listed amount is nonzero, and negative amounts count as
        ' nonzero. GF1 and GF1r count only when both are nonzero. G1r, PRJ1K1, K2, J2 and PRJ
        ' never affect it. Example: GF1 = 100, GF1r = 0 and every other amount zero gives False.
        _Indicateur_Gestion = If((_SalaireParPaie_GB2 <> 0 Or _
                                _SalaireDebutAnnee_GB1 <> 0 Or _
                               (_SommesRetenus_GF1 <> 0 And _SommesPeriode_GF1r <> 0) Or _
                                _SommesRetenues_F1r <> 0 Or _
                                _RevenuBrut_GG1 <> 0 Or _
                                _DeductionEmploiRetenu_H1 <> 0 Or _
                                _DeducContribSante_GFA <> 0), True, False)

    End Sub
#End Region

#Region "** Méthodes public **"

    ''' <summary>
    ''' Writes the base employee first and the regular record only if that succeeds. A False result
    ''' means either step failed, so the base record may already be saved.
    ''' </summary>
    Public Function ajouterRegulier() As Boolean
        ' The result starts as False, so a failed base insert returns False without calling
        ' outilXML at all. The flag is sent as currently stored, not recomputed from the amounts
        ' being saved.
        Dim reussie As Boolean = False
        'Ajout du nouvel employé
        If MyBase.ajouterEmploye Then
            'Ajout des données de l'employé régulier
            reussie = outilXML.ajouterEmployeRegulier(MyBase.Nom, _
                                                      _RevenusRetraite_G1r, _
                                                      _DeductionEmploiRetenu_H1, _
                                                      _NombrePeriodeAvantFinAnnee_PRJ1K1, _
                                                      _CreditAuthoriseApresDebutAnnee_K2, _
                                                      _DeductionAuthoriseeApresDebutAnnee_J2, _
                                                      _RevenuBrut_GG1, _
                                                      _SalaireDebutAnnee_GB1, _
                                                      _SalaireParPaie_GB2, _
                                                      _SommesRetenus_GF1, _
                                                      _SommesPeriode_GF1r, _
                                                      _NombrePeriode_PRJ, _
                                                      _SommesRetenues_F1r, _
                                                      _DeducContribSante_GFA, _
                                                      _Indicateur_Gestion)

        End If
        ' When the base insert succeeded, this returns whatever outilXML.ajouterEmployeRegulier
        ' reported for the second record. No attempt is made to undo the base record when that
        ' second write fails.
        Return (reussie)
    End Function

#End Region

End Class
