' Keeps a payroll employee list in one XML file at the shared path Strfilename. The file's root,
' LISTEEMPLOYES, holds one EMPLOYE element per person and an optional DernierEmploye section of
' recently closed names. Each method loads the file into its own XmlDocument and saves it back
' when it changes anything, so calls share nothing but the path and the fr-CA culture used to read
' amounts. A record is built in two steps: ajouterEmploye writes the common fields, then
' ajouterEmployeRegulier or ajouterEmployeCommission finds the record by its Nom and appends the
' type-specific fields. The readers rebuild regulier or commission objects from the Categorie
' attribute and copy each child element into the property of the same name through reflection.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Reflection

Public Class outilXML
    ''' <summary>
    ''' Path of the employee file, passed to Dir, Load or Save by every method, so it must be set
    ''' before any of them is called.
    ''' </summary>
    Public Shared Strfilename As String
    ''' <summary>
    ''' Culture whose decimal separator is a comma, matching the writers below, which replace any
    ''' '.' in CStr's output with ','. For example, the text 1234,56 parses as 1234.56 under this
    ''' culture with AllowDecimalPoint.
    ''' </summary>
    Private Shared montantFormat As Globalization.CultureInfo = New Globalization.CultureInfo("fr-CA")

    ''' <summary>
    ''' Builds one object per EMPLOYE element, in document order. A missing file raises an exception
    ''' here instead of being created, unlike in verifEmployeExiste. An empty LISTEEMPLOYES gives an
    ''' empty list.
    ''' </summary>
    Public Shared Function lireTousEmploye() As List(Of Object)
        'on ouvre le fichier XML et on récupère la liste des employé
        Dim xmlEmploye As XmlDocument = New XmlDocument
        Dim lstEmploye As List(Of Object) = New List(Of Object)
        Dim empCharge As employe
        ' Reused for every decimal field. TryParse overwrites it on each call and sets it to zero
        ' when parsing fails, so no value leaks from one field to the next.
        Dim decEssai As Decimal

        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            Throw New Exception("Le fichier d'enregistrement n'est pas trouvable")
        End If

        ' GetElementsByTagName searches all descendants, so EMPLOYE elements anywhere under the
        ' root are read, not only direct children of LISTEEMPLOYES.
        For Each nodeEmploye As XmlNode In xmlEmploye.DocumentElement.GetElementsByTagName("EMPLOYE")

            'D'abord on l'instancie la classe et on récupe le type d'employe
            If CBool(nodeEmploye.Attributes.ItemOf("Categorie").Value) = True Then
                ' Categorie holds CStr of a Boolean, as ajouterEmploye writes it: 'True' gives a
                ' regulier and 'False' gives a commission. A record without the attribute makes
                ' ItemOf return Nothing, and reading Value then throws.
                empCharge = New regulier
            Else
                empCharge = New commission
            End If


            ' Pour chacun des noeud enfant, on verifie le nom de l'element et la sérialise dans un objet ou l'autre
            For Each nodeEnfant As XmlNode In nodeEmploye.ChildNodes

                ' Each child's local name must be a public property of the instance. Otherwise
                ' GetProperty returns Nothing, reading PropertyType throws, and nothing here
                ' catches it, so the whole read stops. Properties of any type other than String,
                ' Decimal, Integer or Boolean fall through every branch and keep their defaults.
                Dim propType As Type = empCharge.GetType.GetProperty(nodeEnfant.LocalName).PropertyType
                If propType Is GetType(String) Then
                    empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, nodeEnfant.InnerText, Nothing)
                ElseIf propType Is GetType(Decimal) Then
                    ' The first try is fr-CA with only a decimal point allowed, so no sign and no
                    ' group separator. If it fails, commas become dots and TryParse retries with
                    ' the current culture's default number style. For example, '1234,56' succeeds
                    ' on the first try as 1234.56.
                    If Not Decimal.TryParse(nodeEnfant.InnerText, Globalization.NumberStyles.AllowDecimalPoint, montantFormat, decEssai) Then
                        Decimal.TryParse(nodeEnfant.InnerText.Replace(",", "."), decEssai)
                    End If
                    empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, decEssai, Nothing)
                ElseIf propType Is GetType(Integer) Then
                    ' CInt throws on non-numeric text, and unlike the decimal branch there is no
                    ' second attempt.
                    empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, CInt(nodeEnfant.InnerText), Nothing)
                ElseIf propType Is GetType(Boolean) Then
                    ' CBool accepts 'True' and 'False', the text CStr gives a Boolean, and also
                    ' numeric text, where zero means False.
                    empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, CBool(nodeEnfant.InnerText), Nothing)
                End If
            Next
            ' One object is added per EMPLOYE element, so records that share a name all appear in
            ' the list.
            lstEmploye.Add(empCharge)
        Next

        xmlEmploye = Nothing
        Return lstEmploye

    End Function

    ''' <summary>
    ''' Lire tous les employés du fichier XML donné et les ajoutes au fichier local des employés
    ''' </summary>
    ''' <param name="StrImportfilename"></param>
    Public Shared Sub ImporterTousEmploye(ByVal StrImportfilename As String, ByRef formParent As Form)
        'on ouvre le fichier XML et on recupere la liste des employe
        Dim xmlEmploye As XmlDocument = New XmlDocument
        ' Works in two passes. The first parses every EMPLOYE of the import file into objects. The
        ' second adds those whose name is not already in the working file. Only Nom, NAS and
        ' PeriodePaie_P are taken from the import; every other field keeps the default of the new
        ' instance.
        Dim lstEmploye As List(Of employe) = New List(Of employe)
        Dim empCharge As employe
        Dim decEssai As Decimal
        ' Counts the records actually added; the total is reported at the end with message I07.
        Dim nombreEmplAjou As Integer = 0

        ' With no resolver, Load does not fetch external resources, such as DTDs or entities, that
        ' the import file refers to.
        xmlEmploye.XmlResolver = Nothing
        If Dir(StrImportfilename) <> "" Then
            xmlEmploye.Load(StrImportfilename)
        Else
            Throw New Exception("Le fichier d'importation n'est pas trouvable")

        End If

        ' A failure on one record, such as a missing Categorie attribute or an unreadable number,
        ' is caught for that record alone. Message I08 is shown, the record is skipped, and the
        ' remaining records are still parsed.
        For Each nodeEmploye As XmlNode In xmlEmploye.DocumentElement.GetElementsByTagName("EMPLOYE")
            ' Pour chacun des noeud enfant, on verifie le nom de l'element et la sérialise dans un objet ou l'autre
            Try
                'D'abord on l'instantie la classe et on recupe le type d'employe
                If CBool(nodeEmploye.Attributes.ItemOf("Categorie").Value) = True Then
                    empCharge = New regulier
                Else
                    empCharge = New commission
                End If

                For Each nodeEnfant As XmlNode In nodeEmploye.ChildNodes
                    ' Only these three names are looked up by reflection, so other elements in the
                    ' import file are ignored instead of failing GetProperty.
                    If nodeEnfant.LocalName = "Nom" Or nodeEnfant.LocalName = "NAS" Or nodeEnfant.LocalName = "PeriodePaie_P" Then
                        Dim propType As Type = empCharge.GetType.GetProperty(nodeEnfant.LocalName).PropertyType
                        If propType Is GetType(String) Then
                            empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, nodeEnfant.InnerText, Nothing)
                        ElseIf propType Is GetType(Decimal) Then
                            If Not Decimal.TryParse(nodeEnfant.InnerText, Globalization.NumberStyles.AllowDecimalPoint, montantFormat, decEssai) Then
                                Decimal.TryParse(nodeEnfant.InnerText.Replace(",", "."), decEssai)
                            End If
                            empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, decEssai, Nothing)
                        ElseIf propType Is GetType(Integer) Then
                            empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, CInt(nodeEnfant.InnerText), Nothing)
                        ElseIf propType Is GetType(Boolean) Then
                            empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, CBool(nodeEnfant.InnerText), Nothing)
                        End If
                    End If
                Next
                ' Imported records always get -1 here; any PeriodeCourante_PC value in the import
                ' file is not copied.
                empCharge.PeriodeCourante_PC = -1
                lstEmploye.Add(empCharge)
            Catch ex As Exception
                AfficherMessage(formParent, "I08", "**Opt1**", "**Opt2**")
            End Try
        Next

        ' The duplicate test uses verifEmployeExiste, which reloads the working file on every call
        ' and compares names case-insensitively. A name that already exists is skipped and named
        ' in message I06.
        For Each emp As employe In lstEmploye
            'Ajouter seulement les employés qui existe pas deja 
            If Not verifEmployeExiste(emp.Nom) Then
                ' The branch follows the object's Categorie property. The cast throws
                ' InvalidCastException if the object is the other subclass.
                If emp.Categorie = True Then
                    ' Exceptions from ajouterRegulier or ajouterCommission are not caught in this
                    ' loop, so one would end the import before message I07 is shown.
                    CType(emp, regulier).ajouterRegulier()
                    nombreEmplAjou += 1
                Else
                    CType(emp, commission).ajouterCommission()
                    nombreEmplAjou += 1
                End If
            Else
                AfficherMessage(formParent, "I06", emp.Nom, "**Opt2**")
            End If
        Next
        ' Shown in every case, including when no record was added.
        AfficherMessage(formParent, "I07", nombreEmplAjou, "**Opt2**")

        xmlEmploye = Nothing
    End Sub

    ''' <summary>
    ''' Supprimer un employé du travail en cours et retourner la valeur a vrai si l'opération a réussi
    ''' </summary>
    ''' <param name="StrNom"></param>
    ''' <returns>Boolean</returns>

    Public Shared Function SupprimerEmploye(ByVal StrNom As String) As Boolean
        'on ouvre le fichier XML et on recupere la liste des employe

        Dim xmlEmploye As XmlDocument = New XmlDocument
        ' Set by the inner loop when a Nom matches. It stays True after Exit For, which tells the
        ' outer loop to remove that EMPLOYE and stop.
        Dim persoTrouve As Boolean = False

        '' On supprimer l'employé du fichier général des employés ''
        Dim boOperation As Boolean = False

        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            Throw New Exception("Le fichier d'enregistrement n'est pas trouvable")

        End If

        ' Only the first matching record is removed. The file is saved at once, before the check
        ' below reads it again from disk.
        Dim xnNoeuds As XmlNodeList = xmlEmploye.DocumentElement.GetElementsByTagName("EMPLOYE")
        For Each xnPerso As XmlNode In xnNoeuds
            For Each xnEnfant As XmlNode In xnPerso.ChildNodes
                If xnEnfant.LocalName = "Nom" Then
                    ' UCase on both sides makes the match case-insensitive; for example, 'abc'
                    ' matches 'ABC'.
                    If UCase(xnEnfant.InnerText) = UCase(StrNom) Then
                        persoTrouve = True
                        Exit For
                    End If
                End If
            Next
            If persoTrouve Then
                xnPerso.ParentNode.RemoveChild(xnPerso)
                xmlEmploye.Save(Strfilename)
                Exit For
            End If
        Next

        If persoTrouve Then
            ' Success is confirmed by reloading the file through verifEmployeExiste. If another
            ' record with the same name in any case remains, boOperation is False and the
            ' recent-names list is left as it is.
            boOperation = Not verifEmployeExiste(StrNom)
            ' supprimer le nom de la liste des derniers employés
            If boOperation Then
                ' Reused as the found flag for the search through the DernierEmploye section.
                persoTrouve = False
                ' Removes only the first NomDernierEmplo that matches case-insensitively, in the
                ' first section that holds one. A name not in the list leaves the file as it was
                ' just saved.
                xnNoeuds = xmlEmploye.DocumentElement.GetElementsByTagName("DernierEmploye")
                For Each xnliste As XmlNode In xnNoeuds
                    For Each xnEnfant As XmlNode In xnliste.ChildNodes
                        If xnEnfant.LocalName = "NomDernierEmplo" Then
                            If UCase(xnEnfant.InnerText) = UCase(StrNom) Then
                                persoTrouve = True
                                xnliste.RemoveChild(xnEnfant)
                                ' Each removal is saved at once, which is a second write after the
                                ' one made when the record was removed.
                                xmlEmploye.Save(Strfilename)
                                Exit For
                            End If
                        End If
                    Next
                    If persoTrouve Then
                        Exit For
                    End If
                Next

            End If
        End If
        ' False when no record matched, in which case the file was not written at all.
        Return boOperation

    End Function
    ''' <summary>
    ''' Retourner l'instance d'employer
    ''' </summary>
    ''' <param name="nom"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function lireEmploye(ByVal nom As String) As employe
        ' verifTypeEmploye matches the name exactly, case included. A name that is absent, or
        ' present only in another case, gives neither type and ends in a plain Exception.
        Dim typeEmploye As String = verifTypeEmploye(nom)
        If typeEmploye = "Regulier" Then
            Return lireEmployeRegulier(nom)
        ElseIf typeEmploye = "Commission" Then
            Return lireEmployeCommission(nom)
        Else
            Throw New Exception
        End If

    End Function

    ''' <summary>
    ''' Starts from a new regulier with Nom already set. If no EMPLOYE has that exact Nom, the
    ''' object comes back with only Nom filled instead of raising an error.
    ''' </summary>
    Public Shared Function lireEmployeRegulier(ByVal nom As String) As employe
        'on ouvre le fichier XML et on recupere la liste des employe

        Dim xmlEmploye As XmlDocument = New XmlDocument
        Dim employeTrouve As Boolean = False
        Dim empCharge As regulier = New regulier
        empCharge.Nom = nom

        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            Throw New Exception("Le fichier le d'enregistrement n'est pas trouvable")

        End If


        For Each nodeEmploye As XmlNode In xmlEmploye.DocumentElement.GetElementsByTagName("EMPLOYE")
            ' The flag is reset for each EMPLOYE and turns on only at the Nom child. Children
            ' before Nom are therefore not copied, and every child after it is, up to the end of
            ' the record. ajouterEmploye writes Nom first, so its records are read whole.
            employeTrouve = False
            For Each nodeEnfant As XmlNode In nodeEmploye.ChildNodes
                If nodeEnfant.LocalName = "Nom" AndAlso nodeEnfant.InnerText = empCharge.Nom Then
                    employeTrouve = True
                End If

                If employeTrouve Then
                    ' The same reflection rule as in lireTousEmploye applies: each child from Nom
                    ' onward must name a property of regulier.
                    Dim propType As Type = empCharge.GetType.GetProperty(nodeEnfant.LocalName).PropertyType
                    If propType Is GetType(String) Then
                        empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, nodeEnfant.InnerText, Nothing)
                    ElseIf propType Is GetType(Decimal) Then
                        ' Decimal.Parse with fr-CA and AllowDecimalPoint only throws on text such
                        ' as '-5' or '12.5', with no fallback like the one in lireTousEmploye.
                        ' Non-negative amounts written by this class, with ',' as separator,
                        ' parse.
                        empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, Decimal.Parse(nodeEnfant.InnerText, Globalization.NumberStyles.AllowDecimalPoint, montantFormat), Nothing)
                    ElseIf propType Is GetType(Integer) Then
                        empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, CInt(nodeEnfant.InnerText), Nothing)
                    ElseIf propType Is GetType(Boolean) Then
                        empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, CBool(nodeEnfant.InnerText), Nothing)
                    End If
                End If
            Next
        Next

        Return empCharge

    End Function

    ''' <summary>
    ''' Same scan as lireEmployeRegulier, building a commission. The commission fields appended by
    ''' ajouterEmployeCommission must exist as properties of commission, or the reflection lookup
    ''' throws.
    ''' </summary>
    Public Shared Function lireEmployeCommission(ByVal nom As String) As employe
        'on ouvre le fichier XML et on recupere la liste des employe

        Dim xmlEmploye As XmlDocument = New XmlDocument
        Dim employeTrouve As Boolean = False
        Dim empCharge As commission = New commission
        empCharge.Nom = nom

        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            Throw New Exception("Le fichier le d'enregistrement n'est pas trouvable")

        End If


        ' Every EMPLOYE with the exact name is visited, here and in lireEmployeRegulier. When
        ' several share the name, the values of the last one are the ones returned.
        For Each nodeEmploye As XmlNode In xmlEmploye.DocumentElement.GetElementsByTagName("EMPLOYE")
            employeTrouve = False
            For Each nodeEnfant As XmlNode In nodeEmploye.ChildNodes
                ' The comparison is exact and case-sensitive, unlike verifEmployeExiste, so 'abc'
                ' does not find a record named 'ABC'.
                If nodeEnfant.LocalName = "Nom" AndAlso nodeEnfant.InnerText = empCharge.Nom Then
                    employeTrouve = True
                End If

                If employeTrouve Then
                    Dim propType As Type = empCharge.GetType.GetProperty(nodeEnfant.LocalName).PropertyType
                    If propType Is GetType(String) Then
                        empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, nodeEnfant.InnerText, Nothing)
                    ElseIf propType Is GetType(Decimal) Then
                        empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, Decimal.Parse(nodeEnfant.InnerText, Globalization.NumberStyles.AllowDecimalPoint, montantFormat), Nothing)
                    ElseIf propType Is GetType(Integer) Then
                        empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, CInt(nodeEnfant.InnerText), Nothing)
                    ElseIf propType Is GetType(Boolean) Then
                        empCharge.GetType.GetProperty(nodeEnfant.LocalName).SetValue(empCharge, CBool(nodeEnfant.InnerText), Nothing)
                    End If
                End If
            Next
        Next

        Return empCharge

    End Function

    ''' <summary>
    ''' Retourner VRAI si le nom donné existe dans la liste des travailleurs du fichier XML
    ''' </summary>
    ''' <param name="StrNom"></param>
    ''' <returns>Boolean</returns>
    Public Shared Function verifEmployeExiste(ByVal StrNom As String) As Boolean

        ' Returns True as soon as any EMPLOYE has a Nom equal to StrNom in any case. The scan
        ' stops at the first match.
        Dim boExist As Boolean = False
        Dim xmlEmploye As XmlDocument = New XmlDocument

        ' A missing file is not an error here. creeDocumentViergeXML writes an empty list first,
        ' so the first call creates the file and returns False.
        If Dir(Strfilename) = "" Then
            'le fichier de travailleur n'existe pas on le crée
            creeDocumentViergeXML()
            xmlEmploye.Load(Strfilename)

        Else
            xmlEmploye.Load(Strfilename)

        End If

        Dim xnEmployes As XmlNodeList = xmlEmploye.DocumentElement.GetElementsByTagName("EMPLOYE")
        For Each nodeEmploye As XmlNode In xnEmployes
            For Each nodeEnfant As XmlNode In nodeEmploye.ChildNodes
                If nodeEnfant.LocalName = "Nom" Then
                    If UCase(nodeEnfant.InnerText) = UCase(StrNom) Then
                        boExist = True
                    End If
                End If
            Next
            If boExist Then
                Exit For
            End If
        Next
        Return boExist
    End Function

    ''' <summary>Retourner le type d'employer (Regulier ou commission, en vérifiant que l'employer existe vraiment dans le fichier
    '''  </summary>
    ''' <returns>String</returns>
    ''' <param name="StrNom"></param>
    Private Shared Function verifTypeEmploye(ByVal StrNom As String) As String

        Dim boExist As Boolean = False
        Dim xmlEmploye As XmlDocument = New XmlDocument
        Dim TypeEmploye As String = ""

        If Dir(Strfilename) = "" Then
            'le fichier de travailleur n'existe pas on le crée
            creeDocumentViergeXML()
            xmlEmploye.Load(Strfilename)

        Else
            xmlEmploye.Load(Strfilename)

        End If

        ' Takes the type from the Categorie attribute of the first record whose Nom equals StrNom
        ' exactly, case included. When no record matches, the initial value of TypeEmploye is
        ' returned, which lireEmploye treats as an error.
        Dim xnEmployes As XmlNodeList = xmlEmploye.DocumentElement.GetElementsByTagName("EMPLOYE")
        For Each nodeEmploye As XmlNode In xnEmployes
            For Each nodeEnfant As XmlNode In nodeEmploye.ChildNodes
                If nodeEnfant.LocalName = "Nom" Then
                    If nodeEnfant.InnerText = StrNom Then
                        boExist = True
                        ' Categorie is read only from the matching record, and a record without it
                        ' makes ItemOf return Nothing so that reading Value throws.
                        If CBool(nodeEmploye.Attributes.ItemOf("Categorie").Value) = True Then
                            TypeEmploye = "Regulier"
                        Else
                            TypeEmploye = "Commission"
                        End If
                    End If
                End If
            Next
            If boExist Then
                Exit For
            End If
        Next
        Return TypeEmploye
    End Function

    ''' <summary>
    ''' retourner VRAI si la variable est modifiée ou non
    ''' </summary>
    ''' <param name="strNom"></param>
    ''' <param name="strElem"></param>
    ''' <param name="strValue"></param>
    ''' <returns>Boolean</returns>
    Public Shared Function ModifierValeur(ByVal strNom As String, ByVal strElem As String, _
    ByVal strValue As String) As Boolean
        'on ouvre le fichier XML et on recupere la liste des employe

        Dim xmlEmploye As XmlDocument = New XmlDocument
        ' Updates the element named strElem in the first EMPLOYE whose Nom equals strNom exactly,
        ' appends the element when the record lacks it, and saves once. Every '.' in strValue
        ' becomes ',' whatever the field, so '1234.5' is stored as '1234,5', the form
        ' montantFormat reads. Text values that contain dots are changed the same way.
        Dim boExist As Boolean = False
        Dim boModifie As Boolean = False
        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            Throw New Exception("Le fichier d'enregistrement n'est pas trouvable")
        End If

        Dim xnEmployes As XmlNodeList = xmlEmploye.DocumentElement.GetElementsByTagName("EMPLOYE")
        For Each xnPerso As XmlNode In xnEmployes
            ' Reset for each record. As in the readers, only children at or after Nom are compared
            ' with strElem, so an element placed before Nom is not found and a second one is
            ' appended.
            boExist = False
            For Each xnEnfant As XmlNode In xnPerso.ChildNodes
                If xnEnfant.LocalName = "Nom" Then
                    If xnEnfant.InnerText = strNom Then
                        boExist = True
                    End If
                End If
                ' When strElem is 'Nom', the Nom node matches on the same pass that set boExist,
                ' and the name itself is replaced.
                If boExist And xnEnfant.LocalName = strElem Then

                    xnEnfant.InnerText = strValue.Replace(".", ",")
                    boModifie = True
                    Exit For
                End If

            Next
            ' Reached only for the matching record when none of its children carried strElem. The
            ' new element goes at the end of that record.
            If boExist And boModifie = False Then
                Dim xnValue As XmlElement = xmlEmploye.CreateElement(strElem)
                xnValue.InnerText = strValue.Replace(".", ",")
                xnPerso.AppendChild(xnValue)
                boModifie = True
            End If
            If boModifie Then
                xmlEmploye.Save(Strfilename)
                Exit For
            End If
        Next


        ' False only when no EMPLOYE has that exact Nom; the file is then left unsaved.
        Return boModifie

    End Function

    ''' <summary>
    ''' Overwrites whatever is at Strfilename with a document holding only the empty LISTEEMPLOYES
    ''' root, the structure the other methods expect to load.
    ''' </summary>
    Public Shared Sub creeDocumentViergeXML()
        Dim xml As XmlDocument = New XmlDocument
        xml.LoadXml("<?xml version='1.0' encoding='utf-8'?><LISTEEMPLOYES></LISTEEMPLOYES>")
        xml.Save(Strfilename)
    End Sub


    Public Shared Function ajouterEmploye(ByVal strNom As String, ByVal varNAS As Decimal, ByVal boCat As Boolean, _
    ByVal varP As Decimal, ByVal varPC As Decimal, ByVal varG1 As Decimal, ByVal varG2 As Decimal, _
    ByVal varEXS3 As Decimal, ByVal varA5 As Decimal, ByVal varEXS4 As Decimal, ByVal varA6 As Decimal, _
    ByVal varH As Decimal, ByVal varB As Decimal, ByVal varBC As Decimal, ByVal varE As Decimal, ByVal varJ As Decimal, _
    ByVal varL As Decimal, ByVal varJ3 As Decimal, ByVal varJ1 As Decimal, ByVal varK1 As Decimal, _
    ByVal varF2 As Decimal, ByVal varF6 As Decimal, ByVal varF5 As Decimal, ByVal varF3 As Decimal, _
    ByVal varQ As Decimal, ByVal varF4 As Decimal, ByVal varQ1 As Decimal, ByVal varF1 As Decimal, _
    ByVal varF8 As Decimal, ByVal varF7 As Decimal, ByVal varEXH As Decimal, ByVal varF9 As Decimal, _
    ByVal varE2 As Decimal) As Boolean

        ' Appends a new EMPLOYE with 32 child elements in a fixed order, Nom first, and does not
        ' check whether a record with that name already exists. ajouterEmployeRegulier and
        ' ajouterEmployeCommission can extend a record only after this has written it, since they
        ' find it by its Nom child.
        Dim xmlEmploye As XmlDocument = New XmlDocument
        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            Throw New Exception("Le fichier d'enregistrement n'est pas trouvable")
        End If

        ' The XPath matches every LISTEEMPLOYES in the document, and each match adds one record.
        ' With the single root made by creeDocumentViergeXML, there is one pass. With no match,
        ' nothing is written, and the return value reflects only the earlier contents.
        Dim xnListeEmployes As XmlNodeList = xmlEmploye.SelectNodes("//LISTEEMPLOYES")
        For Each xnListe As XmlNode In xnListeEmployes
            Dim xnEmployer As XmlElement = xmlEmploye.CreateElement("EMPLOYE")
            xnListeEmployes(0).AppendChild(xnEmployer)
            Dim xnValue As XmlElement

            ' CStr of a Boolean gives 'True' or 'False', the text the readers turn back into a
            ' Boolean with CBool to choose regulier or commission.
            xnEmployer.SetAttribute("Categorie", CStr(boCat))
            xnValue = xmlEmploye.CreateElement("Nom")
            xnValue.InnerText = strNom
            xnEmployer.AppendChild(xnValue)

            ' NAS and the two period values are written as CStr gives them, without the comma
            ' replacement applied to the amounts below.
            xnValue = xmlEmploye.CreateElement("NAS")
            xnValue.InnerText = CStr(varNAS)
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("PeriodePaie_P")
            xnValue.InnerText = CStr(varP)
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("PeriodeCourante_PC")
            xnValue.InnerText = CStr(varPC)
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("SalaireRegulier_G1")
            ' CStr follows the current culture. Replacing '.' with ',' turns 1500.75 into
            ' '1500,75', the form montantFormat parses.
            xnValue.InnerText = CStr(varG1).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("AvantagesImposables_G2")
            xnValue.InnerText = CStr(varG2).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("SalaireNonadmissibleRRQ_EXS3")
            xnValue.InnerText = CStr(varEXS3).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("CotisationRRQ_A5")
            xnValue.InnerText = CStr(varA5).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("SalaireNonadmissibleRQAP_EXS4")
            xnValue.InnerText = CStr(varEXS4).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("CotisationRQAP_A6")
            xnValue.InnerText = CStr(varA6).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("DeductionEmploi_H")
            xnValue.InnerText = CStr(varH).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("Gratification_B")
            xnValue.InnerText = CStr(varB).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("GratificationCumulatif_Bc")
            xnValue.InnerText = CStr(varBC).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("MontantLigne7_E")
            xnValue.InnerText = CStr(varE).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("DeductionLigne16_J")
            xnValue.InnerText = CStr(varJ).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("DeductionLigne11_L")
            xnValue.InnerText = CStr(varL).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("DeductionLigne19_J3")
            xnValue.InnerText = CStr(varJ3).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("DeductionAnnuelleMRQ_J1")
            xnValue.InnerText = CStr(varJ1).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("CreditAnnuelMRQ_K1")
            xnValue.InnerText = CStr(varK1).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("VersementEpargneRetraite_F2")
            xnValue.InnerText = CStr(varF2).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("DeductRIC_F6")
            xnValue.InnerText = CStr(varF6).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("Etranger_F5")
            xnValue.InnerText = CStr(varF5).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("CotisationConventionRetraite_F3")
            xnValue.InnerText = CStr(varF3).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("MontantFTQ_Q")
            xnValue.InnerText = CStr(varQ).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("PartRenumerationCFI_F4")
            xnValue.InnerText = CStr(varF4).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("MontantFondaction_Q1")
            xnValue.InnerText = CStr(varQ1).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("CotisationRPA_F1")
            xnValue.InnerText = CStr(varF1).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("DeducAchatTitres_F8")
            xnValue.InnerText = CStr(varF8).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("DeductRegEloigne_F7")
            xnValue.InnerText = CStr(varF7).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("RevenuNonAssujettisEmploi_EXH")
            xnValue.InnerText = CStr(varEXH).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("VolonEpargRetraite_F9")
            xnValue.InnerText = CStr(varF9).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)

            xnValue = xmlEmploye.CreateElement("MontantLigne9_E2")
            xnValue.InnerText = CStr(varE2).Replace(".", ",")
            xnEmployer.AppendChild(xnValue)


            ' When LISTEEMPLOYES is the root, as creeDocumentViergeXML makes it, xnListeEmployes(0) is the
            ' DocumentElement. Appending the same node again moves it instead of copying it, so
            ' the record appears once, as the last child.
            xmlEmploye.DocumentElement.AppendChild(xnEmployer)
            ' Saved inside the loop, once for each LISTEEMPLOYES matched.
            xmlEmploye.Save(Strfilename)
        Next

        ' Reloads the saved file and checks that the name is present, comparing
        ' case-insensitively.
        Return verifEmployeExiste(strNom)


    End Function

    Public Shared Function ajouterEmployeRegulier(ByVal strNom As String, ByVal varG1r As Decimal, ByVal varH1 As Decimal, _
    ByVal varPRJ1K1 As Decimal, ByVal varK2 As Decimal, ByVal varJ2 As Decimal, ByVal varGG1 As Decimal, _
    ByVal varGB1 As Decimal, ByVal varGB2 As Decimal, ByVal varGF1 As Decimal, _
    ByVal varGF1r As Decimal, ByVal varPRJ As Decimal, ByVal varF1r As Decimal, ByVal varGFA As Decimal,
    ByVal varIND_GES As Boolean) As Boolean

        ' Appends 14 regulier fields to the first EMPLOYE whose Nom equals strNom exactly, then
        ' saves. It never checks whether those fields already exist, so a second call adds a
        ' second set. The reflective readers assign children in order, so they end with the later
        ' values.
        Dim xmlEmploye As XmlDocument = New XmlDocument
        Dim boEmployerTrouve As Boolean = False
        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            Throw New Exception("Le fichier d'enregistrement n'est pas trouvable")

        End If

        Dim xnEmployes As XmlNodeList = xmlEmploye.DocumentElement.GetElementsByTagName("EMPLOYE")
        For Each xnPerso As XmlNode In xnEmployes
            boEmployerTrouve = False
            For Each xnEnfant As XmlNode In xnPerso.ChildNodes
                If xnEnfant.LocalName = "Nom" Then
                    If xnEnfant.InnerText = strNom Then
                        boEmployerTrouve = True
                    End If
                End If

                ' Triggered on the Nom child itself. The record grows while its ChildNodes are
                ' being enumerated, and Exit For leaves that loop right after the save.
                If boEmployerTrouve Then
                    Dim xnelem As XmlElement = xmlEmploye.CreateElement("RevenusRetraite_G1r")
                    xnelem.InnerText = CStr(varG1r).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("DeductionEmploiRetenu_H1")
                    xnelem.InnerText = CStr(varH1).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("NombrePeriodeAvantFinAnnee_PRJ1K1")
                    ' The two period values and the Boolean flag below are stored without the
                    ' comma replacement.
                    xnelem.InnerText = CStr(varPRJ1K1)
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("CreditAuthoriseApresDebutAnnee_K2")
                    xnelem.InnerText = CStr(varK2).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("DeductionAuthoriseeApresDebutAnnee_J2")
                    xnelem.InnerText = CStr(varJ2).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("RevenuBrut_GG1")
                    xnelem.InnerText = CStr(varGG1).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("SalaireDebutAnnee_GB1")
                    xnelem.InnerText = CStr(varGB1).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("SalaireParPaie_GB2")
                    xnelem.InnerText = CStr(varGB2).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)


                    xnelem = xmlEmploye.CreateElement("SommesRetenus_GF1")
                    xnelem.InnerText = CStr(varGF1).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("SommesPeriode_GF1r")
                    xnelem.InnerText = CStr(varGF1r).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("NombrePeriode_PRJ")
                    xnelem.InnerText = CStr(varPRJ)
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("SommesRetenues_F1r")
                    xnelem.InnerText = CStr(varF1r).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("DeducContribSante_GFA")
                    xnelem.InnerText = CStr(varGFA).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("Indicateur_Gestion")
                    ' Stored as 'True' or 'False', which the readers convert back with CBool.
                    xnelem.InnerText = CStr(varIND_GES)
                    xnPerso.AppendChild(xnelem)

                    xmlEmploye.Save(Strfilename)
                    Exit For
                End If
            Next
            If boEmployerTrouve Then
                Exit For
            End If

        Next

        ' False when no record has that exact name; nothing is saved in that case.
        Return boEmployerTrouve

    End Function


    ''' <summary>
    ''' ajouter les champs nécessaire pour un employer "commision". Retourner true si l'employer a été trouvé dans
    ''' le fichier XML, false sinon.
    ''' </summary>
    ''' <param name="strNom"></param> String
    ''' <param name="varCO"></param> Decimal
    ''' <param name="varCOc"></param> Decimal
    ''' <param name="varG1c"></param> Decimal
    ''' <param name="varG2c"></param> Decimal
    ''' <param name="varM"></param> Decimal
    ''' <param name="varF1c"></param> Decimal
    ''' <param name="varF2c"></param> Decimal
    ''' <param name="varF3c"></param> Decimal
    ''' <param name="varF4c"></param> Decimal
    ''' <param name="varF5c"></param> Decimal
    ''' <param name="varF6c"></param> Decimal
    ''' <param name="varF7c"></param> Decimal
    ''' <param name="varF8c"></param> Decimal
    ''' <param name="varHc"></param> Decimal
    ''' <param name="varQ1c"></param> Decimal
    ''' <param name="varQc"></param> Decimal
    ''' <param name="varF9c"></param> Decimal
    ''' <param name="varEXHc"></param> Decimal
    ''' <returns></returns>
    Public Shared Function ajouterEmployeCommission(ByVal strNom As String, ByVal varCO As Decimal, ByVal varCOc As Decimal,
            ByVal varG1c As Decimal, ByVal varG2c As Decimal, ByVal varM As Decimal,
            ByVal varF1c As Decimal, ByVal varF2c As Decimal, ByVal varF3c As Decimal,
            ByVal varF4c As Decimal, ByVal varF5c As Decimal, ByVal varF6c As Decimal,
            ByVal varF7c As Decimal, ByVal varF8c As Decimal,
            ByVal varHc As Decimal, ByVal varQ1c As Decimal, ByVal varQc As Decimal,
            ByVal varF9c As Decimal, ByVal varEXHc As Decimal) As Boolean
        ' Same pattern as ajouterEmployeRegulier, with 18 commission fields, all stored with ','
        ' as the decimal separator. The record must already exist from ajouterEmploye, and
        ' repeated calls append duplicate elements.
        Dim xmlEmploye As XmlDocument = New XmlDocument
        Dim boEmployerTrouve As Boolean = False

        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            Throw New Exception("Le fichier d'enregistrement n'est pas trouvable")

        End If

        Dim xnEmployes As XmlNodeList = xmlEmploye.DocumentElement.GetElementsByTagName("EMPLOYE")
        For Each xnPerso As XmlNode In xnEmployes
            boEmployerTrouve = False
            For Each xnEnfant As XmlNode In xnPerso.ChildNodes
                If xnEnfant.LocalName = "Nom" Then
                    If xnEnfant.InnerText = strNom Then
                        boEmployerTrouve = True
                    End If

                End If
                If boEmployerTrouve Then
                    Dim xnelem As XmlElement = xmlEmploye.CreateElement("CommissionPeriode_CO")
                    xnelem.InnerText = CStr(varCO).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("CommissionCumulative_COc")
                    xnelem.InnerText = CStr(varCOc).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("SalaireRegulierCumulatif_G1c")
                    xnelem.InnerText = CStr(varG1c).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("AvantagesImposablesCumulatif_G2c")
                    xnelem.InnerText = CStr(varG2c).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("ImpotDebutAnnee_M")
                    xnelem.InnerText = CStr(varM).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("CotisationRPA_F1c")
                    xnelem.InnerText = CStr(varF1c).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("VersementEpargneRetraiteCumulatif_F2c")
                    xnelem.InnerText = CStr(varF2c).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("CotisationConventionRetraiteCumulatif_F3c")
                    xnelem.InnerText = CStr(varF3c).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("PartRenumerationCFICumulatif_F4c")
                    xnelem.InnerText = CStr(varF4c).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("EtrangerCumulatif_F5c")
                    xnelem.InnerText = CStr(varF5c).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("DeductRIC_F6c")
                    xnelem.InnerText = CStr(varF6c).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("DeductRegEloigneCumulatif_F7c")
                    xnelem.InnerText = CStr(varF7c).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("DeducAchatTitres_F8c")
                    xnelem.InnerText = CStr(varF8c).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("DeductionEmploi_Hc")
                    xnelem.InnerText = CStr(varHc).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("MontantFondaction_Q1c")
                    xnelem.InnerText = CStr(varQ1c).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("MontantFTQ_Qc")
                    xnelem.InnerText = CStr(varQc).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("VolonEpargRetraiteCumulatif_F9c")
                    xnelem.InnerText = CStr(varF9c).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xnelem = xmlEmploye.CreateElement("RevenuNonAssujettisEmploiCumulatif_EXHc")
                    xnelem.InnerText = CStr(varEXHc).Replace(".", ",")
                    xnPerso.AppendChild(xnelem)

                    xmlEmploye.Save(Strfilename)
                    Exit For
                End If
            Next
            If boEmployerTrouve Then
                Exit For
            End If
        Next

        Return boEmployerTrouve

    End Function

    ''' <summary>
    ''' Créer une section dans fichier XML des employesquipermet de garder une liste des derniers employés 
    ''' fermés, s'il n'en existe pas, appartir de l'objet employer donné.
    ''' </summary>
    ''' <param name="emplo"></param>
    Public Shared Sub ajouterDernierEmploFermer(ByRef emplo As employe)
        'on ouvre le fichier XML et on recupere la liste des employes
        Dim xmlEmploye As XmlDocument = New XmlDocument

        'S'assurer qu'il existe le noeud <DernierEmplo>
        Dim xnNouveauNom As XmlElement
        Dim boTrouver As Boolean = False

        ' verifSectionDernierEmplo and creerSectionDernierEmplo each load and save the file on
        ' their own. The section therefore exists on disk before this method loads its own copy
        ' below.
        If Not verifSectionDernierEmplo() Then
            creerSectionDernierEmplo()
        End If
        'Ouvrir le fichier Xml
        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            Throw New Exception("Le fichier d'employer n'est pas trouvable")

        End If
        'On vérifit si le nom de l'employé y existe deja, pour si oui le supprimer
        Dim xnNomsDerniers As XmlNodeList = xmlEmploye.DocumentElement.GetElementsByTagName("NomDernierEmplo")
        ' Exact, case-sensitive match. Only the first occurrence is removed before the name is put
        ' back at the top, so the list stays most-recent-first without repeating that exact text.
        For Each xnNom As XmlNode In xnNomsDerniers
            If xnNom.InnerText = emplo.Nom Then
                boTrouver = True
                xnNom.ParentNode.RemoveChild(xnNom)
                Exit For
            End If
        Next
        'Ajouter le nom en tête de la liste des derniers employés
        xnNouveauNom = xmlEmploye.CreateElement("NomDernierEmplo")
        xnNouveauNom.InnerText = emplo.Nom

        Dim xnSection As XmlNodeList = xmlEmploye.DocumentElement.GetElementsByTagName("DernierEmploye")
        ' The name goes before the first child of the first DernierEmploye section. In a freshly
        ' created, empty section, FirstChild is Nothing and InsertBefore simply appends.
        xnSection(0).InsertBefore(xnNouveauNom, xnSection(0).FirstChild)

        ' xnNomsDerniers comes from GetElementsByTagName, and that list is live, so its Count already
        ' reflects the removal and the insertion above. The list is capped at five names. For
        ' example, with five names stored and a new one added, Count is 6 and the oldest entry,
        ' the last child, is dropped. Closing a name that is already listed removes it and then
        ' reinserts it, so Count stays the same.
        If xnNomsDerniers.Count > 5 Then
            xnSection(0).RemoveChild(xnSection(0).LastChild)
        End If
        xmlEmploye.Save(Strfilename)

    End Sub

    ''' <summary>
    ''' True when any DernierEmploye element exists anywhere under the root. A missing file raises
    ''' an exception, as in the other loaders.
    ''' </summary>
    Private Shared Function verifSectionDernierEmplo() As Boolean
        Dim boPresence As Boolean = False
        'on ouvre le fichier XML et on recupere la liste des employe
        Dim xmlEmploye As XmlDocument = New XmlDocument

        'S'assurer qu'il existe le noeud <DernierEmplo>
        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            Throw New Exception("Le fichier d'employer n'est pas trouvable")

        End If
        Dim xnSections As XmlNodeList = xmlEmploye.DocumentElement.GetElementsByTagName("DernierEmploye")
        If xnSections.Count > 0 Then
            boPresence = True
        End If
        Return boPresence

    End Function

    ''' <summary>
    ''' Renames the first NomDernierEmplo whose text equals ancienNom exactly, keeping its place in
    ''' the list. The file is saved only when such an entry was found; nothing changes if the old
    ''' name was never listed.
    ''' </summary>
    Public Shared Sub modifierNomDernierEmplo(ByVal ancienNom As String, ByVal newNom As String)
        'on ouvre le fichier XML et on recupere la liste des employe
        Dim boTrouver As Boolean = False
        Dim xmlEmploye As XmlDocument = New XmlDocument

        'S'assurer qu'il existe le noeud <DernierEmplo>
        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            Throw New Exception("Le fichier d'employer n'est pas trouvable")

        End If

        Dim xnNomsDerniers As XmlNodeList = xmlEmploye.DocumentElement.GetElementsByTagName("NomDernierEmplo")

        For Each xnNom As XmlNode In xnNomsDerniers
            If xnNom.InnerText = ancienNom Then
                boTrouver = True
            End If
            If boTrouver Then
                xnNom.InnerText = newNom
                Exit For
            End If
        Next
        If boTrouver Then
            xmlEmploye.Save(Strfilename)
        End If


    End Sub

    ''' <summary>
    ''' Puts a new, empty DernierEmploye as the first child of LISTEEMPLOYES, ahead of the EMPLOYE
    ''' records. It does not look for an existing section, so the caller tests
    ''' verifSectionDernierEmplo first.
    ''' </summary>
    Private Shared Sub creerSectionDernierEmplo()
        'S'assurer qu'il existe le noeud <DernierEmplo>
        Dim xmlEmploye As XmlDocument = New XmlDocument
        Dim xnSection As XmlElement
        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            Throw New Exception("Le fichier le employer n'est pas trouvable")

        End If
        ' The root must be LISTEEMPLOYES. Otherwise xnListeEmployes(0) has no node to insert into.
        Dim xnListeEmployes As XmlNodeList = xmlEmploye.SelectNodes("//LISTEEMPLOYES")
        xnSection = xmlEmploye.CreateElement("DernierEmploye")
        ' InsertBefore with FirstChild places the section first. On an empty root, FirstChild is
        ' Nothing and the section is appended.
        xnListeEmployes(0).InsertBefore(xnSection, xnListeEmployes(0).FirstChild)
        xmlEmploye.Save(Strfilename)
    End Sub

    ''' <summary>
    ''' Returns the recent names in document order. Because ajouterDernierEmploFermer inserts at the
    ''' top, index 0 is the most recently closed employee. A file without the section gives an empty
    ''' list.
    ''' </summary>
    Public Shared Function lireTousDernierEmplo() As List(Of String)
        'on ouvre le fichier XML et on recupere la liste des employe

        Dim lstDernierEmplo As List(Of String) = New List(Of String)


        Dim xmlEmploye As XmlDocument = New XmlDocument

        If Dir(Strfilename) <> "" Then
            xmlEmploye.Load(Strfilename)
        Else
            ' A missing file is created empty instead of raising an error, so the list can be read
            ' before any employee has been added.
            creeDocumentViergeXML()
            xmlEmploye.Load(Strfilename)
        End If

        Dim xnNomsDerniers As XmlNodeList = xmlEmploye.DocumentElement.GetElementsByTagName("NomDernierEmplo")
        For Each xnNom As XmlNode In xnNomsDerniers
            lstDernierEmplo.Add(xnNom.InnerText)
        Next

        Return lstDernierEmplo

    End Function

End Class
