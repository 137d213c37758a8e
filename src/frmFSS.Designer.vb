<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFSS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFSS))
        Me.lbl_champObligatoire = New System.Windows.Forms.Label()
        Me.lbl_aideGene = New System.Windows.Forms.LinkLabel()
        Me.pan_MasseSalariale = New System.Windows.Forms.Panel()
        Me.cb_reducVerteFSS_IW = New System.Windows.Forms.CheckBox()
        Me.lbl_reducVerteFSS_IW = New System.Windows.Forms.Label()
        Me.lbl_champNom = New System.Windows.Forms.Label()
        Me.txt_MasseSalariale_MS = New System.Windows.Forms.TextBox()
        Me.lbl_masseSalariale = New System.Windows.Forms.Label()
        Me.btn_enregistrer = New System.Windows.Forms.PictureBox()
        Me.btn_fermer = New System.Windows.Forms.PictureBox()
        Me.pan_MasseSalariale.SuspendLayout()
        CType(Me.btn_enregistrer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'pan_MasseSalariale
        '
        Me.pan_MasseSalariale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_MasseSalariale.Controls.Add(Me.cb_reducVerteFSS_IW)
        Me.pan_MasseSalariale.Controls.Add(Me.lbl_reducVerteFSS_IW)
        Me.pan_MasseSalariale.Controls.Add(Me.lbl_champNom)
        Me.pan_MasseSalariale.Controls.Add(Me.txt_MasseSalariale_MS)
        Me.pan_MasseSalariale.Controls.Add(Me.lbl_masseSalariale)
        resources.ApplyResources(Me.pan_MasseSalariale, "pan_MasseSalariale")
        Me.pan_MasseSalariale.Name = "pan_MasseSalariale"
        '
        'cb_reducVerteFSS_IW
        '
        resources.ApplyResources(Me.cb_reducVerteFSS_IW, "cb_reducVerteFSS_IW")
        Me.cb_reducVerteFSS_IW.Name = "cb_reducVerteFSS_IW"
        Me.cb_reducVerteFSS_IW.UseVisualStyleBackColor = True
        '
        'lbl_reducVerteFSS_IW
        '
        resources.ApplyResources(Me.lbl_reducVerteFSS_IW, "lbl_reducVerteFSS_IW")
        Me.lbl_reducVerteFSS_IW.Name = "lbl_reducVerteFSS_IW"
        '
        'lbl_champNom
        '
        resources.ApplyResources(Me.lbl_champNom, "lbl_champNom")
        Me.lbl_champNom.ForeColor = System.Drawing.Color.Red
        Me.lbl_champNom.Name = "lbl_champNom"
        '
        'txt_MasseSalariale_MS
        '
        resources.ApplyResources(Me.txt_MasseSalariale_MS, "txt_MasseSalariale_MS")
        Me.txt_MasseSalariale_MS.Name = "txt_MasseSalariale_MS"
        '
        'lbl_masseSalariale
        '
        resources.ApplyResources(Me.lbl_masseSalariale, "lbl_masseSalariale")
        Me.lbl_masseSalariale.Name = "lbl_masseSalariale"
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
        'frmFSS
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.btn_enregistrer)
        Me.Controls.Add(Me.btn_fermer)
        Me.Controls.Add(Me.pan_MasseSalariale)
        Me.Controls.Add(Me.lbl_champObligatoire)
        Me.Controls.Add(Me.lbl_aideGene)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFSS"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.pan_MasseSalariale.ResumeLayout(False)
        Me.pan_MasseSalariale.PerformLayout()
        CType(Me.btn_enregistrer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_champObligatoire As System.Windows.Forms.Label
    Friend WithEvents lbl_aideGene As System.Windows.Forms.LinkLabel
    Friend WithEvents pan_MasseSalariale As System.Windows.Forms.Panel
    Friend WithEvents txt_MasseSalariale_MS As System.Windows.Forms.TextBox
    Friend WithEvents lbl_masseSalariale As System.Windows.Forms.Label
    Friend WithEvents btn_fermer As System.Windows.Forms.PictureBox
    Friend WithEvents btn_enregistrer As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_champNom As System.Windows.Forms.Label
    Friend WithEvents cb_reducVerteFSS_IW As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_reducVerteFSS_IW As System.Windows.Forms.Label

End Class
