' Main MDI window that loads the rate data through Taux, picks French or English from saved
' settings, and hosts salaried and commission worksheet windows along with their result reports.
' Worksheet windows are created through nouveauRegulier or nouveauCommission, which subscribe this
' form to the child's events. Those events then drive the enabled state of Save, Save As, Print,
' Delete and the FSS item, and the status-bar text built by ajusterStatusBar. Most handlers look
' at ActiveMdiChild.Name to decide which child type to cast to. A language switch runs through
' ChangementDeLangue, which relabels this form, every recognised child and the open dialog.
' Worksheet printing uses the numPages counter across two PrintPage callbacks.
Option Strict On

Public Class frmMain
#Region "Att memb"
    'Déclaration du Ressource manager 
    Public RMmain As System.Resources.ResourceManager
    ''' <summary>
    ''' Both cultures are created once and reused, so comparisons and assignments across the form
    ''' always refer to these same two instances.
    ''' </summary>
    Private EnglishCulture As New System.Globalization.CultureInfo("en-CA")
    Private FrenchCulture As New System.Globalization.CultureInfo("fr-CA")
    ''' <summary>
    ''' Full path of the employee XML file inside the per-release application-data folder; the
    ''' constructor hands it to outilXML.
    ''' </summary>
    Private EMPLOYE_FILE As String
    ''' <summary>
    ''' Help file paths in the per-release folder; the constructor copies them there from the
    ''' install folder if either one is missing.
    ''' </summary>
    Private AIDE_FRANCAIS As String
    Private AIDE_ANGLAIS As String
    ''' <summary>
    ''' Copies of the help files shipped beside the executable; CopieFichierLangInit reads from
    ''' these paths.
    ''' </summary>
    Private DEFAULT_AIDE_FRANCAIS As String = System.Windows.Forms.Application.StartupPath & "\Aide_WinRAS_vf.chm"
    Private DEFAULT_AIDE_ANGLAIS As String = System.Windows.Forms.Application.StartupPath & "\Aide_WinRAS_va.chm"
    ''' <summary>
    ''' Help file chosen at startup from the saved language; LangueToolStripMenuItemClick sets
    ''' HelpNamespace directly and does not update this field.
    ''' </summary>
    Private AIDE_LANGUE As String
    Private ouvrirForm As FrmOuvrir
    ''' <summary>
    ''' Fixed fr-CA culture exposed to other code; nothing in this form changes it when the language
    ''' is switched.
    ''' </summary>
    Public montantFormat As New System.Globalization.CultureInfo("fr-CA")
    ''' <summary>
    ''' Page counter shared by the two PrintPage handlers: 0 means the first page is next, and it is
    ''' reset to 0 after each job.
    ''' </summary>
    Private numPages As Integer = 0
    ''' <summary>
    ''' Count of windows that reported FenFSSFermer(False) and have not yet reported True; the FSS
    ''' menu item stays disabled while it is non-zero.
    ''' </summary>
    Private numResultOuvert As Integer = 0
