''' <summary>
''' The fields every employee has, saved as the EMPLOYE record. The property names are the XML
''' element names and the sheet controls' names less their prefix, since both are matched by
''' reflection.
''' </summary>
Public MustInherit Class employe
    Implements IComparable

    ''' <summary>
    ''' The value is the index of the pay-period combo (cob_PeriodePaie_P), and of its items in the
    ''' resources; the comments give the number of pays Calculs.Calculer_Periode returns for it.
    ''' </summary>
    Public Enum Definition_Periode_Paie
        ''' <summary>
        ''' Each value must stay equal to the index of its combo item, so inserting or reordering
        ''' members shifts every later mapping. The pay counts in the trailing comments do not rise
        ''' with the value: 53 follows 52, and 24 follows 27. Comparing members with &lt; or &gt;
        ''' therefore does not order them by frequency.
        ''' </summary>
        Par_Jour = 0 'aucune période choisie
        Par_Semaine = 1 '52
        Toutes_Les_Semaines = 2 '53
        Toutes_Les_Deux_Semaines = 3 '26
        Par_Demi_Mois = 4 '27
        Par_Mois = 5 '24
        Tous_Les_Deux_Mois = 6 '12
        Tous_Les_Trois_Mois = 7 '10
        Tous_Les_Quatre_Mois = 8 '13
        Par_Trimestre = 9 '22
        Par_Annee_Civile = 10 '240
    End Enum

#Region " Variables privées "
    ''' <summary>
    ''' The name is the employee's key. ToString shows it, CompareTo sorts by it, and commission
    ''' passes it as MyBase.Nom to tie its own elements to the record.
    ''' </summary>
    Private _Nom As String
    ''' <summary>
    ''' Being a Decimal, it keeps no leading zeros, so a number entered with one reads back shorter.
    ''' </summary>
    Private _NAS As Decimal
    ''' <summary>
    ''' False is also Boolean's default, so an employee built with the parameterless constructor
    ''' starts False even before a derived class sets it.
    ''' </summary>
    Private _Categorie As Boolean
    ''' <summary>
    ''' An index into Definition_Periode_Paie, stored as an Integer rather than the enum, so callers
    ''' convert. The setter accepts any Integer; nothing in this class keeps it within 0 to 10.
    ''' </summary>
    Private _PeriodePaie_P As Integer
    Private _PeriodeCourante_PC As Integer
    Private _SalaireRegulier_G1 As Decimal
    Private _AvantagesImposables_G2 As Decimal
    Private _SalaireNonadmissibleRRQ_EXS3 As Decimal
    Private _CotisationRRQ_A5 As Decimal
    Private _SalaireNonadmissibleRQAP_EXS4 As Decimal
    Private _CotisationRQAP_A6 As Decimal
    Private _DeductionEmploi_H As Decimal
    ''' <summary>
    ''' Gratification_B and GratificationCumulatif_Bc are the only pair of this kind held in the
    ''' base. commission adds the c-suffixed counterparts of fifteen more fields.
    ''' </summary>
    Private _Gratification_B As Decimal
    Private _GratificationCumulatif_Bc As Decimal
    Private _MontantLigne7_E As Decimal
    Private _DeductionLigne16_J As Decimal
    Private _DeductionLigne11_L As Decimal
    Private _DeductionLigne19_J3 As Decimal
    Private _DeductionAnnuelleMRQ_J1 As Decimal
    Private _CreditAnnuelMRQ_K1 As Decimal
    Private _VersementEpargneRetraite_F2 As Decimal
    Private _DeductRIC_F6 As Decimal
    Private _Etranger_F5 As Decimal
    Private _CotisationConventionRetraite_F3 As Decimal
    Private _MontantFTQ_Q As Decimal
    Private _PartRenumerationCFI_F4 As Decimal
    Private _MontantFondaction_Q1 As Decimal
    Private _CotisationRPA_F1 As Decimal
    Private _DeducAchatTitres_F8 As Decimal
    Private _DeductRegEloigne_F7 As Decimal
    Private _RevenuNonAssujettisEmploi_EXH As Decimal
    ''' <summary>
    ''' VolonEpargRetraite_F9 and MontantLigne9_E2 come last in the field list, in the constructor
    ''' and in ajouterEmploye alike. That is why commission passes them at the end of its base call.
    ''' </summary>
    Private _VolonEpargRetraite_F9 As Decimal
    Private _MontantLigne9_E2 As Decimal
#End Region

