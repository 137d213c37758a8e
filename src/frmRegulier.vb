Imports System.Resources
Imports System.Globalization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRegulier
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Base disposal sits in Finally so the form and its child controls are still released even
        ' if disposing the component container throws.
        Try
            ' Managed objects are released only on an explicit Dispose call. From a finalizer,
            ' disposing is False and those objects may already be finalized. The container stays
            ' Nothing when no component was ever added to it, hence the null check.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes each component registered in it. Controls held
                ' in the form's Controls collection are released by the base Dispose call instead,
                ' which walks the child controls.
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed through, so the base class applies the same split
            ' between managed and unmanaged cleanup.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind through Handles clauses. Assigning another control to one of
    ''' these fields detaches those handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents tc_principal As System.Windows.Forms.TabControl
    ''' <summary>
    ''' Every control field is Friend, so any code in the same assembly can read or set these
    ''' controls directly, and renaming or removing one breaks those references. Because the class
    ''' carries the DesignerGenerated attribute, the Windows Forms designer rewrites these
    ''' declarations whenever the form is edited in it.
    ''' </summary>
    Friend WithEvents tp_generaux As System.Windows.Forms.TabPage
    Friend WithEvents lbl_champObligatoire As System.Windows.Forms.Label
    ''' <summary>
    ''' A LinkLabel reports activation through LinkClicked, which fires only when the click lands on
    ''' the link area of the text. A handler on the plain Click event also runs for clicks outside
    ''' the link.
    ''' </summary>
    Friend WithEvents lbl_aideGene As System.Windows.Forms.LinkLabel
    Friend WithEvents gb_renseig As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TextBox.Text is always a String and is String.Empty, not Nothing, when the box is blank.
    ''' Numeric conversion of these amounts has to handle the empty case, and Decimal.Parse without
    ''' an explicit CultureInfo uses the current culture, so "12,50" and "12.50" read differently
    ''' depending on regional settings.
    ''' </summary>
    Friend WithEvents txt_SalaireRegulier_G1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_identGratif As System.Windows.Forms.Label
    ''' <summary>
    ''' Checked is a plain Boolean unless ThreeState is turned on. In that case CheckState can also
    ''' be Indeterminate, and Checked then still reports True.
    ''' </summary>
    Friend WithEvents cbx_Indicateur_Gestion As System.Windows.Forms.CheckBox
    Friend WithEvents txt_CotisationRQAP_A6 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_sommReteDepuisAnneeRQAP As System.Windows.Forms.Label
    Friend WithEvents txt_CotisationRRQ_A5 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_sommReteDepuisAnneeRRQ As System.Windows.Forms.Label
    Friend WithEvents lbl_sommReteDepuisAnnee As System.Windows.Forms.Label
    Friend WithEvents txt_RevenuNonAssujettisEmploi_EXH As System.Windows.Forms.TextBox
    Friend WithEvents lbl_revNonAssujDeducEmplo As System.Windows.Forms.Label
    Friend WithEvents txt_SalaireNonadmissibleRQAP_EXS4 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_revNonAssujRQAP As System.Windows.Forms.Label
    Friend WithEvents txt_SalaireNonadmissibleRRQ_EXS3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_revNonAssujRRQ As System.Windows.Forms.Label
    Friend WithEvents lbl_revenNonAssuj As System.Windows.Forms.Label
    Friend WithEvents txt_AvantagesImposables_G2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_avantaImpo As System.Windows.Forms.Label
    Friend WithEvents txt_RevenusRetraite_G1r As System.Windows.Forms.TextBox
    Friend WithEvents lbl_autreRevenu As System.Windows.Forms.Label
    Friend WithEvents lbl_ou As System.Windows.Forms.Label
    Friend WithEvents lbl_salaire As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen. With the editable
    ''' DropDown style, Text can hold a value that is not in Items, so reading Text and reading
    ''' SelectedItem can disagree.
    ''' </summary>
    Friend WithEvents cob_PeriodeCourante_PC As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_numPerPaie As System.Windows.Forms.Label
    Friend WithEvents cob_PeriodePaie_P As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A MaskedTextBox can return its mask's literal characters in Text, depending on
    ''' TextMaskFormat, so any code reading this value has to match that setting.
    ''' </summary>
    Friend WithEvents txt_NAS As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbl_nbPaie As System.Windows.Forms.Label
    Friend WithEvents lbl_NAS As System.Windows.Forms.Label
    Friend WithEvents txt_Nom As System.Windows.Forms.TextBox
    Friend WithEvents lbl_nom As System.Windows.Forms.Label
    ''' <summary>
    ''' A control on a tab page that is not the selected one reports Visible as False, because
    ''' Visible also checks its parents. A False value therefore does not show that a field was
    ''' hidden on purpose, while its Text stays readable from any tab.
    ''' </summary>
    Friend WithEvents tp_deduction As System.Windows.Forms.TabPage
    Friend WithEvents lbl_aideDeduc As System.Windows.Forms.LinkLabel
    Friend WithEvents gb_deduction As System.Windows.Forms.GroupBox
    Friend WithEvents txt_DeductRIC_F6 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_RIC As System.Windows.Forms.Label
    Friend WithEvents txt_CotisationConventionRetraite_F3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_convRetrait_F3 As System.Windows.Forms.Label
    Friend WithEvents txt_VersementEpargneRetraite_F2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_REER As System.Windows.Forms.Label
    Friend WithEvents txt_CotisationRPA_F1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_RPA As System.Windows.Forms.Label
    ''' <summary>
    ''' A PictureBox does not implement IButtonControl and cannot take focus. It cannot serve as the
    ''' form's AcceptButton or CancelButton and cannot be triggered from the keyboard, only by a
    ''' mouse click raising Click.
    ''' </summary>
    Friend WithEvents btn_result As System.Windows.Forms.PictureBox
    Friend WithEvents btn_fermer As System.Windows.Forms.PictureBox
    Friend WithEvents txt_PartRenumerationCFI_F4 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_CFI As System.Windows.Forms.Label
    Friend WithEvents txt_Etranger_F5 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_deducEtranger As System.Windows.Forms.Label
    Friend WithEvents txt_DeductRegEloigne_F7 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_voyage As System.Windows.Forms.Label
    Friend WithEvents txt_MontantFTQ_Q As System.Windows.Forms.TextBox
    Friend WithEvents lbl_FTQ As System.Windows.Forms.Label
    Friend WithEvents txt_DeductionEmploi_H As System.Windows.Forms.TextBox
    Friend WithEvents lbl_deducEmplo As System.Windows.Forms.Label
    Friend WithEvents txt_DeducAchatTitres_F8 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_achatTitre As System.Windows.Forms.Label
    Friend WithEvents txt_MontantFondaction_Q1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_fondAction As System.Windows.Forms.Label
    Friend WithEvents tp_renseigForm As System.Windows.Forms.TabPage
    Friend WithEvents lbl_aideForm As System.Windows.Forms.LinkLabel
    Friend WithEvents gb_RenseiForm As System.Windows.Forms.GroupBox
    Friend WithEvents txt_DeductionLigne11_L As System.Windows.Forms.TextBox
    Friend WithEvents lbl_ligne11 As System.Windows.Forms.Label
    Friend WithEvents lbl_montInscrit As System.Windows.Forms.Label
    Friend WithEvents txt_MontantLigne7_E As System.Windows.Forms.TextBox
    Friend WithEvents lbl_ligne10 As System.Windows.Forms.Label
    Friend WithEvents lbl_ou3 As System.Windows.Forms.Label
    Friend WithEvents lbl_ou2 As System.Windows.Forms.Label
    Friend WithEvents lbl_montBase As System.Windows.Forms.Label
    Friend WithEvents lbl_paieVenir As System.Windows.Forms.Label
    Friend WithEvents lbl_formFin2 As System.Windows.Forms.Label
    Friend WithEvents lbl_apres1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Integer.TryParse returns False for a blank entry or one such as 2.5, so converting this
    ''' count with it separates those inputs from a valid whole number without throwing.
    ''' </summary>
    Friend WithEvents txt_NombrePeriode_PRJ As System.Windows.Forms.TextBox
    Friend WithEvents lbl_formDebut2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ligne19 As System.Windows.Forms.Label
    Friend WithEvents lbl_formFin1 As System.Windows.Forms.Label
    Friend WithEvents lbl_avant1 As System.Windows.Forms.Label
    Friend WithEvents txt_DeductionLigne16_J As System.Windows.Forms.TextBox
    Friend WithEvents lbl_formDebut1 As System.Windows.Forms.Label
    Friend WithEvents txt_DeductionLigne19_J3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_creditLigne19 As System.Windows.Forms.Label
    Friend WithEvents tp_credit As System.Windows.Forms.TabPage
    Friend WithEvents lbl_aideCredit As System.Windows.Forms.LinkLabel
    Friend WithEvents gb_credit As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_deducAnnuel2 As System.Windows.Forms.Label
    Friend WithEvents txt_DeductionAuthoriseeApresDebutAnnee_J2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_creditAnnuel2 As System.Windows.Forms.Label
    Friend WithEvents txt_CreditAuthoriseApresDebutAnnee_K2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_nbPeriodePaie As System.Windows.Forms.Label
    Friend WithEvents txt_NombrePeriodeAvantFinAnnee_PRJ1K1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_deducAnnuel As System.Windows.Forms.Label
    Friend WithEvents txt_DeductionAnnuelleMRQ_J1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_creditFin2 As System.Windows.Forms.Label
    Friend WithEvents lbl_apres2 As System.Windows.Forms.Label
    Friend WithEvents lbl_creditDebut2 As System.Windows.Forms.Label
    Friend WithEvents lbl_creditAnnuel As System.Windows.Forms.Label
    Friend WithEvents lbl_creditFin1 As System.Windows.Forms.Label
    Friend WithEvents lbl_avant2 As System.Windows.Forms.Label
    Friend WithEvents txt_CreditAnnuelMRQ_K1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_creditDebut1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The order of tabs shown by tc_principal comes from its TabPages collection, not from the
    ''' order of these fields. Its SelectedIndex counts positions in that collection, so moving a
    ''' page changes which index selects it.
    ''' </summary>
    Friend WithEvents tp_gratification As System.Windows.Forms.TabPage
    Friend WithEvents lbl_gratifPerPaie As System.Windows.Forms.Label
    Friend WithEvents lbl_aideGratif As System.Windows.Forms.LinkLabel
    Friend WithEvents gb_gratif As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_gratifDebutAnnee As System.Windows.Forms.Label
    Friend WithEvents txt_SalaireDebutAnnee_GB1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_SalaireParPaie_GB2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_gratifPaiement As System.Windows.Forms.Label
    Friend WithEvents lbl_deducGratif As System.Windows.Forms.Label
    Friend WithEvents lbl_gratifDebutAnnee2 As System.Windows.Forms.Label
    Friend WithEvents txt_SommesPeriode_GF1r As System.Windows.Forms.TextBox
    Friend WithEvents txt_SommesRetenues_F1r As System.Windows.Forms.TextBox
    Friend WithEvents lbl_gratifDeduc1 As System.Windows.Forms.Label
    Friend WithEvents lbl_gratifPerPaie2 As System.Windows.Forms.Label
    Friend WithEvents txt_RevenuBrut_GG1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_gratifRevBrut As System.Windows.Forms.Label
    Friend WithEvents txt_SommesRetenus_GF1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_gratifDeduc2 As System.Windows.Forms.Label
    Friend WithEvents lbl_revBrutRetro As System.Windows.Forms.Label
    Friend WithEvents txt_DeductionEmploiRetenu_H1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_gratifDeducEmplo As System.Windows.Forms.Label
    Friend WithEvents lbl_champSalaire As System.Windows.Forms.Label
    Friend WithEvents lbl_champPerPaie As System.Windows.Forms.Label
    Friend WithEvents lbl_champNbPerPaie As System.Windows.Forms.Label
    Friend WithEvents lbl_champNom As System.Windows.Forms.Label
    ''' <summary>
    ''' The order of these fields does not affect tab order or drawing order. Those come from
    ''' TabIndex and from the order controls are added to their parents.
    ''' </summary>
    Friend WithEvents Line10 As WinRAS.Line
    ''' <summary>
    ''' WithEvents accepts only class or interface types, so WinRAS.Line is a reference type. Each
    ''' of these fields is Nothing until an instance is assigned to it.
    ''' </summary>
    Friend WithEvents Line9 As WinRAS.Line
    Friend WithEvents Line8 As WinRAS.Line
    Friend WithEvents Line7 As WinRAS.Line
    Friend WithEvents Line6 As WinRAS.Line
    Friend WithEvents Line5 As WinRAS.Line
    Friend WithEvents Line4 As WinRAS.Line
    Friend WithEvents Line3 As WinRAS.Line
    Friend WithEvents Line2 As WinRAS.Line
    Friend WithEvents Line1 As WinRAS.Line
    Friend WithEvents Line12 As WinRAS.Line
    Friend WithEvents Line17 As WinRAS.Line
    Friend WithEvents Line16 As WinRAS.Line
    Friend WithEvents Line15 As WinRAS.Line
    Friend WithEvents Line14 As WinRAS.Line
    Friend WithEvents Line13 As WinRAS.Line
    Friend WithEvents Line11 As WinRAS.Line
    Friend WithEvents Line21 As WinRAS.Line
    Friend WithEvents Line20 As WinRAS.Line
    Friend WithEvents Line19 As WinRAS.Line
    Friend WithEvents Line18 As WinRAS.Line
    Friend WithEvents Line26 As WinRAS.Line
    Friend WithEvents Line25 As WinRAS.Line
    Friend WithEvents Line24 As WinRAS.Line
    Friend WithEvents Line23 As WinRAS.Line
    Friend WithEvents Line22 As WinRAS.Line
    Friend WithEvents Line29 As WinRAS.Line
    Friend WithEvents Line30 As WinRAS.Line
    Friend WithEvents Line28 As WinRAS.Line
    Friend WithEvents Line27 As WinRAS.Line
    Friend WithEvents Line37 As WinRAS.Line
    Friend WithEvents Line35 As WinRAS.Line
    Friend WithEvents Line36 As WinRAS.Line
    Friend WithEvents Line33 As WinRAS.Line
    Friend WithEvents Line34 As WinRAS.Line
    Friend WithEvents Line31 As WinRAS.Line
    Friend WithEvents Line32 As WinRAS.Line
    Friend WithEvents Line39 As WinRAS.Line
    Friend WithEvents txt_VolonEpargRetraite_F9 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_RVER_RPAC As System.Windows.Forms.Label
    Friend WithEvents Line40 As WinRAS.Line
    Friend WithEvents Line38 As WinRAS.Line
    Friend WithEvents lbl_aucunMontant As System.Windows.Forms.Label
    Friend WithEvents lbl_ou4 As System.Windows.Forms.Label
    Friend WithEvents lbl_ligne9 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox raises TextChanged on every change to Text, including assignments made from code. A
    ''' handler bound to that event also runs when code fills or clears this box, not only when the
    ''' user types.
    ''' </summary>
    Friend WithEvents txt_MontantLigne9_E2 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Hashtable is non-generic, so keys and values are Object and reads need a cast. Reading a
    ''' missing key returns Nothing instead of throwing.
    ''' </summary>
    Private tabModif As Hashtable
    ''' <summary>
    ''' RaiseEvent on any of these events does nothing when no handler is attached, so raising one
    ''' with no subscribers raises no error.
    ''' </summary>
    Public Event FenFSSFermer As FenFSSFermerEventHandler
    ''' <summary>
    ''' Inside this class, each event's delegate is reached through a hidden field named with an
    ''' Event suffix, such as DoubleFormEvent. That field is Nothing while no handler is attached.
    ''' </summary>
    Public Event DoubleForm As DoubleFormEventHandler
    ''' <summary>
    ''' The form keeps a reference to each delegate attached to these events. A subscriber therefore
    ''' stays reachable as long as the form does, until RemoveHandler detaches it.
    ''' </summary>
    Public Event ChangementDeFocus As ChangementDeFocusEventHandler
    ''' <summary>
    ''' Public events can be handled from outside the assembly, unlike the Friend control fields. An
    ''' outside caller can learn of state changes only through such events, not by reading controls.
    ''' </summary>
    Public Event DocumentEnregistrer As DocumentEnregistrerEventHandler
    ''' <summary>
    ''' Attached handlers run synchronously on the thread that raises the event, in the order they
    ''' were added. An exception thrown by one handler stops the remaining handlers and propagates
    ''' to the code that raised the event.
    ''' </summary>
    Public Event ErreurMessage As ErreurMessageEventHandler

End Class
