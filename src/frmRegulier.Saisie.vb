Partial Public Class frmRegulier
    Inherits System.Windows.Forms.Form

#Region "déclaration"
    ''' <summary>
    ''' The base name must match the embedded resource for this form. The title comes from its
    ''' "Me.Text" entry.
    ''' </summary>
    Private RM As System.Resources.ResourceManager = New System.Resources.ResourceManager("WinRAS.frmRegulier", GetType(frmRegulier).Assembly)
    ''' <summary>
    ''' True when nothing is waiting to be saved.
    ''' </summary>
    Private _DocEnregistrer As Boolean = False
    Private _DocExistant As Boolean = False
    Private ModifRafraichir As Boolean = False
    ''' <summary>
    ''' True while rafraichirFormulaire copies the record into the controls. The change handlers
    ''' then leave the record and tabModif alone.
    ''' </summary>
    Private rafraichir As Boolean = False
    Private ancienOnglet As Integer = -1
    Private boResultAff As Boolean = False
    Private refreshList As Boolean = False
    Private boNePasValider As Boolean = False
    Private boModeClosing As Boolean = False
    Private WithEvents employe As regulier
    Friend forcerSuppression As Boolean = False

    'Initialisation de CultureInfo pour êter utilisé aux endroits où
    Private entierFormat As Globalization.CultureInfo = New Globalization.CultureInfo("fr-CA")
    Private montantFormat As Globalization.CultureInfo = New Globalization.CultureInfo("fr-CA")

#End Region

#Region "New"
    ''' <summary>
    ''' Constructeur d'un nouveau formulaire
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' tabModif and employe are created before InitializeComponent because the Handles handlers
        ' can fire while it sets up the controls, and those handlers read both.
        tabModif = New Hashtable
        Me.employe = New regulier
        DocExistant = False
        DocEnregistrer = True


        ' Cet appel est requis par le concepteur.
        ' Initialise les composants après l'appel de InitializeComponent().


        InitializeComponent()
        ' Setting the separator explicitly keeps parsing and display on "," even when the user's
        ' regional settings override fr-CA.
        montantFormat.NumberFormat.NumberDecimalSeparator = ","
        ' With no decimals, "N" shows whole amounts, for example 12345 as "12 345".
        entierFormat.NumberFormat.NumberDecimalDigits = 0
        ' Index 0 runs NbPeriodePaie_Changement, which leaves the current-period combo empty and
        ' disabled until a pay period is chosen.
        cob_PeriodePaie_P.SelectedIndex = 0
        txt_Nom.Select()

        loadChampNonRef()
    End Sub

    ''' <summary>
    ''' Constructeur d'un formulaire avec un document employé existant.
    ''' </summary>
    ''' <param name="regEmployer">L'employé à afficher sur le formulaire.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal regEmployer As regulier)
        'utilisation de cassert pour avoir l'objet d'origine
        Me.employe = regEmployer

        tabModif = New Hashtable
        DocExistant = True
        ' Cet appel est requis par le concepteur.
        'InitializeComponent() n'est appelé qu'une fois appelée.
        InitializeComponent()
        montantFormat.NumberFormat.NumberDecimalSeparator = ","
        entierFormat.NumberFormat.NumberDecimalDigits = 0
        ' The name is the key outilXML uses to find, modify and delete the record, so it cannot be
        ' edited once the record exists.
        txt_Nom.Enabled = False

        ' This needs the controls, so it runs after InitializeComponent.
        Me.rafraichirFormulaire()
        txt_Nom.Select()

        loadChampNonRef()
    End Sub
#End Region

#Region "Gestion des Fenetres"
    ''' <summary>
    ''' Activer le formulaire
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmRegulier_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Raised with True on every activation, and with False only when the form closes.
        RaiseEvent ChangementDeFocus(True)
    End Sub

    ''' <summary>
    ''' Event vide justifier par les 2 event  qui bloque le menu ent-tete 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmRegulier_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus

    End Sub

    ''' <summary>
    ''' Chargement du formulaire
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmRegulier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt_Nom.Select()
        tc_principal.SelectedIndex = 0
        frmMain.hlpPrvHelpChmFile.SetHelpKeyword(Me, "EmployeASalaire.htm")  'fichier donner au concepteurde Help .
        frmMain.hlpPrvHelpChmFile.SetHelpNavigator(Me, HelpNavigator.Topic)

    End Sub

    ''' <summary>
    ''' Permet modifier les caracteristique graphique du tableux TABPages 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tc_principal_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles tc_principal.DrawItem
        Dim tpg As System.Windows.Forms.TabPage = tc_principal.TabPages(e.Index)
        Dim rcl As Rectangle = tc_principal.GetTabRect(e.Index)
        Dim bshBackColor As SolidBrush = New SolidBrush(Color.LightGray)
        Dim bshTextColor As SolidBrush = New SolidBrush(Color.Black)
        Dim sfSettings As StringFormat = New StringFormat()
        sfSettings.Alignment = StringAlignment.Center
        sfSettings.LineAlignment = StringAlignment.Center

        ' The selected tab is drawn white and 2 pixels larger on each side. The others are drawn
        ' light gray.
        If (e.State And DrawItemState.Selected) Then
            bshBackColor.Color = Color.White
            bshTextColor.Color = Color.Black
            rcl.Inflate(2, 2)
        End If

        e.Graphics.FillRectangle(bshBackColor, rcl)
        e.Graphics.DrawString(tpg.Text, e.Font, bshTextColor, rcl, sfSettings)
        e.Graphics.ResetTransform()

        bshBackColor.Dispose()
        bshTextColor.Dispose()
        sfSettings.Dispose()
    End Sub

    ''' <summary>
    ''' changement d'image au survol du bouton fermer
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_fermer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseHover
        ' Only the exact culture name "fr-CA" gets the French images. Every other UI culture gets
        ' the other images.
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer_over
        Else
            btn_fermer.Image = My.Resources.close_over
        End If
    End Sub

    ''' <summary>
    ''' changement d'image à la sortie des bouton fermer
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_fermer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseLeave
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer
        Else
            btn_fermer.Image = My.Resources.close
        End If
    End Sub

    ''' <summary>
    ''' changement d'image au survol du boutons resultats
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_result_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_result.MouseHover
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_result.Image = My.Resources.resultats_over
        Else
            btn_result.Image = My.Resources.resultats_over_a
        End If

    End Sub

    ''' <summary>
    ''' changement d'image à la sortie du boutons resultats
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_result_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_result.MouseLeave
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_result.Image = My.Resources.resultats
        Else
            btn_result.Image = My.Resources.resultats_a
        End If
    End Sub


    ''' <summary>
    ''' Fermer le formulaire.
    ''' </summary>
    ''' <param name="sender">L'objet appellant cette sub</param>
    ''' <param name="e">Le click sur le bouton fermer.</param>
    ''' <remarks></remarks>
    Private Sub btn_fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fermer.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fermer le formulaire en validant les informations.
    ''' </summary>
    ''' <param name="sender">L'objet appellant cette sub</param>
    ''' <param name="e">La fermeture.</param>
    ''' <remarks></remarks>
    Private Sub fermer_FrmRegulier(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        boModeClosing = True
        ' The prompt appears only when there are unsaved changes and the record is not being
        ' deleted. Answering No closes without saving. A failed validation cancels the close.
        If (Not Me.DocEnregistrer And Me.DocExistant And Not forcerSuppression) Then
            If GestionMessage.AfficherMessage(Me, "Q03", Me.txt_Nom.Text, "**Opt2**") = DialogResult.Yes Then
                If validerFormulaire(True) Then
                    enregistrerFormulaire()
                Else
                    e.Cancel = True
                End If
            End If
        ElseIf Not Me.DocEnregistrer And Not Me.DocExistant And Not forcerSuppression Then
            If GestionMessage.AfficherMessage(Me, "Q04", "**Opt1**", "**Opt2**") = DialogResult.Yes Then
                If validerFormulaire(True) Then
                    enregistrerFormulaire()
                Else
                    e.Cancel = True
                End If
            End If
        End If

        ' This runs whether or not the close was cancelled above. A deleted record is never added
        ' to the last-closed list.
        If Me.DocExistant And Not forcerSuppression Then
            outilXML.ajouterDernierEmploFermer(Me.employe)
        End If

        ' The focus-change event with False is raised only when the form really closes.
        If e.Cancel = False Then
            RaiseEvent ChangementDeFocus(False)
        End If


    End Sub
    ''' <summary>
    ''' Affiche le document Info regime gratification.
    ''' </summary>
    ''' <param name="sender">L'objet appellant cette sub</param>
    ''' <param name="e">Le click sur le lien.</param>
    ''' <remarks></remarks>
    Private Sub afficherDeduc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_gratifDeduc1.Click, lbl_gratifDeduc2.Click
        Dim frmInfoGrat As New frmInfoGrat()
        frmInfoGrat.ShowDialog(Me)
        frmInfoGrat.Dispose()
    End Sub
#End Region

#Region "Formulaire"
    ''' <summary>
    ''' Rafraichie les données du formulaire.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub rafraichirFormulaire()
        rafraichir = True
        'Dans un soucis de performance et de par le fait que les propriétés de
        'la classe employe sont d'un type connu, autant utiliser les méthodes
        'une en une
        ''Faut éviter de passer par passer par refexif qui au runtime annule un 
        'avantage de la compilation
        txt_Nom.Text = Me.employe.Nom
        ' A NAS of 0 means none and is shown as an empty box.
        txt_NAS.Text = If(Me.employe.NAS = 0, "", CStr(Me.employe.NAS))
        txt_RevenusRetraite_G1r.Text = Me.employe.RevenusRetraite_G1r.ToString("N", montantFormat)

        ' The pay-period combo is set before the current-period combo because its change handler
        ' rebuilds the current-period list. In the other order the saved index could land on an
        ' empty or stale list.
        cob_PeriodePaie_P.SelectedIndex = Me.employe.PeriodePaie_P
        cob_PeriodeCourante_PC.SelectedIndex = Me.employe.PeriodeCourante_PC

        txt_AvantagesImposables_G2.Text = Me.employe.AvantagesImposables_G2.ToString("N", montantFormat)
        txt_CotisationConventionRetraite_F3.Text = Me.employe.CotisationConventionRetraite_F3.ToString("N", montantFormat)
        txt_CotisationRPA_F1.Text = Me.employe.CotisationRPA_F1.ToString("N", montantFormat)
        txt_CotisationRQAP_A6.Text = Me.employe.CotisationRQAP_A6.ToString("N", montantFormat)
        txt_CotisationRRQ_A5.Text = Me.employe.CotisationRRQ_A5.ToString("N", montantFormat)
        txt_CreditAnnuelMRQ_K1.Text = Me.employe.CreditAnnuelMRQ_K1.ToString("N", montantFormat)
        txt_CreditAuthoriseApresDebutAnnee_K2.Text = Me.employe.CreditAuthoriseApresDebutAnnee_K2.ToString("N", montantFormat)
        txt_DeducAchatTitres_F8.Text = Me.employe.DeducAchatTitres_F8.ToString("N", montantFormat)
        txt_DeductionAnnuelleMRQ_J1.Text = Me.employe.DeductionAnnuelleMRQ_J1.ToString("N", montantFormat)
        txt_DeductionAuthoriseeApresDebutAnnee_J2.Text = Me.employe.DeductionAuthoriseeApresDebutAnnee_J2.ToString("N", montantFormat)
        txt_DeductionEmploi_H.Text = Me.employe.DeductionEmploi_H.ToString("N", montantFormat)
        txt_DeductionEmploiRetenu_H1.Text = Me.employe.DeductionEmploiRetenu_H1.ToString("N", montantFormat)
        txt_DeductionLigne11_L.Text = Me.employe.DeductionLigne11_L.ToString("N", montantFormat)
        txt_DeductionLigne16_J.Text = Me.employe.DeductionLigne16_J.ToString("N", montantFormat)
        txt_DeductionLigne19_J3.Text = Me.employe.DeductionLigne19_J3.ToString("N", montantFormat)
        txt_DeductRegEloigne_F7.Text = Me.employe.DeductRegEloigne_F7.ToString("N", montantFormat)
        txt_DeductRIC_F6.Text = Me.employe.DeductRIC_F6.ToString("N", montantFormat)
        txt_Etranger_F5.Text = Me.employe.Etranger_F5.ToString("N", montantFormat)
        txt_MontantFondaction_Q1.Text = Me.employe.MontantFondaction_Q1.ToString("N", montantFormat)
        txt_MontantFTQ_Q.Text = Me.employe.MontantFTQ_Q.ToString("N", montantFormat)
        txt_MontantLigne7_E.Text = Me.employe.MontantLigne7_E.ToString("N", entierFormat)
        txt_MontantLigne9_E2.Text = Me.employe.MontantLigne9_E2.ToString("N", entierFormat)
        ' Str puts a leading space before a non-negative number, for example Str(26) gives " 26".
        ' The change handler trims the text before parsing.
        txt_NombrePeriode_PRJ.Text = Str(Me.employe.NombrePeriode_PRJ)
        txt_NombrePeriodeAvantFinAnnee_PRJ1K1.Text = Str(Me.employe.NombrePeriodeAvantFinAnnee_PRJ1K1)
        txt_PartRenumerationCFI_F4.Text = Me.employe.PartRenumerationCFI_F4.ToString("N", montantFormat)
        txt_RevenuBrut_GG1.Text = Me.employe.RevenuBrut_GG1.ToString("N", montantFormat)
        txt_RevenuNonAssujettisEmploi_EXH.Text = Me.employe.RevenuNonAssujettisEmploi_EXH.ToString("N", montantFormat)
        txt_SalaireNonadmissibleRQAP_EXS4.Text = Me.employe.SalaireNonadmissibleRQAP_EXS4.ToString("N", montantFormat)
        txt_SalaireDebutAnnee_GB1.Text = Me.employe.SalaireDebutAnnee_GB1.ToString("N", montantFormat)
        txt_SalaireNonadmissibleRRQ_EXS3.Text = Me.employe.SalaireNonadmissibleRRQ_EXS3.ToString("N", montantFormat)
        txt_SalaireParPaie_GB2.Text = Me.employe.SalaireParPaie_GB2.ToString("N", montantFormat)
        txt_SalaireRegulier_G1.Text = Me.employe.SalaireRegulier_G1.ToString("N", montantFormat)
        txt_SommesPeriode_GF1r.Text = Me.employe.SommesPeriode_GF1r.ToString("N", montantFormat)
        txt_SommesRetenues_F1r.Text = Me.employe.SommesRetenues_F1r.ToString("N", montantFormat)
        txt_SommesRetenus_GF1.Text = Me.employe.SommesRetenus_GF1.ToString("N", montantFormat)
        txt_VersementEpargneRetraite_F2.Text = Me.employe.VersementEpargneRetraite_F2.ToString("N", montantFormat)
        txt_VolonEpargRetraite_F9.Text = Me.employe.VolonEpargRetraite_F9.ToString("N", montantFormat)

        cbx_Indicateur_Gestion.Checked = Me.employe.Indicateur_Gestion
        ' The title is the resource text, with " - " and the name added only for a saved record
        ' that has a name.
        Me.Text = RM.GetString("Me.Text") + If(Me.txt_Nom.Text <> "" And DocExistant = True, " - " + Me.txt_Nom.Text, "")
        resetEnregistrement()
        rafraichir = False

    End Sub

    ''' <summary>
    ''' Supprime le document employé.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub supprimerFormulaire()
        If GestionMessage.AfficherMessage(Me, "Q05", Me.txt_Nom.Text, "**Opt2**") = DialogResult.Yes Then
            ' forcerSuppression is set before Close so FormClosing skips the save prompt and does
            ' not add the deleted record to the last-closed list. A record never saved is only
            ' closed.
            If DocExistant Then
                outilXML.SupprimerEmploye(Me.employe.Nom)
                Me.forcerSuppression = True
                Me.Close()
            Else
                Me.forcerSuppression = True
                Me.Close()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Écrire dans le fichier XML les données de la HashTable
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub enregistrerFichier()
        Dim tabModifEnumerator As IDictionaryEnumerator = tabModif.GetEnumerator()

        ' Only fields changed since the last save are written. A failed write shows E99 and the
        ' loop carries on with the remaining fields. The Hashtable gives no fixed order.
        While tabModifEnumerator.MoveNext()
            If Not outilXML.ModifierValeur(Me.employe.Nom, CStr(tabModifEnumerator.Key), CStr(tabModifEnumerator.Value)) Then
                GestionMessage.AfficherMessage(Me, "E99", "**Opt1**", "**Opt2**")
            End If
        End While
    End Sub

    ''' <summary>
    ''' Réinitialize l'état du formulaire à sauvegarder.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub resetEnregistrement()
        tabModif.Clear()
        DocEnregistrer = True
    End Sub

    ''' <summary>
    ''' Enregistrer le formulaire
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub enregistrerFormulaire()
        If Me.DocExistant Then
            enregistrerFichier()
            ' The pending changes are cleared and the document is marked saved.
            resetEnregistrement()
        Else
            If txt_Nom.Text <> "" Then
                Me.employe.Nom = txt_Nom.Text

                ' A record with this name already exists. On Yes it is deleted and DoubleForm is
                ' raised with the name before the new record is added. On No nothing is saved and
                ' the name is selected so the user can change it.
                If outilXML.verifEmployeExiste(employe.Nom) Then
                    If GestionMessage.AfficherMessage(Me, "Q06", employe.Nom, "**Opt2**") = DialogResult.Yes Then

                        outilXML.SupprimerEmploye(txt_Nom.Text)
                        RaiseEvent DoubleForm(employe.Nom)
                        If Not employe.ajouterRegulier Then
                            GestionMessage.AfficherMessage(Me, "E99", "**Opt1**", "**Opt2**")
                            ' Not added: the sheet stays new and unsaved, so a later save adds it.
                            RaiseEvent ChangementDeFocus(True)
                            Exit Sub
                        End If

                        outilXML.ajouterDernierEmploFermer(Me.employe)
                        DocExistant = True
                        DocEnregistrer = True
                        resetEnregistrement()
                        ' Once saved, the name is the record key and is locked, as for a record
                        ' opened from the list.
                        txt_Nom.Enabled = False
                        Me.Text = RM.GetString("Me.Text") + If(Me.txt_Nom.Text <> "" And DocExistant = True, " - " + Me.txt_Nom.Text, "")
                    Else
                        txt_Nom.SelectAll()
                    End If
                Else

                    If Not employe.ajouterRegulier Then
                        GestionMessage.AfficherMessage(Me, "E99", "**Opt1**", "**Opt2**")
                        RaiseEvent ChangementDeFocus(True)
                        Exit Sub
                    End If

                    outilXML.ajouterDernierEmploFermer(Me.employe)
                    DocExistant = True
                    DocEnregistrer = True
                    resetEnregistrement()
                    txt_Nom.Enabled = False

                    Me.Text = RM.GetString("Me.Text") + If(Me.txt_Nom.Text <> "" And DocExistant = True, " - " + Me.txt_Nom.Text, "")
                End If

            Else
                GestionMessage.AfficherMessage(Me, "E02", "**Opt1**", "**Opt2**")
                txt_Nom.Select()
            End If
        End If
        'Lancer une demande de rafraichichement au document Principal
        RaiseEvent ChangementDeFocus(True)
    End Sub


#End Region

#Region "Validation Champs"

    ''' <summary>
    ''' Changement textbox nombre type SalaireNonadmissibleRRQ_EXS3.
    ''' </summary>
    '''<param name="sender">L'objet appellant cette sub</param>
    ''' <param name="e">La perte de focus</param>
    ''' <remarks></remarks>
    Private Sub textBox_Changement_Nombre(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txt_CotisationConventionRetraite_F3.TextChanged, txt_CotisationRPA_F1.TextChanged, txt_CotisationRQAP_A6.TextChanged, txt_CotisationRRQ_A5.TextChanged, txt_CreditAnnuelMRQ_K1.TextChanged, txt_CreditAuthoriseApresDebutAnnee_K2.TextChanged, txt_DeducAchatTitres_F8.TextChanged, txt_DeductionAnnuelleMRQ_J1.TextChanged, txt_DeductionAuthoriseeApresDebutAnnee_J2.TextChanged, txt_DeductionEmploi_H.TextChanged, txt_DeductionEmploiRetenu_H1.TextChanged, txt_DeductionLigne11_L.TextChanged, txt_DeductionLigne16_J.TextChanged, txt_DeductionLigne19_J3.TextChanged, txt_DeductRegEloigne_F7.TextChanged, txt_DeductRIC_F6.TextChanged, txt_Etranger_F5.TextChanged, txt_MontantFondaction_Q1.TextChanged, txt_MontantFTQ_Q.TextChanged, txt_PartRenumerationCFI_F4.TextChanged, txt_RevenuBrut_GG1.TextChanged, txt_RevenuNonAssujettisEmploi_EXH.TextChanged, txt_SalaireNonadmissibleRQAP_EXS4.TextChanged, txt_SalaireDebutAnnee_GB1.TextChanged, txt_SalaireNonadmissibleRRQ_EXS3.TextChanged, txt_SalaireParPaie_GB2.TextChanged, txt_SalaireRegulier_G1.TextChanged, txt_SommesPeriode_GF1r.TextChanged, txt_SommesRetenues_F1r.TextChanged, txt_SommesRetenus_GF1.TextChanged, txt_VersementEpargneRetraite_F2.TextChanged, txt_VolonEpargRetraite_F9.TextChanged, txt_RevenusRetraite_G1r.TextChanged, txt_AvantagesImposables_G2.TextChanged, txt_MontantLigne7_E.TextChanged, txt_NombrePeriode_PRJ.TextChanged, txt_NombrePeriodeAvantFinAnnee_PRJ1K1.TextChanged, txt_MontantLigne9_E2.TextChanged

        ' The property is found by dropping the four-character "txt_" prefix from the control
        ' name, so txt_SalaireRegulier_G1 reads and writes SalaireRegulier_G1. Renaming a control
        ' without its property, or the reverse, breaks this at run time. The combo box and check
        ' box handlers below rely on the same rule with "cob_" and "cbx_".
        Dim vPropertyValue As Decimal = Decimal.Parse(employe.GetType().GetProperty(CType(sender, TextBox).Name.Substring(4,
                CType(sender, TextBox).Name.Length - 4)).GetValue(employe, Nothing).ToString())
        Dim vTextValue As Decimal
        ' Parse would fail on a blank box or a lone ",", so both count as zero.
        If CType(sender, TextBox).Text.Trim() = "" Or CType(sender, TextBox).Text.Trim() = "," Then
            vTextValue = 0
        Else
            vTextValue = Decimal.Parse(CType(sender, TextBox).Text.Trim(), montantFormat)
        End If


        ' rafraichir is set while rafraichirFormulaire loads the controls, so values copied from
        ' the record are neither recorded as edits nor mark the document unsaved.
        If vPropertyValue <> vTextValue And Not rafraichir Then
            employe.GetType().GetProperty(CType(sender, TextBox).Name.Substring(4,
                CType(sender, TextBox).Name.Length - 4)).SetValue(employe, vTextValue, Nothing)
            ' tabModif is keyed by property name, so repeated edits to one field keep only the
            ' last value, and enregistrerFichier writes one entry per changed field.
            tabModif(CType(sender, TextBox).Name.Substring(4, CType(sender, TextBox).Name.Length - 4)) = vTextValue
            DocEnregistrer = False
        End If

        ' A zero amount empties the box unless the text holds a separator and is not a formatted
        ' zero. So "0," survives while the user goes on to type "0,5", but "0" or "0,00" is
        ' blanked. txt_DeductionEmploi_H keeps its zero.
        If vTextValue = 0 And Not ((CType(sender, TextBox).Text.Contains(".") And CType(sender, TextBox).Text <> "0.00") Or (CType(sender, TextBox).Text.Contains(",") And CType(sender, TextBox).Text <> "0,00")) And CType(sender, TextBox).Name <> "txt_DeductionEmploi_H" Then
            CType(sender, TextBox).Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Changement textbox nombre type SalaireNonadmissibleRRQ_EXS3.
    ''' </summary>
    '''<param name="sender">L'objet appellant cette sub</param>
    ''' <param name="e">La perte de focus</param>
    ''' <remarks></remarks>
    Private Sub textBox_format_Nombre(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles txt_CotisationConventionRetraite_F3.Leave, txt_CotisationRPA_F1.Leave, txt_CotisationRQAP_A6.Leave, txt_CotisationRRQ_A5.Leave, txt_CreditAnnuelMRQ_K1.Leave, txt_CreditAuthoriseApresDebutAnnee_K2.Leave, txt_DeducAchatTitres_F8.Leave, txt_DeductionAnnuelleMRQ_J1.Leave, txt_DeductionAuthoriseeApresDebutAnnee_J2.Leave, txt_DeductionEmploi_H.Leave, txt_DeductionEmploiRetenu_H1.Leave, txt_DeductionLigne11_L.Leave, txt_DeductionLigne16_J.Leave, txt_DeductionLigne19_J3.Leave, txt_DeductRegEloigne_F7.Leave, txt_DeductRIC_F6.Leave, txt_Etranger_F5.Leave, txt_MontantFondaction_Q1.Leave, txt_MontantFTQ_Q.Leave, txt_PartRenumerationCFI_F4.Leave, txt_RevenuBrut_GG1.Leave, txt_RevenuNonAssujettisEmploi_EXH.Leave, txt_SalaireNonadmissibleRQAP_EXS4.Leave, txt_SalaireDebutAnnee_GB1.Leave, txt_SalaireNonadmissibleRRQ_EXS3.Leave, txt_SalaireParPaie_GB2.Leave, txt_SalaireRegulier_G1.Leave, txt_SommesPeriode_GF1r.Leave, txt_SommesRetenues_F1r.Leave, txt_SommesRetenus_GF1.Leave, txt_VersementEpargneRetraite_F2.Leave, txt_VolonEpargRetraite_F9.Leave, txt_RevenusRetraite_G1r.Leave, txt_AvantagesImposables_G2.Leave

        ''Si le textBox ne contiens pas de valeur, remet a null
        If CType(sender, TextBox).Text.Trim() = "" Or CType(sender, TextBox).Text.Trim() = "," Or CType(sender, TextBox).Text.Trim() = "." Or CType(sender, TextBox).Text.Trim() = "0" And CType(sender, TextBox).Name <> "txt_DeductionEmploi_H" Then
            ' VB gives And priority over Or, so the txt_DeductionEmploi_H exemption applies only
            ' to the "0" test. An empty box or a lone "," or "." is blanked in every field, that
            ' one included.
            CType(sender, TextBox).Text = ""
        Else
            ' The amount is reformatted with a group separator and two decimals, for example
            ' "1234,5" becomes "1 234,50".
            CType(sender, TextBox).Text = Decimal.Parse(CType(sender, TextBox).Text.Trim(), montantFormat).ToString("N", montantFormat)
        End If
    End Sub

    ''' <summary>
    ''' Changement textbox nombre type SalaireNonadmissibleRRQ_EXS3.
    ''' </summary>
    '''<param name="sender">L'objet appellant cette sub</param>
    ''' <param name="e">La perte de focus</param>
    ''' <remarks></remarks>
    Private Sub textBox_format_entier(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_MontantLigne7_E.Leave, txt_MontantLigne9_E2.Leave

        ' An empty box or "0" is shown empty. Otherwise the value is shown without decimals, for
        ' example "12345" as "12 345".
        If CType(sender, TextBox).Text = "" Or CType(sender, TextBox).Text = "0" Then
            CType(sender, TextBox).Text = ""
        Else
            CType(sender, TextBox).Text = Decimal.Parse(CType(sender, TextBox).Text.Trim(), montantFormat).ToString("N", entierFormat)
        End If

    End Sub

    ''' <summary>
    ''' Changement pour comboBox type PeriodePaie
    ''' </summary>
    ''' <param name="sender">L'objet appellant cette sub</param>
    ''' <param name="e">Le changement de sélection dans la liste</param>
    ''' <remarks></remarks>
    Private Sub NbPeriodePaie_Changement(ByVal sender As Object, ByVal e As System.EventArgs) Handles cob_PeriodePaie_P.SelectedIndexChanged
        Dim PeriodeCourante As Integer
        Dim liste As New List(Of String)

        ' Index 0 means no pay period is chosen. The current-period combo is then emptied and
        ' disabled.
        If (cob_PeriodePaie_P.SelectedIndex <> 0) Then
            Dim nombrePeriode As Integer = Calculs.Calculer_Periode(cob_PeriodePaie_P.SelectedIndex, 0)
            ' The earlier selection is kept so it can be restored after the list is rebuilt, when
            ' it still fits.
            PeriodeCourante = cob_PeriodeCourante_PC.SelectedIndex
            cob_PeriodeCourante_PC.DataBindings.Clear()

            ' The list holds the period numbers as strings, for example "1" to "26" when
            ' Calculer_Periode returns 26.
            For i As Integer = 1 To nombrePeriode
                liste.Add(CStr(i))
            Next

            ' refreshList stays True while the list is replaced, so the passing index changes do
            ' not empty and disable the fields handled in NumPeriodePaie_Changement.
            refreshList = True
            cob_PeriodeCourante_PC.DataSource = liste
            cob_PeriodeCourante_PC.SelectedIndex = -1
            refreshList = False
            cob_PeriodeCourante_PC.Enabled = True

            If PeriodeCourante >= nombrePeriode Then
                cob_PeriodeCourante_PC.SelectedIndex = -1
            Else
                cob_PeriodeCourante_PC.SelectedIndex = PeriodeCourante
            End If
        Else
            cob_PeriodeCourante_PC.DataBindings.Clear()
            cob_PeriodeCourante_PC.Enabled = False
            cob_PeriodeCourante_PC.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' Changement pour comboBox type PeriodeCourante et PeriodePaie
    ''' </summary>
    ''' <param name="sender">L'objet appellant cette sub</param>
    ''' <param name="e">Le changement de sélection dans la liste</param>
    ''' <remarks></remarks>
    Private Sub NumPeriodePaie_Changement(ByVal sender As Object, ByVal e As System.EventArgs) Handles cob_PeriodeCourante_PC.SelectedIndexChanged
        ' SelectedValue is the period number as text, one more than SelectedIndex. CType gives 0
        ' when nothing is selected. Both boxes get the same value.
        txt_NombrePeriodeAvantFinAnnee_PRJ1K1.Text = Str(Calculs.Calculer_Periode(cob_PeriodePaie_P.SelectedIndex, CType(cob_PeriodeCourante_PC.SelectedValue, Integer)))
        txt_NombrePeriode_PRJ.Text = Str(Calculs.Calculer_Periode(cob_PeriodePaie_P.SelectedIndex, CType(cob_PeriodeCourante_PC.SelectedValue, Integer)))

        ' Choosing the first period empties and disables these fields. Any other selection, or a
        ' list rebuild, only re-enables them. Emptying a box also sets its property to zero and
        ' records the change through textBox_Changement_Nombre, unless rafraichir is set.
        If cob_PeriodeCourante_PC.SelectedIndex = 0 And Not refreshList Then

            txt_SalaireDebutAnnee_GB1.Text = ""
            txt_SalaireDebutAnnee_GB1.Enabled = False

            txt_SommesPeriode_GF1r.Text = ""
            txt_SommesPeriode_GF1r.Enabled = False

            txt_RevenuBrut_GG1.Text = ""
            txt_RevenuBrut_GG1.Enabled = False

            txt_SommesRetenus_GF1.Text = ""
            txt_SommesRetenus_GF1.Enabled = False

            txt_DeductionEmploiRetenu_H1.Text = ""
            txt_DeductionEmploiRetenu_H1.Enabled = False

            txt_CotisationRRQ_A5.Text = ""
            txt_CotisationRRQ_A5.Enabled = False

            txt_CotisationRQAP_A6.Text = ""
            txt_CotisationRQAP_A6.Enabled = False
        Else
            txt_SalaireDebutAnnee_GB1.Enabled = True
            txt_SommesPeriode_GF1r.Enabled = True
            txt_RevenuBrut_GG1.Enabled = True
            txt_SommesRetenus_GF1.Enabled = True
            txt_DeductionEmploiRetenu_H1.Enabled = True
            txt_CotisationRRQ_A5.Enabled = True
            txt_CotisationRQAP_A6.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Changement combo
    ''' </summary>
    ''' <param name="sender">L'objet appellant cette sub</param>
    ''' <param name="e">La perte de focus</param>
    ''' <remarks></remarks>
    Private Sub comboBox_Changement(ByVal sender As Object, ByVal e As System.EventArgs) Handles cob_PeriodePaie_P.SelectedIndexChanged, cob_PeriodeCourante_PC.SelectedIndexChanged

        Dim vPropertyValue As Decimal = Decimal.Parse(employe.GetType().GetProperty(CType(sender, ComboBox).Name.Substring(4, _
                CType(sender, ComboBox).Name.Length - 4)).GetValue(employe, Nothing).ToString())
        ' The index itself is stored, so PeriodeCourante_PC holds the zero-based position, and -1
        ' when nothing is selected.
        Dim vTextValue As Decimal = CType(sender, ComboBox).SelectedIndex

        If vPropertyValue <> vTextValue And Not rafraichir Then
            employe.GetType().GetProperty(CType(sender, ComboBox).Name.Substring(4, _
                    CType(sender, ComboBox).Name.Length - 4)).SetValue(employe, CType(sender, ComboBox).SelectedIndex, Nothing)
            tabModif(CType(sender, ComboBox).Name.Substring(4, CType(sender, ComboBox).Name.Length - 4)) = CType(sender, ComboBox).SelectedIndex
            DocEnregistrer = False
        End If

    End Sub

    ''' <summary>
    ''' Champ nom.
    ''' </summary>
    ''' <param name="sender">L'objet appellant cette sub</param>
    ''' <param name="e">Une touche du clavier</param>
    ''' <remarks></remarks>
    Private Sub textBox_Changement_Nom(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Nom.TextChanged

        ' The name goes only to the record object and is not added to tabModif. enregistrerFichier
        ' uses it as the key for its writes.
        If Not rafraichir Then
            Me.employe.Nom = txt_Nom.Text
            DocEnregistrer = False
        End If
    End Sub


    ''' <summary>
    ''' Changement controle checkBox rangé .
    ''' </summary>
    ''' <param name="sender">L'objet appellant cette sub</param>
    ''' <param name="e">check ou déchéck </param>
    ''' <remarks></remarks>
    Private Sub checkBox_Changement(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_Indicateur_Gestion.CheckedChanged
        'Return value de CheckBox valeur et changement les valeurs
        Dim vPropertyValue As Boolean = employe.GetType().GetProperty(CType(sender, CheckBox).Name.Substring(4, _
            CType(sender, CheckBox).Name.Length - 4)).GetValue(employe, Nothing).ToString()

        ' The property value is read back as text and converted to Boolean before the comparison.
        If vPropertyValue <> CType(sender, CheckBox).Checked And Not rafraichir Then
            employe.GetType().GetProperty(CType(sender, CheckBox).Name.Substring(4, _
                    CType(sender, CheckBox).Name.Length - 4)).SetValue(employe, CType(sender, CheckBox).Checked, Nothing)
            tabModif(CType(sender, CheckBox).Name.Substring(4, CType(sender, CheckBox).Name.Length - 4)) = CType(sender, CheckBox).Checked
            DocEnregistrer = False
        End If
    End Sub

    ''' <summary>
    ''' Changement maskedTexBox NAS
    ''' </summary>
    ''' <param name="sender">L'objet appellant cette sub</param>
    ''' <param name="e">Le texte de la maskedTexBox</param>
    ''' <remarks></remarks>
    Private Sub txt_NAS_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_NAS.Leave
        ' This runs on Leave, not on each keystroke. An empty box means no NAS and is stored as 0.
        Dim vPropertyValue As Decimal = employe.NAS
        Dim vTextValue As Decimal

        If CType(sender, MaskedTextBox).Text.Trim() = "" Then
            vTextValue = 0
        Else
            vTextValue = Decimal.Parse(CType(sender, MaskedTextBox).Text, entierFormat)
        End If

        If vPropertyValue <> vTextValue And Not rafraichir Then
            employe.NAS = vTextValue
            tabModif(CType(sender, MaskedTextBox).Name.Substring(4, CType(sender, MaskedTextBox).Name.Length - 4)) = vTextValue
            DocEnregistrer = False
        End If

    End Sub

#End Region

#Region "validation de la touche Entré"
    ''' <summary>
    '''  Vérifier la touche entré dans les champs de montant.
    ''' </summary>
    ''' <param name="sender">Demande de vérification de la touche entrer venant de la source de LA FONCTION</param>
    ''' <param name="e">Touche appuyer, empêche la saisie si ce n'est pas un chiffre</param>
    ''' <remarks></remarks>
    Private Sub validerChiffre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_CotisationConventionRetraite_F3.KeyPress, txt_SalaireNonadmissibleRRQ_EXS3.KeyPress, txt_CotisationRPA_F1.KeyPress, txt_CotisationRQAP_A6.KeyPress, txt_CotisationRRQ_A5.KeyPress, txt_CreditAnnuelMRQ_K1.KeyPress, txt_CreditAuthoriseApresDebutAnnee_K2.KeyPress, txt_DeducAchatTitres_F8.KeyPress, txt_DeductionAnnuelleMRQ_J1.KeyPress, txt_DeductionAuthoriseeApresDebutAnnee_J2.KeyPress, txt_DeductionEmploi_H.KeyPress, txt_DeductionEmploiRetenu_H1.KeyPress, txt_DeductionLigne11_L.KeyPress, txt_DeductionLigne16_J.KeyPress, txt_DeductionLigne19_J3.KeyPress, txt_DeductRegEloigne_F7.KeyPress, txt_DeductRIC_F6.KeyPress, txt_Etranger_F5.KeyPress, txt_MontantFondaction_Q1.KeyPress, txt_MontantFTQ_Q.KeyPress, txt_PartRenumerationCFI_F4.KeyPress, txt_RevenuBrut_GG1.KeyPress, txt_RevenuNonAssujettisEmploi_EXH.KeyPress, txt_SalaireNonadmissibleRQAP_EXS4.KeyPress, txt_SalaireDebutAnnee_GB1.KeyPress, txt_SalaireParPaie_GB2.KeyPress, txt_SommesPeriode_GF1r.KeyPress, txt_SommesRetenues_F1r.KeyPress, txt_SommesRetenus_GF1.KeyPress, txt_VersementEpargneRetraite_F2.KeyPress, txt_VolonEpargRetraite_F9.KeyPress, txt_RevenusRetraite_G1r.KeyPress, txt_AvantagesImposables_G2.KeyPress, txt_SalaireRegulier_G1.KeyPress
        'Variable
        Dim carInvalide As Boolean = False
        Dim carExiste As Boolean = False

        'Conditions
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) _
            And Asc(e.KeyChar) <> 8 _
            And Asc(e.KeyChar) <> 46 _
            And Asc(e.KeyChar) <> 32 _
            And Asc(e.KeyChar) <> 44 Then
            ' Any key other than a digit, backspace, space, "." or "," is refused.
            carInvalide = True
        End If
        If Asc(e.KeyChar) = 46 Then
            e.KeyChar = ","c
        End If

        ' Only one decimal separator is allowed. A "." has already been turned into ",", so both
        ' keys count as the same separator.
        Dim position As Integer = InStr(1, CType(sender, TextBox).Text, ",", CompareMethod.Text)
        If position <> 0 Then
            carExiste = True
        End If

        If carExiste And Not carInvalide Then
            carInvalide = False
        End If

        If position <> 0 And Asc(e.KeyChar) = 44 Or Asc(e.KeyChar) = 46 Then
            carInvalide = True
        End If
        ' A space is a thousands separator only: after the decimal separator it is refused.
        If carExiste And Asc(e.KeyChar) = 32 Then carInvalide = True

        ' At most nine characters are allowed before a separator. With "123456789" a tenth digit
        ' is refused but "," is still accepted, and once a separator is present the limit no
        ' longer applies.
        If CType(sender, TextBox).Text.Length + 1 > 9 _
            And Not carInvalide _
            And Asc(e.KeyChar) <> 8 _
            And Asc(e.KeyChar) <> 46 _
            And Asc(e.KeyChar) <> 44 _
            And Not carExiste Then
            carInvalide = True
        End If
        If carInvalide Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Vérifier la touche entré dans les champs pour caractère alphabétique.
    ''' </summary>
    ''' <param name="sender">Demande de vérification de la touche entrer venant de la source de LA FONCTION</param>
    ''' <param name="e">Touche appuyer, empêche la saisie si ce n'est pas des lettres alphabétique ou espace</param>
    ''' <remarks></remarks>
    Private Sub validerEntier_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_MontantLigne9_E2.KeyPress, txt_MontantLigne7_E.KeyPress
        'Variable
        Dim carInvalide As Boolean = False

        'condition de la validation
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) _
            And Asc(e.KeyChar) <> 8 _
            And Asc(e.KeyChar) <> 32 Then
            ' These whole-number fields accept only digits, backspace and space, so no decimal
            ' separator can be typed.
            carInvalide = True
        End If
        If carInvalide Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

#End Region

End Class
