<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOuvrir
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOuvrir))
        Me.lst_emp = New System.Windows.Forms.ListBox()
        Me.btn_ouvrir = New System.Windows.Forms.PictureBox()
        Me.btn_fermer = New System.Windows.Forms.PictureBox()
        CType(Me.btn_ouvrir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lst_emp
        '
        Me.lst_emp.FormattingEnabled = True
        resources.ApplyResources(Me.lst_emp, "lst_emp")
        Me.lst_emp.Name = "lst_emp"
        Me.lst_emp.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        '
        'btn_ouvrir
        '
        Me.btn_ouvrir.Image = My.Resources.Resources.ouvrir
        resources.ApplyResources(Me.btn_ouvrir, "btn_ouvrir")
        Me.btn_ouvrir.Name = "btn_ouvrir"
        Me.btn_ouvrir.TabStop = False
        '
        'btn_fermer
        '
        resources.ApplyResources(Me.btn_fermer, "btn_fermer")
        Me.btn_fermer.Name = "btn_fermer"
        Me.btn_fermer.TabStop = False
        '
        'FrmOuvrir
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.btn_ouvrir)
        Me.Controls.Add(Me.btn_fermer)
        Me.Controls.Add(Me.lst_emp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOuvrir"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.btn_ouvrir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_fermer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lst_emp As System.Windows.Forms.ListBox
    Friend WithEvents btn_fermer As System.Windows.Forms.PictureBox
    Friend WithEvents btn_ouvrir As System.Windows.Forms.PictureBox
End Class
