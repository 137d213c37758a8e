''' <summary>
''' The per-user sheet file through outilXML: sheets of both kinds saved and read back, delete,
''' import and the recent list.
''' </summary>
Public Class StockageTests

    ''' <summary>
    ''' Each test starts from loaded rates and an empty Emplo_WinRAS.XML in Outils.Dossier.
    ''' </summary>
    Public Sub New()
        Outils.ChargerTaux()
        outilXML.Strfilename = IO.Path.Combine(Outils.Dossier, "Emplo_WinRAS.XML")
        outilXML.creeDocumentViergeXML()
    End Sub

    <Fact>
    Public Sub FichesDesDeuxSortesEnregistreesPuisRelues()
        Dim salarie As New regulier
        salarie.Nom = "Côté"
        salarie.NAS = 46454286D
        salarie.PeriodePaie_P = 6
        salarie.SalaireRegulier_G1 = 4250.75D
        salarie.Gratification_B = 1200.5D
        salarie.RevenusRetraite_G1r = 12.34D
        ' Amounts such as 4250.75 and 1200.5 must come back as equal Decimal values after the
        ' write and the read.
        salarie.ajouterRegulier()

        Dim vendeur As New commission
        vendeur.Nom = "Roy"
        vendeur.PeriodePaie_P = 3
        vendeur.PeriodeCourante_PC = 4
        vendeur.CommissionPeriode_CO = 1500.25D
        vendeur.CommissionCumulative_COc = 4500D
        vendeur.ajouterCommission()

        Dim relu As employe = outilXML.lireEmploye("Côté")
        ' lireEmploye returns the subclass that matches the kind saved, so salaried and commission
        ' sheets keep their own fields.
        Assert.IsType(Of regulier)(relu)
        Assert.Equal(46454286D, relu.NAS)
        Assert.Equal(6, relu.PeriodePaie_P)
        Assert.Equal(4250.75D, relu.SalaireRegulier_G1)
        Assert.Equal(1200.5D, relu.Gratification_B)
        Assert.Equal(12.34D, CType(relu, regulier).RevenusRetraite_G1r)

        relu = outilXML.lireEmploye("Roy")
        Assert.IsType(Of commission)(relu)
        ' Categorie is False for a commission sheet.
        Assert.False(relu.Categorie)
        Assert.Equal(4, relu.PeriodeCourante_PC)
        Assert.Equal(1500.25D, CType(relu, commission).CommissionPeriode_CO)
        Assert.Equal(4500D, CType(relu, commission).CommissionCumulative_COc)

        Dim noms As New List(Of String)
        For Each e As employe In outilXML.lireTousEmploye()
            noms.Add(e.Nom)
        Next
        ' lireTousEmploye returns the sheets in the order they were added.
        Assert.Equal(New String() {"Côté", "Roy"}, noms.ToArray())

        ' ModifierValeur takes the amount as text written with a decimal comma: 2000,5 reads back
        ' as 2000.5.
        Assert.True(outilXML.ModifierValeur("Roy", "CommissionPeriode_CO", "2000,5"))
        Assert.Equal(2000.5D, CType(outilXML.lireEmploye("Roy"), commission).CommissionPeriode_CO)
    End Sub

    <Fact>
    Public Sub MontantsEcritsAvecUneVirguleMemeSiLaCultureAUnPoint()
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The en-CA culture uses a period as its decimal separator. Under it, the file must still
        ' be written and read in the comma form.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-CA")
        Try
            Dim emplo As New regulier
            emplo.Nom = "Dion"
            emplo.MontantLigne7_E = 11635.5D
            emplo.ajouterRegulier()
            Assert.Equal(11635.5D, outilXML.lireEmploye("Dion").MontantLigne7_E)

            ' An amount that the record lacks is added by ModifierValeur in the same form.
            Dim fichier As New Xml.XmlDocument
            fichier.Load(outilXML.Strfilename)
            ' SelectSingleNode returns the first EMPLOYE's Gratification_B. Removing it forces
            ' ModifierValeur to create the element.
            Dim element As Xml.XmlNode = fichier.SelectSingleNode("//EMPLOYE/Gratification_B")
            element.ParentNode.RemoveChild(element)
            fichier.Save(outilXML.Strfilename)
            ' Under en-CA, CStr(1200.5D) gives 1200.5 with a period, and the value must still read
            ' back as 1200.5.
            Assert.True(outilXML.ModifierValeur("Dion", "Gratification_B", CStr(1200.5D)))
            Assert.Equal(1200.5D, outilXML.lireEmploye("Dion").Gratification_B)
        Finally
            ' The thread culture is restored even when an assertion fails, so later tests keep
            ' their own culture.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub SuppressionNeRetireQueLaFicheNommee()
        For Each nom As String In New String() {"Audet", "Bélanger"}
            Dim emplo As New regulier
            emplo.Nom = nom
            emplo.ajouterRegulier()
        Next
        ' Deletion matches the name regardless of case: audet removes Audet, and Bélanger stays.
        Assert.True(outilXML.SupprimerEmploye("audet"))
        Assert.False(outilXML.verifEmployeExiste("Audet"))
        Assert.True(outilXML.verifEmployeExiste("Bélanger"))
        ' Reading a deleted sheet must throw exactly Exception, because Assert.Throws does not
        ' accept a derived type.
        Assert.Throws(Of Exception)(Function() outilXML.lireEmploye("Audet"))
    End Sub

    <Fact>
    Public Sub ImportationNeGardeQueNomNASEtPeriode()
        Dim autre As String = IO.Path.Combine(Outils.Dossier, "Autre.XML")
        Dim ici As String = outilXML.Strfilename
        ' The sheet to import is written to a second file by switching Strfilename to it and then
        ' back.
        outilXML.Strfilename = autre
        outilXML.creeDocumentViergeXML()
        Dim emplo As New commission
        emplo.Nom = "Lavoie"
        emplo.NAS = 130692544D
        emplo.PeriodePaie_P = 5
        emplo.PeriodeCourante_PC = 7
        emplo.CommissionPeriode_CO = 999D
        emplo.ajouterCommission()
        outilXML.Strfilename = ici

        Outils.Vider()
        GestionMessage.LanguageCulture = New Globalization.CultureInfo("fr-CA")
        ' Import keeps only name, NAS and pay period. The current period comes back as -1 and the
        ' commission as 0.
        outilXML.ImporterTousEmploye(autre, New Form)
        Dim relu As commission = CType(outilXML.lireEmploye("Lavoie"), commission)
        Assert.Equal(130692544D, relu.NAS)
        Assert.Equal(5, relu.PeriodePaie_P)
        Assert.Equal(-1, relu.PeriodeCourante_PC)
        Assert.Equal(0D, relu.CommissionPeriode_CO)
        Assert.True(Outils.Montre("I07"))

        ' A second import finds the sheet already there.
        outilXML.ImporterTousEmploye(autre, New Form)
        Assert.True(Outils.Montre("I06"))
    End Sub

    <Fact>
    Public Sub ListeRecenteGardeLesCinqPlusRecents()
        ' Seven sheets are closed in turn, with B twice. The list keeps five names, newest first,
        ' and the second B moves to the front instead of appearing twice, so A drops out.
        For Each nom As String In New String() {"A", "B", "C", "D", "E", "F", "B"}
            Dim emplo As employe = New regulier
            emplo.Nom = nom
            outilXML.ajouterDernierEmploFermer(emplo)
        Next
        Assert.Equal(New String() {"B", "F", "E", "D", "C"}, outilXML.lireTousDernierEmplo().ToArray())
    End Sub
End Class

''' <summary>The rate file: its first-start copy and the sections the program adds to it.</summary>
Public Class TauxTests

    <Fact>
    Public Sub PremiereCopieEtSectionsLangueEtFSS()
        ' Outils.Neuf gives a fresh folder, so loading the rates makes the first copy of Taux.XML,
        ' which has no language or FSS section yet.
        Outils.Neuf()
        Outils.ChargerTaux()
        Assert.True(IO.File.Exists(IO.Path.Combine(Outils.Dossier, "Taux.XML")))
        Assert.Equal(2017, Taux.anneeImposition)
        Assert.Equal(0.054D, Taux.tauxCotisRRQ)
        Assert.False(Taux.VerifierSectionLangueExiste())
        Assert.False(Taux.VerifierSectionFSSExiste())

        ' The language is saved twice, and the later value, fr-CA, is the one read back.
        Taux.EnregistrerSectionLangue("en-CA")
        Taux.EnregistrerSectionLangue("fr-CA")
        Taux.masseSalarialeFSS = 2345678.9D
        Taux.reducVerteFSS_IW = True
        Taux.CreerSectionFSS()
        ' The in-memory values are cleared so that lireFichier and LireSectionFSS must restore
        ' them from the file.
        Taux.masseSalarialeFSS = 0D
        Taux.reducVerteFSS_IW = False
        Taux.langueProgramme = ""

        Taux.lireFichier()
        Assert.True(Taux.VerifierSectionLangueExiste())
        Assert.Equal("fr-CA", Taux.langueProgramme)
        Taux.LireSectionFSS()
        Assert.Equal(2345678.9D, Taux.masseSalarialeFSS)
        Assert.True(Taux.reducVerteFSS_IW)
    End Sub
End Class
