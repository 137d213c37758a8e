<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfoGrat
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfoGrat))
        Me.lbl_titre = New System.Windows.Forms.Label()
        Me.lbl_dot1 = New System.Windows.Forms.Label()
        Me.lbl_RPA = New System.Windows.Forms.Label()
        Me.lbl_REER = New System.Windows.Forms.Label()
        Me.lbl_dot2 = New System.Windows.Forms.Label()
        Me.lbl_retraite = New System.Windows.Forms.Label()
        Me.lbl_dot3 = New System.Windows.Forms.Label()
        Me.lbl_regionEloigne = New System.Windows.Forms.Label()
        Me.lbl_dot7 = New System.Windows.Forms.Label()
        Me.lbl_RIC = New System.Windows.Forms.Label()
        Me.lbl_dot4 = New System.Windows.Forms.Label()
        Me.lbl_CFI = New System.Windows.Forms.Label()
        Me.lbl_dot5 = New System.Windows.Forms.Label()
        Me.lbl_etranger = New System.Windows.Forms.Label()
        Me.lbl_dot6 = New System.Windows.Forms.Label()
        Me.lbl_optionAchat = New System.Windows.Forms.Label()
        Me.lbl_dot8 = New System.Windows.Forms.Label()
        Me.lbl_deducEmplo = New System.Windows.Forms.Label()
        Me.lbl_dot9 = New System.Windows.Forms.Label()
        Me.lbl_FTQ = New System.Windows.Forms.Label()
        Me.lbl_dot10 = New System.Windows.Forms.Label()
        Me.btn_fermer = New System.Windows.Forms.PictureBox()
        Me.lbl_RVER_RPAC = New System.Windows.Forms.Label()
        Me.lbl_dot11 = New System.Windows.Forms.Label()
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_titre
        '
        resources.ApplyResources(Me.lbl_titre, "lbl_titre")
        Me.lbl_titre.Name = "lbl_titre"
        '
        'lbl_dot1
        '
        resources.ApplyResources(Me.lbl_dot1, "lbl_dot1")
        Me.lbl_dot1.Name = "lbl_dot1"
        '
        'lbl_RPA
        '
        resources.ApplyResources(Me.lbl_RPA, "lbl_RPA")
        Me.lbl_RPA.Name = "lbl_RPA"
        '
        'lbl_REER
        '
        resources.ApplyResources(Me.lbl_REER, "lbl_REER")
        Me.lbl_REER.Name = "lbl_REER"
        '
        'lbl_dot2
        '
        resources.ApplyResources(Me.lbl_dot2, "lbl_dot2")
        Me.lbl_dot2.Name = "lbl_dot2"
        '
        'lbl_retraite
        '
        resources.ApplyResources(Me.lbl_retraite, "lbl_retraite")
        Me.lbl_retraite.Name = "lbl_retraite"
        '
        'lbl_dot3
        '
        resources.ApplyResources(Me.lbl_dot3, "lbl_dot3")
        Me.lbl_dot3.Name = "lbl_dot3"
        '
        'lbl_regionEloigne
        '
        resources.ApplyResources(Me.lbl_regionEloigne, "lbl_regionEloigne")
        Me.lbl_regionEloigne.Name = "lbl_regionEloigne"
        '
        'lbl_dot7
        '
        resources.ApplyResources(Me.lbl_dot7, "lbl_dot7")
        Me.lbl_dot7.Name = "lbl_dot7"
        '
        'lbl_RIC
        '
        resources.ApplyResources(Me.lbl_RIC, "lbl_RIC")
        Me.lbl_RIC.Name = "lbl_RIC"
        '
        'lbl_dot4
        '
        resources.ApplyResources(Me.lbl_dot4, "lbl_dot4")
        Me.lbl_dot4.Name = "lbl_dot4"
        '
        'lbl_CFI
        '
        resources.ApplyResources(Me.lbl_CFI, "lbl_CFI")
        Me.lbl_CFI.Name = "lbl_CFI"
        '
        'lbl_dot5
        '
        resources.ApplyResources(Me.lbl_dot5, "lbl_dot5")
        Me.lbl_dot5.Name = "lbl_dot5"
        '
        'lbl_etranger
        '
        resources.ApplyResources(Me.lbl_etranger, "lbl_etranger")
        Me.lbl_etranger.Name = "lbl_etranger"
        '
        'lbl_dot6
        '
        resources.ApplyResources(Me.lbl_dot6, "lbl_dot6")
        Me.lbl_dot6.Name = "lbl_dot6"
        '
        'lbl_optionAchat
        '
        resources.ApplyResources(Me.lbl_optionAchat, "lbl_optionAchat")
        Me.lbl_optionAchat.Name = "lbl_optionAchat"
        '
        'lbl_dot8
        '
        resources.ApplyResources(Me.lbl_dot8, "lbl_dot8")
        Me.lbl_dot8.Name = "lbl_dot8"
        '
        'lbl_deducEmplo
        '
        resources.ApplyResources(Me.lbl_deducEmplo, "lbl_deducEmplo")
        Me.lbl_deducEmplo.Name = "lbl_deducEmplo"
        '
        'lbl_dot9
        '
        resources.ApplyResources(Me.lbl_dot9, "lbl_dot9")
        Me.lbl_dot9.Name = "lbl_dot9"
        '
        'lbl_FTQ
        '
        resources.ApplyResources(Me.lbl_FTQ, "lbl_FTQ")
        Me.lbl_FTQ.Name = "lbl_FTQ"
        '
        'lbl_dot10
        '
        resources.ApplyResources(Me.lbl_dot10, "lbl_dot10")
        Me.lbl_dot10.Name = "lbl_dot10"
        '
        'btn_fermer
        '
        Me.btn_fermer.Image = My.Resources.Resources.fermer
        resources.ApplyResources(Me.btn_fermer, "btn_fermer")
        Me.btn_fermer.Name = "btn_fermer"
        Me.btn_fermer.TabStop = False
        '
        'lbl_RVER_RPAC
        '
        resources.ApplyResources(Me.lbl_RVER_RPAC, "lbl_RVER_RPAC")
        Me.lbl_RVER_RPAC.Name = "lbl_RVER_RPAC"
        '
        'lbl_dot11
        '
        resources.ApplyResources(Me.lbl_dot11, "lbl_dot11")
        Me.lbl_dot11.Name = "lbl_dot11"
        '
        'frmInfoGrat
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_RVER_RPAC)
        Me.Controls.Add(Me.lbl_dot11)
        Me.Controls.Add(Me.lbl_FTQ)
        Me.Controls.Add(Me.lbl_dot10)
        Me.Controls.Add(Me.lbl_deducEmplo)
        Me.Controls.Add(Me.lbl_dot9)
        Me.Controls.Add(Me.lbl_optionAchat)
        Me.Controls.Add(Me.lbl_dot8)
        Me.Controls.Add(Me.lbl_etranger)
        Me.Controls.Add(Me.lbl_dot6)
        Me.Controls.Add(Me.lbl_CFI)
        Me.Controls.Add(Me.lbl_dot5)
        Me.Controls.Add(Me.lbl_RIC)
        Me.Controls.Add(Me.lbl_dot4)
        Me.Controls.Add(Me.lbl_regionEloigne)
        Me.Controls.Add(Me.lbl_dot7)
        Me.Controls.Add(Me.lbl_retraite)
        Me.Controls.Add(Me.lbl_dot3)
        Me.Controls.Add(Me.lbl_REER)
        Me.Controls.Add(Me.lbl_dot2)
        Me.Controls.Add(Me.lbl_RPA)
        Me.Controls.Add(Me.lbl_dot1)
        Me.Controls.Add(Me.lbl_titre)
        Me.Controls.Add(Me.btn_fermer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInfoGrat"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_fermer As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_titre As System.Windows.Forms.Label
    Friend WithEvents lbl_dot1 As System.Windows.Forms.Label
    Friend WithEvents lbl_RPA As System.Windows.Forms.Label
    Friend WithEvents lbl_REER As System.Windows.Forms.Label
    Friend WithEvents lbl_dot2 As System.Windows.Forms.Label
    Friend WithEvents lbl_retraite As System.Windows.Forms.Label
    Friend WithEvents lbl_dot3 As System.Windows.Forms.Label
    Friend WithEvents lbl_regionEloigne As System.Windows.Forms.Label
    Friend WithEvents lbl_dot7 As System.Windows.Forms.Label
    Friend WithEvents lbl_RIC As System.Windows.Forms.Label
    Friend WithEvents lbl_dot4 As System.Windows.Forms.Label
    Friend WithEvents lbl_CFI As System.Windows.Forms.Label
    Friend WithEvents lbl_dot5 As System.Windows.Forms.Label
    Friend WithEvents lbl_etranger As System.Windows.Forms.Label
    Friend WithEvents lbl_dot6 As System.Windows.Forms.Label
    Friend WithEvents lbl_optionAchat As System.Windows.Forms.Label
    Friend WithEvents lbl_dot8 As System.Windows.Forms.Label
    Friend WithEvents lbl_deducEmplo As System.Windows.Forms.Label
    Friend WithEvents lbl_dot9 As System.Windows.Forms.Label
    Friend WithEvents lbl_FTQ As System.Windows.Forms.Label
    Friend WithEvents lbl_dot10 As System.Windows.Forms.Label
    Friend WithEvents lbl_RVER_RPAC As System.Windows.Forms.Label
    Friend WithEvents lbl_dot11 As System.Windows.Forms.Label
End Class
