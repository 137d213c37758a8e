<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDefault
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDefault))
        Me.lbl_titre = New System.Windows.Forms.Label()
        Me.lbl_texte = New System.Windows.Forms.Label()
        Me.btn_commencer = New System.Windows.Forms.PictureBox()
        CType(Me.btn_commencer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_titre
        '
        resources.ApplyResources(Me.lbl_titre, "lbl_titre")
        Me.lbl_titre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_titre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_titre.Name = "lbl_titre"
        '
        'lbl_texte
        '
        resources.ApplyResources(Me.lbl_texte, "lbl_texte")
        Me.lbl_texte.Name = "lbl_texte"
        '
        'btn_commencer
        '
        resources.ApplyResources(Me.btn_commencer, "btn_commencer")
        Me.btn_commencer.Name = "btn_commencer"
        Me.btn_commencer.TabStop = False
        '
        'frmDefault
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.btn_commencer)
        Me.Controls.Add(Me.lbl_texte)
        Me.Controls.Add(Me.lbl_titre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDefault"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.btn_commencer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_titre As System.Windows.Forms.Label
    Friend WithEvents lbl_texte As System.Windows.Forms.Label
    Friend WithEvents btn_commencer As System.Windows.Forms.PictureBox

End Class
