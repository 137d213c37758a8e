' Edits a single commission-paid employee, held as a commission object that emploForm exposes and
' the two constructors set. The parameterless constructor starts a blank record. The other wraps
' an existing record, locks the name box and refreshes the fields from it. Save state lives in
' DocEnregistrer, whose setter raises DocumentEnregistrer only when the value actually changes.
' Activation raises ChangementDeFocus, and loading selects the name box and the first tab and
' binds the help topic. The remaining handlers paint the tab headers and swap button images
' according to the UI culture.
Partial Public Class frmCommission
    Inherits System.Windows.Forms.Form

#Region "Champs spécifiques aux cotisations et aux declarations"
    Friend WithEvents txt_DeductRegEloigneCumulatif_F7c As System.Windows.Forms.TextBox
    Friend WithEvents txt_EtrangerCumulatif_F5c As System.Windows.Forms.TextBox
    Friend WithEvents txt_PartRenumerationCFICumulatif_F4c As System.Windows.Forms.TextBox
    Friend WithEvents txt_DeductRIC_F6c As System.Windows.Forms.TextBox
    Friend WithEvents txt_CotisationConventionRetraiteCumulatif_F3c As System.Windows.Forms.TextBox
    Friend WithEvents txt_VersementEpargneRetraiteCumulatif_F2c As System.Windows.Forms.TextBox
    Friend WithEvents txt_CotisationRPA_F1c As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PerPaie2 As System.Windows.Forms.Label
    Friend WithEvents lbl_cumul2 As System.Windows.Forms.Label
    Friend WithEvents Line3 As WinRAS.Line
    Friend WithEvents Line2 As WinRAS.Line
    Friend WithEvents Line1 As WinRAS.Line
    Friend WithEvents Line12 As WinRAS.Line
    Friend WithEvents Line10 As WinRAS.Line
    Friend WithEvents Line9 As WinRAS.Line
    Friend WithEvents Line8 As WinRAS.Line
    Friend WithEvents Line7 As WinRAS.Line
    Friend WithEvents Line6 As WinRAS.Line
    Friend WithEvents Line5 As WinRAS.Line
    Friend WithEvents Line4 As WinRAS.Line
    Friend WithEvents Line17 As WinRAS.Line
    Friend WithEvents Line15 As WinRAS.Line
    Friend WithEvents Line14 As WinRAS.Line
    Friend WithEvents Line13 As WinRAS.Line
    Friend WithEvents Line11 As WinRAS.Line
    Friend WithEvents Line21 As WinRAS.Line
    Friend WithEvents Line20 As WinRAS.Line
    Friend WithEvents Line19 As WinRAS.Line
    Friend WithEvents Line18 As WinRAS.Line
    Friend WithEvents Line16 As WinRAS.Line
    Friend WithEvents Line24 As WinRAS.Line
    Friend WithEvents Line23 As WinRAS.Line
    Friend WithEvents Line22 As WinRAS.Line
    Friend WithEvents Line25 As WinRAS.Line
    Friend WithEvents Line26 As WinRAS.Line
    Friend WithEvents txt_VolonEpargRetraiteCumulatif_F9c As System.Windows.Forms.TextBox
    Friend WithEvents txt_VolonEpargRetraite_F9 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_RVER_RPAC As System.Windows.Forms.Label
    Friend WithEvents Line27 As WinRAS.Line
    Friend WithEvents txt_RevenuNonAssujettisEmploiCumulatif_EXHc As System.Windows.Forms.TextBox
    Friend WithEvents lbl_aucunMontant As System.Windows.Forms.Label
    Friend WithEvents lbl_ou4 As System.Windows.Forms.Label
    Friend WithEvents lbl_ligne9 As System.Windows.Forms.Label
    Friend WithEvents txt_MontantLigne9_E2 As System.Windows.Forms.TextBox
    Friend WithEvents Line28 As WinRAS.Line
#End Region

    '-----------------------------------EXCEPTIONs--------------------
#Region "Déclaration des Exceptions possiblement engendré par Commission"
#End Region

    '-----------------------------------EVENEMENTs--------------------
#Region "Déclaration des Evènement utilisé par le frmCommission"
    ''' <summary>
    ''' Each event reuses a delegate type declared on frmRegulier, so a host can attach the same
    ''' handler methods to this form and to frmRegulier.
    ''' </summary>
    Public Event FenFSSFermer As frmRegulier.FenFSSFermerEventHandler
    Public Event DoubleForm As frmRegulier.DoubleFormEventHandler
    Public Event ChangementDeFocus As frmRegulier.ChangementDeFocusEventHandler
    Public Event DocumentEnregistrer As frmRegulier.DocumentEnregistrerEventHandler
    Public Event ErreurMessage As frmRegulier.ErreurMessageEventHandler
