' Edits the FSS payroll amount and a reduction checkbox, stored in a Taux.XML file under the
' user's application data folder and mirrored in the shared Taux values. Load copies Taux into the
' controls. KeyPress filters typing, and Leave reformats the amount in fr-CA style. Saving reloads
' the XML, has Taux create the FSS section if it is missing, rewrites the known fields, saves,
' then has Taux re-read them. Every close, whether by button or otherwise, goes through
' FormClosing. It validates, offers to save changes, and raises FenFSSFermer(True) only when the
' close proceeds.
Imports System.Globalization
Imports System.Xml
Imports System.ComponentModel
Imports System.Resources
Imports System.Threading
Public Class frmFSS
    Private RM As ResourceManager   'Pour la traduction

    ''' <summary>
    ''' The folder name joins the tax year and the version padded to two digits, so version 3 gives
    ''' "03".
    ''' </summary>
    Private CONFIG_FILE As String = _
                        Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\WinRAS_" & Taux.anneeImposition & "." & _
                        (Taux.version).ToString("D2") & "\Taux.XML"

    ''' <summary>
    ''' Set by checkbox changes and by FormClosing when the amount differs from Taux; cleared after
    ''' a save from the button.
    ''' </summary>
    Private isModif As Boolean = False
    ''' <summary>
    ''' Used both to display and to parse, so the comma is the decimal separator throughout the
    ''' form.
    ''' </summary>
    Public montantFormat As New System.Globalization.CultureInfo("fr-CA")

    ''' <summary>
    ''' Stays True until Load ends, so filling the checkbox there neither marks the form modified
    ''' nor shows E71.
    ''' </summary>
    Private inLoadingForm As Boolean = True
    ''' <summary>
    ''' Copied from Taux on load and written back as is; no control on this form changes it.
    ''' </summary>
    Private impositionFinDec As Boolean = True

    Public Event FenFSSFermer(ByVal mvalue As Boolean)

    Public Sub New()
        ' RM must exist before loadChampNonRef reads translated strings, and that call needs the
        ' controls built by InitializeComponent.
        RM = New ResourceManager("WinRAS.frmFSS", GetType(frmFSS).Assembly)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        loadChampNonRef()
    End Sub

    Private Sub frmFSS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        txt_MasseSalariale_MS.Select()

        ' A stored zero shows as an empty box, as the Leave handler also does.
        If Taux.masseSalarialeFSS <> 0 Then
            txt_MasseSalariale_MS.Text = Taux.masseSalarialeFSS.ToString("N", montantFormat)
        Else
            txt_MasseSalariale_MS.Text = ""
        End If

        cb_reducVerteFSS_IW.Checked = Taux.reducVerteFSS_IW
        impositionFinDec = Taux.impositionFinDec
        RaiseEvent FenFSSFermer(False)
        inLoadingForm = False
    End Sub

    'Méthode permettant de formatter le montant dès que l'utilisateur
    'sort d'un des textBox.
    Private Sub textBox_format_Nombre(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txt_MasseSalariale_MS.Leave
        ' Blank, a lone separator or "0" empties the box. Other text is parsed and reformatted, so
        ' "1234,5" becomes "1 234,50" and unparsable text such as "00," becomes "0,00".
        If (CType(sender, TextBox).Text.Trim = "") Or (CType(sender, TextBox).Text.Trim = ",") Or _
        (CType(sender, TextBox).Text.Trim = ".") Or (CType(sender, TextBox).Text.Trim = "0") Then
            CType(sender, TextBox).Text = ""
        Else
            CType(sender, TextBox).Text = masseSalarialeSaisie().ToString("N", montantFormat)
        End If
    End Sub

    ''' <summary>
    ''' The amount in the box, read in fr-CA. An empty box, or text that is no amount (a space after
    ''' the decimal comma, pasted letters), counts as 0.
    ''' </summary>
    Private Function masseSalarialeSaisie() As Decimal
        Dim montant As Decimal = 0
        ' When parsing fails, TryParse leaves 0. NumberStyles.Number accepts group separators, so
        ' text formatted by Leave parses back.
        Decimal.TryParse(txt_MasseSalariale_MS.Text, NumberStyles.Number, montantFormat, montant)
        Return montant
    End Function

    Private Sub enregistrerFichierFSS()
        Dim fichierFSS As New XmlDocument
        ' Dir returns an empty string when the file does not exist.
        If Dir(CONFIG_FILE) <> "" Then
            fichierFSS.Load(CONFIG_FILE)
        Else
            Throw New Exception("Le fichier le configuration n'est pas trouvable")
        End If

        ' Taux writes the new section to the file itself, so the document is loaded again to see
        ' it.
        If Not Taux.VerifierSectionFSSExiste Then
            Taux.CreerSectionFSS()
            fichierFSS.Load(CONFIG_FILE)
        End If

        Dim sectionsFSS As XmlNodeList = fichierFSS.DocumentElement.GetElementsByTagName("FSS")
        Dim sectionFSS As XmlNode
        Dim champFSS As XmlNode
        ' Fields are matched by local name in every FSS element; other children are left alone
        ' unless empty.
        For Each sectionFSS In sectionsFSS
            For Each champFSS In sectionFSS.ChildNodes
                If champFSS.LocalName = "masseSalarialeFSS" Then
                    ' CStr follows the current culture, so the replace forces a comma; 1234.5
                    ' under an English culture gives "1234,5".
                    champFSS.InnerText = CStr(masseSalarialeSaisie()).Replace(".", ",")
                ElseIf champFSS.LocalName = "impositionFinDec" Then
                    champFSS.InnerText = impositionFinDec

                ElseIf champFSS.LocalName = "reducVerteFSS_IW" Then

                    champFSS.InnerText = CStr(cb_reducVerteFSS_IW.Checked)
                End If

                ' Any empty child, even one not handled above, is written as 0.
                If champFSS.InnerText = "" Then
                    champFSS.InnerText = 0
                End If
            Next
        Next
        fichierFSS.Save(CONFIG_FILE)

        ' Refreshes Taux, which FormClosing later compares against.
        Taux.LireSectionFSS()
    End Sub

    ''' <summary>
    ''' Hover and leave swap the French or English button image according to the UI culture.
    ''' </summary>
    Private Sub btn_fermer_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_fermer.MouseHover
        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer_over
        Else
            btn_fermer.Image = My.Resources.close_over
        End If
    End Sub

    Private Sub btn_fermer_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_fermer.MouseLeave
        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer
        Else
            btn_fermer.Image = My.Resources.close
        End If
    End Sub

    Private Sub btn_enregistrer_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_enregistrer.MouseHover
        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_enregistrer.Image = My.Resources.enregistrer_over
        Else
            btn_enregistrer.Image = My.Resources.save_over
        End If
    End Sub

    Private Sub btn_enregistrer_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_enregistrer.MouseLeave
        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_enregistrer.Image = My.Resources.enregistrer
        Else
            btn_enregistrer.Image = My.Resources.save
        End If
    End Sub

    Private Sub btn_fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_fermer.Click
        ' FormClosing compares the amount, as for every other way of closing.
        Me.Close()
    End Sub

    Private Sub fermerFenFSS(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles Me.FormClosing

        ' Validation runs on every close, even with no change, so an empty amount shows E73 and
        ' keeps the form open.
        If validerFenFSS() Then e.Cancel = True
        ' The amount is compared on every close too, so the title bar button also asks Q01;
        ' checkbox changes set isModif in CheckedChanged.
        If masseSalarialeSaisie() <> Taux.masseSalarialeFSS Then isModif = True

        ' The save question is skipped when validation already cancelled the close.
        If (isModif And Not e.Cancel) Then
            If GestionMessage.AfficherMessage(Me, "Q01", "**Opt1**", "**Opt2**") = Windows.Forms.DialogResult.Yes Then
                enregistrerFichierFSS()
            Else
                ' Declining to save while the stored amount is still 0 refuses the close; for
                ' example, a first entry of 5000 answered No stays open.
                If Taux.masseSalarialeFSS = 0 Then
                    GestionMessage.AfficherMessage(Me, "E73", "**Opt1**", "**Opt2**")
                    e.Cancel = True
                End If
            End If
        End If

        If Not e.Cancel Then
            RaiseEvent FenFSSFermer(True)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when at least one error was shown, not when the input is valid.
    ''' </summary>
    Private Function validerFenFSS() As Boolean
        Dim AuMoinsUneErreur As Boolean = False
        Dim masseSalariale As Decimal = masseSalarialeSaisie()

        If masseSalariale = 0 Then
            GestionMessage.AfficherMessage(Me, "E73", "**Opt1**", "**Opt2**")
            AuMoinsUneErreur = True
        End If

        ' At or above borne2FSS, the reduction cannot be kept. Unchecking it fires CheckedChanged,
        ' which sets isModif but shows no second message because the box is now unchecked.
        If (masseSalariale >= Taux.borne2FSS And cb_reducVerteFSS_IW.Checked) Then
            GestionMessage.AfficherMessage(Me, "E71", CStr(Taux.borne2FSS), "**Opt2**")
            cb_reducVerteFSS_IW.Checked = False
            AuMoinsUneErreur = True
        End If

        Return AuMoinsUneErreur
    End Function

    Private Sub btn_enregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_enregistrer.Click
        If Not validerFenFSS() Then
            enregistrerFichierFSS()
            ' Cleared before Close so FormClosing does not ask Q01 for checkbox changes; it still
            ' validates and compares the amount.
            isModif = False
            Me.Close()
        End If
    End Sub

#Region "Méthode de traduction de la forme"
    ''' <summary>
    ''' Re-reads label texts for the current UI culture, then redoes the title, images and marker
    ''' position.
    ''' </summary>
    Public Sub changementLangue()
        lbl_masseSalariale.Text = RM.GetString("lbl_masseSalariale.Text")
        lbl_champObligatoire.Text = RM.GetString("lbl_champObligatoire.Text")
        lbl_aideGene.Text = RM.GetString("lbl_aideGene.Text")
        lbl_reducVerteFSS_IW.Text = RM.GetString("lbl_reducVerteFSS_IW.Text")
        loadChampNonRef()
    End Sub

    Private Sub loadChampNonRef()
        Me.Text = RM.GetString("Me.Text")

        If Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer
            btn_enregistrer.Image = My.Resources.enregistrer
        Else
            btn_fermer.Image = My.Resources.close
            btn_enregistrer.Image = My.Resources.save
        End If

        ' Places the required-field marker just after the label, overlapping it by 3 pixels, since
        ' the label width changes with the language.
        lbl_champNom.Location = New Point(lbl_masseSalariale.Location.X + lbl_masseSalariale.Size.Width - 3, lbl_champNom.Location.Y)
    End Sub
#End Region
    Private Sub validerChiffre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txt_MasseSalariale_MS.KeyPress
        '############ DEBUT de Validation des touches seulements numériques ############
        'Créer deux variables booléene, une pour connaître la validité du caractère
        'entré, l'autre pour savoir si un séparateur décimal a déjà été entré
        Dim bCharInvalide As Boolean = False
        ' Digits, backspace (8), period (46), space (32) and comma (44) are accepted; everything
        ' else is marked invalid.
        Dim bSeparateurdejaPresent As Boolean = False

        'Vérifier si la touche entrée est un chiffre ou non
        If (Microsoft.VisualBasic.Asc(e.KeyChar) < 48 _
                Or Microsoft.VisualBasic.Asc(e.KeyChar) > 57) _
                And Microsoft.VisualBasic.Asc(e.KeyChar) <> 8 _
                And Microsoft.VisualBasic.Asc(e.KeyChar) <> 46 _
                And Microsoft.VisualBasic.Asc(e.KeyChar) <> 32 _
                And Microsoft.VisualBasic.Asc(e.KeyChar) <> 44 Then bCharInvalide = True

        'Vérifier si la touche "." est pressée, dans ce cas, le convertir
        If Microsoft.VisualBasic.Asc(e.KeyChar) = 46 Then
            ' A typed period becomes a comma so that the box always holds the fr-CA separator.
            e.KeyChar = ","
        End If

        'Vérifier dans la zone de texte s'il y a déja un <,>
        Dim lPosition As Integer = InStr(1, CType(sender, System.Windows.Forms.TextBox).Text, ",", vbTextCompare)

        'Vérifier s'il y a un <,> dans le TB
        If lPosition <> 0 Then bSeparateurdejaPresent = True

        If bSeparateurdejaPresent = True And bCharInvalide = False Then
            bCharInvalide = False
        End If

        'L'utilisateur presse le séparateur décimal mais la zone de texte
        'contient déja un séparateur décimal donc on ne le laisse pas entrer
        'un autre
        If lPosition <> 0 And Microsoft.VisualBasic.Asc(e.KeyChar) = 44 Or _
        Microsoft.VisualBasic.Asc(e.KeyChar) = 46 Then       'Ou un "."
            ' A second comma is refused once the text already contains one.
            bCharInvalide = True
        End If


        ' Without a comma, text of 9 or more characters refuses further keys except backspace and
        ' a separator; "123456789" refuses a tenth digit. Once a comma is present, no length limit
        ' applies.
        If (CType(sender, System.Windows.Forms.TextBox).Text.Length + 1) > 9 And bCharInvalide = False _
                And Microsoft.VisualBasic.Asc(e.KeyChar) <> 8 And Microsoft.VisualBasic.Asc(e.KeyChar) <> 46 And _
                Microsoft.VisualBasic.Asc(e.KeyChar) <> 44 And bSeparateurdejaPresent = False Then
            bCharInvalide = True
        End If

        'Et finalement, si l'utilisateur a pressé un caractère invalide
        If bCharInvalide = True Then
            ' Handled discards the key before it reaches the box; pasted text is not filtered
            ' here.
            e.Handled = True
        Else
            e.Handled = False
        End If
        '############## FIN de validation des touches seulement numériques ##############
    End Sub

    Private Sub lbl_aideGene_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
        Handles lbl_aideGene.LinkClicked
        ' Opens the FSS rates topic from the help file of the main form's help provider.
        Help.ShowHelp(Me, My.Forms.frmMain.hlpPrvHelpChmFile.HelpNamespace, "TauxFSS.htm")
    End Sub

    Private Sub frmFSS_Activated(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Activated
        ' Lets F1 on this form open the same topic.
        My.Forms.frmMain.hlpPrvHelpChmFile.SetHelpKeyword(Me, "TauxFSS.htm")
        My.Forms.frmMain.hlpPrvHelpChmFile.SetHelpNavigator(Me, HelpNavigator.Topic)
    End Sub

    Private Sub cb_reductVerte_IW_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_reducVerteFSS_IW.CheckedChanged
        Dim masseSalarialeTemp As Decimal = masseSalarialeSaisie()
        ' During Load, the change only reflects stored values and is ignored.
        If Not inLoadingForm Then
            isModif = True
            ' Applies the same limit as validerFenFSS at once, unchecking the box and naming the
            ' limit in E71.
            If (masseSalarialeTemp >= Taux.borne2FSS And cb_reducVerteFSS_IW.Checked) Then
                GestionMessage.AfficherMessage(Me, "E71", CStr(Taux.borne2FSS), "**Opt2**")
                cb_reducVerteFSS_IW.Checked = False
            End If
        End If
    End Sub
End Class
