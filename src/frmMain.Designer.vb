<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeASalaireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeAComissionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImporterLesFichesDeCalculDesEmployesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SupprimerLaFicheDeCalculCouranteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculatriceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideSurWinRASToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuestceQueCestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndesDesFormulairesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.AccueilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesinstallationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LangueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewSalareToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NewCommissionToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SupprimerToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.TSS_enregistrer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS_date = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS_time = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tim_temps = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.hlpPrvHelpChmFile = New FournisseurAide()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ViewMenu, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu, Me.LangueToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip, "MenuStrip")
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ImporterLesFichesDeCalculDesEmployesToolStripMenuItem, Me.FermerToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator2, Me.PrintToolStripMenuItem, Me.ToolStripSeparator3, Me.SupprimerLaFicheDeCalculCouranteToolStripMenuItem, Me.ToolStripSeparator11, Me.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem, Me.ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        resources.ApplyResources(Me.FileMenu, "FileMenu")
        Me.FileMenu.Name = "FileMenu"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmployeASalaireToolStripMenuItem, Me.EmployeAComissionToolStripMenuItem})
        resources.ApplyResources(Me.NewToolStripMenuItem, "NewToolStripMenuItem")
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        '
        'EmployeASalaireToolStripMenuItem
        '
        Me.EmployeASalaireToolStripMenuItem.Image = My.Resources.Resources.S
        Me.EmployeASalaireToolStripMenuItem.Name = "EmployeASalaireToolStripMenuItem"
        resources.ApplyResources(Me.EmployeASalaireToolStripMenuItem, "EmployeASalaireToolStripMenuItem")
        '
        'EmployeAComissionToolStripMenuItem
        '
        resources.ApplyResources(Me.EmployeAComissionToolStripMenuItem, "EmployeAComissionToolStripMenuItem")
        Me.EmployeAComissionToolStripMenuItem.Name = "EmployeAComissionToolStripMenuItem"
        '
        'OpenToolStripMenuItem
        '
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        '
        'ImporterLesFichesDeCalculDesEmployesToolStripMenuItem
        '
        Me.ImporterLesFichesDeCalculDesEmployesToolStripMenuItem.Name = "ImporterLesFichesDeCalculDesEmployesToolStripMenuItem"
        resources.ApplyResources(Me.ImporterLesFichesDeCalculDesEmployesToolStripMenuItem, "ImporterLesFichesDeCalculDesEmployesToolStripMenuItem")
        '
        'FermerToolStripMenuItem
        '
        resources.ApplyResources(Me.FermerToolStripMenuItem, "FermerToolStripMenuItem")
        Me.FermerToolStripMenuItem.Name = "FermerToolStripMenuItem"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'SaveToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveToolStripMenuItem, "SaveToolStripMenuItem")
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        '
        'SaveAsToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveAsToolStripMenuItem, "SaveAsToolStripMenuItem")
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'PrintToolStripMenuItem
        '
        resources.ApplyResources(Me.PrintToolStripMenuItem, "PrintToolStripMenuItem")
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'SupprimerLaFicheDeCalculCouranteToolStripMenuItem
        '
        resources.ApplyResources(Me.SupprimerLaFicheDeCalculCouranteToolStripMenuItem, "SupprimerLaFicheDeCalculCouranteToolStripMenuItem")
        Me.SupprimerLaFicheDeCalculCouranteToolStripMenuItem.Name = "SupprimerLaFicheDeCalculCouranteToolStripMenuItem"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem
        '
        Me.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem.Name = "CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem"
        resources.ApplyResources(Me.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem, "CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem")
        '
        'ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem
        '
        resources.ApplyResources(Me.ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem, "ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem")
        Me.ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem.Name = "ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        resources.ApplyResources(Me.EditMenu, "EditMenu")
        '
        'CutToolStripMenuItem
        '
        resources.ApplyResources(Me.CutToolStripMenuItem, "CutToolStripMenuItem")
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        '
        'CopyToolStripMenuItem
        '
        resources.ApplyResources(Me.CopyToolStripMenuItem, "CopyToolStripMenuItem")
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        '
        'PasteToolStripMenuItem
        '
        resources.ApplyResources(Me.PasteToolStripMenuItem, "PasteToolStripMenuItem")
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusBarToolStripMenuItem, Me.ToolBarToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        resources.ApplyResources(Me.ViewMenu, "ViewMenu")
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        resources.ApplyResources(Me.StatusBarToolStripMenuItem, "StatusBarToolStripMenuItem")
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        resources.ApplyResources(Me.ToolBarToolStripMenuItem, "ToolBarToolStripMenuItem")
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalculatriceToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        resources.ApplyResources(Me.ToolsMenu, "ToolsMenu")
        '
        'CalculatriceToolStripMenuItem
        '
        Me.CalculatriceToolStripMenuItem.Name = "CalculatriceToolStripMenuItem"
        resources.ApplyResources(Me.CalculatriceToolStripMenuItem, "CalculatriceToolStripMenuItem")
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        resources.ApplyResources(Me.WindowsMenu, "WindowsMenu")
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        resources.ApplyResources(Me.CascadeToolStripMenuItem, "CascadeToolStripMenuItem")
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        resources.ApplyResources(Me.CloseAllToolStripMenuItem, "CloseAllToolStripMenuItem")
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AideSurWinRASToolStripMenuItem, Me.QuestceQueCestToolStripMenuItem, Me.IndesDesFormulairesToolStripMenuItem, Me.ToolStripSeparator6, Me.AccueilToolStripMenuItem, Me.AboutToolStripMenuItem, Me.DesinstallationToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        resources.ApplyResources(Me.HelpMenu, "HelpMenu")
        '
        'AideSurWinRASToolStripMenuItem
        '
        Me.AideSurWinRASToolStripMenuItem.Name = "AideSurWinRASToolStripMenuItem"
        resources.ApplyResources(Me.AideSurWinRASToolStripMenuItem, "AideSurWinRASToolStripMenuItem")
        '
        'QuestceQueCestToolStripMenuItem
        '
        Me.QuestceQueCestToolStripMenuItem.Name = "QuestceQueCestToolStripMenuItem"
        resources.ApplyResources(Me.QuestceQueCestToolStripMenuItem, "QuestceQueCestToolStripMenuItem")
        '
        'IndesDesFormulairesToolStripMenuItem
        '
        Me.IndesDesFormulairesToolStripMenuItem.Name = "IndesDesFormulairesToolStripMenuItem"
        resources.ApplyResources(Me.IndesDesFormulairesToolStripMenuItem, "IndesDesFormulairesToolStripMenuItem")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'AccueilToolStripMenuItem
        '
        Me.AccueilToolStripMenuItem.Name = "AccueilToolStripMenuItem"
        resources.ApplyResources(Me.AccueilToolStripMenuItem, "AccueilToolStripMenuItem")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'DesinstallationToolStripMenuItem
        '
        Me.DesinstallationToolStripMenuItem.Name = "DesinstallationToolStripMenuItem"
        resources.ApplyResources(Me.DesinstallationToolStripMenuItem, "DesinstallationToolStripMenuItem")
        '
        'LangueToolStripMenuItem
        '
        Me.LangueToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.LangueToolStripMenuItem.Name = "LangueToolStripMenuItem"
        resources.ApplyResources(Me.LangueToolStripMenuItem, "LangueToolStripMenuItem")
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewSalareToolStripButton, Me.NewCommissionToolStripButton, Me.OpenToolStripButton, Me.ToolStripSeparator7, Me.SaveToolStripButton, Me.SupprimerToolStripButton, Me.ToolStripSeparator8, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator9, Me.CutToolStripButton, Me.CopyToolStripButton, Me.PasteToolStripButton, Me.ToolStripSeparator10, Me.HelpToolStripButton})
        resources.ApplyResources(Me.ToolStrip, "ToolStrip")
        Me.ToolStrip.Name = "ToolStrip"
        '
        'NewSalareToolStripButton
        '
        Me.NewSalareToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewSalareToolStripButton.Image = My.Resources.Resources.S
        resources.ApplyResources(Me.NewSalareToolStripButton, "NewSalareToolStripButton")
        Me.NewSalareToolStripButton.Name = "NewSalareToolStripButton"
        '
        'NewCommissionToolStripButton
        '
        Me.NewCommissionToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewCommissionToolStripButton.Image = My.Resources.Resources.Nouveau_C_2
        resources.ApplyResources(Me.NewCommissionToolStripButton, "NewCommissionToolStripButton")
        Me.NewCommissionToolStripButton.Name = "NewCommissionToolStripButton"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.OpenToolStripButton, "OpenToolStripButton")
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.SaveToolStripButton, "SaveToolStripButton")
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        '
        'SupprimerToolStripButton
        '
        Me.SupprimerToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.SupprimerToolStripButton, "SupprimerToolStripButton")
        Me.SupprimerToolStripButton.Image = My.Resources.Resources.Supprimer
        Me.SupprimerToolStripButton.Name = "SupprimerToolStripButton"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PrintToolStripButton, "PrintToolStripButton")
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PrintPreviewToolStripButton, "PrintPreviewToolStripButton")
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.CutToolStripButton, "CutToolStripButton")
        Me.CutToolStripButton.Name = "CutToolStripButton"
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.CopyToolStripButton, "CopyToolStripButton")
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PasteToolStripButton, "PasteToolStripButton")
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.HelpToolStripButton, "HelpToolStripButton")
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSS_enregistrer, Me.TSS_date, Me.TSS_time})
        resources.ApplyResources(Me.StatusStrip, "StatusStrip")
        Me.StatusStrip.Name = "StatusStrip"
        '
        'TSS_enregistrer
        '
        Me.TSS_enregistrer.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSS_enregistrer.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TSS_enregistrer.Name = "TSS_enregistrer"
        resources.ApplyResources(Me.TSS_enregistrer, "TSS_enregistrer")
        Me.TSS_enregistrer.Spring = True
        '
        'TSS_date
        '
        Me.TSS_date.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSS_date.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TSS_date.Name = "TSS_date"
        resources.ApplyResources(Me.TSS_date, "TSS_date")
        '
        'TSS_time
        '
        Me.TSS_time.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.TSS_time.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.TSS_time.Name = "TSS_time"
        resources.ApplyResources(Me.TSS_time, "TSS_time")
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        resources.ApplyResources(Me.ToolStripStatusLabel, "ToolStripStatusLabel")
        '
        'tim_temps
        '
        Me.tim_temps.Interval = 1000
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'hlpPrvHelpChmFile
        '
        resources.ApplyResources(Me.hlpPrvHelpChmFile, "hlpPrvHelpChmFile")
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmMain"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewCommissionToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImporterLesFichesDeCalculDesEmployesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupprimerLaFicheDeCalculCouranteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeASalaireToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeAComissionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculatriceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AideSurWinRASToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuestceQueCestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndesDesFormulairesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccueilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesinstallationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewSalareToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FermerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LangueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSS_time As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tim_temps As System.Windows.Forms.Timer
    Friend WithEvents TSS_enregistrer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSS_date As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SupprimerToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents hlpPrvHelpChmFile As System.Windows.Forms.HelpProvider

End Class
