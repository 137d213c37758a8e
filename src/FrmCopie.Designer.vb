<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopie
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCopie))
        Me.btn_enregistrer = New System.Windows.Forms.PictureBox
        Me.btn_fermer = New System.Windows.Forms.PictureBox
        Me.txt_NAS = New System.Windows.Forms.MaskedTextBox
        Me.lbl_NAS = New System.Windows.Forms.Label
        Me.txt_Nom = New System.Windows.Forms.TextBox
        Me.lbl_nom = New System.Windows.Forms.Label
        CType(Me.btn_enregistrer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_enregistrer
        '
        Me.btn_enregistrer.Image = My.Resources.Resources.enregistrer
        resources.ApplyResources(Me.btn_enregistrer, "btn_enregistrer")
        Me.btn_enregistrer.Name = "btn_enregistrer"
        Me.btn_enregistrer.TabStop = False
        '
        'btn_fermer
        '
        resources.ApplyResources(Me.btn_fermer, "btn_fermer")
        Me.btn_fermer.Name = "btn_fermer"
        Me.btn_fermer.TabStop = False
        '
        'txt_NAS
        '
        resources.ApplyResources(Me.txt_NAS, "txt_NAS")
        Me.txt_NAS.Name = "txt_NAS"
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
        'FrmRenommer
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.txt_NAS)
        Me.Controls.Add(Me.lbl_NAS)
        Me.Controls.Add(Me.txt_Nom)
        Me.Controls.Add(Me.lbl_nom)
        Me.Controls.Add(Me.btn_enregistrer)
        Me.Controls.Add(Me.btn_fermer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRenommer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.btn_enregistrer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_fermer As System.Windows.Forms.PictureBox
    Friend WithEvents btn_enregistrer As System.Windows.Forms.PictureBox
    Friend WithEvents txt_NAS As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbl_NAS As System.Windows.Forms.Label
    Friend WithEvents txt_Nom As System.Windows.Forms.TextBox
    Friend WithEvents lbl_nom As System.Windows.Forms.Label
End Class
