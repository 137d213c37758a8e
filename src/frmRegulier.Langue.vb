Imports System.Globalization.CultureInfo

Partial Public Class frmRegulier
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clicking the results image only displays the results; this form keeps no state for it.
    ''' </summary>
    Private Sub btn_result_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_result.Click
        afficherResultat()
    End Sub


    'Ici on va chercher les traductions
    '**********************************************************************
    'Pour chaque changement de langue, il faut tout recharger les ressources
    'Exemple : un recharge du coboPeriodePaie
    '**********************************************************************
    Public Sub changementLangue()
        ' Remember the saved flag before relabelling. Changing texts and clearing the pay-period
        ' list can run change handlers. Restoring the flag at the end means a language switch
        ' alone never changes whether the document counts as saved.
        Dim TempDocEnregistrer As Boolean = DocEnregistrer

        ' The marker labels are reloaded too, because their text differs by language. Their
        ' positions are set later, in loadChampNonRef.
        lbl_champSalaire.Text = RM.GetString("lbl_champSalaire.Text") 'Champ obligatoire
        lbl_champPerPaie.Text = RM.GetString("lbl_champPerPaie.Text") 'Champ obligatoire
        lbl_champObligatoire.Text = RM.GetString("lbl_champObligatoire.Text") '***Champ obligatoire
        lbl_champNom.Text = RM.GetString("lbl_champNom.Text") 'Champ obligatoire
        lbl_champNbPerPaie.Text = RM.GetString("lbl_champNbPerPaie.Text") 'Champ obligatoire
        tp_renseigForm.Text = RM.GetString("tp_renseigForm.Text")   'Tab Renseignements requis pour remplir le formulaire
        tp_gratification.Text = RM.GetString("tp_gratification.Text")   'Tab Lignes 12, 13, 14, 15, 16 - Gratifications, pourboires, commissions et allocations imposables de voyage
        tp_generaux.Text = RM.GetString("tp_generaux.Text")         'Tab Renseignements généraux
        tp_deduction.Text = RM.GetString("tp_deduction.Text")       'Tab Lignes 20 à 33 - Déductions diverses
        tp_credit.Text = RM.GetString("tp_credit.Text")             'Tab Lignes 30 à 43 - Crédits

        lbl_voyage.Text = RM.GetString("lbl_voyage.Text")       'Ligne 16
        lbl_sommReteDepuisAnneeRRQ.Text = RM.GetString("lbl_sommReteDepuisAnneeRRQ.Text")   'Ligne 18 General
        lbl_sommReteDepuisAnneeRQAP.Text = RM.GetString("lbl_sommReteDepuisAnneeRQAP.Text") 'Ligne 18 General
        lbl_sommReteDepuisAnnee.Text = RM.GetString("lbl_sommReteDepuisAnnee.Text")         'Ligne 18 General
        lbl_salaire.Text = RM.GetString("lbl_salaire.Text")                                 'Ligne 14 - general
        lbl_RPA.Text = RM.GetString("lbl_RPA.Text")                                         'Ligne 25
        lbl_RIC.Text = RM.GetString("lbl_RIC.Text")                                         'Ligne 24
        lbl_revNonAssujRRQ.Text = RM.GetString("lbl_revNonAssujRRQ.Text")                   'Ligne 15 - General
        lbl_revNonAssujRQAP.Text = RM.GetString("lbl_revNonAssujRQAP.Text")                 'Ligne 15 - General
        lbl_revNonAssujDeducEmplo.Text = RM.GetString("lbl_revNonAssujDeducEmplo.Text")     'Ligne 15 - General

        lbl_revenNonAssuj.Text = RM.GetString("lbl_revenNonAssuj.Text")                     'Ligne 14 - general
        lbl_revBrutRetro.Text = RM.GetString("lbl_revBrutRetro.Text")               'Ligne 11

        lbl_REER.Text = RM.GetString("lbl_REER.Text")                                       'Ligne 32
        lbl_RVER_RPAC.Text = RM.GetString("lbl_RVER_RPAC.Text")                             'Ligne 33

        lbl_paieVenir.Text = RM.GetString("lbl_paieVenir.Text")                             'Ligne 10
        lbl_ou4.Text = RM.GetString("lbl_ou4.Text")
        lbl_ou3.Text = RM.GetString("lbl_ou3.Text")
        lbl_ou2.Text = RM.GetString("lbl_ou2.Text")
        lbl_ou.Text = RM.GetString("lbl_ou.Text")
        lbl_numPerPaie.Text = RM.GetString("lbl_numPerPaie.Text")
        lbl_nom.Text = RM.GetString("lbl_nom.Text")
        lbl_nbPeriodePaie.Text = RM.GetString("lbl_nbPeriodePaie.Text")
        lbl_nbPaie.Text = RM.GetString("lbl_nbPaie.Text")
        lbl_NAS.Text = RM.GetString("lbl_NAS.Text")
        lbl_montInscrit.Text = RM.GetString("lbl_montInscrit.Text")
        lbl_montBase.Text = RM.GetString("lbl_montBase.Text")
        lbl_ligne19.Text = RM.GetString("lbl_ligne19.Text")
        lbl_ligne11.Text = RM.GetString("lbl_ligne11.Text")
        lbl_ligne9.Text = RM.GetString("lbl_ligne9.Text")
        lbl_aucunMontant.Text = RM.GetString("lbl_aucunMontant.Text")
        lbl_ligne10.Text = RM.GetString("lbl_ligne10.Text")
        lbl_identGratif.Text = RM.GetString("lbl_identGratif.Text")
        lbl_gratifRevBrut.Text = RM.GetString("lbl_gratifRevBrut.Text")
        lbl_gratifPerPaie2.Text = RM.GetString("lbl_gratifPerPaie2.Text")
        lbl_gratifPerPaie.Text = RM.GetString("lbl_gratifPerPaie.Text")
        lbl_gratifPaiement.Text = RM.GetString("lbl_gratifPaiement.Text")
        lbl_gratifDeducEmplo.Text = RM.GetString("lbl_gratifDeducEmplo.Text")
        lbl_gratifDeduc2.Text = RM.GetString("lbl_gratifDeduc2.Text")
        lbl_gratifDeduc1.Text = RM.GetString("lbl_gratifDeduc1.Text")
        lbl_gratifDebutAnnee2.Text = RM.GetString("lbl_gratifDebutAnnee2.Text")
        lbl_gratifDebutAnnee.Text = RM.GetString("lbl_gratifDebutAnnee.Text")
        lbl_FTQ.Text = RM.GetString("lbl_FTQ.Text")
        lbl_formFin2.Text = RM.GetString("lbl_formFin2.Text")
        lbl_formFin1.Text = RM.GetString("lbl_formFin1.Text")
        lbl_formDebut2.Text = RM.GetString("lbl_formDebut2.Text")
        lbl_formDebut1.Text = RM.GetString("lbl_formDebut1.Text")
        lbl_fondAction.Text = RM.GetString("lbl_fondAction.Text")
        lbl_deducGratif.Text = RM.GetString("lbl_deducGratif.Text")
        lbl_deducEtranger.Text = RM.GetString("lbl_deducEtranger.Text")
        lbl_deducEmplo.Text = RM.GetString("lbl_deducEmplo.Text")
        lbl_deducAnnuel2.Text = RM.GetString("lbl_deducAnnuel2.Text")
        lbl_deducAnnuel.Text = RM.GetString("lbl_deducAnnuel.Text")
        lbl_creditLigne19.Text = RM.GetString("lbl_creditLigne19.Text")
        lbl_creditFin2.Text = RM.GetString("lbl_creditFin2.Text")
        lbl_creditFin1.Text = RM.GetString("lbl_creditFin1.Text")
        lbl_creditDebut2.Text = RM.GetString("lbl_creditDebut2.Text")
        lbl_creditDebut1.Text = RM.GetString("lbl_creditDebut1.Text")
        lbl_creditAnnuel2.Text = RM.GetString("lbl_creditAnnuel2.Text")
        lbl_creditAnnuel.Text = RM.GetString("lbl_creditAnnuel.Text")
        lbl_convRetrait_F3.Text = RM.GetString("lbl_convRetrait_F3.Text")
        lbl_CFI.Text = RM.GetString("lbl_CFI.Text")
        lbl_avantaImpo.Text = RM.GetString("lbl_avantaImpo.Text")
        lbl_avant2.Text = RM.GetString("lbl_avant2.Text")
        lbl_avant1.Text = RM.GetString("lbl_avant1.Text")
        lbl_autreRevenu.Text = RM.GetString("lbl_autreRevenu.Text")
        lbl_apres2.Text = RM.GetString("lbl_apres2.Text")
        lbl_apres1.Text = RM.GetString("lbl_apres1.Text")
        lbl_aideGratif.Text = RM.GetString("lbl_aideGratif.Text")
        lbl_aideGene.Text = RM.GetString("lbl_aideGene.Text")
        lbl_aideForm.Text = RM.GetString("lbl_aideForm.Text")
        lbl_aideDeduc.Text = RM.GetString("lbl_aideDeduc.Text")
        lbl_aideCredit.Text = RM.GetString("lbl_aideCredit.Text")
        lbl_achatTitre.Text = RM.GetString("lbl_achatTitre.Text")       'Ligne 24

        gb_renseig.Text = RM.GetString("gb_renseig.Text")               'Groupbox Renseignements géneraux
        gb_RenseiForm.Text = RM.GetString("gb_RenseiForm.Text")         'Groupbox Renseignements pour le formulaire
        gb_gratif.Text = RM.GetString("gb_gratif.Text")                 'Groupbox Lignes 12, 13, 14, 15, 16 - Gratifications, pour
        gb_deduction.Text = RM.GetString("gb_deduction.Text")           'Groupbox Lignes 20 à 33 - Déductions diverses
        gb_credit.Text = RM.GetString("gb_credit.Text")                 'Groupbox Lignes 30 à 43 - Crédits

        ' Items.Clear resets SelectedIndex to -1, so the choice is kept here and put back once the
        ' list is rebuilt. If nothing was selected, indexPeriodePaie is -1 and the list stays unselected.
        Dim indexPeriodePaie As Integer = cob_PeriodePaie_P.SelectedIndex
        ' rafraichir: the list rebuild re-runs the period handlers, which would otherwise clear J, J1
        ' and K1 (frmRegulier.Validation.vb) and write the passing values to the record.
        rafraichir = True
        cob_PeriodePaie_P.Items.Clear()

        ' The selection is restored by position, not by text. The keys must therefore add the same
        ' eleven periods in the same order in every language, from Items through Items10.
        ' Otherwise the restored index would point at a different period.
        cob_PeriodePaie_P.Items.Add(RM.GetString("cob_PeriodePaie_P.Items"))
        cob_PeriodePaie_P.Items.Add(RM.GetString("cob_PeriodePaie_P.Items1"))
        cob_PeriodePaie_P.Items.Add(RM.GetString("cob_PeriodePaie_P.Items2"))
        cob_PeriodePaie_P.Items.Add(RM.GetString("cob_PeriodePaie_P.Items3"))
        cob_PeriodePaie_P.Items.Add(RM.GetString("cob_PeriodePaie_P.Items4"))
        cob_PeriodePaie_P.Items.Add(RM.GetString("cob_PeriodePaie_P.Items5"))
        cob_PeriodePaie_P.Items.Add(RM.GetString("cob_PeriodePaie_P.Items6"))
        cob_PeriodePaie_P.Items.Add(RM.GetString("cob_PeriodePaie_P.Items7"))
        cob_PeriodePaie_P.Items.Add(RM.GetString("cob_PeriodePaie_P.Items8"))
        cob_PeriodePaie_P.Items.Add(RM.GetString("cob_PeriodePaie_P.Items9"))
        cob_PeriodePaie_P.Items.Add(RM.GetString("cob_PeriodePaie_P.Items10"))
        ' This is only valid while indexPeriodePaie is -1 or below the eleven items just added. Adding or
        ' removing a key above changes which indexes are legal.
        cob_PeriodePaie_P.SelectedIndex = indexPeriodePaie
        rafraichir = False

        ' The checkbox text is set before loadChampNonRef, together with the other texts, so
        ' everything shown is in the new language before the layout step.
        cbx_Indicateur_Gestion.Text = RM.GetString("cbx_Indicateur_Gestion.Text")

        ' This must run after all the texts above are set. The alignment in loadChampNonRef reads
        ' each label's current width, which can change with the new wording.
        loadChampNonRef()
        ' Put back the flag saved at the start, whatever the reload steps did to it.
        DocEnregistrer = TempDocEnregistrer
    End Sub

    ''' <summary>
    ''' Sets everything that does not come from a plain resource string: the button images, the
    ''' window title and the position of labels that follow other labels. It is called after each
    ''' language change so positions match the new text widths.
    ''' </summary>
    Private Sub loadChampNonRef()
        ' Only the exact culture name "fr-CA" gets the French images. Any other name, including
        ' other French cultures, falls to the English images.
        If System.Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            Me.btn_fermer.Image = My.Resources.fermer
            Me.btn_result.Image = My.Resources.resultats
        Else
            Me.btn_fermer.Image = My.Resources.close
            Me.btn_result.Image = My.Resources.resultats_a
        End If

        ' The title is the resource text alone, plus " - " and the name only when the name box is
        ' not empty and DocExistant is true. For a new document the title has no name even if one
        ' is typed.
        Text = RM.GetString("Me.Text") & If(Not txt_Nom.Text = "" And DocExistant, " - " & txt_Nom.Text, "") 'Changer le nom de la fenetre

        'Aligner les champs
        Dim positionX As Integer
        ' Each follower label starts 3 pixels before the right edge of the label it follows, so
        ' the two slightly overlap. Example: X = 10 and Width = 100 give 10 + 100 - 3 = 107.
        positionX = lbl_formDebut1.Location.X + lbl_formDebut1.Size.Width - 3
        lbl_avant1.Location = New Point(positionX, lbl_avant1.Location.Y)
        ' This uses lbl_avant1's position as just moved. The pair of moves must stay in this
        ' order, or lbl_formFin1 would be placed from the old position.
        positionX = lbl_avant1.Location.X + lbl_avant1.Size.Width - 3
        lbl_formFin1.Location = New Point(positionX, lbl_formFin1.Location.Y)

        ' Same chaining for the second line: lbl_apres1 follows lbl_formDebut2, then lbl_formFin2
        ' follows the moved lbl_apres1.
        positionX = lbl_formDebut2.Location.X + lbl_formDebut2.Size.Width - 3
        lbl_apres1.Location = New Point(positionX, lbl_apres1.Location.Y)
        positionX = lbl_apres1.Location.X + lbl_apres1.Size.Width - 3
        lbl_formFin2.Location = New Point(positionX, lbl_formFin2.Location.Y)

        ' Same chaining on the credit tab. Each middle label is moved before the closing label
        ' that is placed after it.
        positionX = lbl_creditDebut1.Location.X + lbl_creditDebut1.Size.Width - 3
        lbl_avant2.Location = New Point(positionX, lbl_avant2.Location.Y)
        positionX = lbl_avant2.Location.X + lbl_avant2.Size.Width - 3
        lbl_creditFin1.Location = New Point(positionX, lbl_creditFin1.Location.Y)

        positionX = lbl_creditDebut2.Location.X + lbl_creditDebut2.Size.Width - 3
        lbl_apres2.Location = New Point(positionX, lbl_apres2.Location.Y)
        positionX = lbl_apres2.Location.X + lbl_apres2.Size.Width - 3
        lbl_creditFin2.Location = New Point(positionX, lbl_creditFin2.Location.Y)

        ' The required-field markers each sit just after their own label. When a translated label
        ' gets wider or narrower, its marker moves with it instead of covering the text or leaving
        ' a gap.
        positionX = lbl_nom.Location.X + lbl_nom.Size.Width - 3
        lbl_champNom.Location = New Point(positionX, lbl_champNom.Location.Y)
        positionX = lbl_nbPaie.Location.X + lbl_nbPaie.Size.Width - 3
        lbl_champNbPerPaie.Location = New Point(positionX, lbl_champNbPerPaie.Location.Y)
        positionX = lbl_numPerPaie.Location.X + lbl_numPerPaie.Size.Width - 3
        lbl_champPerPaie.Location = New Point(positionX, lbl_champPerPaie.Location.Y)
        positionX = lbl_salaire.Location.X + lbl_salaire.Size.Width - 3
        lbl_champSalaire.Location = New Point(positionX, lbl_champSalaire.Location.Y)
    End Sub
    ''' <summary>
    ''' One handler serves all five help links on the tabs. Each link sends F1 instead of opening
    ''' help itself, so every link follows the same path as the user pressing F1.
    ''' </summary>
    Private Sub lbl_aideGene_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_aideGene.Click, lbl_aideDeduc.Click, lbl_aideForm.Click, lbl_aideCredit.Click, lbl_aideGratif.Click
        'Si on clique sur l'aide, on ouvre l'aide via la touche F1
        SendKeys.Send("{F1}")
    End Sub

