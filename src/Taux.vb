''' <summary>
''' The rates, bounds and maximums of the tax year, read from Taux.XML. The file shipped next to the
''' program is copied at first start into ApplicationData\WinRAS_year.vv, where the Langue, FSS and
''' Default sections are added later. Each element of the file is named as the member it fills;
''' amounts are written in fr-CA, with a decimal comma and no grouping ("2797,20").
''' </summary>
Public Module Taux

#Region " Programme "
    Public anneeImposition As Integer
    Public version As Integer
    Public sousVersion As Integer
    Public dateEntreeVigueur As String
    'Section Langue : "fr-CA" ou "en-CA"
    Public langueProgramme As String
#End Region

#Region " RRQ "
    ''' <summary>
    ''' Rates are fractions: 0.054 is shown as 5,400 % by the results windows.
    ''' </summary>
    Public tauxCotisRRQ As Decimal
    Public ExempAnnuelRRQ As Decimal
    Public cotisMaxRRQ As Decimal
#End Region

#Region " RQAP "
    'Taux de l'employé
    Public tauxCotisRQAPemployer As Decimal
    Public tauxCotisRQAPemployeur As Decimal
    Public cotisMaxRQAP As Decimal
    Public cotisMaxRQAPemployeur As Decimal
#End Region

#Region " Impôt "
    ''' <summary>
    ''' Each bound is the top of its bracket. The adjustment constant K of a bracket makes T × I - K
    ''' equal the tax of the brackets below it plus T on the part above.
    ''' </summary>
    Public borne1Impot As Decimal
    Public borne2Impot As Decimal
    Public borne3Impot As Decimal
    Public tauxImpot1reg As Decimal
    Public tauxImpot2reg As Decimal
    Public tauxImpot3reg As Decimal
    Public tauxImpot4reg As Decimal
    Public consRedress1reg As Decimal
    Public consRedress2reg As Decimal
    Public consRedress3reg As Decimal
    Public consRedress4reg As Decimal
    Public tauxImpot1com As Decimal
    Public tauxImpot2com As Decimal
    Public tauxImpot3com As Decimal
    Public tauxImpot4com As Decimal
    Public consRedress1com As Decimal
    Public consRedress2com As Decimal
    Public consRedress3com As Decimal
    Public consRedress4com As Decimal

    'Taux des crédits (E, FTQ Q et Fondaction Q1) et montant annuel maximal des actions (E42)
    Public tauxCreditreg As Decimal
    Public tauxCreditcom As Decimal
    Public tauxCreditFTQ As Decimal
    Public tauxCreditFondaction As Decimal
    Public montMaxE42 As Decimal

    'Déduction pour revenus d'emploi (H)
    Public DeducEmploiTaux As Decimal
    Public DeducEmploiMax As Decimal
#End Region

#Region " Codes de retenue "
    ''' <summary>
    ''' The floor of each withholding code, in whole dollars; a code ends one cent under the next
    ''' floor.
    ''' </summary>
    Public codeRetenuA As Decimal
    Public codeRetenuB As Decimal
    Public codeRetenuC As Decimal
    Public codeRetenuD As Decimal
    Public codeRetenuE As Decimal
    Public codeRetenuF As Decimal
    Public codeRetenuG As Decimal
    Public codeRetenuH As Decimal
    Public codeRetenuI As Decimal
    Public codeRetenuJ As Decimal
    Public codeRetenuK As Decimal
    Public codeRetenuL As Decimal
    Public codeRetenuM As Decimal
    Public codeRetenuN As Decimal
    Public codeRetenuO As Decimal
#End Region

#Region " FSS "
    ''' <summary>
    ''' FSS1 + FSS2 × X (FSSAdmi1 + FSSAdmi2 × X with the reduction) is the rate in percent, X being
    ''' the total payroll over diviseurMasseFSS, held between 1 and 5 by the two bounds.
    ''' </summary>
    Public borne1FSS As Decimal
    Public borne2FSS As Decimal
    Public diviseurMasseFSS As Decimal
    Public FSS1 As Decimal
    Public FSS2 As Decimal
    Public FSSAdmi1 As Decimal
    Public FSSAdmi2 As Decimal
    Public exemptionTempCotisFSS As Decimal

    'Section FSS, saisie par l'employeur dans frmFSS
    Public masseSalarialeFSS As Decimal
    Public reducVerteFSS_IW As Boolean
    Public impositionFinDec As Boolean = True
#End Region

#Region " Variables privées "
    Private montantFormat As New Globalization.CultureInfo("fr-CA")
    Private DEFAULT_CONFIG_FILE As String = String.Concat(Application.StartupPath, "\Taux.XML")
#End Region

    ''' <summary>
    ''' The user's copy, in the folder named by the year and the version.
    ''' </summary>
    Private Function dossierTaux() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\WinRAS_" & anneeImposition & "." & version.ToString("D2")
    End Function

    Private Function CONFIG_FILE() As String
        Return dossierTaux() & "\Taux.XML"
    End Function

    ''' <summary>
    ''' Reads the shipped file, whose year and version name the user's folder, then the user's copy
    ''' over it. At first start the copy is missing and Load throws; frmMain then calls
    ''' CopieFichierTauxInit and reads again.
    ''' </summary>
    Public Sub lireFichier()
        Dim fichierTaux As New System.Xml.XmlDocument

        fichierTaux.Load(DEFAULT_CONFIG_FILE)
        For Each section As System.Xml.XmlNode In fichierTaux.DocumentElement.ChildNodes
            lireSection(section)
        Next

        fichierTaux = chargerFichier()
        For Each section As System.Xml.XmlNode In fichierTaux.DocumentElement.ChildNodes
            lireSection(section)
        Next
    End Sub

    Public Sub CopieFichierTauxInit()
        System.IO.Directory.CreateDirectory(dossierTaux())
        System.IO.File.Copy(DEFAULT_CONFIG_FILE, CONFIG_FILE(), True)
    End Sub

    ''' <summary>
    ''' Sets the member named as each child element. Comments and unknown names are skipped.
    ''' </summary>
    Private Sub lireSection(ByVal section As System.Xml.XmlNode)
        For Each valeur As System.Xml.XmlNode In section.ChildNodes
            Dim champ As System.Reflection.FieldInfo = GetType(Taux).GetField(valeur.LocalName)
            If Not champ Is Nothing Then
                If champ.FieldType Is GetType(Decimal) Then
                    champ.SetValue(Nothing, Decimal.Parse(valeur.InnerText, montantFormat))
                ElseIf champ.FieldType Is GetType(Integer) Then
                    champ.SetValue(Nothing, CInt(valeur.InnerText))
                ElseIf champ.FieldType Is GetType(Boolean) Then
                    champ.SetValue(Nothing, CBool(valeur.InnerText))
                Else
                    champ.SetValue(Nothing, valeur.InnerText)
                End If
            End If
        Next
    End Sub

    Private Function chargerFichier() As System.Xml.XmlDocument
        Dim fichierTaux As New System.Xml.XmlDocument
        fichierTaux.Load(CONFIG_FILE())
        Return fichierTaux
    End Function

    Private Function VerifierSectionExiste(ByVal nomSection As String) As Boolean
        Return chargerFichier().DocumentElement.GetElementsByTagName(nomSection).Count > 0
    End Function

    Private Sub ajouterValeur(ByVal section As System.Xml.XmlNode, ByVal nom As String, ByVal valeur As String)
        section.AppendChild(section.OwnerDocument.CreateElement(nom)).InnerText = valeur
    End Sub

