' Shows numbered application messages in English or French and returns the button the user
' pressed. The shared LanguageCulture property is the single switch: assigning it records the
' culture and writes the Yes/No/Ok/Cancel texts into CSysMsgBoxHook's shared fields, and
' AfficherMessage later reads the same culture to pick the text table and to format currency
' amounts. LanguageCulture must therefore be assigned before the first AfficherMessage call. Each
' message call builds its dialog title from Taux.anneeImposition and Taux.version and hands the
' text, buttons and icon to CMessageBox.Show, whose DialogResult becomes the return value.
Imports System.Globalization

Public Class GestionMessage

    ''' <summary>
    ''' Reference cultures that the chosen culture is compared against with Equals, which matches on
    ''' culture name, so any separately created CultureInfo("fr-CA") or CultureInfo("en-CA")
    ''' instance is recognized, while other regional variants such as "fr-FR" or "en-US" match
    ''' neither.
    ''' </summary>
    Private Shared FrancaisCulture As New System.Globalization.CultureInfo("fr-CA")
    Private Shared EnglishCulture As New System.Globalization.CultureInfo("en-CA")
    ''' <summary>
    ''' Backing field for LanguageCulture; it stays Nothing until the setter runs, and
    ''' AfficherMessage calls Equals on it, so an unset value raises a NullReferenceException there
    ''' unless the parent form suppresses messages.
    ''' </summary>
    Private Shared _LanguageCulture As CultureInfo

    ''' <summary>
    ''' The getter only returns the stored culture; all side effects happen in the setter, which
    ''' both stores the culture and updates the button texts so that both stay in step.
    ''' </summary>
    Public Shared Property LanguageCulture() As CultureInfo
        Get
            Return _LanguageCulture
        End Get
        Set(ByVal value As CultureInfo)
            ' The field is assigned before the comparisons, so the ElseIf below, which reads the
            ' property rather than value, sees the same culture just stored.
            _LanguageCulture = value
            ' value.Equals is called on the argument itself, so assigning Nothing stores Nothing
            ' in the field and then raises a NullReferenceException before any button text is
            ' changed.
            If (value.Equals(EnglishCulture)) Then
                ' These four shared strings are set here each time the culture changes; a culture
                ' that is neither en-CA nor fr-CA matches no branch and leaves whatever texts the
                ' previous assignment wrote.
                CSysMsgBoxHook.BUT_OK = "Ok"
                CSysMsgBoxHook.BUT_NO = "No"
                CSysMsgBoxHook.BUT_YES = "Yes"
                CSysMsgBoxHook.BUT_CANCEL = "Cancel"
            ElseIf LanguageCulture.Equals(FrancaisCulture) Then
                ' In the French set only the Yes and No texts differ from English ("Oui" and
                ' "Non"); Ok and Cancel keep the same strings in both branches.
                CSysMsgBoxHook.BUT_OK = "Ok"
                CSysMsgBoxHook.BUT_NO = "Non"
                CSysMsgBoxHook.BUT_YES = "Oui"
                CSysMsgBoxHook.BUT_CANCEL = "Cancel"
            End If
        End Set
    End Property

    ''' <summary>
    ''' Looks up the message by its code in noMessage, shows it in the current language and returns
    ''' the pressed button. opt1 carries a value inserted into some texts (a name for Q03, Q05, Q06,
    ''' I06 and French I08, a count for I07); opt2 is accepted but not read in the body. Questions
    ''' return Yes or No, most other codes return OK, and a suppressed, unknown or
    ''' unmatched-language call returns DialogResult.None.
    ''' </summary>
    Public Shared Function AfficherMessage(ByRef formParent As Form, ByVal noMessage As String, Optional ByVal opt1 As String = "**Opt1**", Optional ByVal opt2 As String = "**Opt2**") As DialogResult

        ' Starts as False, so any parent form whose Name is neither of the two checked below never
        ' suppresses messages.
        Dim forcerSuppression As Boolean

        ' The form is identified by its Name string and only then cast; if a form carries one of
        ' these names but is not of the matching type, CType raises an InvalidCastException.
        If (formParent.Name = "frmRegulier") Then
            ' Reads the parent form's own suppression flag so that a form can silence all dialogs,
            ' for example during a batch operation, without each caller testing it.
            forcerSuppression = (CType(formParent, frmRegulier)).forcerSuppression
        ElseIf (formParent.Name = "frmCommission") Then
            forcerSuppression = (CType(formParent, frmCommission)).forcerSuppression
        End If

        ' Left at its default of DialogResult.None (zero) when no Case below matches, so an
        ' unknown code or a code absent from the active language table shows nothing and returns
        ' None.
        Dim result As DialogResult

        ' When suppression is on, the whole block is skipped and the function ends without
        ' reaching Return; a Visual Basic function that falls off its end returns the default
        ' value, here DialogResult.None, so callers testing for Yes treat a suppressed question as
        ' not confirmed.
        If forcerSuppression = False Then
            ' Only an exact en-CA or fr-CA culture selects a table; any other culture falls
            ' through both branches and returns None with no dialog shown.
            If LanguageCulture.Equals(EnglishCulture) Then
                Select Case noMessage
                    '------------------------ Questions ---------------------------
                    Case "Q01"
                        ' The title concatenates the tax year and the version, with ToString("D2")
                        ' zero-padding the version to at least two digits, so a version of 3
                        ' becomes "03" and a version of 12 stays "12".
                        ' MessageBoxDefaultButton.Button1 makes Yes the default on YesNo boxes, so
                        ' pressing Enter answers Yes.
                        result = CMessageBox.Show("Do you wish to save the changes made in the Contribution to the health services fund window? (Q01)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) 'btnYes = n°1, btnNo = n°2
                    Case "Q03"
                        ' opt1 is inserted as given; if the caller omits it, the default
                        ' placeholder text "**Opt1**" appears in the message.
                        result = CMessageBox.Show("Do you wish to save the changes made to the worksheet for " & opt1 & "? (Q03)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) 'btnYes = n°1, btnNo = n°2
                    Case "Q04"
                        result = CMessageBox.Show("Do you want to save the data entered in a new worksheet?  (Q04)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) 'btnYes = n°1, btnNo = n°2
                    Case "Q05"
                        result = CMessageBox.Show("Do you wish to delete the worksheet for " & opt1 & "? (Q05)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) 'btnYes = n°1, btnNo = n°2
                    Case "Q06"
                        result = CMessageBox.Show("A worksheet already exists for " & opt1 & " . Do you wish to replace it with this new worksheet? (Q06)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) 'btnYes = n°1, btnNo = n°2
                    Case "Q07"
                        result = CMessageBox.Show("Do you really want to exit? (Q07)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) 'btnYes = n°1, btnNo = n°2
                        '------------------------ Erreurs -----------------------------
                    Case "E02"
                        ' Error messages show a single OK button with the exclamation icon, so the
                        ' return value is DialogResult.OK and callers typically ignore it.
                        result = CMessageBox.Show("The name of the employee must be indicated. (E02)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E03"
                        result = CMessageBox.Show("Invalid social insurance number. (E03)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E05"
                        result = CMessageBox.Show("Complete the field(s) pertaining to your situation. (E05)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E07"
                        result = CMessageBox.Show("No employees are listed. (E07)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E20"
                        result = CMessageBox.Show("You must select a current pay period on the General information tab. (E20)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E22"
                        result = CMessageBox.Show("Enter the amount(s) required to do the calculation. (E22)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E23"
                        result = CMessageBox.Show("The Commissions field on the General information tab is a required field. You must enter an amount greater than zero. (E23)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E25"
                        result = CMessageBox.Show("Total income not subject to the deduction for employment income for the period must not exceed the gross income. (E25)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E26"
                        result = CMessageBox.Show("Total income not subject to the QPP for the period must not exceed gross income. (E26)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E27"
                        result = CMessageBox.Show("Total income not subject to QPIP premiums for the period must not exceed the gross income. (E27)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E28"
                        ' The annual maximum is formatted as currency using LanguageCulture rather
                        ' than the thread culture, so the amount matches the message language:
                        ' en-CA places the dollar sign before the number, fr-CA after it with a
                        ' space. Trim then strips any leading or trailing spaces from the
                        ' formatted text.
                        result = CMessageBox.Show("The deduction for employment income for the pay period has been adjusted because the total amount of the deduction for the period and the cumulative amount must not exceed the maximum annual deduction of " & Trim(Taux.DeducEmploiMax.ToString("C", LanguageCulture)) & ". (E28)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E29"
                        ' E28 and E29 both quote Taux.DeducEmploiMax, so changing that value
                        ' updates both texts at once.
                        result = CMessageBox.Show("The maximum value for Cumulative deduction for employment income is " & Trim(Taux.DeducEmploiMax.ToString("C", LanguageCulture)) & ". (E29)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E30"
                        result = CMessageBox.Show("You must indicate the number of pay periods in the year on the General information tab. (E30)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E31"
                        ' E31 and E32 quote different ceilings from Taux, the QPP maximum here and
                        ' the QPIP maximum next, each formatted the same way as E28.
                        result = CMessageBox.Show("The maximum value for QPP contributions withheld since the beginning of the year is " & Trim(Taux.cotisMaxRRQ.ToString("C", LanguageCulture)) & ". (E31)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E32"
                        result = CMessageBox.Show("The maximum value for QPIP premiums withheld since the beginning of the year is " & Trim(Taux.cotisMaxRQAP.ToString("C", LanguageCulture)) & ". (E32)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E42"
                        ' The limit quoted is Taux.montMaxE42, read at display time, so the text
                        ' follows whatever value Taux currently holds.
                        result = CMessageBox.Show("The maximum amount that you may subtract from the gross remuneration is " & Trim(Taux.montMaxE42.ToString("C", LanguageCulture)) & " per year for all of the shares purchased in the Fonds de solidarité des travailleurs du Québec (FTQ) and Fondaction. (E42)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E62"
                        result = CMessageBox.Show("You must enter an amount in the field Bonuses or retroactive pay paid during the pay period, on the Bonuses and retroactive pay tab, because other related amounts have been entered in other fields. (E62)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E64"
                        result = CMessageBox.Show("You must enter an amount in the field Gross income (salary or wages and taxable benefits), on the Bonuses and retroactive pay tab, because an amount has been entered in the field Bonuses or retroactive pay paid during the pay period. (E64)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E71"
                        result = CMessageBox.Show("If the total payroll is equal to or greater than $5 million, you may not take advantage of the reduced rate of the contribution to the health services fund for small and medium-sized businesses (SMBs) in the primary and manufacturing sectors. (E71)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E73"
                        result = CMessageBox.Show("Enter your total payroll. (E73)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E74"
                        ' Although listed with the errors, E74 is a yes/no question, so the caller
                        ' receives Yes or No and must branch on it like a Q message.
                        result = CMessageBox.Show("Does your taxation year end on December 31? (E74)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E75"
                        result = CMessageBox.Show("You must calculate the exemption yourself. (E75)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E76"
                        result = CMessageBox.Show("Worksheet not found. (E76)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E77"
                        result = CMessageBox.Show("The income not subject to the deduction for employment income entered in the ""Cumulative"" column must be less than or equal to the gross cumulative income. (E77)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E99"
                        result = CMessageBox.Show("A technical error has occurred. (E99)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                        '-------------------------- informations ----------------------
                    Case "I06"
                        ' Unlike Q06, which asks whether to replace, I06 only informs: OK is the
                        ' sole button and the existing worksheet is kept.
                        result = CMessageBox.Show("A worksheet already exists for " & opt1 & ". It will not be modified. (I06)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Case "I07"
                        ' For I07, opt1 must hold a number: Decimal.Parse reads it with the
                        ' thread's current culture and raises a FormatException for non-numeric
                        ' text, including the default placeholder. A count of 0 selects the "none"
                        ' text, anything above 1 (for example 3) the plural text, and every
                        ' remaining value (1, but also 0.5 or a negative number) the singular
                        ' text.
                        If Decimal.Parse(opt1) = 0 Then
                            result = CMessageBox.Show("No worksheet has been imported. (I07)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ElseIf Decimal.Parse(opt1) > 1 Then
                            result = CMessageBox.Show("Several worksheets have been imported. (I07)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Else
                            result = CMessageBox.Show("A worksheet has been imported. (I07)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    Case "I08"
                        ' The English I08 text does not insert opt1, whereas the French I08 text
                        ' does, so the name passed by the caller only appears in French.
                        result = CMessageBox.Show("A worksheet could not be imported. Check the data once the process is complete. (I08)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Case "I09"
                        result = CMessageBox.Show("An error occurred importing the worksheet. Check the data. (I09)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Case "I10"
                        ' A fixed informational text with no opt1 or Taux amount inserted apart
                        ' from the title.
                        result = CMessageBox.Show("For 2014, a technological upgrade for WinRAS has disabled the function for importing employee worksheets from previous years. As a result, you will have to enter the basic information for each employee (for example, name, social insurance number and pay periods) manually. Note, however, that this issue will be resolved for 2015, when you will once again be able to import information from previous years. (I10)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End Select
            ElseIf LanguageCulture.Equals(FrancaisCulture) Then
                Select Case noMessage
                    '------------------------ Questions ---------------------------
                    Case "Q01"
                        result = CMessageBox.Show("Voulez-vous enregistrer les modifications apportées à la fenêtre Cotisation au Fonds des services de santé (FSS) ? (Q01)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) 'btnYes = n°1, btnNo = n°2
                    Case "Q03"
                        result = CMessageBox.Show("Voulez-vous enregistrer les modifications apportées à la fiche de " & opt1 & " ? (Q03)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) 'btnYes = n°1, btnNo = n°2
                    Case "Q04"
                        result = CMessageBox.Show("Voulez-vous enregistrer la nouvelle fiche avec ces données ? (Q04)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) 'btnYes = n°1, btnNo = n°2
                    Case "Q05"
                        result = CMessageBox.Show("Voulez-vous supprimer la fiche de " & opt1 & " ? (Q05)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) 'btnYes = n°1, btnNo = n°2
                    Case "Q06"
                        result = CMessageBox.Show("Il existe déjà une fiche au nom de " & opt1 & ". Voulez-vous la remplacer par cette nouvelle fiche ? (Q06)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) 'btnYes = n°1, btnNo = n°2
                    Case "Q07"
                        result = CMessageBox.Show("Voulez-vous vraiment quitter WinRAS ? (Q07)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) 'btnYes = n°1, btnNo = n°2
                        '------------------------ Erreurs -----------------------------
                    Case "E02"
                        result = CMessageBox.Show("Vous devez indiquer le nom de l'employé. (E02)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E03"
                        result = CMessageBox.Show("Le numéro d'assurance sociale n'est pas valide. (E03)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E05"
                        result = CMessageBox.Show("Remplissez le ou les champs qui vous concernent. (E05)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E07"
                        result = CMessageBox.Show("La liste ne renferme aucun nom d'employé. (E07)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E20"
                        ' The title argument continues on the next line; the call is otherwise
                        ' identical to the one-line form used elsewhere.
                        result = CMessageBox.Show("Vous devez sélectionner une période de paie courante sous l'onglet Renseignements généraux. (E20)",
                                                  ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E22"
                        result = CMessageBox.Show("Inscrivez le ou les montants nécessaires au calcul. (E22)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E23"
                        result = CMessageBox.Show("Le champ Commissions, sous l'onglet Renseignements généraux, est obligatoire. Vous devez y inscrire un montant supérieur à zéro. (E23)",
                                                  ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

                    Case "E25"
                        result = CMessageBox.Show("Le total des revenus non assujettis à la déduction pour emploi pour la période doit être inférieur ou égal au revenu brut. (E25)",
                                                  ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E26"
                        result = CMessageBox.Show("Le total des revenus non assujettis au RRQ pour la période doit être inférieur ou égal au revenu brut. (E26)",
                                                  ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E27"
                        result = CMessageBox.Show("Le total des revenus non assujettis au RQAP pour la période doit être inférieur ou égal au revenu brut. (E27)",
                                                  ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E28"
                        ' Currency here is formatted with the fr-CA culture because
                        ' LanguageCulture equals FrancaisCulture in this branch.
                        result = CMessageBox.Show("La déduction pour emploi pour la période de paie a été ajustée, car le total du montant pour la période de paie et du montant cumulatif ne doit pas excéder la déduction annuelle maximale permise de " & Trim(Taux.DeducEmploiMax.ToString("C", LanguageCulture)) & ". (E28)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E29"
                        result = CMessageBox.Show("La valeur maximale du champ Montant cumulatif de déduction pour emploi est de " & Trim(Taux.DeducEmploiMax.ToString("C", LanguageCulture)) & ". (E29)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E30"
                        result = CMessageBox.Show("Vous devez indiquer le nombre de périodes de paie dans l'année sous l'onglet Renseignements généraux. (E30)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E31"
                        result = CMessageBox.Show("La valeur maximale du champ Cotisation au RRQ retenues depuis le début de l’année est de " & Trim(Taux.cotisMaxRRQ.ToString("C", LanguageCulture)) & ". (E31)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E32"
                        result = CMessageBox.Show("La valeur maximale du champ Cotisation au RQAP retenues depuis le début de l’année est de " & Trim(Taux.cotisMaxRQAP.ToString("C", LanguageCulture)) & ". (E32)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E42"
                        result = CMessageBox.Show("Le montant maximal que vous pouvez soustraire de la rémunération brute est de " & Trim(Taux.montMaxE42.ToString("C", LanguageCulture)) & " par année pour la totalité des actions acquises du Fonds de solidarité des travailleurs du Québec (FTQ) et de Fondaction. (E42)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E62"
                        result = CMessageBox.Show("Vous devez inscrire un montant dans le champ Gratifications ou paiements rétroactifs de salaire pour la période de paie, sous l'onglet Gratifications et paiements rétroactifs, car d'autres montants s'y rapportant sont inscrits dans d'autres champs. (E62)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E64"
                        ' The text is split in two literals joined with & and a line continuation;
                        ' the displayed message is one continuous sentence, so the space at the
                        ' start of the second literal is needed.
                        result = CMessageBox.Show("Vous devez inscrire un montant dans le champ Revenu brut (incluant le salaire et les avantages imposables), sous l'onglet Gratifications et paiements rétroactifs, car un montant s'y rapportant est inscrit dans le" & _
                                                  " champ Gratifications ou paiements rétroactifs de salaire pour la période de paie. (E64)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E71"
                        result = CMessageBox.Show("Lorsque la masse salariale totale est égale ou supérieure à 5 millions de dollars , vous ne pouvez pas bénéficier de la réduction du taux de cotisation au FSS pour les PME des secteurs primaire et manufacturier. (E71)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E73"
                        result = CMessageBox.Show("Inscrivez votre masse salariale totale. (E73)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E74"
                        ' As in English, E74 asks a yes/no question and returns Yes or No.
                        result = CMessageBox.Show("Votre année d'imposition se termine-t-elle le 31 décembre ? (E74)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E75"
                        result = CMessageBox.Show("Vous devez calculer vous-même votre exemption. (E75)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E76"
                        result = CMessageBox.Show("La fiche n'a pas pu être trouvée. (E76)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E77"
                        result = CMessageBox.Show("Les revenus cumulatifs non assujettis à la déduction pour emploi doivent être inférieurs ou égaux au revenu brut cumulatif. (E77)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Case "E99"
                        result = CMessageBox.Show("Une erreur technique est survenue. (E99)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                        '-------------------------- informations ----------------------
                    Case "I06"
                        result = CMessageBox.Show("La fiche de " & opt1 & " existe déjà, elle ne sera pas modifiée. (I06)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Case "I07"
                        ' Same three-way count test as the English I07: 0 gives the "none" text,
                        ' above 1 the plural text, and any other value the singular text.
                        If Decimal.Parse(opt1) = 0 Then
                            result = CMessageBox.Show("Aucune fiche n'a été importée. (I07)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ElseIf Decimal.Parse(opt1) > 1 Then
                            result = CMessageBox.Show("Des fiches ont été importées. (I07)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Else
                            result = CMessageBox.Show("Une fiche a été importée. (I07)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    Case "I08"
                        ' This French text inserts opt1, so the caller's name argument is shown
                        ' here.
                        result = CMessageBox.Show("La fiche de " & opt1 & " n'a pas pu être importée. Vérifiez les données. (I08)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Case "I09"
                        result = CMessageBox.Show("Une erreur s'est produite durant l'importation. Vérifiez les données. (I09)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Case "I10"
                        ' The long text is built from two literals joined with & and a line
                        ' continuation; the second literal starts with the word that completes the
                        ' first.
                        result = CMessageBox.Show("Pour l'année 2014, la fonction d'importation des fiches de calcul des employés des années précédentes a été désactivée dans l'application WinRAS en raison d'un changement technologique. Par conséquent, vous devrez saisir les données de base (nom, numéro d'assurance sociale, période de paie) de chacun de vos employés. Cependant, vous pourrez récupérer " & _
                                                    "ces données pour l'année 2015, car la fonction d'importation des fiches de calcul des employés sera réactivée. (I10)", ("WinRAS " & Taux.anneeImposition & "." & Taux.version.ToString("D2")), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                End Select
            End If
            ' Returns the button reported by CMessageBox.Show, or None when no Case in the active
            ' table matched the code.
            Return result

        End If
    End Function

End Class
