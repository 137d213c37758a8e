<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RptResultCommission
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RptResultCommission))
        Me.lbl_Titre = New System.Windows.Forms.Label
        Me.lbl_sousTitre1 = New System.Windows.Forms.Label
        Me.lblRep_numPerPaie_P = New System.Windows.Forms.Label
        Me.lblRep_NbPaie = New System.Windows.Forms.Label
        Me.lblRep_Nas = New System.Windows.Forms.Label
        Me.lblRep_Nom = New System.Windows.Forms.Label
        Me.lbl_numPerPaie = New System.Windows.Forms.Label
        Me.lbl_nbPaie = New System.Windows.Forms.Label
        Me.lbl_NAS = New System.Windows.Forms.Label
        Me.lbl_nom = New System.Windows.Forms.Label
        Me.lbl_RevPerPaie = New System.Windows.Forms.Label
        Me.lblRep_codeRetenue = New System.Windows.Forms.Label
        Me.lbl_codeRetenue = New System.Windows.Forms.Label
        Me.lbl_revImpo = New System.Windows.Forms.Label
        Me.lbl_revBrut = New System.Windows.Forms.Label
        Me.lblRep_revBrut_G = New System.Windows.Forms.Label
        Me.lblRep_revImpo_IP = New System.Windows.Forms.Label
        Me.lblRep_cotisImpotRRQ_C = New System.Windows.Forms.Label
        Me.lblRep_impotRevBrut_A = New System.Windows.Forms.Label
        Me.lbl_cotisImpotRRQ = New System.Windows.Forms.Label
        Me.lbl_impotRevBrut = New System.Windows.Forms.Label
        Me.lbl_retenueSourcePerPaie = New System.Windows.Forms.Label
        Me.lblRep_totalCotis = New System.Windows.Forms.Label
        Me.lblRep_cotisImpotRQAP_AP = New System.Windows.Forms.Label
        Me.lbl_totalCotis = New System.Windows.Forms.Label
        Me.lbl_cotisImpotRQAP = New System.Windows.Forms.Label
        Me.lbl_cotisPerPaie = New System.Windows.Forms.Label
        Me.lblRep_tauxCotisRRQ = New System.Windows.Forms.Label
        Me.lblRep_cotisRRQ = New System.Windows.Forms.Label
        Me.lbl_tauxCotisRRQ = New System.Windows.Forms.Label
        Me.lbl_cotisRRQ = New System.Windows.Forms.Label
        Me.lbl_RRQ = New System.Windows.Forms.Label
        Me.lbl_RQAP = New System.Windows.Forms.Label
        Me.lblRep_tauxCotisRQAP = New System.Windows.Forms.Label
        Me.lblRep_cotisRQAP_AP1 = New System.Windows.Forms.Label
        Me.lbl_tauxCotisRQAP = New System.Windows.Forms.Label
        Me.lbl_cotisRQAP = New System.Windows.Forms.Label
        Me.lbl_FSS = New System.Windows.Forms.Label
        Me.lblRep_tauxCotisFSS_W = New System.Windows.Forms.Label
        Me.lblRep_cotisFSS_D2 = New System.Windows.Forms.Label
        Me.lbl_tauxCotisFSS = New System.Windows.Forms.Label
        Me.lbl_cotisFSS = New System.Windows.Forms.Label
        Me.lbl_taux = New System.Windows.Forms.Label
        Me.lbl_tauxAnneeImposable = New System.Windows.Forms.Label
        Me.btn_imprimer = New System.Windows.Forms.PictureBox
        Me.btn_fermer = New System.Windows.Forms.PictureBox
        Me.pib_logo = New System.Windows.Forms.PictureBox
        Me.lbl_sousTitre2 = New System.Windows.Forms.Label
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.cbRep_reducVerte_IW = New System.Windows.Forms.CheckBox
        Me.lbl_reducVerte = New System.Windows.Forms.Label
        Me.Line22 = New WinRAS.Line
        Me.Line20 = New WinRAS.Line
        Me.Line19 = New WinRAS.Line
        Me.Line18 = New WinRAS.Line
        Me.Line17 = New WinRAS.Line
        Me.Line16 = New WinRAS.Line
        Me.Line15 = New WinRAS.Line
        Me.Line13 = New WinRAS.Line
        Me.Line12 = New WinRAS.Line
        Me.Line11 = New WinRAS.Line
        Me.Line6 = New WinRAS.Line
        Me.Line4 = New WinRAS.Line
        Me.Line3 = New WinRAS.Line
        Me.Line2 = New WinRAS.Line
        Me.Line1 = New WinRAS.Line
        Me.Line14 = New WinRAS.Line
        Me.Line10 = New WinRAS.Line
        Me.Line9 = New WinRAS.Line
        Me.Line23 = New WinRAS.Line
        Me.Line7 = New WinRAS.Line
        Me.Line5 = New WinRAS.Line
        CType(Me.btn_imprimer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pib_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_Titre
        '
        resources.ApplyResources(Me.lbl_Titre, "lbl_Titre")
        Me.lbl_Titre.Name = "lbl_Titre"
        '
        'lbl_sousTitre1
        '
        resources.ApplyResources(Me.lbl_sousTitre1, "lbl_sousTitre1")
        Me.lbl_sousTitre1.Name = "lbl_sousTitre1"
        '
        'lblRep_numPerPaie_P
        '
        resources.ApplyResources(Me.lblRep_numPerPaie_P, "lblRep_numPerPaie_P")
        Me.lblRep_numPerPaie_P.Name = "lblRep_numPerPaie_P"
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
        'lbl_RevPerPaie
        '
        resources.ApplyResources(Me.lbl_RevPerPaie, "lbl_RevPerPaie")
        Me.lbl_RevPerPaie.Name = "lbl_RevPerPaie"
        '
        'lblRep_codeRetenue
        '
        resources.ApplyResources(Me.lblRep_codeRetenue, "lblRep_codeRetenue")
        Me.lblRep_codeRetenue.Name = "lblRep_codeRetenue"
        '
        'lbl_codeRetenue
        '
        resources.ApplyResources(Me.lbl_codeRetenue, "lbl_codeRetenue")
        Me.lbl_codeRetenue.Name = "lbl_codeRetenue"
        '
        'lbl_revImpo
        '
        resources.ApplyResources(Me.lbl_revImpo, "lbl_revImpo")
        Me.lbl_revImpo.Name = "lbl_revImpo"
        '
        'lbl_revBrut
        '
        resources.ApplyResources(Me.lbl_revBrut, "lbl_revBrut")
        Me.lbl_revBrut.Name = "lbl_revBrut"
        '
        'lblRep_revBrut_G
        '
        resources.ApplyResources(Me.lblRep_revBrut_G, "lblRep_revBrut_G")
        Me.lblRep_revBrut_G.Name = "lblRep_revBrut_G"
        '
        'lblRep_revImpo_IP
        '
        resources.ApplyResources(Me.lblRep_revImpo_IP, "lblRep_revImpo_IP")
        Me.lblRep_revImpo_IP.Name = "lblRep_revImpo_IP"
        '
        'lblRep_cotisImpotRRQ_C
        '
        resources.ApplyResources(Me.lblRep_cotisImpotRRQ_C, "lblRep_cotisImpotRRQ_C")
        Me.lblRep_cotisImpotRRQ_C.Name = "lblRep_cotisImpotRRQ_C"
        '
        'lblRep_impotRevBrut_A
        '
        resources.ApplyResources(Me.lblRep_impotRevBrut_A, "lblRep_impotRevBrut_A")
        Me.lblRep_impotRevBrut_A.Name = "lblRep_impotRevBrut_A"
        '
        'lbl_cotisImpotRRQ
        '
        resources.ApplyResources(Me.lbl_cotisImpotRRQ, "lbl_cotisImpotRRQ")
        Me.lbl_cotisImpotRRQ.Name = "lbl_cotisImpotRRQ"
        '
        'lbl_impotRevBrut
        '
        resources.ApplyResources(Me.lbl_impotRevBrut, "lbl_impotRevBrut")
        Me.lbl_impotRevBrut.Name = "lbl_impotRevBrut"
        '
        'lbl_retenueSourcePerPaie
        '
        resources.ApplyResources(Me.lbl_retenueSourcePerPaie, "lbl_retenueSourcePerPaie")
        Me.lbl_retenueSourcePerPaie.Name = "lbl_retenueSourcePerPaie"
        '
        'lblRep_totalCotis
        '
        resources.ApplyResources(Me.lblRep_totalCotis, "lblRep_totalCotis")
        Me.lblRep_totalCotis.Name = "lblRep_totalCotis"
        '
        'lblRep_cotisImpotRQAP_AP
        '
        resources.ApplyResources(Me.lblRep_cotisImpotRQAP_AP, "lblRep_cotisImpotRQAP_AP")
        Me.lblRep_cotisImpotRQAP_AP.Name = "lblRep_cotisImpotRQAP_AP"
        '
        'lbl_totalCotis
        '
        resources.ApplyResources(Me.lbl_totalCotis, "lbl_totalCotis")
        Me.lbl_totalCotis.Name = "lbl_totalCotis"
        '
        'lbl_cotisImpotRQAP
        '
        resources.ApplyResources(Me.lbl_cotisImpotRQAP, "lbl_cotisImpotRQAP")
        Me.lbl_cotisImpotRQAP.Name = "lbl_cotisImpotRQAP"
        '
        'lbl_cotisPerPaie
        '
        resources.ApplyResources(Me.lbl_cotisPerPaie, "lbl_cotisPerPaie")
        Me.lbl_cotisPerPaie.Name = "lbl_cotisPerPaie"
        '
        'lblRep_tauxCotisRRQ
        '
        resources.ApplyResources(Me.lblRep_tauxCotisRRQ, "lblRep_tauxCotisRRQ")
        Me.lblRep_tauxCotisRRQ.Name = "lblRep_tauxCotisRRQ"
        '
        'lblRep_cotisRRQ
        '
        resources.ApplyResources(Me.lblRep_cotisRRQ, "lblRep_cotisRRQ")
        Me.lblRep_cotisRRQ.Name = "lblRep_cotisRRQ"
        '
        'lbl_tauxCotisRRQ
        '
        resources.ApplyResources(Me.lbl_tauxCotisRRQ, "lbl_tauxCotisRRQ")
        Me.lbl_tauxCotisRRQ.Name = "lbl_tauxCotisRRQ"
        '
        'lbl_cotisRRQ
        '
        resources.ApplyResources(Me.lbl_cotisRRQ, "lbl_cotisRRQ")
        Me.lbl_cotisRRQ.Name = "lbl_cotisRRQ"
        '
        'lbl_RRQ
        '
        resources.ApplyResources(Me.lbl_RRQ, "lbl_RRQ")
        Me.lbl_RRQ.Name = "lbl_RRQ"
        '
        'lbl_RQAP
        '
        resources.ApplyResources(Me.lbl_RQAP, "lbl_RQAP")
        Me.lbl_RQAP.Name = "lbl_RQAP"
        '
        'lblRep_tauxCotisRQAP
        '
        resources.ApplyResources(Me.lblRep_tauxCotisRQAP, "lblRep_tauxCotisRQAP")
        Me.lblRep_tauxCotisRQAP.Name = "lblRep_tauxCotisRQAP"
        '
        'lblRep_cotisRQAP_AP1
        '
        resources.ApplyResources(Me.lblRep_cotisRQAP_AP1, "lblRep_cotisRQAP_AP1")
        Me.lblRep_cotisRQAP_AP1.Name = "lblRep_cotisRQAP_AP1"
        '
        'lbl_tauxCotisRQAP
        '
        resources.ApplyResources(Me.lbl_tauxCotisRQAP, "lbl_tauxCotisRQAP")
        Me.lbl_tauxCotisRQAP.Name = "lbl_tauxCotisRQAP"
        '
        'lbl_cotisRQAP
        '
        resources.ApplyResources(Me.lbl_cotisRQAP, "lbl_cotisRQAP")
        Me.lbl_cotisRQAP.Name = "lbl_cotisRQAP"
        '
        'lbl_FSS
        '
        resources.ApplyResources(Me.lbl_FSS, "lbl_FSS")
        Me.lbl_FSS.Name = "lbl_FSS"
        '
        'lblRep_tauxCotisFSS_W
        '
        resources.ApplyResources(Me.lblRep_tauxCotisFSS_W, "lblRep_tauxCotisFSS_W")
        Me.lblRep_tauxCotisFSS_W.Name = "lblRep_tauxCotisFSS_W"
        '
        'lblRep_cotisFSS_D2
        '
        resources.ApplyResources(Me.lblRep_cotisFSS_D2, "lblRep_cotisFSS_D2")
        Me.lblRep_cotisFSS_D2.Name = "lblRep_cotisFSS_D2"
        '
        'lbl_tauxCotisFSS
        '
        resources.ApplyResources(Me.lbl_tauxCotisFSS, "lbl_tauxCotisFSS")
        Me.lbl_tauxCotisFSS.Name = "lbl_tauxCotisFSS"
        '
        'lbl_cotisFSS
        '
        resources.ApplyResources(Me.lbl_cotisFSS, "lbl_cotisFSS")
        Me.lbl_cotisFSS.Name = "lbl_cotisFSS"
        '
        'lbl_taux
        '
        resources.ApplyResources(Me.lbl_taux, "lbl_taux")
        Me.lbl_taux.Name = "lbl_taux"
        '
        'lbl_tauxAnneeImposable
        '
        resources.ApplyResources(Me.lbl_tauxAnneeImposable, "lbl_tauxAnneeImposable")
        Me.lbl_tauxAnneeImposable.Name = "lbl_tauxAnneeImposable"
        '
        'btn_imprimer
        '
        Me.btn_imprimer.Image = My.Resources.Resources.impression
        resources.ApplyResources(Me.btn_imprimer, "btn_imprimer")
        Me.btn_imprimer.Name = "btn_imprimer"
        Me.btn_imprimer.TabStop = False
        '
        'btn_fermer
        '
        resources.ApplyResources(Me.btn_fermer, "btn_fermer")
        Me.btn_fermer.Name = "btn_fermer"
        Me.btn_fermer.TabStop = False
        '
        'pib_logo
        '
        Me.pib_logo.Image = My.Resources.Resources.logo_Revenu
        resources.ApplyResources(Me.pib_logo, "pib_logo")
        Me.pib_logo.Name = "pib_logo"
        Me.pib_logo.TabStop = False
        '
        'lbl_sousTitre2
        '
        resources.ApplyResources(Me.lbl_sousTitre2, "lbl_sousTitre2")
        Me.lbl_sousTitre2.Name = "lbl_sousTitre2"
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'cbRep_reducVerte_IW
        '
        resources.ApplyResources(Me.cbRep_reducVerte_IW, "cbRep_reducVerte_IW")
        Me.cbRep_reducVerte_IW.Name = "cbRep_reducVerte_IW"
        Me.cbRep_reducVerte_IW.UseVisualStyleBackColor = True
        '
        'lbl_reducVerte
        '
        resources.ApplyResources(Me.lbl_reducVerte, "lbl_reducVerte")
        Me.lbl_reducVerte.Name = "lbl_reducVerte"
        '
        'Line22
        '
        Me.Line22.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line22.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line22, "Line22")
        Me.Line22.Name = "Line22"
        Me.Line22.TabStop = False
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
        'Line13
        '
        Me.Line13.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line13.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line13, "Line13")
        Me.Line13.Name = "Line13"
        Me.Line13.TabStop = False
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
        'Line6
        '
        Me.Line6.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line6.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line6, "Line6")
        Me.Line6.Name = "Line6"
        Me.Line6.TabStop = False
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
        'Line14
        '
        Me.Line14.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line14.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line14, "Line14")
        Me.Line14.Name = "Line14"
        Me.Line14.TabStop = False
        '
        'Line10
        '
        Me.Line10.BackColor = System.Drawing.Color.Black
        Me.Line10.BorderColor = System.Drawing.Color.Black
        Me.Line10.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line10, "Line10")
        Me.Line10.Name = "Line10"
        Me.Line10.TabStop = False
        '
        'Line9
        '
        Me.Line9.BackColor = System.Drawing.Color.Black
        Me.Line9.BorderColor = System.Drawing.Color.Black
        Me.Line9.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line9, "Line9")
        Me.Line9.Name = "Line9"
        Me.Line9.TabStop = False
        '
        'Line23
        '
        Me.Line23.BackColor = System.Drawing.Color.Black
        Me.Line23.BorderColor = System.Drawing.Color.Black
        Me.Line23.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line23, "Line23")
        Me.Line23.Name = "Line23"
        Me.Line23.TabStop = False
        '
        'Line7
        '
        Me.Line7.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line7.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line7, "Line7")
        Me.Line7.Name = "Line7"
        Me.Line7.TabStop = False
        '
        'Line5
        '
        Me.Line5.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line5.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line5, "Line5")
        Me.Line5.Name = "Line5"
        Me.Line5.TabStop = False
        '
        'RptResultCommission
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.cbRep_reducVerte_IW)
        Me.Controls.Add(Me.Line22)
        Me.Controls.Add(Me.lbl_reducVerte)
        Me.Controls.Add(Me.lbl_sousTitre2)
        Me.Controls.Add(Me.Line20)
        Me.Controls.Add(Me.Line19)
        Me.Controls.Add(Me.Line18)
        Me.Controls.Add(Me.Line17)
        Me.Controls.Add(Me.Line16)
        Me.Controls.Add(Me.Line15)
        Me.Controls.Add(Me.Line13)
        Me.Controls.Add(Me.Line12)
        Me.Controls.Add(Me.Line11)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Line14)
        Me.Controls.Add(Me.Line10)
        Me.Controls.Add(Me.Line9)
        Me.Controls.Add(Me.Line23)
        Me.Controls.Add(Me.Line7)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.btn_imprimer)
        Me.Controls.Add(Me.btn_fermer)
        Me.Controls.Add(Me.lbl_tauxAnneeImposable)
        Me.Controls.Add(Me.lbl_taux)
        Me.Controls.Add(Me.lbl_FSS)
        Me.Controls.Add(Me.lblRep_tauxCotisFSS_W)
        Me.Controls.Add(Me.lblRep_cotisFSS_D2)
        Me.Controls.Add(Me.lbl_tauxCotisFSS)
        Me.Controls.Add(Me.lbl_cotisFSS)
        Me.Controls.Add(Me.lbl_RQAP)
        Me.Controls.Add(Me.lblRep_tauxCotisRQAP)
        Me.Controls.Add(Me.lblRep_cotisRQAP_AP1)
        Me.Controls.Add(Me.lbl_tauxCotisRQAP)
        Me.Controls.Add(Me.lbl_cotisRQAP)
        Me.Controls.Add(Me.lbl_RRQ)
        Me.Controls.Add(Me.lblRep_tauxCotisRRQ)
        Me.Controls.Add(Me.lblRep_cotisRRQ)
        Me.Controls.Add(Me.lbl_tauxCotisRRQ)
        Me.Controls.Add(Me.lbl_cotisRRQ)
        Me.Controls.Add(Me.lbl_cotisPerPaie)
        Me.Controls.Add(Me.lblRep_totalCotis)
        Me.Controls.Add(Me.lblRep_cotisImpotRQAP_AP)
        Me.Controls.Add(Me.lbl_totalCotis)
        Me.Controls.Add(Me.lbl_cotisImpotRQAP)
        Me.Controls.Add(Me.lblRep_cotisImpotRRQ_C)
        Me.Controls.Add(Me.lblRep_impotRevBrut_A)
        Me.Controls.Add(Me.lbl_cotisImpotRRQ)
        Me.Controls.Add(Me.lbl_impotRevBrut)
        Me.Controls.Add(Me.lbl_retenueSourcePerPaie)
        Me.Controls.Add(Me.lblRep_revImpo_IP)
        Me.Controls.Add(Me.lblRep_revBrut_G)
        Me.Controls.Add(Me.lbl_revImpo)
        Me.Controls.Add(Me.lbl_revBrut)
        Me.Controls.Add(Me.lblRep_codeRetenue)
        Me.Controls.Add(Me.lbl_codeRetenue)
        Me.Controls.Add(Me.lbl_RevPerPaie)
        Me.Controls.Add(Me.lblRep_numPerPaie_P)
        Me.Controls.Add(Me.lblRep_NbPaie)
        Me.Controls.Add(Me.lblRep_Nas)
        Me.Controls.Add(Me.lblRep_Nom)
        Me.Controls.Add(Me.lbl_numPerPaie)
        Me.Controls.Add(Me.lbl_nbPaie)
        Me.Controls.Add(Me.lbl_NAS)
        Me.Controls.Add(Me.lbl_nom)
        Me.Controls.Add(Me.lbl_sousTitre1)
        Me.Controls.Add(Me.lbl_Titre)
        Me.Controls.Add(Me.pib_logo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RptResultCommission"
        Me.ShowIcon = False
        CType(Me.btn_imprimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pib_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pib_logo As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Titre As System.Windows.Forms.Label
    Friend WithEvents lbl_sousTitre1 As System.Windows.Forms.Label
    Friend WithEvents lblRep_numPerPaie_P As System.Windows.Forms.Label
    Friend WithEvents lblRep_NbPaie As System.Windows.Forms.Label
    Friend WithEvents lblRep_Nas As System.Windows.Forms.Label
    Friend WithEvents lblRep_Nom As System.Windows.Forms.Label
    Friend WithEvents lbl_numPerPaie As System.Windows.Forms.Label
    Friend WithEvents lbl_nbPaie As System.Windows.Forms.Label
    Friend WithEvents lbl_NAS As System.Windows.Forms.Label
    Friend WithEvents lbl_nom As System.Windows.Forms.Label
    Friend WithEvents lbl_RevPerPaie As System.Windows.Forms.Label
    Friend WithEvents lblRep_codeRetenue As System.Windows.Forms.Label
    Friend WithEvents lbl_codeRetenue As System.Windows.Forms.Label
    Friend WithEvents lbl_revImpo As System.Windows.Forms.Label
    Friend WithEvents lbl_revBrut As System.Windows.Forms.Label
    Friend WithEvents lblRep_revBrut_G As System.Windows.Forms.Label
    Friend WithEvents lblRep_revImpo_IP As System.Windows.Forms.Label
    Friend WithEvents lblRep_cotisImpotRRQ_C As System.Windows.Forms.Label
    Friend WithEvents lblRep_impotRevBrut_A As System.Windows.Forms.Label
    Friend WithEvents lbl_cotisImpotRRQ As System.Windows.Forms.Label
    Friend WithEvents lbl_impotRevBrut As System.Windows.Forms.Label
    Friend WithEvents lbl_retenueSourcePerPaie As System.Windows.Forms.Label
    Friend WithEvents lblRep_totalCotis As System.Windows.Forms.Label
    Friend WithEvents lblRep_cotisImpotRQAP_AP As System.Windows.Forms.Label
    Friend WithEvents lbl_totalCotis As System.Windows.Forms.Label
    Friend WithEvents lbl_cotisImpotRQAP As System.Windows.Forms.Label
    Friend WithEvents lbl_cotisPerPaie As System.Windows.Forms.Label
    Friend WithEvents lblRep_tauxCotisRRQ As System.Windows.Forms.Label
    Friend WithEvents lblRep_cotisRRQ As System.Windows.Forms.Label
    Friend WithEvents lbl_tauxCotisRRQ As System.Windows.Forms.Label
    Friend WithEvents lbl_cotisRRQ As System.Windows.Forms.Label
    Friend WithEvents lbl_RRQ As System.Windows.Forms.Label
    Friend WithEvents lbl_RQAP As System.Windows.Forms.Label
    Friend WithEvents lblRep_tauxCotisRQAP As System.Windows.Forms.Label
    Friend WithEvents lblRep_cotisRQAP_AP1 As System.Windows.Forms.Label
    Friend WithEvents lbl_tauxCotisRQAP As System.Windows.Forms.Label
    Friend WithEvents lbl_cotisRQAP As System.Windows.Forms.Label
    Friend WithEvents lbl_FSS As System.Windows.Forms.Label
    Friend WithEvents lblRep_tauxCotisFSS_W As System.Windows.Forms.Label
    Friend WithEvents lblRep_cotisFSS_D2 As System.Windows.Forms.Label
    Friend WithEvents lbl_tauxCotisFSS As System.Windows.Forms.Label
    Friend WithEvents lbl_cotisFSS As System.Windows.Forms.Label
    Friend WithEvents lbl_taux As System.Windows.Forms.Label
    Friend WithEvents lbl_tauxAnneeImposable As System.Windows.Forms.Label
    Friend WithEvents btn_imprimer As System.Windows.Forms.PictureBox
    Friend WithEvents btn_fermer As System.Windows.Forms.PictureBox
    Friend WithEvents Line23 As WinRAS.Line
    Friend WithEvents Line7 As WinRAS.Line
    Friend WithEvents Line6 As WinRAS.Line
    Friend WithEvents Line5 As WinRAS.Line
    Friend WithEvents Line4 As WinRAS.Line
    Friend WithEvents Line3 As WinRAS.Line
    Friend WithEvents Line2 As WinRAS.Line
    Friend WithEvents Line1 As WinRAS.Line
    Friend WithEvents Line14 As WinRAS.Line
    Friend WithEvents Line9 As WinRAS.Line
    Friend WithEvents Line10 As WinRAS.Line
    Friend WithEvents Line11 As WinRAS.Line
    Friend WithEvents Line12 As WinRAS.Line
    Friend WithEvents Line13 As WinRAS.Line
    Friend WithEvents Line15 As WinRAS.Line
    Friend WithEvents Line16 As WinRAS.Line
    Friend WithEvents Line17 As WinRAS.Line
    Friend WithEvents Line18 As WinRAS.Line
    Friend WithEvents Line19 As WinRAS.Line
    Friend WithEvents Line20 As WinRAS.Line
    Friend WithEvents lbl_sousTitre2 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents cbRep_reducVerte_IW As System.Windows.Forms.CheckBox
    Friend WithEvents Line22 As WinRAS.Line
    Friend WithEvents lbl_reducVerte As System.Windows.Forms.Label
End Class
