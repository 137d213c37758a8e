<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RptCommission1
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
    'Peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RptCommission1))
        Me.gb_renseig = New System.Windows.Forms.GroupBox
        Me.Line12 = New WinRAS.Line
        Me.Line11 = New WinRAS.Line
        Me.Line10 = New WinRAS.Line
        Me.Line8 = New WinRAS.Line
        Me.Line9 = New WinRAS.Line
        Me.Line7 = New WinRAS.Line
        Me.Line6 = New WinRAS.Line
        Me.Line5 = New WinRAS.Line
        Me.Line4 = New WinRAS.Line
        Me.Line3 = New WinRAS.Line
        Me.Line2 = New WinRAS.Line
        Me.Line1 = New WinRAS.Line
        Me.lblRep_impotQuebec = New System.Windows.Forms.Label
        Me.lbl_impotQuebec = New System.Windows.Forms.Label
        Me.lbl_cumul = New System.Windows.Forms.Label
        Me.lbl_PerPaie = New System.Windows.Forms.Label
        Me.lblRep_avantaImpoCumul = New System.Windows.Forms.Label
        Me.lblRep_salaireCumul = New System.Windows.Forms.Label
        Me.lblRep_CommissionCumul = New System.Windows.Forms.Label
        Me.lblRep_sommReteDepuisAnneeRQAP = New System.Windows.Forms.Label
        Me.lblRep_sommReteDepuisAnneeRRQ = New System.Windows.Forms.Label
        Me.lblRep_revNonAssujDeducEmplo = New System.Windows.Forms.Label
        Me.lblRep_revNonAssujRQAP = New System.Windows.Forms.Label
        Me.lblRep_revNonAssujRRQ = New System.Windows.Forms.Label
        Me.lblRep_avantaImpo = New System.Windows.Forms.Label
        Me.lblRep_salaire = New System.Windows.Forms.Label
        Me.lblRep_Commission = New System.Windows.Forms.Label
        Me.lblRep_numPerPaie = New System.Windows.Forms.Label
        Me.lblRep_NbPaie = New System.Windows.Forms.Label
        Me.lblRep_Nas = New System.Windows.Forms.Label
        Me.lblRep_Nom = New System.Windows.Forms.Label
        Me.lbl_sommReteDepuisAnneeRQAP = New System.Windows.Forms.Label
        Me.lbl_sommReteDepuisAnneeRRQ = New System.Windows.Forms.Label
        Me.lbl_sommReteDepuisAnnee = New System.Windows.Forms.Label
        Me.lbl_revNonAssujDeducEmplo = New System.Windows.Forms.Label
        Me.lbl_revNonAssujRQAP = New System.Windows.Forms.Label
        Me.lbl_revNonAssujRRQ = New System.Windows.Forms.Label
        Me.lbl_revenNonAssuj = New System.Windows.Forms.Label
        Me.lbl_avantaImpo = New System.Windows.Forms.Label
        Me.lbl_autreRevenu = New System.Windows.Forms.Label
        Me.lbl_Commissions = New System.Windows.Forms.Label
        Me.lbl_numPerPaie = New System.Windows.Forms.Label
        Me.lbl_nbPaie = New System.Windows.Forms.Label
        Me.lbl_NAS = New System.Windows.Forms.Label
        Me.lbl_nom = New System.Windows.Forms.Label
        Me.lbl_Titre = New System.Windows.Forms.Label
        Me.gb_deduction = New System.Windows.Forms.GroupBox
        Me.lblRep_VolonEpargRetraiteCumul = New System.Windows.Forms.Label
        Me.lblRep_VolonEpargRetraite = New System.Windows.Forms.Label
        Me.Line23 = New WinRAS.Line
        Me.lbl_RVER_RPAC = New System.Windows.Forms.Label
        Me.Line22 = New WinRAS.Line
        Me.Line21 = New WinRAS.Line
        Me.Line20 = New WinRAS.Line
        Me.Line19 = New WinRAS.Line
        Me.Line18 = New WinRAS.Line
        Me.Line17 = New WinRAS.Line
        Me.Line16 = New WinRAS.Line
        Me.Line15 = New WinRAS.Line
        Me.Line14 = New WinRAS.Line
        Me.Line13 = New WinRAS.Line
        Me.lblRep_fondActionCumul = New System.Windows.Forms.Label
        Me.lblRep_RPACumul = New System.Windows.Forms.Label
        Me.lblRep_convRetraitCumul = New System.Windows.Forms.Label
        Me.lblRep_FTQCumul = New System.Windows.Forms.Label
        Me.lblRep_RICCumul = New System.Windows.Forms.Label
        Me.lblRep_REERCumul = New System.Windows.Forms.Label
        Me.lblRep_deducEmploCumul = New System.Windows.Forms.Label
        Me.lblRep_CFICumul = New System.Windows.Forms.Label
        Me.lblRep_voyageCumul = New System.Windows.Forms.Label
        Me.lblRep_achatTitreCumul = New System.Windows.Forms.Label
        Me.lblRep_deducEtrangerCumul = New System.Windows.Forms.Label
        Me.lblRep_fondAction = New System.Windows.Forms.Label
        Me.lblRep_FTQ = New System.Windows.Forms.Label
        Me.lblRep_deducEmplo = New System.Windows.Forms.Label
        Me.lblRep_achatTitre = New System.Windows.Forms.Label
        Me.lblRep_deducEtranger = New System.Windows.Forms.Label
        Me.lblRep_voyage = New System.Windows.Forms.Label
        Me.lblRep_CFI = New System.Windows.Forms.Label
        Me.lblRep_RIC = New System.Windows.Forms.Label
        Me.lblRep_convRetrait = New System.Windows.Forms.Label
        Me.lblRep_REER = New System.Windows.Forms.Label
        Me.lblRep_RPA = New System.Windows.Forms.Label
        Me.lbl_fondAction = New System.Windows.Forms.Label
        Me.lbl_FTQ = New System.Windows.Forms.Label
        Me.lbl_deducEmplo = New System.Windows.Forms.Label
        Me.lbl_achatTitre = New System.Windows.Forms.Label
        Me.lbl_voyage = New System.Windows.Forms.Label
        Me.lbl_deducEtranger = New System.Windows.Forms.Label
        Me.lbl_CFI = New System.Windows.Forms.Label
        Me.lbl_RIC = New System.Windows.Forms.Label
        Me.lbl_convRetrait_F3 = New System.Windows.Forms.Label
        Me.lbl_REER = New System.Windows.Forms.Label
        Me.lbl_RPA = New System.Windows.Forms.Label
        Me.lbl_pagination = New System.Windows.Forms.Label
        Me.pib_logo = New System.Windows.Forms.PictureBox
        Me.lbl_sousTitre1 = New System.Windows.Forms.Label
        Me.lbl_sousTitre2 = New System.Windows.Forms.Label
        Me.lblRep_RevenuNonAssujettisEmploiCumulatif_EXHc = New System.Windows.Forms.Label
        Me.gb_renseig.SuspendLayout()
        Me.gb_deduction.SuspendLayout()
        CType(Me.pib_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gb_renseig
        '
        Me.gb_renseig.Controls.Add(Me.lblRep_RevenuNonAssujettisEmploiCumulatif_EXHc)
        Me.gb_renseig.Controls.Add(Me.Line12)
        Me.gb_renseig.Controls.Add(Me.Line11)
        Me.gb_renseig.Controls.Add(Me.Line10)
        Me.gb_renseig.Controls.Add(Me.Line8)
        Me.gb_renseig.Controls.Add(Me.Line9)
        Me.gb_renseig.Controls.Add(Me.Line7)
        Me.gb_renseig.Controls.Add(Me.Line6)
        Me.gb_renseig.Controls.Add(Me.Line5)
        Me.gb_renseig.Controls.Add(Me.Line4)
        Me.gb_renseig.Controls.Add(Me.Line3)
        Me.gb_renseig.Controls.Add(Me.Line2)
        Me.gb_renseig.Controls.Add(Me.Line1)
        Me.gb_renseig.Controls.Add(Me.lblRep_impotQuebec)
        Me.gb_renseig.Controls.Add(Me.lbl_impotQuebec)
        Me.gb_renseig.Controls.Add(Me.lbl_cumul)
        Me.gb_renseig.Controls.Add(Me.lbl_PerPaie)
        Me.gb_renseig.Controls.Add(Me.lblRep_avantaImpoCumul)
        Me.gb_renseig.Controls.Add(Me.lblRep_salaireCumul)
        Me.gb_renseig.Controls.Add(Me.lblRep_CommissionCumul)
        Me.gb_renseig.Controls.Add(Me.lblRep_sommReteDepuisAnneeRQAP)
        Me.gb_renseig.Controls.Add(Me.lblRep_sommReteDepuisAnneeRRQ)
        Me.gb_renseig.Controls.Add(Me.lblRep_revNonAssujDeducEmplo)
        Me.gb_renseig.Controls.Add(Me.lblRep_revNonAssujRQAP)
        Me.gb_renseig.Controls.Add(Me.lblRep_revNonAssujRRQ)
        Me.gb_renseig.Controls.Add(Me.lblRep_avantaImpo)
        Me.gb_renseig.Controls.Add(Me.lblRep_salaire)
        Me.gb_renseig.Controls.Add(Me.lblRep_Commission)
        Me.gb_renseig.Controls.Add(Me.lblRep_numPerPaie)
        Me.gb_renseig.Controls.Add(Me.lblRep_NbPaie)
        Me.gb_renseig.Controls.Add(Me.lblRep_Nas)
        Me.gb_renseig.Controls.Add(Me.lblRep_Nom)
        Me.gb_renseig.Controls.Add(Me.lbl_sommReteDepuisAnneeRQAP)
        Me.gb_renseig.Controls.Add(Me.lbl_sommReteDepuisAnneeRRQ)
        Me.gb_renseig.Controls.Add(Me.lbl_sommReteDepuisAnnee)
        Me.gb_renseig.Controls.Add(Me.lbl_revNonAssujDeducEmplo)
        Me.gb_renseig.Controls.Add(Me.lbl_revNonAssujRQAP)
        Me.gb_renseig.Controls.Add(Me.lbl_revNonAssujRRQ)
        Me.gb_renseig.Controls.Add(Me.lbl_revenNonAssuj)
        Me.gb_renseig.Controls.Add(Me.lbl_avantaImpo)
        Me.gb_renseig.Controls.Add(Me.lbl_autreRevenu)
        Me.gb_renseig.Controls.Add(Me.lbl_Commissions)
        Me.gb_renseig.Controls.Add(Me.lbl_numPerPaie)
        Me.gb_renseig.Controls.Add(Me.lbl_nbPaie)
        Me.gb_renseig.Controls.Add(Me.lbl_NAS)
        Me.gb_renseig.Controls.Add(Me.lbl_nom)
        resources.ApplyResources(Me.gb_renseig, "gb_renseig")
        Me.gb_renseig.ForeColor = System.Drawing.Color.Black
        Me.gb_renseig.Name = "gb_renseig"
        Me.gb_renseig.TabStop = False
        '
        'Line12
        '
        Me.Line12.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line12.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line12, "Line12")
        Me.Line12.Name = "Line12"
        Me.Line12.TabStop = False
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
        'Line8
        '
        Me.Line8.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line8.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line8, "Line8")
        Me.Line8.Name = "Line8"
        Me.Line8.TabStop = False
        '
        'Line9
        '
        Me.Line9.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line9.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line9, "Line9")
        Me.Line9.Name = "Line9"
        Me.Line9.TabStop = False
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
        'lblRep_impotQuebec
        '
        resources.ApplyResources(Me.lblRep_impotQuebec, "lblRep_impotQuebec")
        Me.lblRep_impotQuebec.Name = "lblRep_impotQuebec"
        '
        'lbl_impotQuebec
        '
        resources.ApplyResources(Me.lbl_impotQuebec, "lbl_impotQuebec")
        Me.lbl_impotQuebec.Name = "lbl_impotQuebec"
        '
        'lbl_cumul
        '
        resources.ApplyResources(Me.lbl_cumul, "lbl_cumul")
        Me.lbl_cumul.Name = "lbl_cumul"
        '
        'lbl_PerPaie
        '
        resources.ApplyResources(Me.lbl_PerPaie, "lbl_PerPaie")
        Me.lbl_PerPaie.Name = "lbl_PerPaie"
        '
        'lblRep_avantaImpoCumul
        '
        resources.ApplyResources(Me.lblRep_avantaImpoCumul, "lblRep_avantaImpoCumul")
        Me.lblRep_avantaImpoCumul.Name = "lblRep_avantaImpoCumul"
        '
        'lblRep_salaireCumul
        '
        resources.ApplyResources(Me.lblRep_salaireCumul, "lblRep_salaireCumul")
        Me.lblRep_salaireCumul.Name = "lblRep_salaireCumul"
        '
        'lblRep_CommissionCumul
        '
        resources.ApplyResources(Me.lblRep_CommissionCumul, "lblRep_CommissionCumul")
        Me.lblRep_CommissionCumul.Name = "lblRep_CommissionCumul"
        '
        'lblRep_sommReteDepuisAnneeRQAP
        '
        resources.ApplyResources(Me.lblRep_sommReteDepuisAnneeRQAP, "lblRep_sommReteDepuisAnneeRQAP")
        Me.lblRep_sommReteDepuisAnneeRQAP.Name = "lblRep_sommReteDepuisAnneeRQAP"
        '
        'lblRep_sommReteDepuisAnneeRRQ
        '
        resources.ApplyResources(Me.lblRep_sommReteDepuisAnneeRRQ, "lblRep_sommReteDepuisAnneeRRQ")
        Me.lblRep_sommReteDepuisAnneeRRQ.Name = "lblRep_sommReteDepuisAnneeRRQ"
        '
        'lblRep_revNonAssujDeducEmplo
        '
        resources.ApplyResources(Me.lblRep_revNonAssujDeducEmplo, "lblRep_revNonAssujDeducEmplo")
        Me.lblRep_revNonAssujDeducEmplo.Name = "lblRep_revNonAssujDeducEmplo"
        '
        'lblRep_revNonAssujRQAP
        '
        resources.ApplyResources(Me.lblRep_revNonAssujRQAP, "lblRep_revNonAssujRQAP")
        Me.lblRep_revNonAssujRQAP.Name = "lblRep_revNonAssujRQAP"
        '
        'lblRep_revNonAssujRRQ
        '
        resources.ApplyResources(Me.lblRep_revNonAssujRRQ, "lblRep_revNonAssujRRQ")
        Me.lblRep_revNonAssujRRQ.Name = "lblRep_revNonAssujRRQ"
        '
        'lblRep_avantaImpo
        '
        resources.ApplyResources(Me.lblRep_avantaImpo, "lblRep_avantaImpo")
        Me.lblRep_avantaImpo.Name = "lblRep_avantaImpo"
        '
        'lblRep_salaire
        '
        resources.ApplyResources(Me.lblRep_salaire, "lblRep_salaire")
        Me.lblRep_salaire.Name = "lblRep_salaire"
        '
        'lblRep_Commission
        '
        resources.ApplyResources(Me.lblRep_Commission, "lblRep_Commission")
        Me.lblRep_Commission.Name = "lblRep_Commission"
        '
        'lblRep_numPerPaie
        '
        resources.ApplyResources(Me.lblRep_numPerPaie, "lblRep_numPerPaie")
        Me.lblRep_numPerPaie.Name = "lblRep_numPerPaie"
        '
        'lblRep_NbPaie
        '
        resources.ApplyResources(Me.lblRep_NbPaie, "lblRep_NbPaie")
        Me.lblRep_NbPaie.Name = "lblRep_NbPaie"
        '
        'lblRep_Nas
        '
        resources.ApplyResources(Me.lblRep_Nas, "lblRep_Nas")
        Me.lblRep_Nas.Name = "lblRep_Nas"
        '
        'lblRep_Nom
        '
        resources.ApplyResources(Me.lblRep_Nom, "lblRep_Nom")
        Me.lblRep_Nom.Name = "lblRep_Nom"
        '
        'lbl_sommReteDepuisAnneeRQAP
        '
        resources.ApplyResources(Me.lbl_sommReteDepuisAnneeRQAP, "lbl_sommReteDepuisAnneeRQAP")
        Me.lbl_sommReteDepuisAnneeRQAP.Name = "lbl_sommReteDepuisAnneeRQAP"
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
        'lbl_revNonAssujDeducEmplo
        '
        resources.ApplyResources(Me.lbl_revNonAssujDeducEmplo, "lbl_revNonAssujDeducEmplo")
        Me.lbl_revNonAssujDeducEmplo.Name = "lbl_revNonAssujDeducEmplo"
        '
        'lbl_revNonAssujRQAP
        '
        resources.ApplyResources(Me.lbl_revNonAssujRQAP, "lbl_revNonAssujRQAP")
        Me.lbl_revNonAssujRQAP.Name = "lbl_revNonAssujRQAP"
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
        'lbl_avantaImpo
        '
        resources.ApplyResources(Me.lbl_avantaImpo, "lbl_avantaImpo")
        Me.lbl_avantaImpo.Name = "lbl_avantaImpo"
        '
        'lbl_autreRevenu
        '
        resources.ApplyResources(Me.lbl_autreRevenu, "lbl_autreRevenu")
        Me.lbl_autreRevenu.Name = "lbl_autreRevenu"
        '
        'lbl_Commissions
        '
        resources.ApplyResources(Me.lbl_Commissions, "lbl_Commissions")
        Me.lbl_Commissions.Name = "lbl_Commissions"
        '
        'lbl_numPerPaie
        '
        resources.ApplyResources(Me.lbl_numPerPaie, "lbl_numPerPaie")
        Me.lbl_numPerPaie.Name = "lbl_numPerPaie"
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
        'lbl_nom
        '
        resources.ApplyResources(Me.lbl_nom, "lbl_nom")
        Me.lbl_nom.Name = "lbl_nom"
        '
        'lbl_Titre
        '
        resources.ApplyResources(Me.lbl_Titre, "lbl_Titre")
        Me.lbl_Titre.Name = "lbl_Titre"
        '
        'gb_deduction
        '
        Me.gb_deduction.Controls.Add(Me.lblRep_VolonEpargRetraiteCumul)
        Me.gb_deduction.Controls.Add(Me.lblRep_VolonEpargRetraite)
        Me.gb_deduction.Controls.Add(Me.Line23)
        Me.gb_deduction.Controls.Add(Me.lbl_RVER_RPAC)
        Me.gb_deduction.Controls.Add(Me.Line22)
        Me.gb_deduction.Controls.Add(Me.Line21)
        Me.gb_deduction.Controls.Add(Me.Line20)
        Me.gb_deduction.Controls.Add(Me.Line19)
        Me.gb_deduction.Controls.Add(Me.Line18)
        Me.gb_deduction.Controls.Add(Me.Line17)
        Me.gb_deduction.Controls.Add(Me.Line16)
        Me.gb_deduction.Controls.Add(Me.Line15)
        Me.gb_deduction.Controls.Add(Me.Line14)
        Me.gb_deduction.Controls.Add(Me.Line13)
        Me.gb_deduction.Controls.Add(Me.lblRep_fondActionCumul)
        Me.gb_deduction.Controls.Add(Me.lblRep_RPACumul)
        Me.gb_deduction.Controls.Add(Me.lblRep_convRetraitCumul)
        Me.gb_deduction.Controls.Add(Me.lblRep_FTQCumul)
        Me.gb_deduction.Controls.Add(Me.lblRep_RICCumul)
        Me.gb_deduction.Controls.Add(Me.lblRep_REERCumul)
        Me.gb_deduction.Controls.Add(Me.lblRep_deducEmploCumul)
        Me.gb_deduction.Controls.Add(Me.lblRep_CFICumul)
        Me.gb_deduction.Controls.Add(Me.lblRep_voyageCumul)
        Me.gb_deduction.Controls.Add(Me.lblRep_achatTitreCumul)
        Me.gb_deduction.Controls.Add(Me.lblRep_deducEtrangerCumul)
        Me.gb_deduction.Controls.Add(Me.lblRep_fondAction)
        Me.gb_deduction.Controls.Add(Me.lblRep_FTQ)
        Me.gb_deduction.Controls.Add(Me.lblRep_deducEmplo)
        Me.gb_deduction.Controls.Add(Me.lblRep_achatTitre)
        Me.gb_deduction.Controls.Add(Me.lblRep_deducEtranger)
        Me.gb_deduction.Controls.Add(Me.lblRep_voyage)
        Me.gb_deduction.Controls.Add(Me.lblRep_CFI)
        Me.gb_deduction.Controls.Add(Me.lblRep_RIC)
        Me.gb_deduction.Controls.Add(Me.lblRep_convRetrait)
        Me.gb_deduction.Controls.Add(Me.lblRep_REER)
        Me.gb_deduction.Controls.Add(Me.lblRep_RPA)
        Me.gb_deduction.Controls.Add(Me.lbl_fondAction)
        Me.gb_deduction.Controls.Add(Me.lbl_FTQ)
        Me.gb_deduction.Controls.Add(Me.lbl_deducEmplo)
        Me.gb_deduction.Controls.Add(Me.lbl_achatTitre)
        Me.gb_deduction.Controls.Add(Me.lbl_voyage)
        Me.gb_deduction.Controls.Add(Me.lbl_deducEtranger)
        Me.gb_deduction.Controls.Add(Me.lbl_CFI)
        Me.gb_deduction.Controls.Add(Me.lbl_RIC)
        Me.gb_deduction.Controls.Add(Me.lbl_convRetrait_F3)
        Me.gb_deduction.Controls.Add(Me.lbl_REER)
        Me.gb_deduction.Controls.Add(Me.lbl_RPA)
        resources.ApplyResources(Me.gb_deduction, "gb_deduction")
        Me.gb_deduction.Name = "gb_deduction"
        Me.gb_deduction.TabStop = False
        '
        'lblRep_VolonEpargRetraiteCumul
        '
        resources.ApplyResources(Me.lblRep_VolonEpargRetraiteCumul, "lblRep_VolonEpargRetraiteCumul")
        Me.lblRep_VolonEpargRetraiteCumul.Name = "lblRep_VolonEpargRetraiteCumul"
        '
        'lblRep_VolonEpargRetraite
        '
        resources.ApplyResources(Me.lblRep_VolonEpargRetraite, "lblRep_VolonEpargRetraite")
        Me.lblRep_VolonEpargRetraite.Name = "lblRep_VolonEpargRetraite"
        '
        'Line23
        '
        Me.Line23.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line23.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line23, "Line23")
        Me.Line23.Name = "Line23"
        Me.Line23.TabStop = False
        '
        'lbl_RVER_RPAC
        '
        resources.ApplyResources(Me.lbl_RVER_RPAC, "lbl_RVER_RPAC")
        Me.lbl_RVER_RPAC.Name = "lbl_RVER_RPAC"
        '
        'Line22
        '
        Me.Line22.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line22.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line22, "Line22")
        Me.Line22.Name = "Line22"
        Me.Line22.TabStop = False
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
        'lblRep_fondActionCumul
        '
        resources.ApplyResources(Me.lblRep_fondActionCumul, "lblRep_fondActionCumul")
        Me.lblRep_fondActionCumul.Name = "lblRep_fondActionCumul"
        '
        'lblRep_RPACumul
        '
        resources.ApplyResources(Me.lblRep_RPACumul, "lblRep_RPACumul")
        Me.lblRep_RPACumul.Name = "lblRep_RPACumul"
        '
        'lblRep_convRetraitCumul
        '
        resources.ApplyResources(Me.lblRep_convRetraitCumul, "lblRep_convRetraitCumul")
        Me.lblRep_convRetraitCumul.Name = "lblRep_convRetraitCumul"
        '
        'lblRep_FTQCumul
        '
        resources.ApplyResources(Me.lblRep_FTQCumul, "lblRep_FTQCumul")
        Me.lblRep_FTQCumul.Name = "lblRep_FTQCumul"
        '
        'lblRep_RICCumul
        '
        resources.ApplyResources(Me.lblRep_RICCumul, "lblRep_RICCumul")
        Me.lblRep_RICCumul.Name = "lblRep_RICCumul"
        '
        'lblRep_REERCumul
        '
        resources.ApplyResources(Me.lblRep_REERCumul, "lblRep_REERCumul")
        Me.lblRep_REERCumul.Name = "lblRep_REERCumul"
        '
        'lblRep_deducEmploCumul
        '
        resources.ApplyResources(Me.lblRep_deducEmploCumul, "lblRep_deducEmploCumul")
        Me.lblRep_deducEmploCumul.Name = "lblRep_deducEmploCumul"
        '
        'lblRep_CFICumul
        '
        resources.ApplyResources(Me.lblRep_CFICumul, "lblRep_CFICumul")
        Me.lblRep_CFICumul.Name = "lblRep_CFICumul"
        '
        'lblRep_voyageCumul
        '
        resources.ApplyResources(Me.lblRep_voyageCumul, "lblRep_voyageCumul")
        Me.lblRep_voyageCumul.Name = "lblRep_voyageCumul"
        '
        'lblRep_achatTitreCumul
        '
        resources.ApplyResources(Me.lblRep_achatTitreCumul, "lblRep_achatTitreCumul")
        Me.lblRep_achatTitreCumul.Name = "lblRep_achatTitreCumul"
        '
        'lblRep_deducEtrangerCumul
        '
        resources.ApplyResources(Me.lblRep_deducEtrangerCumul, "lblRep_deducEtrangerCumul")
        Me.lblRep_deducEtrangerCumul.Name = "lblRep_deducEtrangerCumul"
        '
        'lblRep_fondAction
        '
        resources.ApplyResources(Me.lblRep_fondAction, "lblRep_fondAction")
        Me.lblRep_fondAction.Name = "lblRep_fondAction"
        '
        'lblRep_FTQ
        '
        resources.ApplyResources(Me.lblRep_FTQ, "lblRep_FTQ")
        Me.lblRep_FTQ.Name = "lblRep_FTQ"
        '
        'lblRep_deducEmplo
        '
        resources.ApplyResources(Me.lblRep_deducEmplo, "lblRep_deducEmplo")
        Me.lblRep_deducEmplo.Name = "lblRep_deducEmplo"
        '
        'lblRep_achatTitre
        '
        resources.ApplyResources(Me.lblRep_achatTitre, "lblRep_achatTitre")
        Me.lblRep_achatTitre.Name = "lblRep_achatTitre"
        '
        'lblRep_deducEtranger
        '
        resources.ApplyResources(Me.lblRep_deducEtranger, "lblRep_deducEtranger")
        Me.lblRep_deducEtranger.Name = "lblRep_deducEtranger"
        '
        'lblRep_voyage
        '
        resources.ApplyResources(Me.lblRep_voyage, "lblRep_voyage")
        Me.lblRep_voyage.Name = "lblRep_voyage"
        '
        'lblRep_CFI
        '
        resources.ApplyResources(Me.lblRep_CFI, "lblRep_CFI")
        Me.lblRep_CFI.Name = "lblRep_CFI"
        '
        'lblRep_RIC
        '
        resources.ApplyResources(Me.lblRep_RIC, "lblRep_RIC")
        Me.lblRep_RIC.Name = "lblRep_RIC"
        '
        'lblRep_convRetrait
        '
        resources.ApplyResources(Me.lblRep_convRetrait, "lblRep_convRetrait")
        Me.lblRep_convRetrait.Name = "lblRep_convRetrait"
        '
        'lblRep_REER
        '
        resources.ApplyResources(Me.lblRep_REER, "lblRep_REER")
        Me.lblRep_REER.Name = "lblRep_REER"
        '
        'lblRep_RPA
        '
        resources.ApplyResources(Me.lblRep_RPA, "lblRep_RPA")
        Me.lblRep_RPA.Name = "lblRep_RPA"
        '
        'lbl_fondAction
        '
        resources.ApplyResources(Me.lbl_fondAction, "lbl_fondAction")
        Me.lbl_fondAction.Name = "lbl_fondAction"
        '
        'lbl_FTQ
        '
        resources.ApplyResources(Me.lbl_FTQ, "lbl_FTQ")
        Me.lbl_FTQ.Name = "lbl_FTQ"
        '
        'lbl_deducEmplo
        '
        resources.ApplyResources(Me.lbl_deducEmplo, "lbl_deducEmplo")
        Me.lbl_deducEmplo.Name = "lbl_deducEmplo"
        '
        'lbl_achatTitre
        '
        resources.ApplyResources(Me.lbl_achatTitre, "lbl_achatTitre")
        Me.lbl_achatTitre.Name = "lbl_achatTitre"
        '
        'lbl_voyage
        '
        resources.ApplyResources(Me.lbl_voyage, "lbl_voyage")
        Me.lbl_voyage.Name = "lbl_voyage"
        '
        'lbl_deducEtranger
        '
        resources.ApplyResources(Me.lbl_deducEtranger, "lbl_deducEtranger")
        Me.lbl_deducEtranger.Name = "lbl_deducEtranger"
        '
        'lbl_CFI
        '
        resources.ApplyResources(Me.lbl_CFI, "lbl_CFI")
        Me.lbl_CFI.Name = "lbl_CFI"
        '
        'lbl_RIC
        '
        resources.ApplyResources(Me.lbl_RIC, "lbl_RIC")
        Me.lbl_RIC.Name = "lbl_RIC"
        '
        'lbl_convRetrait_F3
        '
        resources.ApplyResources(Me.lbl_convRetrait_F3, "lbl_convRetrait_F3")
        Me.lbl_convRetrait_F3.Name = "lbl_convRetrait_F3"
        '
        'lbl_REER
        '
        resources.ApplyResources(Me.lbl_REER, "lbl_REER")
        Me.lbl_REER.Name = "lbl_REER"
        '
        'lbl_RPA
        '
        resources.ApplyResources(Me.lbl_RPA, "lbl_RPA")
        Me.lbl_RPA.Name = "lbl_RPA"
        '
        'lbl_pagination
        '
        resources.ApplyResources(Me.lbl_pagination, "lbl_pagination")
        Me.lbl_pagination.Name = "lbl_pagination"
        '
        'pib_logo
        '
        Me.pib_logo.Image = My.Resources.Resources.logo_Revenu
        resources.ApplyResources(Me.pib_logo, "pib_logo")
        Me.pib_logo.Name = "pib_logo"
        Me.pib_logo.TabStop = False
        '
        'lbl_sousTitre1
        '
        resources.ApplyResources(Me.lbl_sousTitre1, "lbl_sousTitre1")
        Me.lbl_sousTitre1.Name = "lbl_sousTitre1"
        '
        'lbl_sousTitre2
        '
        resources.ApplyResources(Me.lbl_sousTitre2, "lbl_sousTitre2")
        Me.lbl_sousTitre2.Name = "lbl_sousTitre2"
        '
        'lblRep_RevenuNonAssujettisEmploiCumulatif_EXHc
        '
        resources.ApplyResources(Me.lblRep_RevenuNonAssujettisEmploiCumulatif_EXHc, "lblRep_RevenuNonAssujettisEmploiCumulatif_EXHc")
        Me.lblRep_RevenuNonAssujettisEmploiCumulatif_EXHc.Name = "lblRep_RevenuNonAssujettisEmploiCumulatif_EXHc"
        '
        'RptCommission1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lbl_sousTitre1)
        Me.Controls.Add(Me.lbl_sousTitre2)
        Me.Controls.Add(Me.lbl_pagination)
        Me.Controls.Add(Me.gb_deduction)
        Me.Controls.Add(Me.lbl_Titre)
        Me.Controls.Add(Me.pib_logo)
        Me.Controls.Add(Me.gb_renseig)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RptCommission1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.gb_renseig.ResumeLayout(False)
        Me.gb_renseig.PerformLayout()
        Me.gb_deduction.ResumeLayout(False)
        Me.gb_deduction.PerformLayout()
        CType(Me.pib_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gb_renseig As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_sommReteDepuisAnneeRQAP As System.Windows.Forms.Label
    Friend WithEvents lbl_sommReteDepuisAnneeRRQ As System.Windows.Forms.Label
    Friend WithEvents lbl_sommReteDepuisAnnee As System.Windows.Forms.Label
    Friend WithEvents lbl_revNonAssujDeducEmplo As System.Windows.Forms.Label
    Friend WithEvents lbl_revNonAssujRQAP As System.Windows.Forms.Label
    Friend WithEvents lbl_revNonAssujRRQ As System.Windows.Forms.Label
    Friend WithEvents lbl_revenNonAssuj As System.Windows.Forms.Label
    Friend WithEvents lbl_avantaImpo As System.Windows.Forms.Label
    Friend WithEvents lbl_autreRevenu As System.Windows.Forms.Label
    Friend WithEvents lbl_Commissions As System.Windows.Forms.Label
    Friend WithEvents lbl_numPerPaie As System.Windows.Forms.Label
    Friend WithEvents lbl_nbPaie As System.Windows.Forms.Label
    Friend WithEvents lbl_NAS As System.Windows.Forms.Label
    Friend WithEvents lbl_nom As System.Windows.Forms.Label
    Friend WithEvents lblRep_numPerPaie As System.Windows.Forms.Label
    Friend WithEvents lblRep_NbPaie As System.Windows.Forms.Label
    Friend WithEvents lblRep_Nas As System.Windows.Forms.Label
    Friend WithEvents lblRep_Nom As System.Windows.Forms.Label
    Friend WithEvents pib_logo As System.Windows.Forms.PictureBox
    Friend WithEvents lblRep_sommReteDepuisAnneeRQAP As System.Windows.Forms.Label
    Friend WithEvents lblRep_sommReteDepuisAnneeRRQ As System.Windows.Forms.Label
    Friend WithEvents lblRep_revNonAssujDeducEmplo As System.Windows.Forms.Label
    Friend WithEvents lblRep_revNonAssujRQAP As System.Windows.Forms.Label
    Friend WithEvents lblRep_revNonAssujRRQ As System.Windows.Forms.Label
    Friend WithEvents lblRep_avantaImpo As System.Windows.Forms.Label
    Friend WithEvents lblRep_salaire As System.Windows.Forms.Label
    Friend WithEvents lblRep_Commission As System.Windows.Forms.Label
    Friend WithEvents lbl_Titre As System.Windows.Forms.Label
    Friend WithEvents gb_deduction As System.Windows.Forms.GroupBox
    Friend WithEvents lblRep_fondAction As System.Windows.Forms.Label
    Friend WithEvents lblRep_FTQ As System.Windows.Forms.Label
    Friend WithEvents lblRep_deducEmplo As System.Windows.Forms.Label
    Friend WithEvents lblRep_achatTitre As System.Windows.Forms.Label
    Friend WithEvents lblRep_deducEtranger As System.Windows.Forms.Label
    Friend WithEvents lblRep_voyage As System.Windows.Forms.Label
    Friend WithEvents lblRep_CFI As System.Windows.Forms.Label
    Friend WithEvents lblRep_RIC As System.Windows.Forms.Label
    Friend WithEvents lblRep_convRetrait As System.Windows.Forms.Label
    Friend WithEvents lblRep_REER As System.Windows.Forms.Label
    Friend WithEvents lblRep_RPA As System.Windows.Forms.Label
    Friend WithEvents lbl_fondAction As System.Windows.Forms.Label
    Friend WithEvents lbl_FTQ As System.Windows.Forms.Label
    Friend WithEvents lbl_deducEmplo As System.Windows.Forms.Label
    Friend WithEvents lbl_achatTitre As System.Windows.Forms.Label
    Friend WithEvents lbl_voyage As System.Windows.Forms.Label
    Friend WithEvents lbl_deducEtranger As System.Windows.Forms.Label
    Friend WithEvents lbl_CFI As System.Windows.Forms.Label
    Friend WithEvents lbl_RIC As System.Windows.Forms.Label
    Friend WithEvents lbl_convRetrait_F3 As System.Windows.Forms.Label
    Friend WithEvents lbl_REER As System.Windows.Forms.Label
    Friend WithEvents lbl_RPA As System.Windows.Forms.Label
    Friend WithEvents lbl_pagination As System.Windows.Forms.Label
    Friend WithEvents lblRep_avantaImpoCumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_salaireCumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_CommissionCumul As System.Windows.Forms.Label
    Friend WithEvents lbl_cumul As System.Windows.Forms.Label
    Friend WithEvents lbl_PerPaie As System.Windows.Forms.Label
    Friend WithEvents lblRep_impotQuebec As System.Windows.Forms.Label
    Friend WithEvents lbl_impotQuebec As System.Windows.Forms.Label
    Friend WithEvents lblRep_fondActionCumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_FTQCumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_deducEmploCumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_achatTitreCumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_deducEtrangerCumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_voyageCumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_CFICumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_RICCumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_convRetraitCumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_REERCumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_RPACumul As System.Windows.Forms.Label
    Friend WithEvents Line4 As Line
    Friend WithEvents Line3 As Line
    Friend WithEvents Line2 As Line
    Friend WithEvents Line1 As Line
    Friend WithEvents Line5 As Line
    Friend WithEvents Line7 As Line
    Friend WithEvents Line6 As Line
    Friend WithEvents Line12 As Line
    Friend WithEvents Line11 As Line
    Friend WithEvents Line10 As Line
    Friend WithEvents Line8 As Line
    Friend WithEvents Line9 As Line
    Friend WithEvents Line22 As Line
    Friend WithEvents Line21 As Line
    Friend WithEvents Line20 As Line
    Friend WithEvents Line19 As Line
    Friend WithEvents Line18 As Line
    Friend WithEvents Line17 As Line
    Friend WithEvents Line16 As Line
    Friend WithEvents Line15 As Line
    Friend WithEvents Line14 As Line
    Friend WithEvents Line13 As Line
    Friend WithEvents lbl_sousTitre1 As System.Windows.Forms.Label
    Friend WithEvents lbl_sousTitre2 As System.Windows.Forms.Label
    Friend WithEvents lblRep_VolonEpargRetraiteCumul As System.Windows.Forms.Label
    Friend WithEvents lblRep_VolonEpargRetraite As System.Windows.Forms.Label
    Friend WithEvents Line23 As Line
    Friend WithEvents lbl_RVER_RPAC As System.Windows.Forms.Label
    Friend WithEvents lblRep_RevenuNonAssujettisEmploiCumulatif_EXHc As System.Windows.Forms.Label
End Class