#Region "Événements qui m'aident à la gestion de la fenêtre."

    'Un délégué va me permettre d'injecter un argument lors du déclenchement d'un événement.
    Public Delegate Sub ChangementDeFocusEventHandler(ByVal NewValue As Boolean)

    'Délégué permettant de savoir si le document a été sauvegardé
    'Pour pouvoir changer le nom de l'onglet. Ainsi on sait si c'est un nouveau
    'Document qui n'a pas ete sauvegarder ou pas.
    Public Delegate Sub DocumentEnregistrerEventHandler(ByVal mvalue As Boolean) 'On crée un sous-marin qui va pouvoir prendre un argument

    'Délégué pour TOUTES les fenêtres au lancement d'un document
    'permettant de savoir s'il y a une autre fenêtre FSS ouverte, si
    'OUI : on va ajouter un entête indicatif aux PDF imprimés
    Public Delegate Sub FenFSSFermerEventHandler(ByVal mvalue As Boolean) 'On crée un sous-marin qui va pouvoir prendre un argument


    'Délégué qui m'apporte le nom de l'employeur.
    'Cet information servira à d'autre formulaire. Comme celui du RL-13
    Public Delegate Sub DoubleFormEventHandler(ByVal NomEmplo As String) 'On crée un sous-marin qui va pouvoir prendre un argument


    'Délégué pour envoyer des message d'erreur
    Public Delegate Sub ErreurMessageEventHandler(ByVal formulaireMessage As System.Windows.Forms.Form)

#End Region

End Class