#End Region

    '------------------------------------ATTRIBUTS--------------------
#Region "Déclaration des Attributs du Form frmCommission"
    '**********************************ATTRIBUTS PRIVEES
    '----------Employer---------
    Private tabModif As Hashtable
    '**********************************PROPRIETES
    '----------Employer---------
    Public Property emploForm() As commission
        Set(ByVal value As commission)
            ' There is no backing field of its own: the property reads and writes employe, the
            ' same object the constructors assign, so setting it replaces the record the form
            ' works on.
            Me.employe = value
        End Set
        Get
            Return Me.employe
        End Get
    End Property
    '----------DocEnregistrer---------
    Private _DocEnregistrer As Boolean = False
    Public Property DocEnregistrer() As Boolean
        Set(ByVal value As Boolean)
            ' The event fires only on a real change and passes the negated value: going from True
            ' to False raises DocumentEnregistrer(True). Assigning the current value again raises
            ' nothing.
            If Not _DocEnregistrer = value Then
                RaiseEvent DocumentEnregistrer(Not value)
            End If
            ' The field is updated after the event, so handlers that read DocEnregistrer still see
            ' the old value.
            _DocEnregistrer = value
        End Set
        Get
            Return _DocEnregistrer
        End Get
    End Property

    '----------DocExistant---------
    Private _DocExistant As Boolean = False

    ''' <summary>
    ''' This is a plain flag with no event: the existing-record constructor sets it True and the
    ''' blank constructor sets it False.
    ''' </summary>
    Public Property DocExistant() As Boolean
        Set(ByVal value As Boolean)
            _DocExistant = value
        End Set
        Get
            Return _DocExistant
        End Get
    End Property

    '**********************************AUTRES
    Private RM As New Resources.ResourceManager("WinRAS.frmCommission", GetType(frmCommission).Assembly)
#End Region

    '-----------------------------------CONSTRUCTEURs--------------------
