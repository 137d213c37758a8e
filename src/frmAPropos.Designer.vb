<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAPropos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAPropos))
        Me.lbl_titre = New System.Windows.Forms.Label
        Me.lbl_version = New System.Windows.Forms.Label
        Me.lbl_anImpos = New System.Windows.Forms.Label
        Me.lbl_dateEntree = New System.Windows.Forms.Label
        Me.lbl_servClient = New System.Windows.Forms.Label
        Me.lbl_configMin = New System.Windows.Forms.Label
        Me.lbl_dateEntreVal = New System.Windows.Forms.Label
        Me.lbl_anImposVal = New System.Windows.Forms.Label
        Me.lbl_versionVal = New System.Windows.Forms.Label
        Me.lkl_servClient = New System.Windows.Forms.LinkLabel
        Me.lkl_configMin = New System.Windows.Forms.LinkLabel
        Me.btn_fermer = New System.Windows.Forms.PictureBox
        Me.pib_logo = New System.Windows.Forms.PictureBox
        Me.Line1 = New WinRAS.Line
        Me.Line2 = New WinRAS.Line
        Me.Line3 = New WinRAS.Line
        Me.Line4 = New WinRAS.Line
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pib_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_titre
        '
        resources.ApplyResources(Me.lbl_titre, "lbl_titre")
        Me.lbl_titre.Name = "lbl_titre"
        '
        'lbl_version
        '
        resources.ApplyResources(Me.lbl_version, "lbl_version")
        Me.lbl_version.Name = "lbl_version"
        '
        'lbl_anImpos
        '
        resources.ApplyResources(Me.lbl_anImpos, "lbl_anImpos")
        Me.lbl_anImpos.Name = "lbl_anImpos"
        '
        'lbl_dateEntree
        '
        resources.ApplyResources(Me.lbl_dateEntree, "lbl_dateEntree")
        Me.lbl_dateEntree.Name = "lbl_dateEntree"
        '
        'lbl_servClient
        '
        resources.ApplyResources(Me.lbl_servClient, "lbl_servClient")
        Me.lbl_servClient.Name = "lbl_servClient"
        '
        'lbl_configMin
        '
        resources.ApplyResources(Me.lbl_configMin, "lbl_configMin")
        Me.lbl_configMin.Name = "lbl_configMin"
        '
        'lbl_dateEntreVal
        '
        resources.ApplyResources(Me.lbl_dateEntreVal, "lbl_dateEntreVal")
        Me.lbl_dateEntreVal.Name = "lbl_dateEntreVal"
        '
        'lbl_anImposVal
        '
        resources.ApplyResources(Me.lbl_anImposVal, "lbl_anImposVal")
        Me.lbl_anImposVal.Name = "lbl_anImposVal"
        '
        'lbl_versionVal
        '
        resources.ApplyResources(Me.lbl_versionVal, "lbl_versionVal")
        Me.lbl_versionVal.Name = "lbl_versionVal"
        '
        'lkl_servClient
        '
        resources.ApplyResources(Me.lkl_servClient, "lkl_servClient")
        Me.lkl_servClient.Name = "lkl_servClient"
        Me.lkl_servClient.TabStop = True
        '
        'lkl_configMin
        '
        resources.ApplyResources(Me.lkl_configMin, "lkl_configMin")
        Me.lkl_configMin.Name = "lkl_configMin"
        Me.lkl_configMin.TabStop = True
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
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.SystemColors.Highlight
        Me.Line1.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.Line3DStyle = WinRAS.Line3DStyle.Flat
        resources.ApplyResources(Me.Line1, "Line1")
        Me.Line1.Name = "Line1"
        Me.Line1.Orientation = WinRAS.LineOrientation.Horizontal
        Me.Line1.TabStop = False
        '
        'Line2
        '
        Me.Line2.BorderColor = System.Drawing.SystemColors.Highlight
        Me.Line2.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.Line3DStyle = WinRAS.Line3DStyle.Flat
        resources.ApplyResources(Me.Line2, "Line2")
        Me.Line2.Name = "Line2"
        Me.Line2.Orientation = WinRAS.LineOrientation.Horizontal
        Me.Line2.TabStop = False
        '
        'Line3
        '
        Me.Line3.BorderColor = System.Drawing.SystemColors.Highlight
        Me.Line3.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.Line3DStyle = WinRAS.Line3DStyle.Flat
        resources.ApplyResources(Me.Line3, "Line3")
        Me.Line3.Name = "Line3"
        Me.Line3.Orientation = WinRAS.LineOrientation.Horizontal
        Me.Line3.TabStop = False
        '
        'Line4
        '
        Me.Line4.BorderColor = System.Drawing.SystemColors.Highlight
        Me.Line4.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line4.Line3DStyle = WinRAS.Line3DStyle.Flat
        resources.ApplyResources(Me.Line4, "Line4")
        Me.Line4.Name = "Line4"
        Me.Line4.Orientation = WinRAS.LineOrientation.Horizontal
        Me.Line4.TabStop = False
        '
        'frmAPropos
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ControlBox = False
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.btn_fermer)
        Me.Controls.Add(Me.lkl_configMin)
        Me.Controls.Add(Me.lkl_servClient)
        Me.Controls.Add(Me.lbl_dateEntreVal)
        Me.Controls.Add(Me.lbl_anImposVal)
        Me.Controls.Add(Me.lbl_versionVal)
        Me.Controls.Add(Me.lbl_configMin)
        Me.Controls.Add(Me.lbl_servClient)
        Me.Controls.Add(Me.lbl_dateEntree)
        Me.Controls.Add(Me.lbl_anImpos)
        Me.Controls.Add(Me.lbl_version)
        Me.Controls.Add(Me.pib_logo)
        Me.Controls.Add(Me.lbl_titre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAPropos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pib_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_titre As System.Windows.Forms.Label
    Friend WithEvents pib_logo As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_version As System.Windows.Forms.Label
    Friend WithEvents lbl_anImpos As System.Windows.Forms.Label
    Friend WithEvents lbl_dateEntree As System.Windows.Forms.Label
    Friend WithEvents lbl_servClient As System.Windows.Forms.Label
    Friend WithEvents lbl_configMin As System.Windows.Forms.Label
    Friend WithEvents lbl_dateEntreVal As System.Windows.Forms.Label
    Friend WithEvents lbl_anImposVal As System.Windows.Forms.Label
    Friend WithEvents lbl_versionVal As System.Windows.Forms.Label
    Friend WithEvents lkl_servClient As System.Windows.Forms.LinkLabel
    Friend WithEvents lkl_configMin As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_fermer As System.Windows.Forms.PictureBox
    Friend WithEvents Line1 As Line
    Friend WithEvents Line2 As Line
    Friend WithEvents Line3 As Line
    Friend WithEvents Line4 As Line
End Class