#Region " Section Langue "
    Public Function VerifierSectionLangueExiste() As Boolean
        Return VerifierSectionExiste("Langue")
    End Function

    Public Sub EnregistrerSectionLangue(ByVal langue As String)
        Dim fichierTaux As System.Xml.XmlDocument = chargerFichier()
        Dim xnLangue As System.Xml.XmlNode = fichierTaux.DocumentElement.Item("Langue")

        If xnLangue Is Nothing Then
            xnLangue = fichierTaux.DocumentElement.AppendChild(fichierTaux.CreateElement("Langue"))
            ajouterValeur(xnLangue, "langueProgramme", langue)
        Else
            xnLangue.Item("langueProgramme").InnerText = langue
        End If
        fichierTaux.Save(CONFIG_FILE())
        langueProgramme = langue
    End Sub
#End Region

#Region " Section FSS "
    Public Function VerifierSectionFSSExiste() As Boolean
        Return VerifierSectionExiste("FSS")
    End Function

    ''' <summary>
    ''' Writes the section with the current values, as frmFSS writes them: the amount with a decimal
    ''' comma, the flags as "True" or "False".
    ''' </summary>
    Public Sub CreerSectionFSS()
        Dim fichierTaux As System.Xml.XmlDocument = chargerFichier()
        Dim xnFSS As System.Xml.XmlNode = fichierTaux.DocumentElement.AppendChild(fichierTaux.CreateElement("FSS"))

        ajouterValeur(xnFSS, "masseSalarialeFSS", CStr(masseSalarialeFSS).Replace(".", ","))
        ajouterValeur(xnFSS, "impositionFinDec", CStr(impositionFinDec))
        ajouterValeur(xnFSS, "reducVerteFSS_IW", CStr(reducVerteFSS_IW))
        fichierTaux.Save(CONFIG_FILE())
    End Sub

    Public Sub LireSectionFSS()
        For Each section As System.Xml.XmlNode In chargerFichier().DocumentElement.GetElementsByTagName("FSS")
            lireSection(section)
        Next
    End Sub
#End Region

#Region " Section Default "
    'La section Default existe dès que la fenêtre d'accueil a été fermée par son bouton Commencer
    Public Function VerifierSectionDefaultExiste() As Boolean
        Return VerifierSectionExiste("Default")
    End Function

    Public Sub CreerSectionDefault()
        Dim fichierTaux As System.Xml.XmlDocument = chargerFichier()
        fichierTaux.DocumentElement.AppendChild(fichierTaux.CreateElement("Default"))
        fichierTaux.Save(CONFIG_FILE())
    End Sub
#End Region

End Module
