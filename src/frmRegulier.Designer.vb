Partial Class frmRegulier
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegulier))
        Me.tc_principal = New System.Windows.Forms.TabControl
        Me.tp_generaux = New System.Windows.Forms.TabPage
        Me.lbl_champObligatoire = New System.Windows.Forms.Label
        Me.lbl_aideGene = New System.Windows.Forms.LinkLabel
        Me.gb_renseig = New System.Windows.Forms.GroupBox
        Me.lbl_champSalaire = New System.Windows.Forms.Label
        Me.lbl_champPerPaie = New System.Windows.Forms.Label
        Me.lbl_champNbPerPaie = New System.Windows.Forms.Label
        Me.lbl_champNom = New System.Windows.Forms.Label
        Me.txt_SalaireRegulier_G1 = New System.Windows.Forms.TextBox
        Me.lbl_identGratif = New System.Windows.Forms.Label
        Me.cbx_Indicateur_Gestion = New System.Windows.Forms.CheckBox
        Me.txt_CotisationRQAP_A6 = New System.Windows.Forms.TextBox
        Me.lbl_sommReteDepuisAnneeRQAP = New System.Windows.Forms.Label
        Me.txt_CotisationRRQ_A5 = New System.Windows.Forms.TextBox
        Me.lbl_sommReteDepuisAnneeRRQ = New System.Windows.Forms.Label
        Me.lbl_sommReteDepuisAnnee = New System.Windows.Forms.Label
        Me.txt_RevenuNonAssujettisEmploi_EXH = New System.Windows.Forms.TextBox
        Me.lbl_revNonAssujDeducEmplo = New System.Windows.Forms.Label
        Me.txt_SalaireNonadmissibleRQAP_EXS4 = New System.Windows.Forms.TextBox
        Me.lbl_revNonAssujRQAP = New System.Windows.Forms.Label
        Me.txt_SalaireNonadmissibleRRQ_EXS3 = New System.Windows.Forms.TextBox
        Me.lbl_revNonAssujRRQ = New System.Windows.Forms.Label
        Me.lbl_revenNonAssuj = New System.Windows.Forms.Label
        Me.txt_AvantagesImposables_G2 = New System.Windows.Forms.TextBox
        Me.lbl_avantaImpo = New System.Windows.Forms.Label
        Me.txt_RevenusRetraite_G1r = New System.Windows.Forms.TextBox
        Me.lbl_autreRevenu = New System.Windows.Forms.Label
        Me.lbl_ou = New System.Windows.Forms.Label
        Me.lbl_salaire = New System.Windows.Forms.Label
        Me.cob_PeriodeCourante_PC = New System.Windows.Forms.ComboBox
        Me.lbl_numPerPaie = New System.Windows.Forms.Label
        Me.cob_PeriodePaie_P = New System.Windows.Forms.ComboBox
        Me.txt_NAS = New System.Windows.Forms.MaskedTextBox
        Me.lbl_nbPaie = New System.Windows.Forms.Label
        Me.lbl_NAS = New System.Windows.Forms.Label
        Me.txt_Nom = New System.Windows.Forms.TextBox
        Me.lbl_nom = New System.Windows.Forms.Label
        Me.tp_deduction = New System.Windows.Forms.TabPage
        Me.lbl_aideDeduc = New System.Windows.Forms.LinkLabel
        Me.gb_deduction = New System.Windows.Forms.GroupBox
        Me.txt_VolonEpargRetraite_F9 = New System.Windows.Forms.TextBox
        Me.lbl_RVER_RPAC = New System.Windows.Forms.Label
        Me.txt_MontantFondaction_Q1 = New System.Windows.Forms.TextBox
        Me.lbl_fondAction = New System.Windows.Forms.Label
        Me.txt_MontantFTQ_Q = New System.Windows.Forms.TextBox
        Me.lbl_FTQ = New System.Windows.Forms.Label
        Me.txt_DeductionEmploi_H = New System.Windows.Forms.TextBox
        Me.lbl_deducEmplo = New System.Windows.Forms.Label
        Me.txt_DeducAchatTitres_F8 = New System.Windows.Forms.TextBox
        Me.lbl_achatTitre = New System.Windows.Forms.Label
        Me.txt_DeductRegEloigne_F7 = New System.Windows.Forms.TextBox
        Me.lbl_voyage = New System.Windows.Forms.Label
        Me.txt_Etranger_F5 = New System.Windows.Forms.TextBox
        Me.lbl_deducEtranger = New System.Windows.Forms.Label
        Me.txt_PartRenumerationCFI_F4 = New System.Windows.Forms.TextBox
        Me.lbl_CFI = New System.Windows.Forms.Label
        Me.txt_DeductRIC_F6 = New System.Windows.Forms.TextBox
        Me.lbl_RIC = New System.Windows.Forms.Label
        Me.txt_CotisationConventionRetraite_F3 = New System.Windows.Forms.TextBox
        Me.lbl_convRetrait_F3 = New System.Windows.Forms.Label
        Me.txt_VersementEpargneRetraite_F2 = New System.Windows.Forms.TextBox
        Me.lbl_REER = New System.Windows.Forms.Label
        Me.txt_CotisationRPA_F1 = New System.Windows.Forms.TextBox
        Me.lbl_RPA = New System.Windows.Forms.Label
        Me.tp_renseigForm = New System.Windows.Forms.TabPage
        Me.lbl_aideForm = New System.Windows.Forms.LinkLabel
        Me.gb_RenseiForm = New System.Windows.Forms.GroupBox
        Me.lbl_aucunMontant = New System.Windows.Forms.Label
        Me.lbl_ou4 = New System.Windows.Forms.Label
        Me.lbl_ligne9 = New System.Windows.Forms.Label
        Me.txt_MontantLigne9_E2 = New System.Windows.Forms.TextBox
        Me.txt_DeductionLigne19_J3 = New System.Windows.Forms.TextBox
        Me.lbl_creditLigne19 = New System.Windows.Forms.Label
        Me.lbl_paieVenir = New System.Windows.Forms.Label
        Me.lbl_formFin2 = New System.Windows.Forms.Label
        Me.lbl_apres1 = New System.Windows.Forms.Label
        Me.txt_NombrePeriode_PRJ = New System.Windows.Forms.TextBox
        Me.lbl_formDebut2 = New System.Windows.Forms.Label
        Me.lbl_ligne19 = New System.Windows.Forms.Label
        Me.lbl_formFin1 = New System.Windows.Forms.Label
        Me.lbl_avant1 = New System.Windows.Forms.Label
        Me.txt_DeductionLigne16_J = New System.Windows.Forms.TextBox
        Me.lbl_formDebut1 = New System.Windows.Forms.Label
        Me.lbl_ou3 = New System.Windows.Forms.Label
        Me.lbl_ou2 = New System.Windows.Forms.Label
        Me.lbl_montBase = New System.Windows.Forms.Label
        Me.txt_DeductionLigne11_L = New System.Windows.Forms.TextBox
        Me.lbl_ligne11 = New System.Windows.Forms.Label
        Me.lbl_montInscrit = New System.Windows.Forms.Label
        Me.txt_MontantLigne7_E = New System.Windows.Forms.TextBox
        Me.lbl_ligne10 = New System.Windows.Forms.Label
        Me.tp_credit = New System.Windows.Forms.TabPage
        Me.lbl_aideCredit = New System.Windows.Forms.LinkLabel
        Me.gb_credit = New System.Windows.Forms.GroupBox
        Me.lbl_deducAnnuel2 = New System.Windows.Forms.Label
        Me.txt_DeductionAuthoriseeApresDebutAnnee_J2 = New System.Windows.Forms.TextBox
        Me.lbl_creditAnnuel2 = New System.Windows.Forms.Label
        Me.txt_CreditAuthoriseApresDebutAnnee_K2 = New System.Windows.Forms.TextBox
        Me.lbl_nbPeriodePaie = New System.Windows.Forms.Label
        Me.txt_NombrePeriodeAvantFinAnnee_PRJ1K1 = New System.Windows.Forms.TextBox
        Me.lbl_deducAnnuel = New System.Windows.Forms.Label
        Me.txt_DeductionAnnuelleMRQ_J1 = New System.Windows.Forms.TextBox
        Me.lbl_creditFin2 = New System.Windows.Forms.Label
        Me.lbl_apres2 = New System.Windows.Forms.Label
        Me.lbl_creditDebut2 = New System.Windows.Forms.Label
        Me.lbl_creditAnnuel = New System.Windows.Forms.Label
        Me.lbl_creditFin1 = New System.Windows.Forms.Label
        Me.lbl_avant2 = New System.Windows.Forms.Label
        Me.txt_CreditAnnuelMRQ_K1 = New System.Windows.Forms.TextBox
        Me.lbl_creditDebut1 = New System.Windows.Forms.Label
        Me.tp_gratification = New System.Windows.Forms.TabPage
        Me.lbl_aideGratif = New System.Windows.Forms.LinkLabel
        Me.gb_gratif = New System.Windows.Forms.GroupBox
        Me.lbl_gratifDeduc1 = New System.Windows.Forms.Label
        Me.txt_DeductionEmploiRetenu_H1 = New System.Windows.Forms.TextBox
        Me.lbl_gratifDeducEmplo = New System.Windows.Forms.Label
        Me.txt_SommesRetenus_GF1 = New System.Windows.Forms.TextBox
        Me.lbl_gratifDeduc2 = New System.Windows.Forms.Label
        Me.lbl_revBrutRetro = New System.Windows.Forms.Label
        Me.txt_RevenuBrut_GG1 = New System.Windows.Forms.TextBox
        Me.lbl_gratifRevBrut = New System.Windows.Forms.Label
        Me.lbl_deducGratif = New System.Windows.Forms.Label
        Me.lbl_gratifDebutAnnee2 = New System.Windows.Forms.Label
        Me.txt_SommesPeriode_GF1r = New System.Windows.Forms.TextBox
        Me.txt_SommesRetenues_F1r = New System.Windows.Forms.TextBox
        Me.lbl_gratifPerPaie2 = New System.Windows.Forms.Label
        Me.lbl_gratifDebutAnnee = New System.Windows.Forms.Label
        Me.txt_SalaireDebutAnnee_GB1 = New System.Windows.Forms.TextBox
        Me.txt_SalaireParPaie_GB2 = New System.Windows.Forms.TextBox
        Me.lbl_gratifPaiement = New System.Windows.Forms.Label
        Me.lbl_gratifPerPaie = New System.Windows.Forms.Label
        Me.btn_fermer = New System.Windows.Forms.PictureBox
        Me.btn_result = New System.Windows.Forms.PictureBox
        Me.Line10 = New Line
        Me.Line9 = New Line
        Me.Line8 = New Line
        Me.Line7 = New Line
        Me.Line6 = New Line
        Me.Line5 = New Line
        Me.Line4 = New Line
        Me.Line3 = New Line
        Me.Line2 = New Line
        Me.Line1 = New Line
        Me.Line12 = New Line
        Me.Line39 = New Line
        Me.Line21 = New Line
        Me.Line20 = New Line
        Me.Line19 = New Line
        Me.Line18 = New Line
        Me.Line17 = New Line
        Me.Line16 = New Line
        Me.Line15 = New Line
        Me.Line14 = New Line
        Me.Line13 = New Line
        Me.Line11 = New Line
        Me.Line38 = New Line
        Me.Line26 = New Line
        Me.Line25 = New Line
        Me.Line24 = New Line
        Me.Line23 = New Line
        Me.Line22 = New Line
        Me.Line40 = New Line
        Me.Line29 = New Line
        Me.Line30 = New Line
        Me.Line28 = New Line
        Me.Line27 = New Line
        Me.Line37 = New Line
        Me.Line35 = New Line
        Me.Line36 = New Line
        Me.Line33 = New Line
        Me.Line34 = New Line
        Me.Line31 = New Line
        Me.Line32 = New Line
        Me.tc_principal.SuspendLayout()
        Me.tp_generaux.SuspendLayout()
        Me.gb_renseig.SuspendLayout()
        Me.tp_deduction.SuspendLayout()
        Me.gb_deduction.SuspendLayout()
        Me.tp_renseigForm.SuspendLayout()
        Me.gb_RenseiForm.SuspendLayout()
        Me.tp_credit.SuspendLayout()
        Me.gb_credit.SuspendLayout()
        Me.tp_gratification.SuspendLayout()
        Me.gb_gratif.SuspendLayout()
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_result, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tc_principal
        '
        Me.tc_principal.Controls.Add(Me.tp_generaux)
        Me.tc_principal.Controls.Add(Me.tp_deduction)
        Me.tc_principal.Controls.Add(Me.tp_renseigForm)
        Me.tc_principal.Controls.Add(Me.tp_credit)
        Me.tc_principal.Controls.Add(Me.tp_gratification)
        Me.tc_principal.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.tc_principal.HotTrack = True
        resources.ApplyResources(Me.tc_principal, "tc_principal")
        Me.tc_principal.Name = "tc_principal"
        Me.tc_principal.SelectedIndex = 1
        Me.tc_principal.SizeMode = System.Windows.Forms.TabSizeMode.[Fixed]
        '
        'tp_generaux
        '
        Me.tp_generaux.BackColor = System.Drawing.Color.White
        Me.tp_generaux.Controls.Add(Me.lbl_champObligatoire)
        Me.tp_generaux.Controls.Add(Me.lbl_aideGene)
        Me.tp_generaux.Controls.Add(Me.gb_renseig)
        resources.ApplyResources(Me.tp_generaux, "tp_generaux")
        Me.tp_generaux.Name = "tp_generaux"
        '
        'lbl_champObligatoire
        '
        resources.ApplyResources(Me.lbl_champObligatoire, "lbl_champObligatoire")
        Me.lbl_champObligatoire.ForeColor = System.Drawing.Color.Red
        Me.lbl_champObligatoire.Name = "lbl_champObligatoire"
        '
        'lbl_aideGene
        '
        resources.ApplyResources(Me.lbl_aideGene, "lbl_aideGene")
        Me.lbl_aideGene.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_aideGene.Name = "lbl_aideGene"
        Me.lbl_aideGene.TabStop = True
        '
        'gb_renseig
        '
        Me.gb_renseig.Controls.Add(Me.Line10)
        Me.gb_renseig.Controls.Add(Me.Line9)
        Me.gb_renseig.Controls.Add(Me.Line8)
        Me.gb_renseig.Controls.Add(Me.Line7)
        Me.gb_renseig.Controls.Add(Me.Line6)
        Me.gb_renseig.Controls.Add(Me.Line5)
        Me.gb_renseig.Controls.Add(Me.Line4)
        Me.gb_renseig.Controls.Add(Me.Line3)
        Me.gb_renseig.Controls.Add(Me.Line2)
        Me.gb_renseig.Controls.Add(Me.Line1)
        Me.gb_renseig.Controls.Add(Me.Line12)
        Me.gb_renseig.Controls.Add(Me.lbl_champSalaire)
        Me.gb_renseig.Controls.Add(Me.lbl_champPerPaie)
        Me.gb_renseig.Controls.Add(Me.lbl_champNbPerPaie)
        Me.gb_renseig.Controls.Add(Me.lbl_champNom)
        Me.gb_renseig.Controls.Add(Me.txt_SalaireRegulier_G1)
        Me.gb_renseig.Controls.Add(Me.lbl_identGratif)
        Me.gb_renseig.Controls.Add(Me.cbx_Indicateur_Gestion)
        Me.gb_renseig.Controls.Add(Me.txt_CotisationRQAP_A6)
        Me.gb_renseig.Controls.Add(Me.lbl_sommReteDepuisAnneeRQAP)
        Me.gb_renseig.Controls.Add(Me.txt_CotisationRRQ_A5)
        Me.gb_renseig.Controls.Add(Me.lbl_sommReteDepuisAnneeRRQ)
        Me.gb_renseig.Controls.Add(Me.lbl_sommReteDepuisAnnee)
        Me.gb_renseig.Controls.Add(Me.txt_RevenuNonAssujettisEmploi_EXH)
        Me.gb_renseig.Controls.Add(Me.lbl_revNonAssujDeducEmplo)
        Me.gb_renseig.Controls.Add(Me.txt_SalaireNonadmissibleRQAP_EXS4)
        Me.gb_renseig.Controls.Add(Me.lbl_revNonAssujRQAP)
        Me.gb_renseig.Controls.Add(Me.txt_SalaireNonadmissibleRRQ_EXS3)
        Me.gb_renseig.Controls.Add(Me.lbl_revNonAssujRRQ)
        Me.gb_renseig.Controls.Add(Me.lbl_revenNonAssuj)
        Me.gb_renseig.Controls.Add(Me.txt_AvantagesImposables_G2)
        Me.gb_renseig.Controls.Add(Me.lbl_avantaImpo)
        Me.gb_renseig.Controls.Add(Me.txt_RevenusRetraite_G1r)
        Me.gb_renseig.Controls.Add(Me.lbl_autreRevenu)
        Me.gb_renseig.Controls.Add(Me.lbl_ou)
        Me.gb_renseig.Controls.Add(Me.lbl_salaire)
        Me.gb_renseig.Controls.Add(Me.cob_PeriodeCourante_PC)
        Me.gb_renseig.Controls.Add(Me.lbl_numPerPaie)
        Me.gb_renseig.Controls.Add(Me.cob_PeriodePaie_P)
        Me.gb_renseig.Controls.Add(Me.txt_NAS)
        Me.gb_renseig.Controls.Add(Me.lbl_nbPaie)
        Me.gb_renseig.Controls.Add(Me.lbl_NAS)
        Me.gb_renseig.Controls.Add(Me.txt_Nom)
        Me.gb_renseig.Controls.Add(Me.lbl_nom)
        resources.ApplyResources(Me.gb_renseig, "gb_renseig")
        Me.gb_renseig.ForeColor = System.Drawing.Color.Black
        Me.gb_renseig.Name = "gb_renseig"
        Me.gb_renseig.TabStop = False
        '
        'lbl_champSalaire
        '
        resources.ApplyResources(Me.lbl_champSalaire, "lbl_champSalaire")
        Me.lbl_champSalaire.ForeColor = System.Drawing.Color.Red
        Me.lbl_champSalaire.Name = "lbl_champSalaire"
        '
        'lbl_champPerPaie
        '
        resources.ApplyResources(Me.lbl_champPerPaie, "lbl_champPerPaie")
        Me.lbl_champPerPaie.ForeColor = System.Drawing.Color.Red
        Me.lbl_champPerPaie.Name = "lbl_champPerPaie"
        '
        'lbl_champNbPerPaie
        '
        resources.ApplyResources(Me.lbl_champNbPerPaie, "lbl_champNbPerPaie")
        Me.lbl_champNbPerPaie.ForeColor = System.Drawing.Color.Red
        Me.lbl_champNbPerPaie.Name = "lbl_champNbPerPaie"
        '
        'lbl_champNom
        '
        resources.ApplyResources(Me.lbl_champNom, "lbl_champNom")
        Me.lbl_champNom.ForeColor = System.Drawing.Color.Red
        Me.lbl_champNom.Name = "lbl_champNom"
        '
        'txt_SalaireRegulier_G1
        '
        resources.ApplyResources(Me.txt_SalaireRegulier_G1, "txt_SalaireRegulier_G1")
        Me.txt_SalaireRegulier_G1.Name = "txt_SalaireRegulier_G1"
        '
        'lbl_identGratif
        '
        resources.ApplyResources(Me.lbl_identGratif, "lbl_identGratif")
        Me.lbl_identGratif.Name = "lbl_identGratif"
        '
        'cbx_Indicateur_Gestion
        '
        resources.ApplyResources(Me.cbx_Indicateur_Gestion, "cbx_Indicateur_Gestion")
        Me.cbx_Indicateur_Gestion.Name = "cbx_Indicateur_Gestion"
        Me.cbx_Indicateur_Gestion.UseVisualStyleBackColor = True
        '
        'txt_CotisationRQAP_A6
        '
        resources.ApplyResources(Me.txt_CotisationRQAP_A6, "txt_CotisationRQAP_A6")
        Me.txt_CotisationRQAP_A6.Name = "txt_CotisationRQAP_A6"
        '
        'lbl_sommReteDepuisAnneeRQAP
        '
        resources.ApplyResources(Me.lbl_sommReteDepuisAnneeRQAP, "lbl_sommReteDepuisAnneeRQAP")
        Me.lbl_sommReteDepuisAnneeRQAP.Name = "lbl_sommReteDepuisAnneeRQAP"
        '
        'txt_CotisationRRQ_A5
        '
        resources.ApplyResources(Me.txt_CotisationRRQ_A5, "txt_CotisationRRQ_A5")
        Me.txt_CotisationRRQ_A5.Name = "txt_CotisationRRQ_A5"
        '
        'lbl_sommReteDepuisAnneeRRQ
        '
        resources.ApplyResources(Me.lbl_sommReteDepuisAnneeRRQ, "lbl_sommReteDepuisAnneeRRQ")
        Me.lbl_sommReteDepuisAnneeRRQ.Name = "lbl_sommReteDepuisAnneeRRQ"
        '
        'lbl_sommReteDepuisAnnee
        '
        resources.ApplyResources(Me.lbl_sommReteDepuisAnnee, "lbl_sommReteDepuisAnnee")
        Me.lbl_sommReteDepuisAnnee.Name = "lbl_sommReteDepuisAnnee"
        '
        'txt_RevenuNonAssujettisEmploi_EXH
        '
        resources.ApplyResources(Me.txt_RevenuNonAssujettisEmploi_EXH, "txt_RevenuNonAssujettisEmploi_EXH")
        Me.txt_RevenuNonAssujettisEmploi_EXH.Name = "txt_RevenuNonAssujettisEmploi_EXH"
        '
        'lbl_revNonAssujDeducEmplo
        '
        resources.ApplyResources(Me.lbl_revNonAssujDeducEmplo, "lbl_revNonAssujDeducEmplo")
        Me.lbl_revNonAssujDeducEmplo.Name = "lbl_revNonAssujDeducEmplo"
        '
        'txt_SalaireNonadmissibleRQAP_EXS4
        '
        resources.ApplyResources(Me.txt_SalaireNonadmissibleRQAP_EXS4, "txt_SalaireNonadmissibleRQAP_EXS4")
        Me.txt_SalaireNonadmissibleRQAP_EXS4.Name = "txt_SalaireNonadmissibleRQAP_EXS4"
        '
        'lbl_revNonAssujRQAP
        '
        resources.ApplyResources(Me.lbl_revNonAssujRQAP, "lbl_revNonAssujRQAP")
        Me.lbl_revNonAssujRQAP.Name = "lbl_revNonAssujRQAP"
        '
        'txt_SalaireNonadmissibleRRQ_EXS3
        '
        resources.ApplyResources(Me.txt_SalaireNonadmissibleRRQ_EXS3, "txt_SalaireNonadmissibleRRQ_EXS3")
        Me.txt_SalaireNonadmissibleRRQ_EXS3.Name = "txt_SalaireNonadmissibleRRQ_EXS3"
        '
        'lbl_revNonAssujRRQ
        '
        resources.ApplyResources(Me.lbl_revNonAssujRRQ, "lbl_revNonAssujRRQ")
        Me.lbl_revNonAssujRRQ.Name = "lbl_revNonAssujRRQ"
        '
        'lbl_revenNonAssuj
        '
        resources.ApplyResources(Me.lbl_revenNonAssuj, "lbl_revenNonAssuj")
        Me.lbl_revenNonAssuj.Name = "lbl_revenNonAssuj"
        '
        'txt_AvantagesImposables_G2
        '
        resources.ApplyResources(Me.txt_AvantagesImposables_G2, "txt_AvantagesImposables_G2")
        Me.txt_AvantagesImposables_G2.Name = "txt_AvantagesImposables_G2"
        '
        'lbl_avantaImpo
        '
        resources.ApplyResources(Me.lbl_avantaImpo, "lbl_avantaImpo")
        Me.lbl_avantaImpo.Name = "lbl_avantaImpo"
        '
        'txt_RevenusRetraite_G1r
        '
        resources.ApplyResources(Me.txt_RevenusRetraite_G1r, "txt_RevenusRetraite_G1r")
        Me.txt_RevenusRetraite_G1r.Name = "txt_RevenusRetraite_G1r"
        '
        'lbl_autreRevenu
        '
        resources.ApplyResources(Me.lbl_autreRevenu, "lbl_autreRevenu")
        Me.lbl_autreRevenu.Name = "lbl_autreRevenu"
        '
        'lbl_ou
        '
        resources.ApplyResources(Me.lbl_ou, "lbl_ou")
        Me.lbl_ou.Name = "lbl_ou"
        '
        'lbl_salaire
        '
        resources.ApplyResources(Me.lbl_salaire, "lbl_salaire")
        Me.lbl_salaire.Name = "lbl_salaire"
        '
        'cob_PeriodeCourante_PC
        '
        Me.cob_PeriodeCourante_PC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cob_PeriodeCourante_PC, "cob_PeriodeCourante_PC")
        Me.cob_PeriodeCourante_PC.FormattingEnabled = True
        Me.cob_PeriodeCourante_PC.Name = "cob_PeriodeCourante_PC"
        '
        'lbl_numPerPaie
        '
        resources.ApplyResources(Me.lbl_numPerPaie, "lbl_numPerPaie")
        Me.lbl_numPerPaie.Name = "lbl_numPerPaie"
        '
        'cob_PeriodePaie_P
        '
        Me.cob_PeriodePaie_P.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cob_PeriodePaie_P, "cob_PeriodePaie_P")
        Me.cob_PeriodePaie_P.FormattingEnabled = True
        Me.cob_PeriodePaie_P.Items.AddRange(New Object() {resources.GetString("cob_PeriodePaie_P.Items"), resources.GetString("cob_PeriodePaie_P.Items1"), resources.GetString("cob_PeriodePaie_P.Items2"), resources.GetString("cob_PeriodePaie_P.Items3"), resources.GetString("cob_PeriodePaie_P.Items4"), resources.GetString("cob_PeriodePaie_P.Items5"), resources.GetString("cob_PeriodePaie_P.Items6"), resources.GetString("cob_PeriodePaie_P.Items7"), resources.GetString("cob_PeriodePaie_P.Items8"), resources.GetString("cob_PeriodePaie_P.Items9"), resources.GetString("cob_PeriodePaie_P.Items10")})
        Me.cob_PeriodePaie_P.Name = "cob_PeriodePaie_P"
        '
        'txt_NAS
        '
        resources.ApplyResources(Me.txt_NAS, "txt_NAS")
        Me.txt_NAS.Name = "txt_NAS"
        '
        'lbl_nbPaie
        '
        resources.ApplyResources(Me.lbl_nbPaie, "lbl_nbPaie")
        Me.lbl_nbPaie.Name = "lbl_nbPaie"
        '
        'lbl_NAS
        '
        resources.ApplyResources(Me.lbl_NAS, "lbl_NAS")
        Me.lbl_NAS.Name = "lbl_NAS"
        '
        'txt_Nom
        '
        resources.ApplyResources(Me.txt_Nom, "txt_Nom")
        Me.txt_Nom.Name = "txt_Nom"
        '
        'lbl_nom
        '
        resources.ApplyResources(Me.lbl_nom, "lbl_nom")
        Me.lbl_nom.Name = "lbl_nom"
        '
        'tp_deduction
        '
        Me.tp_deduction.BackColor = System.Drawing.Color.White
        Me.tp_deduction.Controls.Add(Me.lbl_aideDeduc)
        Me.tp_deduction.Controls.Add(Me.gb_deduction)
        resources.ApplyResources(Me.tp_deduction, "tp_deduction")
        Me.tp_deduction.Name = "tp_deduction"
        '
        'lbl_aideDeduc
        '
        resources.ApplyResources(Me.lbl_aideDeduc, "lbl_aideDeduc")
        Me.lbl_aideDeduc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_aideDeduc.Name = "lbl_aideDeduc"
        Me.lbl_aideDeduc.TabStop = True
        '
        'gb_deduction
        '
        Me.gb_deduction.Controls.Add(Me.Line39)
        Me.gb_deduction.Controls.Add(Me.txt_VolonEpargRetraite_F9)
        Me.gb_deduction.Controls.Add(Me.lbl_RVER_RPAC)
        Me.gb_deduction.Controls.Add(Me.Line21)
        Me.gb_deduction.Controls.Add(Me.Line20)
        Me.gb_deduction.Controls.Add(Me.Line19)
        Me.gb_deduction.Controls.Add(Me.Line18)
        Me.gb_deduction.Controls.Add(Me.Line17)
        Me.gb_deduction.Controls.Add(Me.Line16)
        Me.gb_deduction.Controls.Add(Me.Line15)
        Me.gb_deduction.Controls.Add(Me.Line14)
        Me.gb_deduction.Controls.Add(Me.Line13)
        Me.gb_deduction.Controls.Add(Me.Line11)
        Me.gb_deduction.Controls.Add(Me.txt_MontantFondaction_Q1)
        Me.gb_deduction.Controls.Add(Me.lbl_fondAction)
        Me.gb_deduction.Controls.Add(Me.txt_MontantFTQ_Q)
        Me.gb_deduction.Controls.Add(Me.lbl_FTQ)
        Me.gb_deduction.Controls.Add(Me.txt_DeductionEmploi_H)
        Me.gb_deduction.Controls.Add(Me.lbl_deducEmplo)
        Me.gb_deduction.Controls.Add(Me.txt_DeducAchatTitres_F8)
        Me.gb_deduction.Controls.Add(Me.lbl_achatTitre)
        Me.gb_deduction.Controls.Add(Me.txt_DeductRegEloigne_F7)
        Me.gb_deduction.Controls.Add(Me.lbl_voyage)
        Me.gb_deduction.Controls.Add(Me.txt_Etranger_F5)
        Me.gb_deduction.Controls.Add(Me.lbl_deducEtranger)
        Me.gb_deduction.Controls.Add(Me.txt_PartRenumerationCFI_F4)
        Me.gb_deduction.Controls.Add(Me.lbl_CFI)
        Me.gb_deduction.Controls.Add(Me.txt_DeductRIC_F6)
        Me.gb_deduction.Controls.Add(Me.lbl_RIC)
        Me.gb_deduction.Controls.Add(Me.txt_CotisationConventionRetraite_F3)
        Me.gb_deduction.Controls.Add(Me.lbl_convRetrait_F3)
        Me.gb_deduction.Controls.Add(Me.txt_VersementEpargneRetraite_F2)
        Me.gb_deduction.Controls.Add(Me.lbl_REER)
        Me.gb_deduction.Controls.Add(Me.txt_CotisationRPA_F1)
        Me.gb_deduction.Controls.Add(Me.lbl_RPA)
        resources.ApplyResources(Me.gb_deduction, "gb_deduction")
        Me.gb_deduction.Name = "gb_deduction"
        Me.gb_deduction.TabStop = False
        '
        'txt_VolonEpargRetraite_F9
        '
        resources.ApplyResources(Me.txt_VolonEpargRetraite_F9, "txt_VolonEpargRetraite_F9")
        Me.txt_VolonEpargRetraite_F9.Name = "txt_VolonEpargRetraite_F9"
        '
        'lbl_RVER_RPAC
        '
        resources.ApplyResources(Me.lbl_RVER_RPAC, "lbl_RVER_RPAC")
        Me.lbl_RVER_RPAC.Name = "lbl_RVER_RPAC"
        '
        'txt_MontantFondaction_Q1
        '
        resources.ApplyResources(Me.txt_MontantFondaction_Q1, "txt_MontantFondaction_Q1")
        Me.txt_MontantFondaction_Q1.Name = "txt_MontantFondaction_Q1"
        '
        'lbl_fondAction
        '
        resources.ApplyResources(Me.lbl_fondAction, "lbl_fondAction")
        Me.lbl_fondAction.Name = "lbl_fondAction"
        '
        'txt_MontantFTQ_Q
        '
        resources.ApplyResources(Me.txt_MontantFTQ_Q, "txt_MontantFTQ_Q")
        Me.txt_MontantFTQ_Q.Name = "txt_MontantFTQ_Q"
        '
        'lbl_FTQ
        '
        resources.ApplyResources(Me.lbl_FTQ, "lbl_FTQ")
        Me.lbl_FTQ.Name = "lbl_FTQ"
        '
        'txt_DeductionEmploi_H
        '
        resources.ApplyResources(Me.txt_DeductionEmploi_H, "txt_DeductionEmploi_H")
        Me.txt_DeductionEmploi_H.Name = "txt_DeductionEmploi_H"
        '
        'lbl_deducEmplo
        '
        resources.ApplyResources(Me.lbl_deducEmplo, "lbl_deducEmplo")
        Me.lbl_deducEmplo.Name = "lbl_deducEmplo"
        '
        'txt_DeducAchatTitres_F8
        '
        resources.ApplyResources(Me.txt_DeducAchatTitres_F8, "txt_DeducAchatTitres_F8")
        Me.txt_DeducAchatTitres_F8.Name = "txt_DeducAchatTitres_F8"
        '
        'lbl_achatTitre
        '
        resources.ApplyResources(Me.lbl_achatTitre, "lbl_achatTitre")
        Me.lbl_achatTitre.Name = "lbl_achatTitre"
        '
        'txt_DeductRegEloigne_F7
        '
        resources.ApplyResources(Me.txt_DeductRegEloigne_F7, "txt_DeductRegEloigne_F7")
        Me.txt_DeductRegEloigne_F7.Name = "txt_DeductRegEloigne_F7"
        '
        'lbl_voyage
        '
        resources.ApplyResources(Me.lbl_voyage, "lbl_voyage")
        Me.lbl_voyage.Name = "lbl_voyage"
        '
        'txt_Etranger_F5
        '
        resources.ApplyResources(Me.txt_Etranger_F5, "txt_Etranger_F5")
        Me.txt_Etranger_F5.Name = "txt_Etranger_F5"
        '
        'lbl_deducEtranger
        '
        resources.ApplyResources(Me.lbl_deducEtranger, "lbl_deducEtranger")
        Me.lbl_deducEtranger.Name = "lbl_deducEtranger"
        '
        'txt_PartRenumerationCFI_F4
        '
        resources.ApplyResources(Me.txt_PartRenumerationCFI_F4, "txt_PartRenumerationCFI_F4")
        Me.txt_PartRenumerationCFI_F4.Name = "txt_PartRenumerationCFI_F4"
        '
        'lbl_CFI
        '
        resources.ApplyResources(Me.lbl_CFI, "lbl_CFI")
        Me.lbl_CFI.Name = "lbl_CFI"
        '
        'txt_DeductRIC_F6
        '
        resources.ApplyResources(Me.txt_DeductRIC_F6, "txt_DeductRIC_F6")
        Me.txt_DeductRIC_F6.Name = "txt_DeductRIC_F6"
        '
        'lbl_RIC
        '
        resources.ApplyResources(Me.lbl_RIC, "lbl_RIC")
        Me.lbl_RIC.Name = "lbl_RIC"
        '
        'txt_CotisationConventionRetraite_F3
        '
        resources.ApplyResources(Me.txt_CotisationConventionRetraite_F3, "txt_CotisationConventionRetraite_F3")
        Me.txt_CotisationConventionRetraite_F3.Name = "txt_CotisationConventionRetraite_F3"
        '
        'lbl_convRetrait_F3
        '
        resources.ApplyResources(Me.lbl_convRetrait_F3, "lbl_convRetrait_F3")
        Me.lbl_convRetrait_F3.Name = "lbl_convRetrait_F3"
        '
        'txt_VersementEpargneRetraite_F2
        '
        resources.ApplyResources(Me.txt_VersementEpargneRetraite_F2, "txt_VersementEpargneRetraite_F2")
        Me.txt_VersementEpargneRetraite_F2.Name = "txt_VersementEpargneRetraite_F2"
        '
        'lbl_REER
        '
        resources.ApplyResources(Me.lbl_REER, "lbl_REER")
        Me.lbl_REER.Name = "lbl_REER"
        '
        'txt_CotisationRPA_F1
        '
        resources.ApplyResources(Me.txt_CotisationRPA_F1, "txt_CotisationRPA_F1")
        Me.txt_CotisationRPA_F1.Name = "txt_CotisationRPA_F1"
        '
        'lbl_RPA
        '
        resources.ApplyResources(Me.lbl_RPA, "lbl_RPA")
        Me.lbl_RPA.Name = "lbl_RPA"
        '
        'tp_renseigForm
        '
        Me.tp_renseigForm.BackColor = System.Drawing.Color.White
        Me.tp_renseigForm.Controls.Add(Me.lbl_aideForm)
        Me.tp_renseigForm.Controls.Add(Me.gb_RenseiForm)
        resources.ApplyResources(Me.tp_renseigForm, "tp_renseigForm")
        Me.tp_renseigForm.Name = "tp_renseigForm"
        '
        'lbl_aideForm
        '
        resources.ApplyResources(Me.lbl_aideForm, "lbl_aideForm")
        Me.lbl_aideForm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_aideForm.Name = "lbl_aideForm"
        Me.lbl_aideForm.TabStop = True
        '
        'gb_RenseiForm
        '
        Me.gb_RenseiForm.Controls.Add(Me.Line38)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_aucunMontant)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ou4)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ligne9)
        Me.gb_RenseiForm.Controls.Add(Me.txt_MontantLigne9_E2)
        Me.gb_RenseiForm.Controls.Add(Me.txt_DeductionLigne19_J3)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_creditLigne19)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_paieVenir)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_formFin2)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_apres1)
        Me.gb_RenseiForm.Controls.Add(Me.txt_NombrePeriode_PRJ)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_formDebut2)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ligne19)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_formFin1)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_avant1)
        Me.gb_RenseiForm.Controls.Add(Me.txt_DeductionLigne16_J)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_formDebut1)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ou3)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ou2)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_montBase)
        Me.gb_RenseiForm.Controls.Add(Me.txt_DeductionLigne11_L)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ligne11)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_montInscrit)
        Me.gb_RenseiForm.Controls.Add(Me.txt_MontantLigne7_E)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ligne10)
        Me.gb_RenseiForm.Controls.Add(Me.Line26)
        Me.gb_RenseiForm.Controls.Add(Me.Line25)
        Me.gb_RenseiForm.Controls.Add(Me.Line24)
        Me.gb_RenseiForm.Controls.Add(Me.Line23)
        Me.gb_RenseiForm.Controls.Add(Me.Line22)
        resources.ApplyResources(Me.gb_RenseiForm, "gb_RenseiForm")
        Me.gb_RenseiForm.Name = "gb_RenseiForm"
        Me.gb_RenseiForm.TabStop = False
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
        'txt_MontantLigne9_E2
        '
        resources.ApplyResources(Me.txt_MontantLigne9_E2, "txt_MontantLigne9_E2")
        Me.txt_MontantLigne9_E2.Name = "txt_MontantLigne9_E2"
        '
        'txt_DeductionLigne19_J3
        '
        resources.ApplyResources(Me.txt_DeductionLigne19_J3, "txt_DeductionLigne19_J3")
        Me.txt_DeductionLigne19_J3.Name = "txt_DeductionLigne19_J3"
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
        'lbl_apres1
        '
        resources.ApplyResources(Me.lbl_apres1, "lbl_apres1")
        Me.lbl_apres1.Name = "lbl_apres1"
        '
        'txt_NombrePeriode_PRJ
        '
        resources.ApplyResources(Me.txt_NombrePeriode_PRJ, "txt_NombrePeriode_PRJ")
        Me.txt_NombrePeriode_PRJ.Name = "txt_NombrePeriode_PRJ"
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
        'lbl_avant1
        '
        resources.ApplyResources(Me.lbl_avant1, "lbl_avant1")
        Me.lbl_avant1.Name = "lbl_avant1"
        '
        'txt_DeductionLigne16_J
        '
        resources.ApplyResources(Me.txt_DeductionLigne16_J, "txt_DeductionLigne16_J")
        Me.txt_DeductionLigne16_J.Name = "txt_DeductionLigne16_J"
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
        'txt_DeductionLigne11_L
        '
        resources.ApplyResources(Me.txt_DeductionLigne11_L, "txt_DeductionLigne11_L")
        Me.txt_DeductionLigne11_L.Name = "txt_DeductionLigne11_L"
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
        'txt_MontantLigne7_E
        '
        resources.ApplyResources(Me.txt_MontantLigne7_E, "txt_MontantLigne7_E")
        Me.txt_MontantLigne7_E.Name = "txt_MontantLigne7_E"
        '
        'lbl_ligne10
        '
        resources.ApplyResources(Me.lbl_ligne10, "lbl_ligne10")
        Me.lbl_ligne10.Name = "lbl_ligne10"
        '
        'tp_credit
        '
        Me.tp_credit.BackColor = System.Drawing.Color.White
        Me.tp_credit.Controls.Add(Me.lbl_aideCredit)
        Me.tp_credit.Controls.Add(Me.gb_credit)
        resources.ApplyResources(Me.tp_credit, "tp_credit")
        Me.tp_credit.Name = "tp_credit"
        '
        'lbl_aideCredit
        '
        resources.ApplyResources(Me.lbl_aideCredit, "lbl_aideCredit")
        Me.lbl_aideCredit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_aideCredit.Name = "lbl_aideCredit"
        Me.lbl_aideCredit.TabStop = True
        '
        'gb_credit
        '
        Me.gb_credit.Controls.Add(Me.Line40)
        Me.gb_credit.Controls.Add(Me.Line29)
        Me.gb_credit.Controls.Add(Me.Line30)
        Me.gb_credit.Controls.Add(Me.Line28)
        Me.gb_credit.Controls.Add(Me.Line27)
        Me.gb_credit.Controls.Add(Me.lbl_deducAnnuel2)
        Me.gb_credit.Controls.Add(Me.txt_DeductionAuthoriseeApresDebutAnnee_J2)
        Me.gb_credit.Controls.Add(Me.lbl_creditAnnuel2)
        Me.gb_credit.Controls.Add(Me.txt_CreditAuthoriseApresDebutAnnee_K2)
        Me.gb_credit.Controls.Add(Me.lbl_nbPeriodePaie)
        Me.gb_credit.Controls.Add(Me.txt_NombrePeriodeAvantFinAnnee_PRJ1K1)
        Me.gb_credit.Controls.Add(Me.lbl_deducAnnuel)
        Me.gb_credit.Controls.Add(Me.txt_DeductionAnnuelleMRQ_J1)
        Me.gb_credit.Controls.Add(Me.lbl_creditFin2)
        Me.gb_credit.Controls.Add(Me.lbl_apres2)
        Me.gb_credit.Controls.Add(Me.lbl_creditDebut2)
        Me.gb_credit.Controls.Add(Me.lbl_creditAnnuel)
        Me.gb_credit.Controls.Add(Me.lbl_creditFin1)
        Me.gb_credit.Controls.Add(Me.lbl_avant2)
        Me.gb_credit.Controls.Add(Me.txt_CreditAnnuelMRQ_K1)
        Me.gb_credit.Controls.Add(Me.lbl_creditDebut1)
        resources.ApplyResources(Me.gb_credit, "gb_credit")
        Me.gb_credit.Name = "gb_credit"
        Me.gb_credit.TabStop = False
        '
        'lbl_deducAnnuel2
        '
        resources.ApplyResources(Me.lbl_deducAnnuel2, "lbl_deducAnnuel2")
        Me.lbl_deducAnnuel2.Name = "lbl_deducAnnuel2"
        '
        'txt_DeductionAuthoriseeApresDebutAnnee_J2
        '
        resources.ApplyResources(Me.txt_DeductionAuthoriseeApresDebutAnnee_J2, "txt_DeductionAuthoriseeApresDebutAnnee_J2")
        Me.txt_DeductionAuthoriseeApresDebutAnnee_J2.Name = "txt_DeductionAuthoriseeApresDebutAnnee_J2"
        '
        'lbl_creditAnnuel2
        '
        resources.ApplyResources(Me.lbl_creditAnnuel2, "lbl_creditAnnuel2")
        Me.lbl_creditAnnuel2.Name = "lbl_creditAnnuel2"
        '
        'txt_CreditAuthoriseApresDebutAnnee_K2
        '
        resources.ApplyResources(Me.txt_CreditAuthoriseApresDebutAnnee_K2, "txt_CreditAuthoriseApresDebutAnnee_K2")
        Me.txt_CreditAuthoriseApresDebutAnnee_K2.Name = "txt_CreditAuthoriseApresDebutAnnee_K2"
        '
        'lbl_nbPeriodePaie
        '
        resources.ApplyResources(Me.lbl_nbPeriodePaie, "lbl_nbPeriodePaie")
        Me.lbl_nbPeriodePaie.Name = "lbl_nbPeriodePaie"
        '
        'txt_NombrePeriodeAvantFinAnnee_PRJ1K1
        '
        resources.ApplyResources(Me.txt_NombrePeriodeAvantFinAnnee_PRJ1K1, "txt_NombrePeriodeAvantFinAnnee_PRJ1K1")
        Me.txt_NombrePeriodeAvantFinAnnee_PRJ1K1.Name = "txt_NombrePeriodeAvantFinAnnee_PRJ1K1"
        '
        'lbl_deducAnnuel
        '
        resources.ApplyResources(Me.lbl_deducAnnuel, "lbl_deducAnnuel")
        Me.lbl_deducAnnuel.Name = "lbl_deducAnnuel"
        '
        'txt_DeductionAnnuelleMRQ_J1
        '
        resources.ApplyResources(Me.txt_DeductionAnnuelleMRQ_J1, "txt_DeductionAnnuelleMRQ_J1")
        Me.txt_DeductionAnnuelleMRQ_J1.Name = "txt_DeductionAnnuelleMRQ_J1"
        '
        'lbl_creditFin2
        '
        resources.ApplyResources(Me.lbl_creditFin2, "lbl_creditFin2")
        Me.lbl_creditFin2.Name = "lbl_creditFin2"
        '
        'lbl_apres2
        '
        resources.ApplyResources(Me.lbl_apres2, "lbl_apres2")
        Me.lbl_apres2.Name = "lbl_apres2"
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
        'lbl_avant2
        '
        resources.ApplyResources(Me.lbl_avant2, "lbl_avant2")
        Me.lbl_avant2.Name = "lbl_avant2"
        '
        'txt_CreditAnnuelMRQ_K1
        '
        resources.ApplyResources(Me.txt_CreditAnnuelMRQ_K1, "txt_CreditAnnuelMRQ_K1")
        Me.txt_CreditAnnuelMRQ_K1.Name = "txt_CreditAnnuelMRQ_K1"
        '
        'lbl_creditDebut1
        '
        resources.ApplyResources(Me.lbl_creditDebut1, "lbl_creditDebut1")
        Me.lbl_creditDebut1.Name = "lbl_creditDebut1"
        '
        'tp_gratification
        '
        Me.tp_gratification.BackColor = System.Drawing.Color.White
        Me.tp_gratification.Controls.Add(Me.lbl_aideGratif)
        Me.tp_gratification.Controls.Add(Me.gb_gratif)
        resources.ApplyResources(Me.tp_gratification, "tp_gratification")
        Me.tp_gratification.Name = "tp_gratification"
        '
        'lbl_aideGratif
        '
        resources.ApplyResources(Me.lbl_aideGratif, "lbl_aideGratif")
        Me.lbl_aideGratif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_aideGratif.Name = "lbl_aideGratif"
        Me.lbl_aideGratif.TabStop = True
        '
        'gb_gratif
        '
        Me.gb_gratif.Controls.Add(Me.lbl_gratifDeduc1)
        Me.gb_gratif.Controls.Add(Me.txt_DeductionEmploiRetenu_H1)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifDeducEmplo)
        Me.gb_gratif.Controls.Add(Me.txt_SommesRetenus_GF1)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifDeduc2)
        Me.gb_gratif.Controls.Add(Me.lbl_revBrutRetro)
        Me.gb_gratif.Controls.Add(Me.txt_RevenuBrut_GG1)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifRevBrut)
        Me.gb_gratif.Controls.Add(Me.lbl_deducGratif)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifDebutAnnee2)
        Me.gb_gratif.Controls.Add(Me.txt_SommesPeriode_GF1r)
        Me.gb_gratif.Controls.Add(Me.txt_SommesRetenues_F1r)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifPerPaie2)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifDebutAnnee)
        Me.gb_gratif.Controls.Add(Me.txt_SalaireDebutAnnee_GB1)
        Me.gb_gratif.Controls.Add(Me.txt_SalaireParPaie_GB2)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifPaiement)
        Me.gb_gratif.Controls.Add(Me.lbl_gratifPerPaie)
        Me.gb_gratif.Controls.Add(Me.Line37)
        Me.gb_gratif.Controls.Add(Me.Line35)
        Me.gb_gratif.Controls.Add(Me.Line36)
        Me.gb_gratif.Controls.Add(Me.Line33)
        Me.gb_gratif.Controls.Add(Me.Line34)
        Me.gb_gratif.Controls.Add(Me.Line31)
        Me.gb_gratif.Controls.Add(Me.Line32)
        resources.ApplyResources(Me.gb_gratif, "gb_gratif")
        Me.gb_gratif.Name = "gb_gratif"
        Me.gb_gratif.TabStop = False
        '
        'lbl_gratifDeduc1
        '
        resources.ApplyResources(Me.lbl_gratifDeduc1, "lbl_gratifDeduc1")
        Me.lbl_gratifDeduc1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_gratifDeduc1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_gratifDeduc1.Name = "lbl_gratifDeduc1"
        '
        'txt_DeductionEmploiRetenu_H1
        '
        resources.ApplyResources(Me.txt_DeductionEmploiRetenu_H1, "txt_DeductionEmploiRetenu_H1")
        Me.txt_DeductionEmploiRetenu_H1.Name = "txt_DeductionEmploiRetenu_H1"
        '
        'lbl_gratifDeducEmplo
        '
        resources.ApplyResources(Me.lbl_gratifDeducEmplo, "lbl_gratifDeducEmplo")
        Me.lbl_gratifDeducEmplo.Name = "lbl_gratifDeducEmplo"
        '
        'txt_SommesRetenus_GF1
        '
        resources.ApplyResources(Me.txt_SommesRetenus_GF1, "txt_SommesRetenus_GF1")
        Me.txt_SommesRetenus_GF1.Name = "txt_SommesRetenus_GF1"
        '
        'lbl_gratifDeduc2
        '
        resources.ApplyResources(Me.lbl_gratifDeduc2, "lbl_gratifDeduc2")
        Me.lbl_gratifDeduc2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_gratifDeduc2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_gratifDeduc2.Name = "lbl_gratifDeduc2"
        '
        'lbl_revBrutRetro
        '
        resources.ApplyResources(Me.lbl_revBrutRetro, "lbl_revBrutRetro")
        Me.lbl_revBrutRetro.Name = "lbl_revBrutRetro"
        '
        'txt_RevenuBrut_GG1
        '
        resources.ApplyResources(Me.txt_RevenuBrut_GG1, "txt_RevenuBrut_GG1")
        Me.txt_RevenuBrut_GG1.Name = "txt_RevenuBrut_GG1"
        '
        'lbl_gratifRevBrut
        '
        resources.ApplyResources(Me.lbl_gratifRevBrut, "lbl_gratifRevBrut")
        Me.lbl_gratifRevBrut.Name = "lbl_gratifRevBrut"
        '
        'lbl_deducGratif
        '
        resources.ApplyResources(Me.lbl_deducGratif, "lbl_deducGratif")
        Me.lbl_deducGratif.Name = "lbl_deducGratif"
        '
        'lbl_gratifDebutAnnee2
        '
        resources.ApplyResources(Me.lbl_gratifDebutAnnee2, "lbl_gratifDebutAnnee2")
        Me.lbl_gratifDebutAnnee2.Name = "lbl_gratifDebutAnnee2"
        '
        'txt_SommesPeriode_GF1r
        '
        resources.ApplyResources(Me.txt_SommesPeriode_GF1r, "txt_SommesPeriode_GF1r")
        Me.txt_SommesPeriode_GF1r.Name = "txt_SommesPeriode_GF1r"
        '
        'txt_SommesRetenues_F1r
        '
        resources.ApplyResources(Me.txt_SommesRetenues_F1r, "txt_SommesRetenues_F1r")
        Me.txt_SommesRetenues_F1r.Name = "txt_SommesRetenues_F1r"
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
        'txt_SalaireDebutAnnee_GB1
        '
        resources.ApplyResources(Me.txt_SalaireDebutAnnee_GB1, "txt_SalaireDebutAnnee_GB1")
        Me.txt_SalaireDebutAnnee_GB1.Name = "txt_SalaireDebutAnnee_GB1"
        '
        'txt_SalaireParPaie_GB2
        '
        resources.ApplyResources(Me.txt_SalaireParPaie_GB2, "txt_SalaireParPaie_GB2")
        Me.txt_SalaireParPaie_GB2.Name = "txt_SalaireParPaie_GB2"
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
        'btn_fermer
        '
        resources.ApplyResources(Me.btn_fermer, "btn_fermer")
        Me.btn_fermer.Name = "btn_fermer"
        Me.btn_fermer.TabStop = False
        '
        'btn_result
        '
        resources.ApplyResources(Me.btn_result, "btn_result")
        Me.btn_result.Name = "btn_result"
        Me.btn_result.TabStop = False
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
        'Line39
        '
        Me.Line39.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line39.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line39, "Line39")
        Me.Line39.Name = "Line39"
        Me.Line39.TabStop = False
        '
        'Line21
        '
        Me.Line21.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line21.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line21, "Line21")
        Me.Line21.Name = "Line21"
        Me.Line21.TabStop = False
        '
        'Line20
        '
        Me.Line20.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line20.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line20, "Line20")
        Me.Line20.Name = "Line20"
        Me.Line20.TabStop = False
        '
        'Line19
        '
        Me.Line19.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line19.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line19, "Line19")
        Me.Line19.Name = "Line19"
        Me.Line19.TabStop = False
        '
        'Line18
        '
        Me.Line18.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line18.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line18, "Line18")
        Me.Line18.Name = "Line18"
        Me.Line18.TabStop = False
        '
        'Line17
        '
        Me.Line17.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line17.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line17, "Line17")
        Me.Line17.Name = "Line17"
        Me.Line17.TabStop = False
        '
        'Line16
        '
        Me.Line16.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line16.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line16, "Line16")
        Me.Line16.Name = "Line16"
        Me.Line16.TabStop = False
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
        'Line38
        '
        Me.Line38.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line38.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line38, "Line38")
        Me.Line38.Name = "Line38"
        Me.Line38.TabStop = False
        '
        'Line26
        '
        Me.Line26.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line26.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line26, "Line26")
        Me.Line26.Name = "Line26"
        Me.Line26.TabStop = False
        '
        'Line25
        '
        Me.Line25.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line25.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line25, "Line25")
        Me.Line25.Name = "Line25"
        Me.Line25.TabStop = False
        '
        'Line24
        '
        Me.Line24.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line24.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line24, "Line24")
        Me.Line24.Name = "Line24"
        Me.Line24.TabStop = False
        '
        'Line23
        '
        Me.Line23.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line23.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line23, "Line23")
        Me.Line23.Name = "Line23"
        Me.Line23.TabStop = False
        '
        'Line22
        '
        Me.Line22.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line22.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line22, "Line22")
        Me.Line22.Name = "Line22"
        Me.Line22.TabStop = False
        '
        'Line40
        '
        Me.Line40.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line40.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line40, "Line40")
        Me.Line40.Name = "Line40"
        Me.Line40.TabStop = False
        '
        'Line29
        '
        Me.Line29.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line29.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line29, "Line29")
        Me.Line29.Name = "Line29"
        Me.Line29.TabStop = False
        '
        'Line30
        '
        Me.Line30.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line30.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line30, "Line30")
        Me.Line30.Name = "Line30"
        Me.Line30.TabStop = False
        '
        'Line28
        '
        Me.Line28.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line28.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line28, "Line28")
        Me.Line28.Name = "Line28"
        Me.Line28.TabStop = False
        '
        'Line27
        '
        Me.Line27.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line27.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line27, "Line27")
        Me.Line27.Name = "Line27"
        Me.Line27.TabStop = False
        '
        'Line37
        '
        Me.Line37.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line37.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line37, "Line37")
        Me.Line37.Name = "Line37"
        Me.Line37.TabStop = False
        '
        'Line35
        '
        Me.Line35.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line35.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line35, "Line35")
        Me.Line35.Name = "Line35"
        Me.Line35.TabStop = False
        '
        'Line36
        '
        Me.Line36.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line36.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line36, "Line36")
        Me.Line36.Name = "Line36"
        Me.Line36.TabStop = False
        '
        'Line33
        '
        Me.Line33.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line33.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line33, "Line33")
        Me.Line33.Name = "Line33"
        Me.Line33.TabStop = False
        '
        'Line34
        '
        Me.Line34.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line34.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line34, "Line34")
        Me.Line34.Name = "Line34"
        Me.Line34.TabStop = False
        '
        'Line31
        '
        Me.Line31.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line31.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line31, "Line31")
        Me.Line31.Name = "Line31"
        Me.Line31.TabStop = False
        '
        'Line32
        '
        Me.Line32.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line32.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line32, "Line32")
        Me.Line32.Name = "Line32"
        Me.Line32.TabStop = False
        '
        'frmRegulier
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CausesValidation = False
        Me.Controls.Add(Me.btn_fermer)
        Me.Controls.Add(Me.btn_result)
        Me.Controls.Add(Me.tc_principal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegulier"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.tc_principal.ResumeLayout(False)
        Me.tp_generaux.ResumeLayout(False)
        Me.tp_generaux.PerformLayout()
        Me.gb_renseig.ResumeLayout(False)
        Me.gb_renseig.PerformLayout()
        Me.tp_deduction.ResumeLayout(False)
        Me.tp_deduction.PerformLayout()
        Me.gb_deduction.ResumeLayout(False)
        Me.gb_deduction.PerformLayout()
        Me.tp_renseigForm.ResumeLayout(False)
        Me.tp_renseigForm.PerformLayout()
        Me.gb_RenseiForm.ResumeLayout(False)
        Me.gb_RenseiForm.PerformLayout()
        Me.tp_credit.ResumeLayout(False)
        Me.tp_credit.PerformLayout()
        Me.gb_credit.ResumeLayout(False)
        Me.gb_credit.PerformLayout()
        Me.tp_gratification.ResumeLayout(False)
        Me.tp_gratification.PerformLayout()
        Me.gb_gratif.ResumeLayout(False)
        Me.gb_gratif.PerformLayout()
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_result, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