#End Region
    ''' <summary>
    ''' Printer settings kept between print jobs, so the print dialog reopens with the last choice.
    ''' </summary>
    Friend Printer As System.Drawing.Printing.PrinterSettings

    ''' <summary>
    ''' Win32 CreateMutexA imported with an ANSI string marshalled for the name; frmMain_Load calls
    ''' it.
    ''' </summary>
    Private Declare Ansi Function CreateMutex Lib "kernel32" Alias "CreateMutexA" (ByVal lpMutexAttributes As IntPtr, ByVal bInitialOwner As Integer, ByVal lpName As String) As IntPtr

#Region "Constructeur"
    Public Sub New()
        MyBase.New()
        ' Resource base name for every localized string this form reads; GetString uses the
        ' thread's CurrentUICulture at the moment of each call.
        RMmain = New System.Resources.ResourceManager("WinRAS.frmMain", GetType(frmMain).Assembly)
        ' If reading the rate file fails for any reason, the initial rate file is copied into
        ' place and read again; a second failure is not caught here and escapes the constructor.
        Try
            Taux.lireFichier()
        Catch
            Taux.CopieFichierTauxInit()
            Taux.lireFichier()
        End Try
        ' The folder name combines anneeImposition with the version padded to two digits by "D2",
        ' for example version 3 becomes "03".
        AIDE_FRANCAIS = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\WinRAS_" & Taux.anneeImposition & "." & Taux.version.ToString("D2") & "\Aide_WinRAS_vf.chm"
        AIDE_ANGLAIS = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\WinRAS_" & Taux.anneeImposition & "." & Taux.version.ToString("D2") & "\Aide_WinRAS_va.chm"


        ' Dir returns an empty string for a missing file. Or evaluates both tests, and both help
        ' files are recopied if either one is absent.
        If Dir(AIDE_FRANCAIS) = "" Or Dir(AIDE_ANGLAIS) = "" Then
            CopieFichierLangInit()
        End If

        ' The employee file sits in the same per-release folder as the help copies, so each
        ' release keeps its own data.
        EMPLOYE_FILE = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\WinRAS_" & Taux.anneeImposition & "." & Taux.version.ToString("D2") & "\Emplo_WinRAS.XML"

        ' Only a saved value of exactly "fr-CA" selects French; any other saved value selects
        ' English, and a missing language section falls back to French.
        If Taux.VerifierSectionLangueExiste Then
            If Taux.langueProgramme = "fr-CA" Then
                ' The UI culture, the calculation module and the message module are set together
                ' so text, calculations and messages use one language.
                System.Threading.Thread.CurrentThread.CurrentUICulture = Me.FrenchCulture
                Calculs.setCurrentLangue(FrenchCulture)
                GestionMessage.LanguageCulture = Me.FrenchCulture
                AIDE_LANGUE = AIDE_FRANCAIS
            Else
                System.Threading.Thread.CurrentThread.CurrentUICulture = Me.EnglishCulture
                Calculs.setCurrentLangue(EnglishCulture)
                GestionMessage.LanguageCulture = Me.EnglishCulture
                AIDE_LANGUE = AIDE_ANGLAIS
            End If
        Else
            System.Threading.Thread.CurrentThread.CurrentUICulture = Me.FrenchCulture
            Calculs.setCurrentLangue(FrenchCulture)
            GestionMessage.LanguageCulture = Me.FrenchCulture
            AIDE_LANGUE = AIDE_FRANCAIS
        End If

        ' Appel requis par le concepteur Windows Form
        InitializeComponent()

        ' The XML helper must know the employee file before RafraichirDernierEmploOuvert runs in
        ' frmMain_Load.
        outilXML.Strfilename = EMPLOYE_FILE
        Me.Printer = New System.Drawing.Printing.PrinterSettings
        ' At startup there are no MDI children, so this call disables Save and Save As and clears
        ' the save status text.
        Me.DocumentEnregistrerHandler(False)

        ' Created now so OpenEmploye and ChangementDeLangue always have an instance to use;
        ' OpenEmploye replaces it when fenDejaOuvert is False.
        Me.ouvrirForm = New FrmOuvrir(Me)
        System.Windows.Forms.Application.EnableVisualStyles()

        tim_temps.Start()


        ' The date is written only once here, while the timer refreshes only the time field.
        TSS_date.Text = Format(Now.Date, "yyyy-MM-dd")

        TSS_enregistrer.Text = ""

        ' Sets the help file and a default Welcome topic for this form; frmMain_KeyDown later
        ' swaps the keyword to match the active child.
        hlpPrvHelpChmFile.HelpNamespace = AIDE_LANGUE
        hlpPrvHelpChmFile.SetHelpKeyword(Me, "Bienvenue.htm")
        hlpPrvHelpChmFile.SetHelpNavigator(Me, HelpNavigator.Topic)

        ' Applies the localized texts for the culture chosen above and sets the initial status-bar
        ' and Save As state.
        Me.ChangementDeLangue()
    End Sub
#End Region
#Region "Keys"
    ''' <summary>
    ''' Asks for confirmation with message Q07; answering No cancels the close, and any other answer
    ''' lets it proceed.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If GestionMessage.AfficherMessage(Me, "Q07", "**Opt1**", "**Opt2**") = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If

        ' The culture name saved here, such as "en-CA", is the value the constructor compares with
        ' "fr-CA" at the next start.
        If Not e.Cancel Then
            'sauvegarde de la langue
            Taux.EnregistrerSectionLangue(System.Threading.Thread.CurrentThread.CurrentUICulture.Name)
        End If
    End Sub

    ''' <summary>
    ''' On F1, picks the help keyword from the active child's type and, for worksheets, from its
    ''' selected tab index, for example tab 2 of a salaried worksheet gives SalaireOnglet3.htm. Tab
    ''' indexes or child names not listed leave the previous keyword unchanged.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            If Not ActiveMdiChild Is Nothing Then
                If ActiveMdiChild.Name = "frmRegulier" Then
                    Select Case DirectCast(Me.ActiveMdiChild, frmRegulier).tc_principal.SelectedIndex
                        Case 0
                            Me.hlpPrvHelpChmFile.SetHelpKeyword(Me, "SalaireOnglet1.htm")
                        Case 1
                            Me.hlpPrvHelpChmFile.SetHelpKeyword(Me, "SalaireOnglet2.htm")
                        Case 2
                            Me.hlpPrvHelpChmFile.SetHelpKeyword(Me, "SalaireOnglet3.htm")
                        Case 3
                            Me.hlpPrvHelpChmFile.SetHelpKeyword(Me, "SalaireOnglet4.htm")
                        Case 4
                            Me.hlpPrvHelpChmFile.SetHelpKeyword(Me, "SalaireOnglet5.htm")
                    End Select
                ElseIf ActiveMdiChild.Name = "frmCommission" Then
                    Select Case DirectCast(Me.ActiveMdiChild, frmCommission).tc_principal.SelectedIndex
                        Case 0
                            Me.hlpPrvHelpChmFile.SetHelpKeyword(Me, "CommissionOnglet1.htm")
                        Case 1
                            Me.hlpPrvHelpChmFile.SetHelpKeyword(Me, "CommissionOnglet2.htm")
                        Case 2
                            Me.hlpPrvHelpChmFile.SetHelpKeyword(Me, "CommissionOnglet3.htm")
                        Case 3
                            Me.hlpPrvHelpChmFile.SetHelpKeyword(Me, "CommissionOnglet4.htm")
                    End Select
                ElseIf ActiveMdiChild.Name = "RptResultCommission" Then
                    Me.hlpPrvHelpChmFile.SetHelpKeyword(Me, "RetenuesCom.htm")
                ElseIf ActiveMdiChild.Name = "RptResultRegulier" Then
                    Me.hlpPrvHelpChmFile.SetHelpKeyword(Me, "Retenues.htm")
                End If

            Else
                ' With no child open, both the keyword and the navigator are reset to the Welcome
                ' topic.
                Me.hlpPrvHelpChmFile.SetHelpKeyword(Me, "Bienvenue.htm")
                Me.hlpPrvHelpChmFile.SetHelpNavigator(Me, HelpNavigator.Topic)

            End If
        End If
    End Sub