#Region "Déclaration des Constructeurs du Form frmCommission"
    ''' <summary>
    ''' InitializeComponent must come first, because the following lines touch controls such as
    ''' cob_PeriodePaie_P that it creates.
    ''' </summary>
    Public Sub New()
        'Appel requis par le concepteur
        InitializeComponent()
        'Ajouter une initialisation quelconque après l'appel 

        tabModif = New Hashtable

        Me.employe = New commission()
        DocExistant = False
        ' _DocEnregistrer starts False, so this raises DocumentEnregistrer(False), but no caller
        ' can have attached a handler before New returns.
        DocEnregistrer = True

        ' The combo box needs at least one item here, otherwise setting SelectedIndex to 0 throws
        ' ArgumentOutOfRangeException.
        cob_PeriodePaie_P.SelectedIndex = 0
        ' A CultureInfo built with New is writable, so this does not throw. N formatting with
        ' entierFormat then drops decimals, for example 1234.6 shows as 1 235.
        entierFormat.NumberFormat.NumberDecimalDigits = 0
        loadChampNonRef()
    End Sub

    ''' <summary>
    ''' Unlike the blank constructor, this one does not set a pay period or DocEnregistrer.
    ''' entierFormat is configured before rafraichirFormulaire runs, so any whole-number formatting
    ''' done there already uses zero decimals.
    ''' </summary>
    Public Sub New(ByVal comEmployer As commission)
        'Appel requis par le concepteur
        InitializeComponent()
        entierFormat.NumberFormat.NumberDecimalDigits = 0
        tabModif = New Hashtable
        Me.employe = comEmployer
        ' The name of an existing record cannot be changed from this form.
        txt_Nom.Enabled = False
        DocExistant = True

        ' aff le emp selon btn radio 
        rafraichirFormulaire()
        loadChampNonRef()
    End Sub


    ''' <summary>
    ''' Every activation raises ChangementDeFocus(True); no handler in this class raises it with
    ''' False.
    ''' </summary>
    Private Sub frmCommission_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        RaiseEvent ChangementDeFocus(True)

    End Sub

    ''' <summary>
    ''' Focus goes to the name box and the first tab on each load. The help provider on frmMain maps
    ''' F1 on this form to the EmployeACommission topic.
    ''' </summary>
    Private Sub frmCommission_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txt_Nom.Select()
        tc_principal.SelectedIndex = 0
        frmMain.hlpPrvHelpChmFile.SetHelpKeyword(Me, "EmployeACommission.htm")
        frmMain.hlpPrvHelpChmFile.SetHelpNavigator(Me, Windows.Forms.HelpNavigator.Topic)
    End Sub
#End Region


    '-----------------------------------VARIABLEs--------------------
#Region "Déclaration des variables du Form frmCommission"
    '**********************************VAR PRIVEES
    '------------FLAGS------------------
    Private rafraichir As Boolean = False
    Private ancienOnglet As Integer = -1
    Private boResultAff As Boolean = False
    Private refreshList As Boolean = False
    Private boNePasValider As Boolean = False
    Private boModeClosing As Boolean = False
    Friend forcerSuppression As Boolean = False
    ''' <summary>
    ''' Two separate CultureInfo instances are used so that zeroing decimals on entierFormat leaves
    ''' montantFormat with the default fr-CA decimals.
    ''' </summary>
    Private entierFormat As New System.Globalization.CultureInfo("fr-CA")
    Private montantFormat As New System.Globalization.CultureInfo("fr-CA")
#End Region

    '----------Methode Event----------------------------------------
#Region "Tous les Delegate et Event du form Principal"

    ''' <summary>
    ''' Tab headers are painted by hand, which happens only when the tab control uses an owner-draw
    ''' mode.
    ''' </summary>
    Private Sub tc_principal_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles tc_principal.DrawItem
        Dim g As Drawing.Graphics = e.Graphics
        ' obtenir l'onglet
        Dim tp As TabPage = tc_principal.TabPages(e.Index)
        ' Dimensionner le rectangle autour du Caption
        Dim rect As Rectangle = tc_principal.GetTabRect(e.Index)

        ' Créer les brushes
        Dim fillBrush As New SolidBrush(System.Drawing.Color.LightGray)
        Dim textBrush As New SolidBrush(Drawing.Color.Black)
        ' Create string formatting options.
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        ' morphing the selected tab
        If (e.State And DrawItemState.Selected) <> 0 Then
            ' The selected tab is white and grows 2 pixels on every side, so an 80x20 header
            ' becomes 84x24, shifted up and left by 2. Other tabs stay light gray, and the text is
            ' black in both cases.
            fillBrush.Color = System.Drawing.Color.White
            textBrush.Color = System.Drawing.Color.Black
            rect.Inflate(2, 2)
        End If

        'Dessiner le caption et le fond
        g.FillRectangle(fillBrush, rect)
        g.DrawString(tp.Text, e.Font, textBrush, rect, sf)
        g.ResetTransform()

        ' The brushes and the string format hold GDI+ resources and are created on every paint, so
        ' they are released at the end of each call.
        fillBrush.Dispose()
        textBrush.Dispose()
        sf.Dispose()
    End Sub


    '----------btn_fermer_MouseHover----------------------------------------
    Private Sub btn_fermer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseHover
        ' The image is chosen by an exact culture name match: only fr-CA gets the French image,
        ' and any other culture, fr-FR included, gets the English one.
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer_over
        Else
            btn_fermer.Image = My.Resources.close_over
        End If
    End Sub
    '----------btn_fermer_MouseLeave----------------------------------------
    Private Sub btn_fermer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseLeave
        ' Leaving restores the non-hover image using the same culture test as the hover handler;
        ' both must change together or the button would switch language on hover.
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_fermer.Image = My.Resources.fermer
        Else
            btn_fermer.Image = My.Resources.close
        End If
    End Sub
    '----------btn_result_MouseHover----------------------------------------
    Private Sub btn_result_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_result.MouseHover
        ' The same exact fr-CA test picks between the French and English hover images for the
        ' results button.
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_result.Image = My.Resources.resultats_over
        Else
            btn_result.Image = My.Resources.resultats_over_a
        End If
    End Sub
    '----------btn_result_MouseLeave----------------------------------------
    Private Sub btn_result_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_result.MouseLeave
        ' This restores the results button's normal image and must stay paired with the hover
        ' handler above.
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            btn_result.Image = My.Resources.resultats
        Else
            btn_result.Image = My.Resources.resultats_a
        End If
    End Sub
    '----------btn_fermer_Click----------------------------------------
    Private Sub btn_fermer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.Click
        ' Close goes through the normal closing events, so it behaves the same as closing the
        ' window from its title bar.
        Me.Close()
    End Sub

#End Region

End Class
