''' <summary>
''' What the tests share: a fresh profile, the main window as the program makes it (My.Forms), and
''' answers to the modal windows that the jobs open (message boxes, dialogs), given ahead of time.
''' </summary>
Public Module Outils
    ''' <summary>Texts of the message boxes shown since the last Neuf or Vider.</summary>
    Public Messages As New List(Of String)
    Private reponses As New Queue(Of Action(Of Form))
    Private traitees As New HashSet(Of Form)
    Private WithEvents minuterie As Timer

    Public ReadOnly Property Dossier() As String
        Get
            Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "WinRAS_2017.01")
        End Get
    End Property

    ''' <summary>The repository's root, five folders above the test assembly.</summary>
    Public ReadOnly Property Racine() As String
        Get
            Return IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Outils).Assembly.Location), "..", "..", "..", "..", ".."))
        End Get
    End Property

    ''' <summary>Closes every window and empties the profile, as on a first start.</summary>
    Public Sub Neuf()
        Installer()
        Fermer()
        ' A new process starts with no FSS section read.
        Taux.masseSalarialeFSS = 0D
        Taux.reducVerteFSS_IW = False
        If IO.Directory.Exists(Dossier) Then IO.Directory.Delete(Dossier, True)
        Vider()
    End Sub

    ''' <summary>
    ''' The program reads the files it ships from Application.StartupPath, which under dotnet test is
    ''' the test host's folder: they are copied there from beside WinRAS.exe.
    ''' </summary>
    Public Sub Installer()
        Dim source As String = IO.Path.GetDirectoryName(GetType(frmMain).Assembly.Location)
        For Each nom As String In New String() {"Taux.XML", "Aide_WinRAS_vf.chm", "Aide_WinRAS_va.chm"}
            If source <> Application.StartupPath Then IO.File.Copy(IO.Path.Combine(source, nom), IO.Path.Combine(Application.StartupPath, nom), True)
        Next
    End Sub

    ''' <summary>Reads the rate file as frmMain's constructor does, copying it at first use.</summary>
    Public Sub ChargerTaux()
        Installer()
        Try
            Taux.lireFichier()
        Catch
            Taux.CopieFichierTauxInit()
            Taux.lireFichier()
        End Try
    End Sub

    Public Sub Vider()
        Messages.Clear()
        reponses.Clear()
        If minuterie Is Nothing Then
            minuterie = New Timer
            minuterie.Interval = 50
            minuterie.Start()
        End If
    End Sub

    ''' <summary>Starts the main window as My.MyApplication does and lets it load.</summary>
    Public Function Demarrer() As frmMain
        Dim fenetre As frmMain = WinRAS.My.MyProject.Forms.frmMain
        fenetre.Show()
        Attendre()
        Return fenetre
    End Function

    ''' <summary>Starts, then closes the first-start windows as a user does: a payroll for the FSS, then Commencer.</summary>
    Public Function DemarrerPret() As frmMain
        Dim principal As frmMain = Demarrer()
        Dim fss As frmFSS = CType(Enfant(principal, "frmFSS"), frmFSS)
        If fss IsNot Nothing Then
            fss.txt_MasseSalariale_MS.Text = "100 000,00"
            Cliquer(fss.btn_enregistrer)
        End If
        Dim accueil As frmDefault = CType(Enfant(principal, "frmDefault"), frmDefault)
        If accueil IsNot Nothing Then Cliquer(accueil.btn_commencer)
        Return principal
    End Function

    ''' <summary>Disposes the main window (without Q07) so that the next Demarrer starts anew.</summary>
    Public Sub Fermer()
        For Each f As Form In FormsOuvertes()
            If f.Modal Then f.DialogResult = DialogResult.Cancel
        Next
        Attendre()
        WinRAS.My.MyProject.Forms.frmMain = Nothing
        For Each f As Form In FormsOuvertes()
            f.Dispose()
        Next
        Attendre()
    End Sub

    ''' <summary>The next modal window is answered with this result.</summary>
    Public Sub Repondre(ByVal resultat As DialogResult)
        reponses.Enqueue(Sub(f) f.DialogResult = resultat)
    End Sub

    ''' <summary>The next modal window is handed to this action.</summary>
    Public Sub Pendant(ByVal action As Action(Of Form))
        reponses.Enqueue(action)
    End Sub

    Public Sub Attendre(Optional ByVal ms As Integer = 300)
        Dim fin As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < fin
    End Sub

    Public Function FormsOuvertes() As Form()
        Dim liste As New List(Of Form)
        For Each f As Form In Application.OpenForms
            liste.Add(f)
        Next
        Return liste.ToArray()
    End Function

    ''' <summary>Raises Click as a mouse click on the control does (image buttons are PictureBoxes).</summary>
    Public Sub Cliquer(ByVal controle As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(controle, New Object() {EventArgs.Empty})
        Attendre(100)
    End Sub

    ''' <summary>Raises Validating then Validated, as leaving the control does.</summary>
    Public Sub Valider(ByVal controle As Control)
        Dim methode As Reflection.MethodInfo = GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim annuler As New ComponentModel.CancelEventArgs
        methode.Invoke(controle, New Object() {annuler})
        If Not annuler.Cancel Then GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(controle, New Object() {EventArgs.Empty})
        Attendre(100)
    End Sub

    ''' <summary>Raises Leave, as moving to the next box does.</summary>
    Public Sub Quitter(ByVal controle As Control)
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(controle, New Object() {EventArgs.Empty})
        Attendre(100)
    End Sub

    ''' <summary>The text with the narrow and no-break spaces of the fr-CA format made plain.</summary>
    Public Function Texte(ByVal valeur As String) As String
        Return valeur.Replace(ChrW(160), " ").Replace(ChrW(8239), " ")
    End Function

    ''' <summary>Raises KeyDown on the control, as pressing the key does.</summary>
    Public Sub Touche(ByVal controle As Control, ByVal touche As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(controle, New Object() {New KeyEventArgs(touche)})
        Attendre(100)
    End Sub

    ''' <summary>Raises KeyPress on the control, as typing the character does; True when the control refuses it.</summary>
    Public Function Refuse(ByVal controle As Control, ByVal caractere As Char) As Boolean
        Dim touche As New KeyPressEventArgs(caractere)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(controle, New Object() {touche})
        Return touche.Handled
    End Function

    ''' <summary>Types a path in Mono's file dialog and opens it.</summary>
    Public Sub ChoisirFichier(ByVal dialogue As Form, ByVal chemin As String)
        For Each c As Control In Descendants(dialogue)
            If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then c.Text = chemin
        Next
        For Each c As Control In Descendants(dialogue)
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = "Open" Then CType(c, Button).PerformClick()
        Next
    End Sub

    Private Function Descendants(ByVal parent As Control) As List(Of Control)
        Dim liste As New List(Of Control)
        For Each c As Control In parent.Controls
            liste.Add(c)
            liste.AddRange(Descendants(c))
        Next
        Return liste
    End Function

    ''' <summary>The child window of the main window with this name.</summary>
    Public Function Enfant(ByVal principal As frmMain, ByVal nom As String) As Form
        For Each f As Form In principal.MdiChildren
            If f.Name = nom Then Return f
        Next
        Return Nothing
    End Function

    ''' <summary>The PDFs of Debian's CUPS PDF printer, which writes to ~/PDF of the user's passwd entry.</summary>
    Private Function PDFs() As String()
        Dim dossierPDF As String = ""
        For Each ligne As String In IO.File.ReadAllLines("/etc/passwd")
            If ligne.StartsWith(Environment.UserName & ":") Then dossierPDF = IO.Path.Combine(ligne.Split(":"c)(5), "PDF")
        Next
        Return If(IO.Directory.Exists(dossierPDF), IO.Directory.GetFiles(dossierPDF, "*.pdf"), New String() {})
    End Function

    ''' <summary>Runs a print job, answering the print dialog with OK, and counts the pages of the PDF it writes.</summary>
    Public Function PagesImprimees(ByVal imprimer As Action) As Integer
        Dim avant As String() = PDFs()
        Pendant(Sub(f) f.DialogResult = DialogResult.OK)
        imprimer()
        Return Pages(NouveauPDF(avant))
    End Function

    ''' <summary>Waits for the printer to write a PDF that was not there before.</summary>
    Private Function NouveauPDF(ByVal avant As String()) As String
        For essai As Integer = 1 To 120
            For Each fichier As String In PDFs()
                If Array.IndexOf(avant, fichier) < 0 AndAlso Pages(fichier) > 0 Then Return fichier
            Next
            Attendre(250)
        Next
        Return Nothing
    End Function

    ''' <summary>The page count that poppler's pdfinfo reads, 0 while the file is incomplete.</summary>
    Private Function Pages(ByVal pdf As String) As Integer
        Dim info As New ProcessStartInfo("pdfinfo", """" & pdf & """")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        info.RedirectStandardError = True
        Using p As Process = Process.Start(info)
            Dim sortie As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            For Each ligne As String In sortie.Split(ControlChars.Lf)
                If ligne.StartsWith("Pages:") Then Return CInt(ligne.Substring(6).Trim())
            Next
        End Using
        Return 0
    End Function

    ''' <summary>True when a message box whose text holds this code was shown.</summary>
    Public Function Montre(ByVal code As String) As Boolean
        Return Messages.Exists(Function(m) m.Contains("(" & code & ")"))
    End Function

    Private Sub minuterie_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles minuterie.Tick
        For Each f As Form In FormsOuvertes()
            If f.Modal AndAlso f.Visible AndAlso Not traitees.Contains(f) Then
                traitees.Add(f)
                ' CMessageBox builds a plain Form around a label named lbl_texte.
                Dim texte As Control() = If(f.GetType() Is GetType(Form), f.Controls.Find("lbl_texte", False), New Control() {})
                If texte.Length > 0 Then Messages.Add(texte(0).Text)
                If reponses.Count > 0 Then
                    reponses.Dequeue()(f)
                ElseIf texte.Length > 0 Then
                    f.DialogResult = DialogResult.OK
                End If
                Exit For
            End If
        Next
    End Sub
End Module

''' <summary>A fresh profile and the main window started past its first-start windows, closed after each test.</summary>
Public MustInherit Class AvecPrincipal
    Implements IDisposable

    Protected principal As frmMain

    Protected Sub New()
        Outils.Neuf()
        principal = Outils.DemarrerPret()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Outils.Fermer()
    End Sub
End Class