#Region " Accesseur "
    ''' <summary>
    ''' None of these properties validates input or raises an event. A name that was never set reads
    ''' back as Nothing.
    ''' </summary>
    Public Property Nom() As String
        Get
            Return (_Nom)
        End Get
        Set(ByVal value As String)
            _Nom = value
        End Set
    End Property

    Public Property NAS() As Decimal
        Get
            Return (_NAS)
        End Get
        Set(ByVal value As Decimal)
            _NAS = value
        End Set
    End Property

    Public Property Categorie() As Boolean
        Get
            Return (_Categorie)
        End Get
        Set(ByVal value As Boolean)
            _Categorie = value
        End Set
    End Property

    Public Property PeriodePaie_P() As Integer
        Get
            Return (_PeriodePaie_P)
        End Get
        Set(ByVal value As Integer)
            _PeriodePaie_P = value
        End Set
    End Property

    Public Property PeriodeCourante_PC() As Integer
        Get
            Return (_PeriodeCourante_PC)
        End Get
        Set(ByVal value As Integer)
            _PeriodeCourante_PC = value
        End Set
    End Property

    ''' <summary>
    ''' The reflection match uses property names, not the backing field names. Renaming a private
    ''' field is harmless, but renaming a property compiles while breaking its link to the XML
    ''' element and the sheet control.
    ''' </summary>
    Public Property SalaireRegulier_G1() As Decimal
        Get
            Return (_SalaireRegulier_G1)
        End Get
        Set(ByVal value As Decimal)
            _SalaireRegulier_G1 = value
        End Set
    End Property

    Public Property AvantagesImposables_G2() As Decimal
        Get
            Return (_AvantagesImposables_G2)
        End Get
        Set(ByVal value As Decimal)
            _AvantagesImposables_G2 = value
        End Set
    End Property

    Public Property SalaireNonadmissibleRRQ_EXS3() As Decimal
        Get
            Return (_SalaireNonadmissibleRRQ_EXS3)
        End Get
        Set(ByVal value As Decimal)
            _SalaireNonadmissibleRRQ_EXS3 = value
        End Set
    End Property

    Public Property CotisationRRQ_A5() As Decimal
        Get
            Return (_CotisationRRQ_A5)
        End Get
        Set(ByVal value As Decimal)
            _CotisationRRQ_A5 = value
        End Set
    End Property

    Public Property SalaireNonadmissibleRQAP_EXS4() As Decimal
        Get
            Return (_SalaireNonadmissibleRQAP_EXS4)
        End Get
        Set(ByVal value As Decimal)
            _SalaireNonadmissibleRQAP_EXS4 = value
        End Set
    End Property

    Public Property CotisationRQAP_A6() As Decimal
        Get
            Return (_CotisationRQAP_A6)
        End Get
        Set(ByVal value As Decimal)
            _CotisationRQAP_A6 = value
        End Set
    End Property

    Public Property DeductionEmploi_H() As Decimal
        Get
            Return (_DeductionEmploi_H)
        End Get
        Set(ByVal value As Decimal)
            _DeductionEmploi_H = value
        End Set
    End Property

    Public Property Gratification_B() As Decimal
        Get
            Return (_Gratification_B)
        End Get
        Set(ByVal value As Decimal)
            _Gratification_B = value
        End Set
    End Property

    Public Property GratificationCumulatif_Bc() As Decimal
        Get
            Return (_GratificationCumulatif_Bc)
        End Get
        Set(ByVal value As Decimal)
            _GratificationCumulatif_Bc = value
        End Set
    End Property

    Public Property MontantLigne7_E() As Decimal
        Get
            Return (_MontantLigne7_E)
        End Get
        Set(ByVal value As Decimal)
            _MontantLigne7_E = value
        End Set
    End Property

    Public Property DeductionLigne16_J() As Decimal
        Get
            Return (_DeductionLigne16_J)
        End Get
        Set(ByVal value As Decimal)
            _DeductionLigne16_J = value
        End Set
    End Property

    Public Property DeductionLigne11_L() As Decimal
        Get
            Return (_DeductionLigne11_L)
        End Get
        Set(ByVal value As Decimal)
            _DeductionLigne11_L = value
        End Set
    End Property

    Public Property DeductionLigne19_J3() As Decimal
        Get
            Return (_DeductionLigne19_J3)
        End Get
        Set(ByVal value As Decimal)
            _DeductionLigne19_J3 = value
        End Set
    End Property

    Public Property DeductionAnnuelleMRQ_J1() As Decimal
        Get
            Return (_DeductionAnnuelleMRQ_J1)
        End Get
        Set(ByVal value As Decimal)
            _DeductionAnnuelleMRQ_J1 = value
        End Set
    End Property

    Public Property CreditAnnuelMRQ_K1() As Decimal
        Get
            Return (_CreditAnnuelMRQ_K1)
        End Get
        Set(ByVal value As Decimal)
            _CreditAnnuelMRQ_K1 = value
        End Set
    End Property

    Public Property VersementEpargneRetraite_F2() As Decimal
        Get
            Return (_VersementEpargneRetraite_F2)
        End Get
        Set(ByVal value As Decimal)
            _VersementEpargneRetraite_F2 = value
        End Set
    End Property

    Public Property DeductRIC_F6() As Decimal
        Get
            Return (_DeductRIC_F6)
        End Get
        Set(ByVal value As Decimal)
            _DeductRIC_F6 = value
        End Set
    End Property

    Public Property Etranger_F5() As Decimal
        Get
            Return (_Etranger_F5)
        End Get
        Set(ByVal value As Decimal)
            _Etranger_F5 = value
        End Set
    End Property

    Public Property CotisationConventionRetraite_F3() As Decimal
        Get
            Return (_CotisationConventionRetraite_F3)
        End Get
        Set(ByVal value As Decimal)
            _CotisationConventionRetraite_F3 = value
        End Set
    End Property

    Public Property MontantFTQ_Q() As Decimal
        Get
            Return (_MontantFTQ_Q)
        End Get
        Set(ByVal value As Decimal)
            _MontantFTQ_Q = value
        End Set
    End Property

    Public Property PartRenumerationCFI_F4() As Decimal
        Get
            Return (_PartRenumerationCFI_F4)
        End Get
        Set(ByVal value As Decimal)
            _PartRenumerationCFI_F4 = value
        End Set
    End Property

    Public Property MontantFondaction_Q1() As Decimal
        Get
            Return (_MontantFondaction_Q1)
        End Get
        Set(ByVal value As Decimal)
            _MontantFondaction_Q1 = value
        End Set
    End Property

    Public Property CotisationRPA_F1() As Decimal
        Get
            Return (_CotisationRPA_F1)
        End Get
        Set(ByVal value As Decimal)
            _CotisationRPA_F1 = value
        End Set
    End Property

    Public Property DeducAchatTitres_F8() As Decimal
        Get
            Return (_DeducAchatTitres_F8)
        End Get
        Set(ByVal value As Decimal)
            _DeducAchatTitres_F8 = value
        End Set
    End Property

    Public Property DeductRegEloigne_F7() As Decimal
        Get
            Return (_DeductRegEloigne_F7)
        End Get
        Set(ByVal value As Decimal)
            _DeductRegEloigne_F7 = value
        End Set
    End Property

    Public Property RevenuNonAssujettisEmploi_EXH() As Decimal
        Get
            Return (_RevenuNonAssujettisEmploi_EXH)
        End Get
        Set(ByVal value As Decimal)
            _RevenuNonAssujettisEmploi_EXH = value
        End Set
    End Property

    Public Property VolonEpargRetraite_F9() As Decimal
        Get
            Return (_VolonEpargRetraite_F9)
        End Get
        Set(ByVal value As Decimal)
            _VolonEpargRetraite_F9 = value
        End Set
    End Property

    Public Property MontantLigne9_E2() As Decimal
        Get
            Return (_MontantLigne9_E2)
        End Get
        Set(ByVal value As Decimal)
            _MontantLigne9_E2 = value
        End Set
    End Property
#End Region

#Region " Constructeurs "
    ''' <summary>
    ''' Leaves every field at its default; the derived class sets Categorie.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The argument order is the one regulier and commission pass to MyBase.New.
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
                   ByVal varVolonEpargRetraite_F9 As Decimal, _
                   ByVal varMontantLigne9_E2 As Decimal)
        ' Each parameter goes to the field of the same name less the var prefix, in declaration
        ' order. All 33 fields receive a value, so none keeps its default.
        _Nom = varNom
        _NAS = varNAS
        _Categorie = varCategorie
        _PeriodePaie_P = varPeriodePaie_P
        _PeriodeCourante_PC = varPeriodeCourante_PC
        _SalaireRegulier_G1 = varSalaireRegulier_G1
        _AvantagesImposables_G2 = varAvantagesImposables_G2
        _SalaireNonadmissibleRRQ_EXS3 = varSalaireNonadmissibleRRQ_EXS3
        _CotisationRRQ_A5 = varCotisationRRQ_A5
        _SalaireNonadmissibleRQAP_EXS4 = varSalaireNonadmissibleRQAP_EXS4
        _CotisationRQAP_A6 = varCotisationRQAP_A6
        _DeductionEmploi_H = varDeductionEmploi_H
        _Gratification_B = varGratification_B
        _GratificationCumulatif_Bc = varGratificationCumulatif_Bc
        _MontantLigne7_E = varMontantLigne7_E
        _DeductionLigne16_J = varDeductionLigne16_J
        _DeductionLigne11_L = varDeductionLigne11_L
        _DeductionLigne19_J3 = varDeductionLigne19_J3
        _DeductionAnnuelleMRQ_J1 = varDeductionAnnuelleMRQ_J1
        _CreditAnnuelMRQ_K1 = varCreditAnnuelMRQ_K1
        _VersementEpargneRetraite_F2 = varVersementEpargneRetraite_F2
        _DeductRIC_F6 = varDeductRIC_F6
        _Etranger_F5 = varEtranger_F5
        _CotisationConventionRetraite_F3 = varCotisationConventionRetraite_F3
        _MontantFTQ_Q = varMontantFTQ_Q
        _PartRenumerationCFI_F4 = varPartRenumerationCFI_F4
        _MontantFondaction_Q1 = varMontantFondaction_Q1
        _CotisationRPA_F1 = varCotisationRPA_F1
        _DeducAchatTitres_F8 = varDeducAchatTitres_F8
        _DeductRegEloigne_F7 = varDeductRegEloigne_F7
        _RevenuNonAssujettisEmploi_EXH = varRevenuNonAssujettisEmploi_EXH
        _VolonEpargRetraite_F9 = varVolonEpargRetraite_F9
        _MontantLigne9_E2 = varMontantLigne9_E2
    End Sub
#End Region

#Region "** Méthodes public **"

    ''' <summary>
    ''' Writes the EMPLOYE record through outilXML; True when the name is in the file afterwards.
    ''' </summary>
    Public Function ajouterEmploye() As Boolean
        ' Passes all 33 fields to outilXML in constructor order, reading the fields rather than
        ' the properties. Its Boolean result is returned unchanged, and
        ' commission.ajouterCommission tests that result before writing its own elements.
        Return outilXML.ajouterEmploye(_Nom, _NAS, _Categorie, _PeriodePaie_P, _PeriodeCourante_PC, _SalaireRegulier_G1, _AvantagesImposables_G2, _SalaireNonadmissibleRRQ_EXS3, _CotisationRRQ_A5, _SalaireNonadmissibleRQAP_EXS4, _CotisationRQAP_A6, _DeductionEmploi_H, _Gratification_B, _GratificationCumulatif_Bc, _MontantLigne7_E, _DeductionLigne16_J, _DeductionLigne11_L, _DeductionLigne19_J3, _DeductionAnnuelleMRQ_J1, _CreditAnnuelMRQ_K1, _VersementEpargneRetraite_F2, _DeductRIC_F6, _Etranger_F5, _CotisationConventionRetraite_F3, _MontantFTQ_Q, _PartRenumerationCFI_F4, _MontantFondaction_Q1, _CotisationRPA_F1, _DeducAchatTitres_F8, _DeductRegEloigne_F7, _RevenuNonAssujettisEmploi_EXH, _VolonEpargRetraite_F9, _MontantLigne9_E2)
    End Function

    ''' <summary>
    ''' The lists show the name.
    ''' </summary>
    Public Overrides Function ToString() As String
        ' Returns Nothing when Nom was never set. Two employees with the same name look identical
        ' wherever this text is shown, since nothing else is appended.
        Return _Nom
    End Function

    ''' <summary>
    ''' Sorts employees by name.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        ' Uses String.Compare, which is culture-sensitive and case-sensitive under the current
        ' culture; a Nothing name sorts before any other. obj must be an employe, or CType throws
        ' InvalidCastException. A Nothing obj casts to Nothing, and reading its Nom then throws
        ' NullReferenceException. Equal names compare as 0, so an unstable sort such as Array.Sort
        ' may leave those employees in either order.
        Return String.Compare(_Nom, CType(obj, employe).Nom)
    End Function

#End Region

End Class
