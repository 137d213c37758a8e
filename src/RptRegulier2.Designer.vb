<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RptRegulier2
    Inherits FormeImprimable

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RptRegulier2))
        Me.lbl_pagination = New System.Windows.Forms.Label
        Me.gb_RenseiForm = New System.Windows.Forms.GroupBox
        Me.lblRep_MontantLigne9_E2 = New System.Windows.Forms.Label
        Me.lbl_aucunMontant = New System.Windows.Forms.Label
        Me.lbl_ou4 = New System.Windows.Forms.Label
        Me.lbl_ligne9 = New System.Windows.Forms.Label
        Me.lbl_apres1 = New System.Windows.Forms.Label
        Me.lbl_avant1 = New System.Windows.Forms.Label
        Me.lblRep_DeductionLigne19_J3 = New System.Windows.Forms.Label
        Me.lblRep_NombrePeriode_PRJ = New System.Windows.Forms.Label
        Me.lblRep_DeductionLigne16_J = New System.Windows.Forms.Label
        Me.lblRep_DeductionLigne11_L = New System.Windows.Forms.Label
        Me.lblRep_MontantLigne7_E = New System.Windows.Forms.Label
        Me.lbl_creditLigne19 = New System.Windows.Forms.Label
        Me.lbl_paieVenir = New System.Windows.Forms.Label
        Me.lbl_formFin2 = New System.Windows.Forms.Label
        Me.lbl_formDebut2 = New System.Windows.Forms.Label
        Me.lbl_ligne19 = New System.Windows.Forms.Label
        Me.lbl_formFin1 = New System.Windows.Forms.Label
        Me.lbl_formDebut1 = New System.Windows.Forms.Label
        Me.lbl_ou3 = New System.Windows.Forms.Label
        Me.lbl_ou2 = New System.Windows.Forms.Label
        Me.lbl_montBase = New System.Windows.Forms.Label
        Me.lbl_ligne11 = New System.Windows.Forms.Label
        Me.lbl_montInscrit = New System.Windows.Forms.Label
        Me.lbl_ligne10 = New System.Windows.Forms.Label
        Me.gb_credit = New System.Windows.Forms.GroupBox
        Me.lbl_apres2 = New System.Windows.Forms.Label
        Me.lbl_avant2 = New System.Windows.Forms.Label
        Me.lblRep_DeductionAuthoriseeApresDebutAnnee_J2 = New System.Windows.Forms.Label
        Me.lblRep_CreditAuthoriseApresDebutAnnee_K2 = New System.Windows.Forms.Label
        Me.lblRep_NombrePeriodeAvantFinAnnee_PRJ1K1 = New System.Windows.Forms.Label
        Me.lblRep_DeductionAnnuelleMRQ_J1 = New System.Windows.Forms.Label
        Me.lblRep_CreditAnnuelMRQ_K1 = New System.Windows.Forms.Label
        Me.lbl_deducAnnuel2 = New System.Windows.Forms.Label
        Me.lbl_creditAnnuel2 = New System.Windows.Forms.Label
        Me.lbl_nbPeriodePaie = New System.Windows.Forms.Label
        Me.lbl_deducAnnuel = New System.Windows.Forms.Label
        Me.lbl_creditFin2 = New System.Windows.Forms.Label
        Me.lbl_creditDebut2 = New System.Windows.Forms.Label
        Me.lbl_creditAnnuel = New System.Windows.Forms.Label
        Me.lbl_creditFin1 = New System.Windows.Forms.Label
        Me.lbl_creditDebut1 = New System.Windows.Forms.Label
        Me.gb_gratif = New System.Windows.Forms.GroupBox
        Me.lblRep_DeductionEmploiRetenu_H1 = New System.Windows.Forms.Label
        Me.lblRep_SommesRetenus_GF1 = New System.Windows.Forms.Label
        Me.lblRep_RevenuBrut_GG1 = New System.Windows.Forms.Label
        Me.lblRep_SommesPeriode_GF1r = New System.Windows.Forms.Label
        Me.lblRep_SommesRetenues_F1r = New System.Windows.Forms.Label
        Me.lblRep_SalaireDebutAnnee_GB1 = New System.Windows.Forms.Label
        Me.lblRep_SalaireParPaie_GB2 = New System.Windows.Forms.Label
        Me.lbl_gratifDeducEmplo = New System.Windows.Forms.Label
        Me.lbl_revBrutRetro = New System.Windows.Forms.Label
        Me.lbl_gratifRevBrut = New System.Windows.Forms.Label
        Me.lbl_gratifDebutAnnee2 = New System.Windows.Forms.Label
        Me.lbl_gratifPerPaie2 = New System.Windows.Forms.Label
        Me.lbl_gratifDebutAnnee = New System.Windows.Forms.Label
        Me.lbl_gratifPaiement = New System.Windows.Forms.Label
        Me.lbl_gratifPerPaie = New System.Windows.Forms.Label
        Me.lbl_deducGratif = New System.Windows.Forms.Label
        Me.Line15 = New WinRAS.Line
        Me.Line14 = New WinRAS.Line
        Me.Line13 = New WinRAS.Line
        Me.Line11 = New WinRAS.Line
        Me.Line10 = New WinRAS.Line
        Me.Line9 = New WinRAS.Line
        Me.Line8 = New WinRAS.Line
        Me.Line7 = New WinRAS.Line
        Me.Line6 = New WinRAS.Line
        Me.Line5 = New WinRAS.Line
        Me.Line16 = New WinRAS.Line
        Me.Line4 = New WinRAS.Line
        Me.Line3 = New WinRAS.Line
        Me.Line2 = New WinRAS.Line
        Me.Line1 = New WinRAS.Line
        Me.Line12 = New WinRAS.Line
        Me.gb_RenseiForm.SuspendLayout()
        Me.gb_credit.SuspendLayout()
        Me.gb_gratif.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_pagination
        '
        resources.ApplyResources(Me.lbl_pagination, "lbl_pagination")
        Me.lbl_pagination.Name = "lbl_pagination"
        '
        'gb_RenseiForm
        '
        Me.gb_RenseiForm.Controls.Add(Me.lblRep_MontantLigne9_E2)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_aucunMontant)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ou4)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ligne9)
        Me.gb_RenseiForm.Controls.Add(Me.Line16)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_apres1)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_avant1)
        Me.gb_RenseiForm.Controls.Add(Me.Line4)
        Me.gb_RenseiForm.Controls.Add(Me.Line3)
        Me.gb_RenseiForm.Controls.Add(Me.Line2)
        Me.gb_RenseiForm.Controls.Add(Me.Line1)
        Me.gb_RenseiForm.Controls.Add(Me.Line12)
        Me.gb_RenseiForm.Controls.Add(Me.lblRep_DeductionLigne19_J3)
        Me.gb_RenseiForm.Controls.Add(Me.lblRep_NombrePeriode_PRJ)
        Me.gb_RenseiForm.Controls.Add(Me.lblRep_DeductionLigne16_J)
        Me.gb_RenseiForm.Controls.Add(Me.lblRep_DeductionLigne11_L)
        Me.gb_RenseiForm.Controls.Add(Me.lblRep_MontantLigne7_E)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_creditLigne19)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_paieVenir)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_formFin2)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_formDebut2)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ligne19)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_formFin1)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_formDebut1)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ou3)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ou2)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_montBase)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ligne11)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_montInscrit)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ligne10)
        resources.ApplyResources(Me.gb_RenseiForm, "gb_RenseiForm")
        Me.gb_RenseiForm.Name = "gb_RenseiForm"
        Me.gb_RenseiForm.TabStop = False
        '
        'lblRep_MontantLigne9_E2
        '
        resources.ApplyResources(Me.lblRep_MontantLigne9_E2, "lblRep_MontantLigne9_E2")
        Me.lblRep_MontantLigne9_E2.Name = "lblRep_MontantLigne9_E2"
        '
        'lbl_aucunMontant
        '
        resources.ApplyResources(Me.lbl_aucunMontant, "lbl_aucunMontant")
        Me.lbl_aucunMontant.Name = "lbl_aucunMontant"
        '
        'lbl_ou4
        '
        resources.ApplyResources(Me.lbl_ou4, "lbl_ou4")
        Me.lbl_ou4.Name = "lbl_ou4"
        '
        'lbl_ligne9
        '
        resources.ApplyResources(Me.lbl_ligne9, "lbl_ligne9")
        Me.lbl_ligne9.Name = "lbl_ligne9"
        '
        'lbl_apres1
        '
        resources.ApplyResources(Me.lbl_apres1, "lbl_apres1")
        Me.lbl_apres1.Name = "lbl_apres1"
        '
        'lbl_avant1
        '
        resources.ApplyResources(Me.lbl_avant1, "lbl_avant1")
        Me.lbl_avant1.Name = "lbl_avant1"
        '
        'lblRep_DeductionLigne19_J3
        '
        resources.ApplyResources(Me.lblRep_DeductionLigne19_J3, "lblRep_DeductionLigne19_J3")
        Me.lblRep_DeductionLigne19_J3.Name = "lblRep_DeductionLigne19_J3"
        '
        'lblRep_NombrePeriode_PRJ
        '
        resources.ApplyResources(Me.lblRep_NombrePeriode_PRJ, "lblRep_NombrePeriode_PRJ")
        Me.lblRep_NombrePeriode_PRJ.Name = "lblRep_NombrePeriode_PRJ"
        '
        'lblRep_DeductionLigne16_J
        '
        resources.ApplyResources(Me.lblRep_DeductionLigne16_J, "lblRep_DeductionLigne16_J")
        Me.lblRep_DeductionLigne16_J.Name = "lblRep_DeductionLigne16_J"
        '
        'lblRep_DeductionLigne11_L
        '
        resources.ApplyResources(Me.lblRep_DeductionLigne11_L, "lblRep_DeductionLigne11_L")
        Me.lblRep_DeductionLigne11_L.Name = "lblRep_DeductionLigne11_L"
        '
        'lblRep_MontantLigne7_E
        '
        resources.ApplyResources(Me.lblRep_MontantLigne7_E, "lblRep_MontantLigne7_E")
        Me.lblRep_MontantLigne7_E.Name = "lblRep_MontantLigne7_E"
        '
        'lbl_creditLigne19
        '
        resources.ApplyResources(Me.lbl_creditLigne19, "lbl_creditLigne19")
        Me.lbl_creditLigne19.Name = "lbl_creditLigne19"
        '
        'lbl_paieVenir
        '
        resources.ApplyResources(Me.lbl_paieVenir, "lbl_paieVenir")
        Me.lbl_paieVenir.Name = "lbl_paieVenir"
        '
        'lbl_formFin2
        '
        resources.ApplyResources(Me.lbl_formFin2, "lbl_formFin2")
        Me.lbl_formFin2.Name = "lbl_formFin2"
        '
        'lbl_formDebut2
        '
        resources.ApplyResources(Me.lbl_formDebut2, "lbl_formDebut2")
        Me.lbl_formDebut2.Name = "lbl_formDebut2"
        '
        'lbl_ligne19
        '
        resources.ApplyResources(Me.lbl_ligne19, "lbl_ligne19")
        Me.lbl_ligne19.Name = "lbl_ligne19"
        '
        'lbl_formFin1
        '
        resources.ApplyResources(Me.lbl_formFin1, "lbl_formFin1")
        Me.lbl_formFin1.Name = "lbl_formFin1"
        '
        'lbl_formDebut1
        '
        resources.ApplyResources(Me.lbl_formDebut1, "lbl_formDebut1")
        Me.lbl_formDebut1.Name = "lbl_formDebut1"
        '
        'lbl_ou3
        '
        resources.ApplyResources(Me.lbl_ou3, "lbl_ou3")
        Me.lbl_ou3.Name = "lbl_ou3"
        '
        'lbl_ou2
        '
        resources.ApplyResources(Me.lbl_ou2, "lbl_ou2")
        Me.lbl_ou2.Name = "lbl_ou2"
        '
        'lbl_montBase
        '
        resources.ApplyResources(Me.lbl_montBase, "lbl_montBase")
        Me.lbl_montBase.Name = "lbl_montBase"
        '
        'lbl_ligne11
        '
        resources.ApplyResources(Me.lbl_ligne11, "lbl_ligne11")
        Me.lbl_ligne11.Name = "lbl_ligne11"
        '
        'lbl_montInscrit
        '
        resources.ApplyResources(Me.lbl_montInscrit, "lbl_montInscrit")
        Me.lbl_montInscrit.Name = "lbl_montInscrit"
        '
        'lbl_ligne10
        '
        resources.ApplyResources(Me.lbl_ligne10, "lbl_ligne10")
        Me.lbl_ligne10.Name = "lbl_ligne10"
        '
        'gb_credit
        '
        Me.gb_credit.Controls.Add(Me.lbl_apres2)
        Me.gb_credit.Controls.Add(Me.lbl_avant2)
        Me.gb_credit.Controls.Add(Me.Line8)
        Me.gb_credit.Controls.Add(Me.Line7)
        Me.gb_credit.Controls.Add(Me.Line6)
        Me.gb_credit.Controls.Add(Me.Line5)
        Me.gb_credit.Controls.Add(Me.lblRep_DeductionAuthoriseeApresDebutAnnee_J2)
        Me.gb_credit.Controls.Add(Me.lblRep_CreditAuthoriseApresDebutAnnee_K2)
        Me.gb_credit.Controls.Add(Me.lblRep_NombrePeriodeAvantFinAnnee_PRJ1K1)
        Me.gb_credit.Controls.Add(Me.lblRep_DeductionAnnuelleMRQ_J1)
        Me.gb_credit.Controls.Add(Me.lblRep_CreditAnnuelMRQ_K1)
        Me.gb_credit.Controls.Add(Me.lbl_deducAnnuel2)
        Me.gb_credit.Controls.Add(Me.lbl_creditAnnuel2)
        Me.gb_credit.Controls.Add(Me.lbl_nbPeriodePaie)
        Me.gb_credit.Controls.Add(Me.lbl_deducAnnuel)
        Me.gb_credit.Controls.Add(Me.lbl_creditFin2)
        Me.gb_credit.Controls.Add(Me.lbl_creditDebut2)
        Me.gb_credit.Controls.Add(Me.lbl_creditAnnuel)
        Me.gb_credit.Controls.Add(Me.lbl_creditFin1)
        Me.gb_credit.Controls.Add(Me.lbl_creditDebut1)
        resources.ApplyResources(Me.gb_credit, "gb_credit")
        Me.gb_credit.Name = "gb_credit"
        Me.gb_credit.TabStop = False
        '
        'lbl_apres2
        '
        resources.ApplyResources(Me.lbl_apres2, "lbl_apres2")
        Me.lbl_apres2.Name = "lbl_apres2"
        '
        'lbl_avant2
        '
        resources.ApplyResources(Me.lbl_avant2, "lbl_avant2")
        Me.lbl_avant2.Name = "lbl_avant2"
        '
        'lblRep_DeductionAuthoriseeApresDebutAnnee_J2
        '
        resources.ApplyResources(Me.lblRep_DeductionAuthoriseeApresDebutAnnee_J2, "lblRep_DeductionAuthoriseeApresDebutAnnee_J2")
        Me.lblRep_DeductionAuthoriseeApresDebutAnnee_J2.Name = "lblRep_DeductionAuthoriseeApresDebutAnnee_J2"
        '
        'lblRep_CreditAuthoriseApresDebutAnnee_K2
        '
        resources.ApplyResources(Me.lblRep_CreditAuthoriseApresDebutAnnee_K2, "lblRep_CreditAuthoriseApresDebutAnnee_K2")
        Me.lblRep_CreditAuthoriseApresDebutAnnee_K2.Name = "lblRep_CreditAuthoriseApresDebutAnnee_K2"
        '
        'lblRep_NombrePeriodeAvantFinAnnee_PRJ1K1
        '
        resources.ApplyResources(Me.lblRep_NombrePeriodeAvantFinAnnee_PRJ1K1, "lblRep_NombrePeriodeAvantFinAnnee_PRJ1K1")
        Me.lblRep_NombrePeriodeAvantFinAnnee_PRJ1K1.Name = "lblRep_NombrePeriodeAvantFinAnnee_PRJ1K1"
        '
        'lblRep_DeductionAnnuelleMRQ_J1
        '
        resources.ApplyResources(Me.lblRep_DeductionAnnuelleMRQ_J1, "lblRep_DeductionAnnuelleMRQ_J1")
        Me.lblRep_DeductionAnnuelleMRQ_J1.Name = "lblRep_DeductionAnnuelleMRQ_J1"
        '
        'lblRep_CreditAnnuelMRQ_K1
        '
        resources.ApplyResources(Me.lblRep_CreditAnnuelMRQ_K1, "lblRep_CreditAnnuelMRQ_K1")
        Me.lblRep_CreditAnnuelMRQ_K1.Name = "lblRep_CreditAnnuelMRQ_K1"
        '
        'lbl_deducAnnuel2
        '
        resources.ApplyResources(Me.lbl_deducAnnuel2, "lbl_deducAnnuel2")
        Me.lbl_deducAnnuel2.Name = "lbl_deducAnnuel2"
        '
        'lbl_creditAnnuel2
        '
        resources.ApplyResources(Me.lbl_creditAnnuel2, "lbl_creditAnnuel2")
        Me.lbl_creditAnnuel2.Name = "lbl_creditAnnuel2"
        '
        'lbl_nbPeriodePaie
        '
        resources.ApplyResources(Me.lbl_nbPeriodePaie, "lbl_nbPeriodePaie")
        Me.lbl_nbPeriodePaie.Name = "lbl_nbPeriodePaie"
        '
        'lbl_deducAnnuel
        '
        resources.ApplyResources(Me.lbl_deducAnnuel, "lbl_deducAnnuel")
        Me.lbl_deducAnnuel.Name = "lbl_deducAnnuel"
        '
        'lbl_creditFin2
        '
        resources.ApplyResources(Me.lbl_creditFin2, "lbl_creditFin2")
        Me.lbl_creditFin2.Name = "lbl_creditFin2"
        '
        'lbl_creditDebut2
        '
        resources.ApplyResources(Me.lbl_creditDebut2, "lbl_creditDebut2")
        Me.lbl_creditDebut2.Name = "lbl_creditDebut2"
        '
        'lbl_creditAnnuel
        '
        resources.ApplyResources(Me.lbl_creditAnnuel, "lbl_creditAnnuel")
        Me.lbl_creditAnnuel.Name = "lbl_creditAnnuel"
        '
        'lbl_creditFin1
        '
        resources.ApplyResources(Me.lbl_creditFin1, "lbl_creditFin1")
        Me.lbl_creditFin1.Name = "lbl_creditFin1"
        '
        'lbl_creditDebut1
        '
        resources.ApplyResources(Me.lbl_creditDebut1, "lbl_creditDebut1")
        Me.lbl_creditDebut1.Name = "lbl_creditDebut1"
        '
        'gb_gratif
        '
        Me.gb_gratif.Controls.Add(Me.Line15)
        Me.gb_gratif.Controls.Add(Me.Line14)
        Me.gb_gratif.Controls.Add(Me.Line13)
        Me.gb_gratif.Controls.Add(Me.Line11)
        Me.gb_gratif.Controls.Add(Me.Line10)
        Me.gb_gratif.Controls.Add(Me.Line9)
        Me.gb_gratif.Controls.Add(Me.lblRep_DeductionEmploiRetenu_H1)
        Me.gb_gratif.Controls.Add(Me.lblRep_SommesRetenus_GF1)
        Me.gb_gratif.Controls.Add(Me.lblRep_RevenuBrut_GG1)
        Me.gb_gratif.Controls.Add(Me.lblRep_SommesPeriode_GF1r)
        Me.gb_gratif.Controls.Add(Me.lblRep_SommesRetenues_F1r)
        Me.gb_gratif.Controls.Add(Me.lblRep_SalaireDebutAnnee_GB1)
        Me.gb_gratif.Controls.Add(Me.lblRep_SalaireParPaie_GB2)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifDeducEmplo)
        Me.gb_gratif.Controls.Add(Me.lbl_revBrutRetro)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifRevBrut)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifDebutAnnee2)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifPerPaie2)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifDebutAnnee)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifPaiement)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifPerPaie)
        Me.gb_gratif.Controls.Add(Me.lbl_deducGratif)
        resources.ApplyResources(Me.gb_gratif, "gb_gratif")
        Me.gb_gratif.Name = "gb_gratif"
        Me.gb_gratif.TabStop = False
        '
        'lblRep_DeductionEmploiRetenu_H1
        '
        resources.ApplyResources(Me.lblRep_DeductionEmploiRetenu_H1, "lblRep_DeductionEmploiRetenu_H1")
        Me.lblRep_DeductionEmploiRetenu_H1.Name = "lblRep_DeductionEmploiRetenu_H1"
        '
        'lblRep_SommesRetenus_GF1
        '
        resources.ApplyResources(Me.lblRep_SommesRetenus_GF1, "lblRep_SommesRetenus_GF1")
        Me.lblRep_SommesRetenus_GF1.Name = "lblRep_SommesRetenus_GF1"
        '
        'lblRep_RevenuBrut_GG1
        '
        resources.ApplyResources(Me.lblRep_RevenuBrut_GG1, "lblRep_RevenuBrut_GG1")
        Me.lblRep_RevenuBrut_GG1.Name = "lblRep_RevenuBrut_GG1"
        '
        'lblRep_SommesPeriode_GF1r
        '
        resources.ApplyResources(Me.lblRep_SommesPeriode_GF1r, "lblRep_SommesPeriode_GF1r")
        Me.lblRep_SommesPeriode_GF1r.Name = "lblRep_SommesPeriode_GF1r"
        '
        'lblRep_SommesRetenues_F1r
        '
        resources.ApplyResources(Me.lblRep_SommesRetenues_F1r, "lblRep_SommesRetenues_F1r")
        Me.lblRep_SommesRetenues_F1r.Name = "lblRep_SommesRetenues_F1r"
        '
        'lblRep_SalaireDebutAnnee_GB1
        '
        resources.ApplyResources(Me.lblRep_SalaireDebutAnnee_GB1, "lblRep_SalaireDebutAnnee_GB1")
        Me.lblRep_SalaireDebutAnnee_GB1.Name = "lblRep_SalaireDebutAnnee_GB1"
        '
        'lblRep_SalaireParPaie_GB2
        '
        resources.ApplyResources(Me.lblRep_SalaireParPaie_GB2, "lblRep_SalaireParPaie_GB2")
        Me.lblRep_SalaireParPaie_GB2.Name = "lblRep_SalaireParPaie_GB2"
        '
        'lbl_gratifDeducEmplo
        '
        resources.ApplyResources(Me.lbl_gratifDeducEmplo, "lbl_gratifDeducEmplo")
        Me.lbl_gratifDeducEmplo.Name = "lbl_gratifDeducEmplo"
        '
        'lbl_revBrutRetro
        '
        resources.ApplyResources(Me.lbl_revBrutRetro, "lbl_revBrutRetro")
        Me.lbl_revBrutRetro.Name = "lbl_revBrutRetro"
        '
        'lbl_gratifRevBrut
        '
        resources.ApplyResources(Me.lbl_gratifRevBrut, "lbl_gratifRevBrut")
        Me.lbl_gratifRevBrut.Name = "lbl_gratifRevBrut"
        '
        'lbl_gratifDebutAnnee2
        '
        resources.ApplyResources(Me.lbl_gratifDebutAnnee2, "lbl_gratifDebutAnnee2")
        Me.lbl_gratifDebutAnnee2.Name = "lbl_gratifDebutAnnee2"
        '
        'lbl_gratifPerPaie2
        '
        resources.ApplyResources(Me.lbl_gratifPerPaie2, "lbl_gratifPerPaie2")
        Me.lbl_gratifPerPaie2.Name = "lbl_gratifPerPaie2"
        '
        'lbl_gratifDebutAnnee
        '
        resources.ApplyResources(Me.lbl_gratifDebutAnnee, "lbl_gratifDebutAnnee")
        Me.lbl_gratifDebutAnnee.Name = "lbl_gratifDebutAnnee"
        '
        'lbl_gratifPaiement
        '
        resources.ApplyResources(Me.lbl_gratifPaiement, "lbl_gratifPaiement")
        Me.lbl_gratifPaiement.Name = "lbl_gratifPaiement"
        '
        'lbl_gratifPerPaie
        '
        resources.ApplyResources(Me.lbl_gratifPerPaie, "lbl_gratifPerPaie")
        Me.lbl_gratifPerPaie.Name = "lbl_gratifPerPaie"
        '
        'lbl_deducGratif
        '
        resources.ApplyResources(Me.lbl_deducGratif, "lbl_deducGratif")
        Me.lbl_deducGratif.Name = "lbl_deducGratif"
        '
        'Line15
        '
        Me.Line15.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line15.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line15, "Line15")
        Me.Line15.Name = "Line15"
        Me.Line15.TabStop = False
        '
        'Line14
        '
        Me.Line14.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line14.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line14, "Line14")
        Me.Line14.Name = "Line14"
        Me.Line14.TabStop = False
        '
        'Line13
        '
        Me.Line13.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line13.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line13, "Line13")
        Me.Line13.Name = "Line13"
        Me.Line13.TabStop = False
        '
        'Line11
        '
        Me.Line11.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line11.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line11, "Line11")
        Me.Line11.Name = "Line11"
        Me.Line11.TabStop = False
        '
        'Line10
        '
        Me.Line10.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line10.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line10, "Line10")
        Me.Line10.Name = "Line10"
        Me.Line10.TabStop = False
        '
        'Line9
        '
        Me.Line9.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line9.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line9, "Line9")
        Me.Line9.Name = "Line9"
        Me.Line9.TabStop = False
        '
        'Line8
        '
        Me.Line8.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line8.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line8, "Line8")
        Me.Line8.Name = "Line8"
        Me.Line8.TabStop = False
        '
        'Line7
        '
        Me.Line7.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line7.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line7, "Line7")
        Me.Line7.Name = "Line7"
        Me.Line7.TabStop = False
        '
        'Line6
        '
        Me.Line6.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line6.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line6, "Line6")
        Me.Line6.Name = "Line6"
        Me.Line6.TabStop = False
        '
        'Line5
        '
        Me.Line5.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line5.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line5, "Line5")
        Me.Line5.Name = "Line5"
        Me.Line5.TabStop = False
        '
        'Line16
        '
        Me.Line16.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line16.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line16, "Line16")
        Me.Line16.Name = "Line16"
        Me.Line16.TabStop = False
        '
        'Line4
        '
        Me.Line4.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line4.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line4, "Line4")
        Me.Line4.Name = "Line4"
        Me.Line4.TabStop = False
        '
        'Line3
        '
        Me.Line3.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line3.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line3, "Line3")
        Me.Line3.Name = "Line3"
        Me.Line3.TabStop = False
        '
        'Line2
        '
        Me.Line2.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line2.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line2, "Line2")
        Me.Line2.Name = "Line2"
        Me.Line2.TabStop = False
        '
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line1.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line1, "Line1")
        Me.Line1.Name = "Line1"
        Me.Line1.TabStop = False
        '
        'Line12
        '
        Me.Line12.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line12.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line12, "Line12")
        Me.Line12.Name = "Line12"
        Me.Line12.TabStop = False
        '
        'RptRegulier2
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.gb_gratif)
        Me.Controls.Add(Me.gb_credit)
        Me.Controls.Add(Me.gb_RenseiForm)
        Me.Controls.Add(Me.lbl_pagination)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RptRegulier2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.gb_RenseiForm.ResumeLayout(False)
        Me.gb_RenseiForm.PerformLayout()
        Me.gb_credit.ResumeLayout(False)
        Me.gb_credit.PerformLayout()
        Me.gb_gratif.ResumeLayout(False)
        Me.gb_gratif.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_pagination As System.Windows.Forms.Label
    Friend WithEvents gb_RenseiForm As System.Windows.Forms.GroupBox
    Friend WithEvents lblRep_DeductionLigne16_J As System.Windows.Forms.Label
    Friend WithEvents lblRep_DeductionLigne11_L As System.Windows.Forms.Label
    Friend WithEvents lblRep_MontantLigne7_E As System.Windows.Forms.Label
    Friend WithEvents lbl_creditLigne19 As System.Windows.Forms.Label
    Friend WithEvents lbl_paieVenir As System.Windows.Forms.Label
    Friend WithEvents lbl_formFin2 As System.Windows.Forms.Label
    Friend WithEvents lbl_apres1 As System.Windows.Forms.Label
    Friend WithEvents lbl_formDebut2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ligne19 As System.Windows.Forms.Label
    Friend WithEvents lbl_formFin1 As System.Windows.Forms.Label
    Friend WithEvents lbl_avant1 As System.Windows.Forms.Label
    Friend WithEvents lbl_formDebut1 As System.Windows.Forms.Label
    Friend WithEvents lbl_ou3 As System.Windows.Forms.Label
    Friend WithEvents lbl_ou2 As System.Windows.Forms.Label
    Friend WithEvents lbl_montBase As System.Windows.Forms.Label
    Friend WithEvents lbl_ligne11 As System.Windows.Forms.Label
    Friend WithEvents lbl_montInscrit As System.Windows.Forms.Label
    Friend WithEvents lbl_ligne10 As System.Windows.Forms.Label
    Friend WithEvents lblRep_DeductionLigne19_J3 As System.Windows.Forms.Label
    Friend WithEvents lblRep_NombrePeriode_PRJ As System.Windows.Forms.Label
    Friend WithEvents gb_credit As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_deducAnnuel2 As System.Windows.Forms.Label
    Friend WithEvents lbl_creditAnnuel2 As System.Windows.Forms.Label
    Friend WithEvents lbl_nbPeriodePaie As System.Windows.Forms.Label
    Friend WithEvents lbl_deducAnnuel As System.Windows.Forms.Label
    Friend WithEvents lbl_creditFin2 As System.Windows.Forms.Label
    Friend WithEvents lbl_apres2 As System.Windows.Forms.Label
    Friend WithEvents lbl_creditDebut2 As System.Windows.Forms.Label
    Friend WithEvents lbl_creditAnnuel As System.Windows.Forms.Label
    Friend WithEvents lbl_creditFin1 As System.Windows.Forms.Label
    Friend WithEvents lbl_avant2 As System.Windows.Forms.Label
    Friend WithEvents lbl_creditDebut1 As System.Windows.Forms.Label
    Friend WithEvents lblRep_DeductionAuthoriseeApresDebutAnnee_J2 As System.Windows.Forms.Label
    Friend WithEvents lblRep_CreditAuthoriseApresDebutAnnee_K2 As System.Windows.Forms.Label
    Friend WithEvents lblRep_NombrePeriodeAvantFinAnnee_PRJ1K1 As System.Windows.Forms.Label
    Friend WithEvents lblRep_DeductionAnnuelleMRQ_J1 As System.Windows.Forms.Label
    Friend WithEvents lblRep_CreditAnnuelMRQ_K1 As System.Windows.Forms.Label
    Friend WithEvents gb_gratif As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_gratifDeducEmplo As System.Windows.Forms.Label
    Friend WithEvents lbl_revBrutRetro As System.Windows.Forms.Label
    Friend WithEvents lbl_gratifRevBrut As System.Windows.Forms.Label
    Friend WithEvents lbl_deducGratif As System.Windows.Forms.Label
    Friend WithEvents lbl_gratifDebutAnnee2 As System.Windows.Forms.Label
    Friend WithEvents lbl_gratifPerPaie2 As System.Windows.Forms.Label
    Friend WithEvents lbl_gratifDebutAnnee As System.Windows.Forms.Label
    Friend WithEvents lbl_gratifPaiement As System.Windows.Forms.Label
    Friend WithEvents lbl_gratifPerPaie As System.Windows.Forms.Label
    Friend WithEvents lblRep_DeductionEmploiRetenu_H1 As System.Windows.Forms.Label
    Friend WithEvents lblRep_SommesRetenus_GF1 As System.Windows.Forms.Label
    Friend WithEvents lblRep_RevenuBrut_GG1 As System.Windows.Forms.Label
    Friend WithEvents lblRep_SommesPeriode_GF1r As System.Windows.Forms.Label
    Friend WithEvents lblRep_SommesRetenues_F1r As System.Windows.Forms.Label
    Friend WithEvents lblRep_SalaireDebutAnnee_GB1 As System.Windows.Forms.Label
    Friend WithEvents lblRep_SalaireParPaie_GB2 As System.Windows.Forms.Label
    Friend WithEvents Line12 As WinRAS.Line
    Friend WithEvents Line4 As WinRAS.Line
    Friend WithEvents Line3 As WinRAS.Line
    Friend WithEvents Line2 As WinRAS.Line
    Friend WithEvents Line1 As WinRAS.Line
    Friend WithEvents Line5 As WinRAS.Line
    Friend WithEvents Line8 As WinRAS.Line
    Friend WithEvents Line7 As WinRAS.Line
    Friend WithEvents Line6 As WinRAS.Line
    Friend WithEvents Line14 As WinRAS.Line
    Friend WithEvents Line13 As WinRAS.Line
    Friend WithEvents Line11 As WinRAS.Line
    Friend WithEvents Line10 As WinRAS.Line
    Friend WithEvents Line9 As WinRAS.Line
    Friend WithEvents Line15 As WinRAS.Line
    Friend WithEvents lblRep_MontantLigne9_E2 As System.Windows.Forms.Label
    Friend WithEvents lbl_aucunMontant As System.Windows.Forms.Label
    Friend WithEvents lbl_ou4 As System.Windows.Forms.Label
    Friend WithEvents lbl_ligne9 As System.Windows.Forms.Label
    Friend WithEvents Line16 As WinRAS.Line
End Class