#End Region
#Region "Action Menu"

    ''' <summary>
    ''' Startup checks: registers the per-release named mutex, builds the recent-employee menu, and
    ''' opens the FSS and default-settings windows as MDI children when their settings sections are
    ''' missing.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ptrSec As IntPtr
        Dim proprietaireInitial As Integer

        ' Both arguments are left at zero, so the mutex gets default security and is not initially
        ' owned; the returned handle is not stored.
        CreateMutex(ptrSec, proprietaireInitial, "WinRAS_" & Taux.anneeImposition & "." & Taux.version.ToString("D2"))
        Me.RafraichirDernierEmploOuvert()

        If Taux.VerifierSectionFSSExiste() Then
            Taux.LireSectionFSS()
        Else
            Dim fenMuletFSS As New frmFSS

            fenMuletFSS.MdiParent = Me
            ' The FSS window reports through FenFSSFermer, which keeps the FSS menu item
            ' consistent with numResultOuvert.
            AddHandler fenMuletFSS.FenFSSFermer, AddressOf Me.fenFSSOuvertHandler
            fenMuletFSS.Show()
        End If


        If Not Taux.VerifierSectionDefaultExiste() Then
            Dim fenMuletDefault As New frmDefault

            fenMuletDefault.MdiParent = Me
            ' The default-settings window can enable or disable the main menus and toolbar through
            ' afficherMenu.
            AddHandler fenMuletDefault.afficherMenu, AddressOf Me.AfficherMenuHandler
            fenMuletDefault.Show()

        End If
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

    End Sub
    ''' <summary>
    ''' Reuses the existing open-employee dialog and refreshes its list if it is still open;
    ''' otherwise it creates a new dialog bound to this form.
    ''' </summary>
    Private Sub OpenEmploye(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click, OpenToolStripMenuItem.Click

        If Me.ouvrirForm.fenDejaOuvert Then
            ouvrirForm.rafraichirListe()
            Me.ouvrirForm.Show()
            Me.ouvrirForm.Focus()
        Else
            Me.ouvrirForm = New FrmOuvrir(Me)
            Me.ouvrirForm.Show()
            Me.ouvrirForm.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Opens a worksheet for an employee unless one with the same Nom is already shown, in which
    ''' case nothing happens. Categorie True means a salaried employee and False a commission one,
    ''' and the object is cast to match.
    ''' </summary>
    Friend Sub ouvrirEmplo(ByVal emplo As employe)

        If Not Me.EmployeDejaAffiche(emplo) Then
            Dim fenMuletCalcul As System.Windows.Forms.Form

            If emplo.Categorie Then
                fenMuletCalcul = New frmRegulier(CType(emplo, regulier))
                Me.nouveauRegulier(CType(fenMuletCalcul, frmRegulier))
            Else
                fenMuletCalcul = New frmCommission(CType(emplo, commission))
                Me.nouveauCommission(CType(fenMuletCalcul, frmCommission))

            End If
        End If

    End Sub

    ''' <summary>
    ''' Makes the form an MDI child and subscribes to its five events before Show, so events the
    ''' child raises while loading already reach this form. The commission version below does the
    ''' same.
    ''' </summary>
    Private Sub nouveauRegulier(ByRef ChildForm As frmRegulier)


        ChildForm.MdiParent = Me
        AddHandler ChildForm.ChangementDeFocus, AddressOf Me.ChangementDeFocusHandler
        AddHandler ChildForm.DocumentEnregistrer, AddressOf Me.DocumentEnregistrerHandler
        AddHandler ChildForm.FenFSSFermer, AddressOf Me.fenFSSOuvertHandler
        AddHandler ChildForm.DoubleForm, AddressOf Me.DoubleFormHandler
        AddHandler ChildForm.ErreurMessage, AddressOf Me.ErreurMessageHandler
        ChildForm.Show()

    End Sub

    Private Sub nouveauCommission(ByRef ChildForm As frmCommission)

        ChildForm.MdiParent = Me
        AddHandler ChildForm.ChangementDeFocus, AddressOf Me.ChangementDeFocusHandler
        AddHandler ChildForm.DocumentEnregistrer, AddressOf Me.DocumentEnregistrerHandler
        AddHandler ChildForm.FenFSSFermer, AddressOf Me.fenFSSOuvertHandler
        AddHandler ChildForm.DoubleForm, AddressOf Me.DoubleFormHandler
        AddHandler ChildForm.ErreurMessage, AddressOf Me.ErreurMessageHandler
        ChildForm.Show()

    End Sub

    ''' <summary>
    ''' Returns True as soon as a salaried or commission child shows an employee whose Nom equals
    ''' the given one; other child types are ignored. Returns False when no match is found.
    ''' </summary>
    Private Function EmployeDejaAffiche(ByRef emplo As employe) As Boolean
        Dim fenMulet As System.Windows.Forms.Form

        EmployeDejaAffiche = False

        For Each fenMulet In Me.MdiChildren
            If fenMulet.Name = "frmRegulier" Then
                If CType(fenMulet, frmRegulier).emploForm.Nom = emplo.Nom Then
                    Return True
                End If
            ElseIf fenMulet.Name = "frmCommission" Then
                If CType(fenMulet, frmCommission).emploForm.Nom = emplo.Nom Then
                    Return True
                End If
            End If
        Next

    End Function
    ''' <summary>
    ''' Rebuilds the recent-employee entries in the File menu from outilXML. While more than 16
    ''' items exist, the item at position 15 is removed. A separator is then inserted at 14 when the
    ''' list is not empty, and entry n goes to position 14 + n.
    ''' </summary>
    Private Sub RafraichirDernierEmploOuvert()
        Dim index As Integer = 1
        Dim listeEmplo As Generic.List(Of String) = outilXML.lireTousDernierEmplo()
        Dim itemDernierEmplo As System.Windows.Forms.ToolStripMenuItem

        While Me.FileMenu.DropDownItems.Count > 16
            Me.FileMenu.DropDownItems.RemoveAt(15)
        End While
        If listeEmplo.Count > 0 Then
            Me.FileMenu.DropDownItems.Insert(14, New System.Windows.Forms.ToolStripSeparator())
        End If

        For Each emploNom As String In listeEmplo
            itemDernierEmplo = New System.Windows.Forms.ToolStripMenuItem()
            ' The label is the index, a space, a dash and a space before the name, for example "2
            ' - Employee A". OuvrirDernierEmploOuvertHandler drops the first four characters of
            ' this label to get the name back.
            itemDernierEmplo.Text = CStr(index) & " - " & emploNom


            AddHandler itemDernierEmplo.Click, AddressOf Me.OuvrirDernierEmploOuvertHandler

            Me.FileMenu.DropDownItems.Insert(14 + index, itemDernierEmplo)
            index += 1
        Next


    End Sub
    ''' <summary>
    ''' Opens the copy dialog for the employee shown in the active worksheet; any active child that
    ''' is not salaried is cast as a commission worksheet.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim fenMuletCopie As frmCopie
        If ActiveMdiChild.Name = "frmRegulier" Then
            fenMuletCopie = New frmCopie((CType(ActiveMdiChild, frmRegulier).emploForm))
        Else
            fenMuletCopie = New frmCopie((CType(ActiveMdiChild, frmCommission).emploForm))
        End If

        ' Lets the copy dialog enable or disable this whole form while it is open.
        AddHandler fenMuletCopie.enabledFormPrincipal, AddressOf Me.enabledFormPrincipalHandler


        ''EventHandler de l'appel de haut niveau
        AddHandler fenMuletCopie.copieEmploye, AddressOf Me.copieEmployerHandler

        ''AddHandler de la form 2
        AddHandler fenMuletCopie.DoubleForm, AddressOf Me.DoubleFormHandler

        fenMuletCopie.Show()
    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the active control's text to the clipboard and then clears the control; nothing
    ''' happens when the text is empty.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click, CutToolStripButton.Click
        If Not Me.ActiveMdiChild Is Nothing Then
            If Me.ActiveMdiChild.ActiveControl.Text <> "" Then
                My.Computer.Clipboard.SetText(Me.ActiveMdiChild.ActiveControl.Text)
                Me.ActiveMdiChild.ActiveControl.Text = ""
            End If
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click, CopyToolStripButton.Click
        If Not Me.ActiveMdiChild Is Nothing Then
            ' Copies only from a TextBox whose text parses as a decimal under fr-CA with
            ' NumberStyles.Any, for example "12,50"; "abc" is not copied.
            If TypeOf Me.ActiveMdiChild.ActiveControl Is TextBox AndAlso Decimal.TryParse(Me.ActiveMdiChild.ActiveControl.Text, Globalization.NumberStyles.Any, System.Globalization.CultureInfo.GetCultureInfo("fr-CA"), Nothing) Then
                My.Computer.Clipboard.SetText(Me.ActiveMdiChild.ActiveControl.Text)

            End If
        End If
    End Sub
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click, PasteToolStripButton.Click
        If Not Me.ActiveMdiChild Is Nothing Then
            ' Pastes only when the clipboard text parses as an fr-CA decimal and the target is an
            ' enabled TextBox; the whole control text is replaced.
            If Decimal.TryParse(My.Computer.Clipboard.GetText(), Globalization.NumberStyles.Any, System.Globalization.CultureInfo.GetCultureInfo("fr-CA"), Nothing) Then
                If Me.ActiveMdiChild.ActiveControl.Enabled And TypeOf Me.ActiveMdiChild.ActiveControl Is TextBox Then
                    Me.ActiveMdiChild.ActiveControl.Text = My.Computer.Clipboard.GetText()
                End If
            End If
        End If
    End Sub
    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' The menu item's checked state is read after the click toggles it, and it becomes the
        ' toolbar visibility.
        Me.ToolStrip.Visible = Me.ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        Me.StatusStrip.Visible = Me.StatusBarToolStripMenuItem.Checked
    End Sub


    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    ''' <summary>
    ''' MdiChildren returns an array, so closing children during the loop does not disturb the
    ''' iteration; a child may still cancel its own close.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        Dim ChildForm As Form

        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        'Création de la form 2
        Dim aboutBox As New frmAPropos
        ' A modal form is not disposed when it closes, so Dispose is called right after ShowDialog
        ' returns.
        aboutBox.ShowDialog(Me) 'Affiche de la form 2
        aboutBox.Dispose()
    End Sub
    ''' <summary>
    ''' A new blank salaried worksheet goes through the same event wiring as one opened from a file.
    ''' </summary>
    Private Sub NewSalareToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewSalareToolStripButton.Click, EmployeASalaireToolStripMenuItem.Click
        Dim AregulierChildForm As New frmRegulier

        nouveauRegulier(AregulierChildForm)
    End Sub
    Private Sub NewCommissionToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewCommissionToolStripButton.Click, EmployeAComissionToolStripMenuItem.Click
        Dim AcommissionChildForm As New frmCommission

        nouveauCommission(AcommissionChildForm)
    End Sub
#End Region
#Region "GestionToolstrip"
    ''' <summary>
    ''' Builds the save status text. vide blanks it. save and exist give "exists + name + saved".
    ''' save without exist gives blank. exist without save gives "exists + name + not saved".
    ''' Neither gives "does not exist + not saved". Each part comes from RMmain in the current
    ''' culture.
    ''' </summary>
    Private Sub ajusterStatusBar(ByVal nom As String, ByVal save As Boolean, ByVal exist As Boolean, ByVal vide As Boolean)

        If vide Then
            Me.TSS_enregistrer.Text = ""
        Else
            If save Then
                If exist Then
                    Me.TSS_enregistrer.Text = Me.RMmain.GetString("TSS.SaveExist") & " " & nom & Me.RMmain.GetString("TSS.Save")
                Else
                    Me.TSS_enregistrer.Text = ""
                End If
            Else

                If exist Then
                    Me.TSS_enregistrer.Text = Me.RMmain.GetString("TSS.SaveExist") & " " & nom & Me.RMmain.GetString("TSS.PasSave")
                Else
                    Me.TSS_enregistrer.Text = Me.RMmain.GetString("TSS.SavePasExist") & Me.RMmain.GetString("TSS.PasSave")
                End If
            End If

        End If

    End Sub

#End Region
#Region "Delegate"
    ''' <summary>
    ''' NewValue is True when the active worksheet has unsaved changes. It enables Save, sets Save
    ''' As from the worksheet's DocExistant, and passes the inverted value as the saved flag to the
    ''' status bar.
    ''' </summary>
    Private Sub DocumentEnregistrerHandler(ByVal NewValue As Boolean)
        Dim Exist As Boolean
        Dim NomEmployeOuvert As String = ""
        Dim documentSauvegarder As Boolean
        Dim fenetreActiveVide As Boolean = True

        Me.SaveToolStripButton.Enabled = NewValue

        Me.SaveToolStripMenuItem.Enabled = NewValue
        ' Child fields are read only for salaried or commission worksheets; with another child
        ' type active, the name stays empty and Exist stays False.
        If Me.MdiChildren.Length > 0 Then
            fenetreActiveVide = False
            If ActiveMdiChild.Name = "frmRegulier" Then
                documentSauvegarder = CType(ActiveMdiChild, frmRegulier).DocEnregistrer
                Exist = CType(ActiveMdiChild, frmRegulier).DocExistant
                NomEmployeOuvert = CType(ActiveMdiChild, frmRegulier).emploForm.Nom

            ElseIf ActiveMdiChild.Name = "frmCommission" Then
                documentSauvegarder = CType(ActiveMdiChild, frmCommission).DocEnregistrer
                Exist = CType(ActiveMdiChild, frmCommission).DocExistant
                NomEmployeOuvert = CType(ActiveMdiChild, frmCommission).emploForm.Nom

            End If
        End If
        Me.SaveAsToolStripMenuItem.Enabled = Exist

        ajusterStatusBar(NomEmployeOuvert, Not NewValue, Exist, fenetreActiveVide)

    End Sub
    ''' <summary>
    ''' Stores the copied employee with the method for its category, adds it to the recent list,
    ''' then opens it. A copy whose Nom is already shown is not opened again.
    ''' </summary>
    Private Sub copieEmployerHandler(ByVal newEmplo As employe)
        If newEmplo.Categorie Then
            CType(newEmplo, regulier).ajouterRegulier()
        Else
            CType(newEmplo, commission).ajouterCommission()
        End If
        outilXML.ajouterDernierEmploFermer(newEmplo)
        Me.ouvrirEmplo(newEmplo)
    End Sub
    ''' <summary>
    ''' Closes every child whose title contains the given employee name, ignoring case.
    ''' forcerSuppression is set first on worksheets. The match is a substring, so the name "Ann"
    ''' also matches a title that contains "Anne".
    ''' </summary>
    Private Sub DoubleFormHandler(ByVal EmploNom As String)
        Dim fenMulet As System.Windows.Forms.Form

        For Each fenMulet In Me.MdiChildren

            If UCase(fenMulet.Text).Contains(UCase(EmploNom)) Then


                If fenMulet.Name = "frmRegulier" Then
                    CType(fenMulet, frmRegulier).forcerSuppression = True
                ElseIf fenMulet.Name = "frmCommission" Then
                    CType(fenMulet, frmCommission).forcerSuppression = True

                End If

                fenMulet.Close()
            End If

        Next

    End Sub

    ''' <summary>
    ''' Brings the child that raised an error to the front so the message refers to the visible
    ''' window.
    ''' </summary>
    Private Sub ErreurMessageHandler(ByVal formEnfantAvecMess As Form)
        If Me.ActiveMdiChild IsNot formEnfantAvecMess Then
            formEnfantAvecMess.Activate()
        End If

    End Sub

    ''' <summary>
    ''' Called by a worksheet when focus changes. True enables the per-document commands and then
    ''' adjusts them for the active child type. False disables all of them and clears the status
    ''' text.
    ''' </summary>
    Public Sub ChangementDeFocusHandler(ByVal NewValue As Boolean)
        Dim documentSauvegarder As Boolean
        Dim Exist As Boolean
        Dim NomEmployeOuvert As String = ""

        If NewValue Then

            Me.SaveAsToolStripMenuItem.Enabled = True
            Me.FermerToolStripMenuItem.Enabled = True
            Me.PrintToolStripMenuItem.Enabled = True
            Me.PrintToolStripButton.Enabled = True
            Me.ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem.Enabled = True
            Me.PrintPreviewToolStripButton.Enabled = True
            Me.SupprimerLaFicheDeCalculCouranteToolStripMenuItem.Enabled = True

            Me.SupprimerToolStripButton.Enabled = True

            ' For worksheets, Save follows the inverse of DocEnregistrer and Save As follows
            ' DocExistant.
            If ActiveMdiChild.Name = "frmRegulier" Then


                documentSauvegarder = CType(ActiveMdiChild, frmRegulier).DocEnregistrer
                Exist = CType(ActiveMdiChild, frmRegulier).DocExistant

                NomEmployeOuvert = CType(ActiveMdiChild, frmRegulier).emploForm.Nom
                Me.SaveAsToolStripMenuItem.Enabled = Exist
                Me.SaveToolStripButton.Enabled = Not documentSauvegarder
                Me.SaveToolStripMenuItem.Enabled = Not documentSauvegarder


            ElseIf ActiveMdiChild.Name = "frmCommission" Then

                documentSauvegarder = CType(ActiveMdiChild, frmCommission).DocEnregistrer
                Exist = CType(ActiveMdiChild, frmCommission).DocExistant

                NomEmployeOuvert = CType(ActiveMdiChild, frmCommission).emploForm.Nom
                Me.SaveAsToolStripMenuItem.Enabled = Exist
                Me.SaveToolStripButton.Enabled = Not documentSauvegarder
                Me.SaveToolStripMenuItem.Enabled = Not documentSauvegarder


            Else
                ' For other children, such as result reports, delete, Save As, results and preview
                ' are disabled, while print and close stay enabled; the Save buttons keep their
                ' earlier state.
                Me.SupprimerLaFicheDeCalculCouranteToolStripMenuItem.Enabled = False
                Me.SupprimerToolStripButton.Enabled = False

                Me.SaveAsToolStripMenuItem.Enabled = False
                Me.ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem.Enabled = False
                Me.PrintPreviewToolStripButton.Enabled = False

            End If

            ' For a non-worksheet child, the name is empty and both flags are False, so the status
            ' bar shows the "does not exist, not saved" text.
            ajusterStatusBar(NomEmployeOuvert, documentSauvegarder, Exist, False)


        Else

            Me.SaveAsToolStripMenuItem.Enabled = False
            Me.SaveToolStripButton.Enabled = False
            Me.SaveToolStripMenuItem.Enabled = False
            Me.FermerToolStripMenuItem.Enabled = False
            Me.PrintToolStripMenuItem.Enabled = False
            Me.PrintToolStripButton.Enabled = False
            Me.ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem.Enabled = False
            Me.PrintPreviewToolStripButton.Enabled = False
            Me.SupprimerLaFicheDeCalculCouranteToolStripMenuItem.Enabled = False
            Me.SupprimerToolStripButton.Enabled = False
            Me.TSS_enregistrer.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' The sender's ToString is the menu item's text, so Substring(4) turns "2 - Employee A" into
    ''' "Employee A". Any failure to load or open the employee shows message E76.
    ''' </summary>
    Private Sub OuvrirDernierEmploOuvertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.ouvrirEmplo(outilXML.lireEmploye(sender.ToString.Substring(4)))
        Catch objExcept As Exception
            GestionMessage.AfficherMessage(Me, "E76", "**Opt1**", "**Opt2**")
        End Try



    End Sub

    ''' <summary>
    ''' False adds one to the count of windows that block the FSS item and True removes one; the
    ''' item is enabled only when the count is back to zero and NewValue is True. For example, two
    ''' False then one True leaves 1, so it stays disabled, and a second True enables it.
    ''' </summary>
    Private Sub fenFSSOuvertHandler(ByVal NewValue As Boolean)
        If NewValue Then
            Me.numResultOuvert -= 1
        Else
            Me.numResultOuvert += 1
        End If
        If Me.numResultOuvert <> 0 Then
            NewValue = False
        End If
        Me.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem.Enabled = NewValue

    End Sub

    ''' <summary>
    ''' Enables or disables the main menus and the toolbar together.
    ''' </summary>
    Public Sub AfficherMenuHandler(ByVal NewValue As Boolean)
        Me.WindowsMenu.Enabled = NewValue
        Me.FileMenu.Enabled = NewValue
        Me.EditMenu.Enabled = NewValue
        Me.HelpMenu.Enabled = NewValue
        Me.ToolStrip.Enabled = NewValue
        Me.ToolsMenu.Enabled = NewValue
    End Sub
    ''' <summary>
    ''' Disables or re-enables the whole main window, including the menus and every child.
    ''' </summary>
    Private Sub enabledFormPrincipalHandler(ByVal newValue As Boolean)
        Me.Enabled = newValue
    End Sub
    ''' <summary>
    ''' Asks each worksheet child to refresh its fields, matching by runtime type instead of Name.
    ''' </summary>
    Private Sub refreshAllFormHandler()
        Dim fenMulet As System.Windows.Forms.Form

        For Each fenMulet In Me.MdiChildren
            If fenMulet.GetType() Is GetType(frmCommission) Then
                CType(fenMulet, frmCommission).rafraichirFormulaire()
            ElseIf fenMulet.GetType() Is GetType(frmRegulier) Then
                CType(fenMulet, frmRegulier).rafraichirFormulaire()
            End If
        Next
    End Sub
#End Region
#Region "Action Menu2"
    ''' <summary>
    ''' Saves the active worksheet only when validerFormulaire(True) succeeds; other child types are
    ''' ignored.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click, SaveToolStripMenuItem.Click

        If ActiveMdiChild.Name = "frmRegulier" Then
            If CType(ActiveMdiChild, frmRegulier).validerFormulaire(True) Then
                CType(ActiveMdiChild, frmRegulier).enregistrerFormulaire()
            End If
        ElseIf ActiveMdiChild.Name = "frmCommission" Then
            If CType(ActiveMdiChild, frmCommission).validerFormulaire(True) Then
                CType(ActiveMdiChild, frmCommission).enregistrerFormulaire()
            End If
        End If

    End Sub

    ''' <summary>
    ''' After deleting the active worksheet, refreshes the open dialog's list if it is showing and
    ''' rebuilds the recent-employee menu, so neither still offers the deleted employee.
    ''' </summary>
    Private Sub SupprimerLaFicheDeCalculCouranteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupprimerLaFicheDeCalculCouranteToolStripMenuItem.Click, SupprimerToolStripButton.Click
        If ActiveMdiChild.Name = "frmRegulier" Then
            CType(ActiveMdiChild, frmRegulier).supprimerFormulaire()
        ElseIf ActiveMdiChild.Name = "frmCommission" Then
            CType(ActiveMdiChild, frmCommission).supprimerFormulaire()
        End If
        If Me.ouvrirForm.fenDejaOuvert Then
            Me.ouvrirForm.rafraichirListe()
        End If

        Me.RafraichirDernierEmploOuvert()

    End Sub

    Private Sub CalculatriceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatriceToolStripMenuItem.Click
        ' Starts the system calculator through the shell by its short name.
        System.Diagnostics.Process.Start("calc")
    End Sub

    Private Sub CotisationAuFondsDesServicesDeSantéFSSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem.Click

        ' A modal FSS window opened from the menu is not an MDI child and has no handler attached,
        ' so numResultOuvert is not affected.
        Dim fenMuletFSS As New frmFSS()

        fenMuletFSS.ShowDialog(Me)
        fenMuletFSS.Dispose()


    End Sub
    Private Sub AccueilToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccueilToolStripMenuItem.Click
        Dim fenMuletDefault As New frmDefault

        ' Shown modally without MdiParent, so the afficherMenu handler used at startup is not
        ' attached here.
        fenMuletDefault.ShowDialog()
        fenMuletDefault.Dispose()

    End Sub
    Private Sub FermerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FermerToolStripMenuItem.Click
        ' Assumes a child is active; this item is enabled only while ChangementDeFocusHandler
        ' reports focus.
        Me.ActiveMdiChild.Close()
    End Sub
#End Region
#Region "Public"

    ''' <summary>
    ''' Sends F1 so the toolbar and menu help go through frmMain_KeyDown and pick the same context
    ''' keyword.
    ''' </summary>
    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click, QuestceQueCestToolStripMenuItem.Click
        SendKeys.Send("{F1}")
    End Sub

    ''' <summary>
    ''' Shows the print dialog with the saved printer settings, then prints the active child.
    ''' Worksheets print two pages through a PrintDocument, and result reports print through their
    ''' own imprimer method. Any exception shows message E99.
    ''' </summary>
    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click, PrintToolStripMenuItem.Click
        Dim pd As New System.Drawing.Printing.PrintDocument

        Try

            Me.PrintDialog.PrinterSettings = Me.Printer
            Me.PrintDialog.UseEXDialog = True
            If Me.PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Printer = Me.PrintDialog.PrinterSettings
                pd.PrinterSettings = Me.Printer
                If Me.ActiveMdiChild.Name = "frmRegulier" Then
                    AddHandler pd.PrintPage, AddressOf Me.pd_PrintPageRegulier
                    pd.Print()
                    Me.numPages = 0
                ElseIf Me.ActiveMdiChild.Name = "frmCommission" Then
                    AddHandler pd.PrintPage, AddressOf Me.pd_PrintPageCommission
                    pd.Print()
                    Me.numPages = 0
                ElseIf Me.ActiveMdiChild.Name = "RptResultRegulier" Then
                    CType(Me.ActiveMdiChild, RptResultRegulier).imprimer()
                ElseIf Me.ActiveMdiChild.Name = "RptResultCommission" Then
                    CType(Me.ActiveMdiChild, RptResultCommission).imprimer()
                End If
            Else
                ' The settings are kept even when the dialog is cancelled.
                Me.Printer = Me.PrintDialog.PrinterSettings

            End If
        Catch objExcept As Exception
            ' A job that failed midway must not leave the page counter for the next one.
            Me.numPages = 0
            GestionMessage.AfficherMessage(Me, "E99", "**Opt1**", "**Opt2**")
        End Try
    End Sub

    ''' <summary>
    ''' Called once per page by the PrintDocument. With numPages at 0 it renders the first report
    ''' and asks for another page. On the next call, numPages is 1, so it renders the second report
    ''' and ends the job. Two pages are printed in total.
    ''' </summary>
    Private Sub pd_PrintPageRegulier(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim rapport1 As RptRegulier1
        Dim rapport2 As RptRegulier2

        If Me.numPages = 0 Then
            With CType(Me.ActiveMdiChild, frmRegulier)
                rapport1 = New RptRegulier1(.emploForm)
                rapport1.Show()
                ' HasMorePages is set on the object that imprimerForm returns; the report window
                ' is shown only while it is rendered, then closed.
                ev = rapport1.imprimerForm(ev)
                ev.HasMorePages = True
                rapport1.Close()
            End With
        Else
            With CType(Me.ActiveMdiChild, frmRegulier)
                rapport2 = New RptRegulier2(.emploForm)
                rapport2.Show()
                ev = rapport2.imprimerForm(ev)
                ev.HasMorePages = False
                rapport2.Close()
            End With
        End If
        Me.numPages += 1
    End Sub

    ''' <summary>
    ''' Same two-page sequence as the salaried handler, using the two commission report forms.
    ''' </summary>
    Private Sub pd_PrintPageCommission(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim rapport1 As RptCommission1
        Dim rapport2 As RptCommission2

        If Me.numPages = 0 Then
            With CType(Me.ActiveMdiChild, frmCommission)
                rapport1 = New RptCommission1(.emploForm)
                rapport1.Show()
                ev = rapport1.imprimerForm(ev)
                ev.HasMorePages = True
                rapport1.Close()
            End With
        Else
            With CType(Me.ActiveMdiChild, frmCommission)
                rapport2 = New RptCommission2(.emploForm)
                rapport2.Show()
                ev = rapport2.imprimerForm(ev)
                ev.HasMorePages = False
                rapport2.Close()
            End With
        End If
        Me.numPages += 1
    End Sub
    ''' <summary>
    ''' Asks the active worksheet to show its results window; for other child types it does nothing.
    ''' </summary>
    Private Sub AfficherResultat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem.Click, PrintPreviewToolStripButton.Click

        If Me.ActiveMdiChild.Name = "frmRegulier" Then
            CType(Me.ActiveMdiChild, frmRegulier).afficherResultat()
        ElseIf Me.ActiveMdiChild.Name = "frmCommission" Then
            CType(Me.ActiveMdiChild, frmCommission).afficherResultat()
        End If

    End Sub


    Private Sub ImporterLesFichesDeCalculDesEmployésToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImporterLesFichesDeCalculDesEmployesToolStripMenuItem.Click

        Dim dialogueImporter As New System.Windows.Forms.OpenFileDialog
        ' The dialog starts in the first of two fixed earlier-release data folders that exists,
        ' and otherwise in the current release's folder.
        Dim rep As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\WinRAS_2017.01\"
        Dim di As New System.IO.DirectoryInfo(rep)

        If Not di.Exists Then
            rep = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\WinRAS_2016.07\"
            di = New System.IO.DirectoryInfo(rep)

            If Not di.Exists Then
                rep = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\WinRAS_" & Taux.anneeImposition & "." & Taux.version.ToString("D2") & "\"
            End If
        End If

        dialogueImporter.DefaultExt = "XML"
        dialogueImporter.Multiselect = False
        dialogueImporter.InitialDirectory = rep
        dialogueImporter.FileName = "Emplo_WinRAS.XML"
        dialogueImporter.Filter = RMmain.GetString("OpenFileDialog.Filter")


        ' Any result other than Cancel imports every employee from the chosen file through
        ' outilXML, with this form as owner.
        If dialogueImporter.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then

            outilXML.ImporterTousEmploye(dialogueImporter.FileName, Me)

        End If

    End Sub

    ''' <summary>
    ''' Switches to English when the item currently reads "English" and to French otherwise.
    ''' ChangementDeLangue then reloads the item's text from resources in the new culture, and that
    ''' text decides the next click.
    ''' </summary>
    Private Sub LangueToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LangueToolStripMenuItem.Click

        If Me.LangueToolStripMenuItem.Text = "English" Then
            System.Threading.Thread.CurrentThread.CurrentUICulture = Me.EnglishCulture
            Calculs.setCurrentLangue(Me.EnglishCulture)
            GestionMessage.LanguageCulture = Me.EnglishCulture
            ' The help file changes with the language; AIDE_LANGUE keeps its startup value.
            Me.hlpPrvHelpChmFile.HelpNamespace = Me.AIDE_ANGLAIS

        Else
            System.Threading.Thread.CurrentThread.CurrentUICulture = Me.FrenchCulture
            Calculs.setCurrentLangue(Me.FrenchCulture)
            GestionMessage.LanguageCulture = Me.FrenchCulture
            Me.hlpPrvHelpChmFile.HelpNamespace = Me.AIDE_FRANCAIS
        End If
        Me.ChangementDeLangue()

    End Sub

    ''' <summary>
    ''' Relabels every menu and toolbar item from RMmain in the current UI culture, forwards the
    ''' change to each recognised child and the open dialog, then recomputes the status text and
    ''' Save As state.
    ''' </summary>
    Private Sub ChangementDeLangue()
        Dim Exist As Boolean
        Dim NomEmployeOuvert As String = ""
        Dim documentSauvegarder As Boolean
        Dim fenetreActiveVide As Boolean

        ' The title joins the name, anneeImposition, the version padded to two digits, and a
        ' localized suffix.
        Me.Text = "WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2") & Me.RMmain.GetString("Me.Text")

        Me.FileMenu.Text = Me.RMmain.GetString("FileMenu.Text")
        Me.NewToolStripMenuItem.Text = Me.RMmain.GetString("NewToolStripMenuItem.Text")
        Me.EmployeASalaireToolStripMenuItem.Text = Me.RMmain.GetString("EmployeASalaireToolStripMenuItem.Text")
        Me.EmployeAComissionToolStripMenuItem.Text = Me.RMmain.GetString("EmployeAComissionToolStripMenuItem.Text")
        Me.OpenToolStripMenuItem.Text = Me.RMmain.GetString("OpenToolStripMenuItem.Text")
        Me.ImporterLesFichesDeCalculDesEmployesToolStripMenuItem.Text = Me.RMmain.GetString("ImporterLesFichesDeCalculDesEmployesToolStripMenuItem.Text")
        Me.FermerToolStripMenuItem.Text = Me.RMmain.GetString("FermerToolStripMenuItem.Text")
        Me.SaveToolStripMenuItem.Text = Me.RMmain.GetString("SaveToolStripMenuItem.Text")
        Me.SaveAsToolStripMenuItem.Text = Me.RMmain.GetString("SaveAsToolStripMenuItem.Text")
        Me.PrintToolStripMenuItem.Text = Me.RMmain.GetString("PrintToolStripMenuItem.Text")
        Me.SupprimerLaFicheDeCalculCouranteToolStripMenuItem.Text = Me.RMmain.GetString("SupprimerLaFicheDeCalculCouranteToolStripMenuItem.Text")
        Me.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem.Text = Me.RMmain.GetString("CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem.Text")
        Me.ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem.Text = Me.RMmain.GetString("ResultatsDeLaFicheDeCalculCouranteToolStripMenuItem.Text")
        Me.ExitToolStripMenuItem.Text = Me.RMmain.GetString("ExitToolStripMenuItem.Text")

        Me.EditMenu.Text = Me.RMmain.GetString("EditMenu.Text")
        Me.CutToolStripMenuItem.Text = Me.RMmain.GetString("CutToolStripMenuItem.Text")
        Me.CopyToolStripMenuItem.Text = Me.RMmain.GetString("CopyToolStripMenuItem.Text")
        Me.PasteToolStripMenuItem.Text = Me.RMmain.GetString("PasteToolStripMenuItem.Text")

        Me.ViewMenu.Text = Me.RMmain.GetString("ViewMenu.Text")
        Me.StatusBarToolStripMenuItem.Text = Me.RMmain.GetString("StatusBarToolStripMenuItem.Text")
        Me.ToolBarToolStripMenuItem.Text = Me.RMmain.GetString("ToolBarToolStripMenuItem.Text")


        Me.ToolsMenu.Text = Me.RMmain.GetString("ToolsMenu.Text")
        Me.CalculatriceToolStripMenuItem.Text = Me.RMmain.GetString("CalculatriceToolStripMenuItem.Text")

        Me.WindowsMenu.Text = Me.RMmain.GetString("WindowsMenu.Text")
        Me.CascadeToolStripMenuItem.Text = Me.RMmain.GetString("CascadeToolStripMenuItem.Text")
        Me.CloseAllToolStripMenuItem.Text = Me.RMmain.GetString("CloseAllToolStripMenuItem.Text")

        Me.HelpMenu.Text = Me.RMmain.GetString("HelpMenu.Text")
        ' The tax-year number is appended to the localized Help and About labels.
        Me.AideSurWinRASToolStripMenuItem.Text = Me.RMmain.GetString("AideSurWinRASToolStripMenuItem.Text") & Taux.anneeImposition
        Me.QuestceQueCestToolStripMenuItem.Text = Me.RMmain.GetString("QuestceQueCestToolStripMenuItem.Text")
        Me.IndesDesFormulairesToolStripMenuItem.Text = Me.RMmain.GetString("IndesDesFormulairesToolStripMenuItem.Text")
        Me.AccueilToolStripMenuItem.Text = Me.RMmain.GetString("AccueilToolStripMenuItem.Text")
        Me.AboutToolStripMenuItem.Text = Me.RMmain.GetString("AboutToolStripMenuItem.Text") & Taux.anneeImposition

        Me.DesinstallationToolStripMenuItem.Text = Me.RMmain.GetString("DesinstallationToolStripMenuItem.Text")

        Me.NewSalareToolStripButton.Text = Me.RMmain.GetString("NewSalareToolStripButton.Text")
        Me.NewCommissionToolStripButton.Text = Me.RMmain.GetString("NewCommissionToolStripButton.Text")
        Me.OpenToolStripButton.Text = Me.RMmain.GetString("OpenToolStripButton.Text")
        Me.SaveToolStripButton.Text = Me.RMmain.GetString("SaveToolStripButton.Text")
        Me.SupprimerToolStripButton.Text = Me.RMmain.GetString("SupprimerToolStripButton.Text")
        Me.PrintToolStripButton.Text = Me.RMmain.GetString("PrintToolStripButton.Text")
        Me.PrintPreviewToolStripButton.Text = Me.RMmain.GetString("PrintPreviewToolStripButton.Text")

        Me.CutToolStripButton.Text = Me.RMmain.GetString("CutToolStripButton.Text")
        Me.CopyToolStripButton.Text = Me.RMmain.GetString("CopyToolStripButton.Text")
        Me.PasteToolStripButton.Text = Me.RMmain.GetString("PasteToolStripButton.Text")

        Me.HelpToolStripButton.Text = Me.RMmain.GetString("HelpToolStripButton.Text")

        Me.LangueToolStripMenuItem.Text = Me.RMmain.GetString("LangueToolStripMenuItem.Text")

        Dim fenMulet As System.Windows.Forms.Form

        ' Children are matched by Name; a child type not listed keeps its old language.
        For Each fenMulet In Me.MdiChildren
            If fenMulet.Name = "frmRegulier" Then
                CType(fenMulet, frmRegulier).changementLangue()
            ElseIf fenMulet.Name = "frmCommission" Then
                CType(fenMulet, frmCommission).changementLangue()
            ElseIf fenMulet.Name = "RptResultRegulier" Then
                CType(fenMulet, RptResultRegulier).changementLangue()
            ElseIf fenMulet.Name = "RptResultCommission" Then
                CType(fenMulet, RptResultCommission).changementLangue()
            ElseIf fenMulet.Name = "frmDefault" Then
                CType(fenMulet, frmDefault).changementLangue()
            ElseIf fenMulet.Name = "frmFSS" Then
                CType(fenMulet, frmFSS).changementLangue()

            End If
        Next
        Me.ouvrirForm.changementLangue()

        fenetreActiveVide = True

        ' Same child lookup as DocumentEnregistrerHandler, but DocEnregistrer is passed as the
        ' saved flag without inversion.
        If Me.MdiChildren.Length > 0 Then
            fenetreActiveVide = False
            If Me.ActiveMdiChild.Name = "frmRegulier" Then
                documentSauvegarder = CType(ActiveMdiChild, frmRegulier).DocEnregistrer
                Exist = CType(ActiveMdiChild, frmRegulier).DocExistant
                NomEmployeOuvert = CType(ActiveMdiChild, frmRegulier).emploForm.Nom
            ElseIf Me.ActiveMdiChild.Name = "frmCommission" Then
                documentSauvegarder = CType(ActiveMdiChild, frmCommission).DocEnregistrer
                Exist = CType(ActiveMdiChild, frmCommission).DocExistant
                NomEmployeOuvert = CType(ActiveMdiChild, frmCommission).emploForm.Nom

            End If
        End If
        Me.ajusterStatusBar(NomEmployeOuvert, documentSauvegarder, Exist, fenetreActiveVide)
        Me.SaveAsToolStripMenuItem.Enabled = Exist
    End Sub

#End Region
#Region "Privat 2"
    ''' <summary>
    ''' The recent-employee entries are rebuilt each time the File menu opens, so they reflect the
    ''' current XML contents.
    ''' </summary>
    Private Sub FileMenu_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileMenu.DropDownOpening

        Me.RafraichirDernierEmploOuvert()

    End Sub


    Private Sub IndesDesFormulairesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndesDesFormulairesToolStripMenuItem.Click
        ' The target that the shell opens is a localized resource string, so it follows the
        ' current language.
        System.Diagnostics.Process.Start(Me.RMmain.GetString("indexFormulaire.Text"))

    End Sub

    ''' <summary>
    ''' Refreshes the time field on each timer tick in the current culture's short time format.
    ''' </summary>
    Private Sub tim_temps_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_temps.Tick
        Me.TSS_time.Text = FormatDateTime(Now, DateFormat.ShortTime)
    End Sub

    Private Sub DesinstallationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesinstallationToolStripMenuItem.Click
        Dim desinstallform As New frmDesinstaller

        ' Shown modally and disposed after it closes, like the other modal dialogs here.
        desinstallform.ShowDialog()
        desinstallform.Dispose()


    End Sub

    Private Sub AideSurWinRASToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AideSurWinRASToolStripMenuItem.Click
        ' Opens the Welcome topic of whichever help file HelpNamespace currently points to.
        Help.ShowHelp(Me, hlpPrvHelpChmFile.HelpNamespace, "Bienvenue.htm")
    End Sub
#End Region
    ''' <summary>
    ''' Copies the French and then the English help file from the install folder into the
    ''' per-release folder. If the French source is missing, it throws before trying the English
    ''' one. Copy errors show a dialog, and a user cancel is ignored without an exception.
    ''' </summary>
    Public Sub CopieFichierLangInit()
        If Dir(DEFAULT_AIDE_FRANCAIS) <> "" Then
            My.Computer.FileSystem.CopyFile(DEFAULT_AIDE_FRANCAIS, AIDE_FRANCAIS, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
        Else
            Throw New System.Exception("Le fichier le configuration initial est introuvable, veuillez reinstaller le logiciel")
        End If
        If Dir(DEFAULT_AIDE_ANGLAIS) <> "" Then
            My.Computer.FileSystem.CopyFile(DEFAULT_AIDE_ANGLAIS, AIDE_ANGLAIS, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
        Else
            Throw New System.Exception("Le fichier le configuration initial est introuvable, veuillez reinstaller le logiciel")
        End If

    End Sub

End Class
