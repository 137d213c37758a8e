<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RptCommission2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RptCommission2))
        Me.lbl_pagination = New System.Windows.Forms.Label
        Me.gb_RenseiForm = New System.Windows.Forms.GroupBox
        Me.lblRep_MontantLigne9_E2 = New System.Windows.Forms.Label
        Me.lbl_aucunMontant = New System.Windows.Forms.Label
        Me.lbl_ou4 = New System.Windows.Forms.Label
        Me.lbl_ligne9 = New System.Windows.Forms.Label
        Me.lblRep_DeductionLigne19_J3 = New System.Windows.Forms.Label
        Me.lblRep_DeductionLigne11_L = New System.Windows.Forms.Label
        Me.lblRep_MontantLigne7_E = New System.Windows.Forms.Label
        Me.lbl_creditLigne19 = New System.Windows.Forms.Label
        Me.lbl_ou3 = New System.Windows.Forms.Label
        Me.lbl_ou2 = New System.Windows.Forms.Label
        Me.lbl_montBase = New System.Windows.Forms.Label
        Me.lbl_ligne11 = New System.Windows.Forms.Label
        Me.lbl_montInscrit = New System.Windows.Forms.Label
        Me.lbl_ligne10 = New System.Windows.Forms.Label
        Me.gb_credit = New System.Windows.Forms.GroupBox
        Me.lblRep_J1 = New System.Windows.Forms.Label
        Me.lblRep_K1 = New System.Windows.Forms.Label
        Me.lbl_deducAnnuel2 = New System.Windows.Forms.Label
        Me.lbl_creditAnnuel2 = New System.Windows.Forms.Label
        Me.Line3 = New WinRAS.Line
        Me.Line4 = New WinRAS.Line
        Me.Line2 = New WinRAS.Line
        Me.Line1 = New WinRAS.Line
        Me.Line5 = New WinRAS.Line
        Me.gb_RenseiForm.SuspendLayout()
        Me.gb_credit.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_pagination
        '
        resources.ApplyResources(Me.lbl_pagination, "lbl_pagination")
        Me.lbl_pagination.Name = "lbl_pagination"
        '
        'gb_RenseiForm
        '
        Me.gb_RenseiForm.Controls.Add(Me.Line4)
        Me.gb_RenseiForm.Controls.Add(Me.lblRep_MontantLigne9_E2)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_aucunMontant)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ou4)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_ligne9)
        Me.gb_RenseiForm.Controls.Add(Me.Line2)
        Me.gb_RenseiForm.Controls.Add(Me.Line1)
        Me.gb_RenseiForm.Controls.Add(Me.Line5)
        Me.gb_RenseiForm.Controls.Add(Me.lblRep_DeductionLigne19_J3)
        Me.gb_RenseiForm.Controls.Add(Me.lblRep_DeductionLigne11_L)
        Me.gb_RenseiForm.Controls.Add(Me.lblRep_MontantLigne7_E)
        Me.gb_RenseiForm.Controls.Add(Me.lbl_creditLigne19)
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
        'lblRep_DeductionLigne19_J3
        '
        resources.ApplyResources(Me.lblRep_DeductionLigne19_J3, "lblRep_DeductionLigne19_J3")
        Me.lblRep_DeductionLigne19_J3.Name = "lblRep_DeductionLigne19_J3"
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
        Me.gb_credit.Controls.Add(Me.Line3)
        Me.gb_credit.Controls.Add(Me.lblRep_J1)
        Me.gb_credit.Controls.Add(Me.lblRep_K1)
        Me.gb_credit.Controls.Add(Me.lbl_deducAnnuel2)
        Me.gb_credit.Controls.Add(Me.lbl_creditAnnuel2)
        resources.ApplyResources(Me.gb_credit, "gb_credit")
        Me.gb_credit.Name = "gb_credit"
        Me.gb_credit.TabStop = False
        '
        'lblRep_J1
        '
        resources.ApplyResources(Me.lblRep_J1, "lblRep_J1")
        Me.lblRep_J1.Name = "lblRep_J1"
        '
        'lblRep_K1
        '
        resources.ApplyResources(Me.lblRep_K1, "lblRep_K1")
        Me.lblRep_K1.Name = "lblRep_K1"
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
        'Line3
        '
        Me.Line3.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line3.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line3, "Line3")
        Me.Line3.Name = "Line3"
        Me.Line3.TabStop = False
        '
        'Line4
        '
        Me.Line4.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line4.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line4, "Line4")
        Me.Line4.Name = "Line4"
        Me.Line4.TabStop = False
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
        'Line5
        '
        Me.Line5.BorderColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Line5.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        resources.ApplyResources(Me.Line5, "Line5")
        Me.Line5.Name = "Line5"
        Me.Line5.TabStop = False
        '
        'RptCommission2
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.gb_credit)
        Me.Controls.Add(Me.gb_RenseiForm)
        Me.Controls.Add(Me.lbl_pagination)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RptCommission2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.gb_RenseiForm.ResumeLayout(False)
        Me.gb_RenseiForm.PerformLayout()
        Me.gb_credit.ResumeLayout(False)
        Me.gb_credit.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_pagination As System.Windows.Forms.Label
    Friend WithEvents gb_RenseiForm As System.Windows.Forms.GroupBox
    Friend WithEvents lblRep_DeductionLigne11_L As System.Windows.Forms.Label
    Friend WithEvents lblRep_MontantLigne7_E As System.Windows.Forms.Label
    Friend WithEvents lbl_creditLigne19 As System.Windows.Forms.Label
    Friend WithEvents lbl_ou3 As System.Windows.Forms.Label
    Friend WithEvents lbl_ou2 As System.Windows.Forms.Label
    Friend WithEvents lbl_montBase As System.Windows.Forms.Label
    Friend WithEvents lbl_ligne11 As System.Windows.Forms.Label
    Friend WithEvents lbl_montInscrit As System.Windows.Forms.Label
    Friend WithEvents lbl_ligne10 As System.Windows.Forms.Label
    Friend WithEvents lblRep_DeductionLigne19_J3 As System.Windows.Forms.Label
    Friend WithEvents gb_credit As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_deducAnnuel2 As System.Windows.Forms.Label
    Friend WithEvents lbl_creditAnnuel2 As System.Windows.Forms.Label
    Friend WithEvents lblRep_J1 As System.Windows.Forms.Label
    Friend WithEvents lblRep_K1 As System.Windows.Forms.Label
    Friend WithEvents Line5 As WinRAS.Line
    Friend WithEvents Line2 As WinRAS.Line
    Friend WithEvents Line1 As WinRAS.Line
    Friend WithEvents Line3 As WinRAS.Line
    Friend WithEvents Line4 As WinRAS.Line
    Friend WithEvents lblRep_MontantLigne9_E2 As System.Windows.Forms.Label
    Friend WithEvents lbl_aucunMontant As System.Windows.Forms.Label
    Friend WithEvents lbl_ou4 As System.Windows.Forms.Label
    Friend WithEvents lbl_ligne9 As System.Windows.Forms.Label
End Class
