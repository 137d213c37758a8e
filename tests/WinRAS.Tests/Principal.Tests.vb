''' <summary>
''' The main window's jobs, through its own menu items and the windows it opens: start and the
''' first-start windows, FSS, language, help, about, uninstall, calculator, forms index, windows and
''' bars, exit.
''' </summary>
Public Class PrincipalTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for every test and disposes it at the end, so
    ''' Outils.Neuf runs before each test and Outils.Fermer after it.
    ''' </summary>
    Public Sub New()
        Outils.Neuf()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Outils.Fermer()
    End Sub

    <Fact>
    Public Sub PremierDemarrageOuvreFSSEtAccueilPuisPlusLeSecond()
        ' The first start must leave both the rate file and the help file in Outils.Dossier, and
        ' open frmFSS and frmDefault as children of the main window.
        Dim principal As frmMain = Outils.Demarrer()
        Assert.StartsWith("WinRAS 2017.01", principal.Text)
        Assert.True(IO.File.Exists(IO.Path.Combine(Outils.Dossier, "Taux.XML")))
        Assert.True(IO.File.Exists(IO.Path.Combine(Outils.Dossier, "Aide_WinRAS_vf.chm")))
        Assert.NotNull(Outils.Enfant(principal, "frmFSS"))
        Dim accueil As frmDefault = CType(Outils.Enfant(principal, "frmDefault"), frmDefault)
        Assert.NotNull(accueil)
        ' The welcome window locks the menus until it closes.
        Assert.False(principal.FileMenu.Enabled)
        Assert.False(principal.ToolStrip.Enabled)
        ' Only File and the toolbar are locked while the welcome window is open; View stays
        ' usable.
        Assert.True(principal.ViewMenu.Enabled)
        Outils.Cliquer(accueil.btn_commencer)
        Assert.True(principal.FileMenu.Enabled)
        ' After the button is clicked, the rate file holds the Default section. The restart at the
        ' end of this test depends on that section to leave the welcome window closed.
        Assert.True(Taux.VerifierSectionDefaultExiste())

        ' Help > Accueil opens it again, modally, and locks nothing once it is closed.
        Outils.Pendant(Sub(f) Outils.Cliquer(CType(f, frmDefault).btn_commencer))
        ' The handler is registered before the click because the welcome window opens modally.
        ' PerformClick returns only after the handler has clicked btn_commencer.
        principal.AccueilToolStripMenuItem.PerformClick()
        Assert.True(principal.FileMenu.Enabled)

        Outils.Fermer()
        ' This restart uses the same folder. The Default section is already saved there, so
        ' frmDefault does not open again.
        principal = Outils.Demarrer()
        Assert.Null(Outils.Enfant(principal, "frmDefault"))
    End Sub

    <Fact>
    Public Sub FSSEnregistreLaMasseSalarialeEtVerifieSesBornes()
        Dim principal As frmMain = Outils.Demarrer()
        Dim fss As frmFSS = CType(Outils.Enfant(principal, "frmFSS"), frmFSS)
        ' While the FSS window is open, its menu item stays disabled.
        Assert.False(principal.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem.Enabled)

        ' Saving with the payroll box still empty must show E73.
        Outils.Cliquer(fss.btn_enregistrer)
        Assert.True(Outils.Montre("E73"))
        ' A space after the decimal comma is no amount: it reads as 0, saved or left.
        Outils.Vider()
        fss.txt_MasseSalariale_MS.Text = "12, 5"
        Outils.Cliquer(fss.btn_enregistrer)
        Assert.True(Outils.Montre("E73"))
        ' Leaving the box runs its leave handling on the refused text before the next value is
        ' typed.
        Outils.Quitter(fss.txt_MasseSalariale_MS)

        fss.txt_MasseSalariale_MS.Text = "6 000 000,00"
        fss.cb_reducVerteFSS_IW.Checked = True
        ' Attendre lets the handling of the check finish. With 6 000 000,00, the reduction is
        ' refused with E71 and the box is unchecked again.
        Attendre()
        Assert.True(Outils.Montre("E71"))
        Assert.False(fss.cb_reducVerteFSS_IW.Checked)

        fss.txt_MasseSalariale_MS.Text = "2 345 678,90"
        fss.cb_reducVerteFSS_IW.Checked = True
        ' 2 345 678,90 is accepted. Saving closes frmFSS and stores 2345678.9 in Taux, together
        ' with the checked reduction.
        Outils.Cliquer(fss.btn_enregistrer)
        Assert.Null(Outils.Enfant(principal, "frmFSS"))
        Assert.Equal(2345678.9D, Taux.masseSalarialeFSS)
        Assert.True(Taux.reducVerteFSS_IW)
        Assert.True(principal.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem.Enabled)

        ' File > FSS shows the saved payroll again; a changed one closed by the title bar asks Q01.
        Dim relu As String = ""
        ' On reopening, the handler reads the payroll shown, types a new one, and then asks the
        ' window to close itself.
        Outils.Pendant(Sub(f)
                           relu = CType(f, frmFSS).txt_MasseSalariale_MS.Text
                           CType(f, frmFSS).txt_MasseSalariale_MS.Text = "1 000 000,00"
                           ' Closed once this answer is over, so that Q01 gets its own.
                           f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                       End Sub)
        ' Q01 is answered Yes in advance, so closing by the title bar saves 1 000 000,00 instead
        ' of dropping it.
        Outils.Repondre(DialogResult.Yes)
        principal.CotisationAuFondsDesServicesDeSanteFSSToolStripMenuItem.PerformClick()
        Assert.Equal("2 345 678,90", Outils.Texte(relu))
        Assert.True(Outils.Montre("Q01"))
        Assert.Equal(1000000D, Taux.masseSalarialeFSS)
    End Sub

    <Fact>
    Public Sub LangueChangeToutEtEstGardeeALaSortie()
        Dim principal As frmMain = Outils.Demarrer()
        ' In French the item offers the other language, so it reads English. After one click it
        ' reads Français, and the File menu text changes.
        Assert.Equal("English", principal.LangueToolStripMenuItem.Text)
        Dim fichierFr As String = principal.FileMenu.Text
        principal.LangueToolStripMenuItem.PerformClick()
        Assert.Equal("Français", principal.LangueToolStripMenuItem.Text)
        Assert.NotEqual(fichierFr, principal.FileMenu.Text)
        ' The open frmFSS is redrawn too: its title must equal the en-CA Me.Text string from the
        ' WinRAS.frmFSS resources.
        Assert.Equal(Outils.Enfant(principal, "frmFSS").Text, New Resources.ResourceManager("WinRAS.frmFSS", GetType(frmFSS).Assembly).GetString("Me.Text", New Globalization.CultureInfo("en-CA")))

        ' Exit asks Q07: No keeps the program open, Yes closes it and keeps the language.
        Dim fss As frmFSS = CType(Outils.Enfant(principal, "frmFSS"), frmFSS)
        ' Both opening windows are closed through their own buttons before exit is tried, so Q07
        ' is the question the exit meets.
        fss.txt_MasseSalariale_MS.Text = "100 000,00"
        Outils.Cliquer(fss.btn_enregistrer)
        Outils.Cliquer(CType(Outils.Enfant(principal, "frmDefault"), frmDefault).btn_commencer)
        ' No is queued before the first exit, so the main window must still be visible afterwards.
        Outils.Repondre(DialogResult.No)
        principal.ExitToolStripMenuItem.PerformClick()
        Assert.True(Outils.Montre("Q07"))
        Assert.True(principal.Visible)
        Outils.Repondre(DialogResult.Yes)
        principal.ExitToolStripMenuItem.PerformClick()
        ' A closed main window may be disposed or only hidden, so the assertion accepts either.
        Assert.True(principal.IsDisposed OrElse Not principal.Visible)
        Assert.Equal("en-CA", Taux.langueProgramme)

        Outils.Fermer()
        principal = Outils.Demarrer()
        Assert.Equal("Français", principal.LangueToolStripMenuItem.Text)
        ' After the restart, the UI culture is en-CA, read back from the language section of the
        ' rate file.
        Assert.Equal("en-CA", Threading.Thread.CurrentThread.CurrentUICulture.Name)
        principal.LangueToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub AideAProposEtDesinstallation()
        Dim journal As String = IO.Path.GetTempFileName()
        ' WINRAS_AIDE_JOURNAL names a temporary log file, and MONO_HELP_VIEWER points at the stub
        ' viewer under Outils.Racine. Together they let the help request be read back from the
        ' log.
        Environment.SetEnvironmentVariable("WINRAS_AIDE_JOURNAL", journal)
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", IO.Path.GetFullPath(IO.Path.Combine(Outils.Racine, "stubs", "aide")))
        Dim principal As frmMain = Outils.DemarrerPret()

        principal.AideSurWinRASToolStripMenuItem.PerformClick()
        ' The viewer runs outside the test, so the test waits 1500 ms before reading the log.
        Outils.Attendre(1500)
        Dim demande As String = IO.File.ReadAllText(journal)
        ' The log must name both the help file and its Bienvenue.htm page.
        Assert.Contains("Aide_WinRAS_vf.chm", demande)
        Assert.Contains("Bienvenue.htm", demande)

        Dim version As String = "", dateVigueur As String = ""
        Outils.Pendant(Sub(f)
                           version = CType(f, frmAPropos).lbl_versionVal.Text
                           dateVigueur = CType(f, frmAPropos).lbl_dateEntreVal.Text
                           Outils.Cliquer(CType(f, frmAPropos).btn_fermer)
                       End Sub)
        principal.AboutToolStripMenuItem.PerformClick()
        Assert.Equal("WinRAS 2017.01.0", version)
        ' The About window shows the version string and the rate file's effective date as read by
        ' Taux.
        Assert.Equal(Taux.dateEntreeVigueur, dateVigueur)

        Dim desinstaller As Form = Nothing
        Outils.Pendant(Sub(f)
                           desinstaller = f
                           Outils.Cliquer(CType(f, frmDesinstaller).btn_fermer)
                       End Sub)
        principal.DesinstallationToolStripMenuItem.PerformClick()
        Assert.IsType(Of frmDesinstaller)(desinstaller)
        ' The uninstall window must be closed by its button before PerformClick returns.
        Assert.True(desinstaller.IsDisposed OrElse Not desinstaller.Visible)
    End Sub

    <Fact>
    Public Sub CalculatriceEtIndexDesFormulaires()
        ' Putting the stubs folder first on PATH lets the calculator item find its program there.
        Environment.SetEnvironmentVariable("PATH", IO.Path.Combine(Outils.Racine, "stubs") & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Dim principal As frmMain = Outils.DemarrerPret()

        ' xcalc processes that are already running are counted first, so only a rise in the count
        ' shows a start.
        Dim avant As Integer = Calculatrices().Count
        principal.CalculatriceToolStripMenuItem.PerformClick()
        ' The test polls up to 20 times at 250 ms, about 5 seconds, because the process can appear
        ' after the click has returned.
        For essai As Integer = 1 To 20
            Outils.Attendre(250)
            If Calculatrices().Count > avant Then Exit For
        Next
        Assert.True(Calculatrices().Count > avant)
        For Each p As Process In Calculatrices()
            p.Kill()
        Next

        ' The index URL goes to Process.Start, which this Mono refuses whatever is installed.
        Assert.StartsWith("http", principal.RMmain.GetString("indexFormulaire.Text"))
        Assert.Throws(Of ComponentModel.Win32Exception)(Sub() principal.IndesDesFormulairesToolStripMenuItem.PerformClick())
    End Sub

    ' Mono names a process started through a script by its full path.
    Private Function Calculatrices() As List(Of Process)
        Dim liste As New List(Of Process)
        ' Each process whose name, stripped of any path by GetFileName, is xcalc is collected.
        For Each p As Process In Process.GetProcesses()
            Try
                ' A process that exits during the scan makes ProcessName throw
                ' InvalidOperationException. The exception is ignored so the scan goes on.
                If IO.Path.GetFileName(p.ProcessName) = "xcalc" Then liste.Add(p)
            Catch ex As InvalidOperationException
            End Try
        Next
        Return liste
    End Function

    <Fact>
    Public Sub FenetresEtBarres()
        Dim principal As frmMain = Outils.Demarrer()
        ' The status bar shows the date as yyyy-MM-dd and the time in short format. The 1200 ms
        ' wait lets the clock label refresh before it is compared.
        Assert.Equal(Format(Now.Date, "yyyy-MM-dd"), principal.TSS_date.Text)
        Outils.Attendre(1200)
        Assert.Equal(FormatDateTime(Now, DateFormat.ShortTime), principal.TSS_time.Text)

        principal.ToolBarToolStripMenuItem.PerformClick()
        ' Each click toggles a bar, so the bar's Visible must follow the item's Checked state
        ' whatever the state was at start.
        Assert.Equal(principal.ToolBarToolStripMenuItem.Checked, principal.ToolStrip.Visible)
        principal.StatusBarToolStripMenuItem.PerformClick()
        Assert.Equal(principal.StatusBarToolStripMenuItem.Checked, principal.StatusStrip.Visible)

        ' Closing the welcome window unlocks File. The two new sheets then join frmFSS, making
        ' three MDI children.
        Outils.Cliquer(CType(Outils.Enfant(principal, "frmDefault"), frmDefault).btn_commencer)
        principal.EmployeASalaireToolStripMenuItem.PerformClick()
        principal.EmployeAComissionToolStripMenuItem.PerformClick()
        Attendre()
        principal.CascadeToolStripMenuItem.PerformClick()
        Assert.Equal(3, principal.MdiChildren.Length)
        ' Close all: the FSS window closes once it has a payroll, saved after Q01.
        CType(Outils.Enfant(principal, "frmFSS"), frmFSS).txt_MasseSalariale_MS.Text = "100 000,00"
        Outils.Repondre(DialogResult.Yes)
        ' Q01 is answered Yes so the FSS window saves its payroll and closes. Outils.Attendre lets
        ' every close finish before MdiChildren is checked.
        principal.CloseAllToolStripMenuItem.PerformClick()
        Outils.Attendre()
        Assert.Empty(principal.MdiChildren)
    End Sub
End Class
