' Copies an existing employee into a new object of the same kind, under a new name and NAS.
' Loading the form disables the main form through enabledFormPrincipal(False), and closing it
' raises enabledFormPrincipal(True). On save, the name is read into the shared field nom, the NAS
' is checked with a digit checksum and the name is checked against stored employees. A regulier or
' commission copy carrying every amount of emplo is then built, raised through copieEmploye, and
' the form closes. Button images follow the current UI culture: fr-CA versus any other.
Imports System.Globalization
Imports System.Threading
Public Class frmCopie
    ''' <summary>
    ''' Supplies the localized window title read in loadChampNonRef.
    ''' </summary>
    Private RM As New System.Resources.ResourceManager("WinRAS.FrmCopie", GetType(frmCopie).Assembly)
    Public Event enabledFormPrincipal(ByVal newValue As Boolean)
    Public Event copieEmploye(ByVal newEmploye As employe)
    Public Event DoubleForm(ByVal EmploNom As String)
    ''' <summary>
    ''' The constructor sets NumberDecimalDigits to 0; this culture is only used to parse the NAS
    ''' text on save.
    ''' </summary>
    Public entierFormat As New CultureInfo("fr-CA")
    Public emplo As employe
    ''' <summary>
    ''' Set from txt_Nom at the start of btn_enregistrer_Click; ValiderEmplo reads it, so it must be
    ''' assigned before validation runs.
    ''' </summary>
    Dim nom As String = ""
    ''' <summary>
    ''' Keeps a reference to the source employee for copying on save. loadChampNonRef must follow
    ''' InitializeComponent because it writes to the form's controls.
    ''' </summary>
    Public Sub New(ByRef employe As employe)
        InitializeComponent()
        Me.emplo = employe
        entierFormat.NumberFormat.NumberDecimalDigits = 0
        loadChampNonRef()
    End Sub

    ''' <summary>
    ''' Raised on every close path, both the close button and a successful save, so the main form is
    ''' re-enabled.
    ''' </summary>
    Private Sub frmCopie_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent enabledFormPrincipal(True)
    End Sub

    Private Sub frmCopie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RaiseEvent enabledFormPrincipal(False)
    End Sub

    ''' <summary>
    ''' The four hover and leave handlers swap between normal and "_over" images, using the same
    ''' culture test as loadChampNonRef.
    ''' </summary>
    Private Sub btn_fermer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseHover
        If System.Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            Me.btn_fermer.Image = My.Resources.Resources.fermer_over
        Else
            Me.btn_fermer.Image = My.Resources.Resources.close_over
        End If
    End Sub

    Private Sub btn_fermer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.MouseLeave
        If System.Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            Me.btn_fermer.Image = My.Resources.Resources.fermer
        Else
            Me.btn_fermer.Image = My.Resources.Resources.close
        End If
    End Sub

    Private Sub btn_enregistrer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_enregistrer.MouseHover
        If System.Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            Me.btn_enregistrer.Image = My.Resources.Resources.enregistrer_over
        Else
            Me.btn_enregistrer.Image = My.Resources.Resources.save_over
        End If
    End Sub

    Private Sub btn_enregistrer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_enregistrer.MouseLeave
        If System.Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            Me.btn_enregistrer.Image = My.Resources.Resources.enregistrer
        Else
            Me.btn_enregistrer.Image = My.Resources.Resources.save
        End If
    End Sub

    Private Sub btn_fermer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_fermer.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' A failed check shows E03 and puts focus back in the field. A non-digit character makes the
    ''' conversions in Valider_NAS throw, so the Catch shows E03 too, but without refocusing.
    ''' </summary>
    Private Sub txt_NAS_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_NAS.Leave
        Try
            If Not Valider_NAS() Then
                GestionMessage.AfficherMessage(Me, "E03", "**Opt1**", "**Opt2**")
                txt_NAS.Select()
            End If
        Catch
            GestionMessage.AfficherMessage(Me, "E03", "**Opt1**", "**Opt2**")
        End Try
    End Sub

    ''' <summary>
    ''' Empty or blank text counts as valid. Otherwise the untrimmed text must be exactly 11
    ''' characters long. Characters 4 and 8 are never read, and the other nine must be digits or a
    ''' conversion throws. Example "046 454 286": digits 0,4,6,4,5,4,2,8,6 become 0,8,6,8,5,8,2,7,6
    ''' after doubling n1, n4, n6 and n9. The total is 50, which is divisible by 10, so the number
    ''' is valid.
    ''' </summary>
    Private Function Valider_NAS() As Boolean

        Dim valid As Boolean = False
        Dim n0 As Integer
        Dim n1 As Integer
        Dim n2 As Integer
        Dim n4 As Integer
        Dim n5 As Integer
        Dim n6 As Integer
        Dim n8 As Integer
        Dim n9 As Integer
        Dim n10 As Integer

        If txt_NAS.Text.Trim = "" Then
            valid = True
        Else
            ' Any other non-empty length leaves valid False.
            If txt_NAS.Text.Length = 11 Then
                n0 = CType(Mid(txt_NAS.Text, 1, 1), Integer)
                n1 = CType(Mid(txt_NAS.Text, 2, 1), Integer)
                n2 = CType(Mid(txt_NAS.Text, 3, 1), Integer)
                n4 = CType(Mid(txt_NAS.Text, 5, 1), Integer)
                n5 = CType(Mid(txt_NAS.Text, 6, 1), Integer)
                n6 = CType(Mid(txt_NAS.Text, 7, 1), Integer)
                n8 = CType(Mid(txt_NAS.Text, 9, 1), Integer)
                n9 = CType(Mid(txt_NAS.Text, 10, 1), Integer)
                n10 = CType(Mid(txt_NAS.Text, 11, 1), Integer)

                ' Only the second digit of each three-digit group and the middle digit of the last
                ' group are doubled. In other words, every other digit once separators are
                ' removed.
                n1 = n1 * 2
                If n1 >= 10 Then
                    ' Mid converts the product to text, so the two digits are added: 16 gives 1 +
                    ' 6 = 7.
                    n1 = CType(Mid(n1, 1, 1), Integer) + CType(Mid(n1, 2, 1), Integer)
                End If

                n4 = n4 * 2
                If n4 >= 10 Then
                    n4 = CType(Mid(n4, 1, 1), Integer) + CType(Mid(n4, 2, 1), Integer)
                End If

                n6 = n6 * 2
                If n6 >= 10 Then
                    n6 = CType(Mid(n6, 1, 1), Integer) + CType(Mid(n6, 2, 1), Integer)
                End If

                n9 = n9 * 2
                If n9 >= 10 Then
                    n9 = CType(Mid(n9, 1, 1), Integer) + CType(Mid(n9, 2, 1), Integer)
                End If

                Dim Total As Integer = n0 + n1 + n2 + n4 + n5 + n6 + n8 + n9 + n10
                ' A total of 50 passes; a total of 51 leaves valid False.
                If Total Mod 10 = 0 Then
                    valid = True
                End If


            End If
        End If

        Return valid
    End Function

    ''' <summary>
    ''' The NAS is checked first, and the name only when the NAS passes, so at most one error
    ''' message is shown per save.
    ''' </summary>
    Private Function ValiderEmplo() As Boolean
        'valide si le NAS et le nom respecte les règle (true). 
        'true donc le code respecte les règles

        Dim invalid As Boolean = False
        Dim nasValide As Boolean = False
        ' A non-digit character makes Valider_NAS throw; the number is then refused.
        Try
            nasValide = Valider_NAS()
        Catch
        End Try
        If Not nasValide Then
            invalid = True
            GestionMessage.AfficherMessage(Me, "E03", "**Opt1**", "**Opt2**")
            txt_NAS.Select()
        ElseIf nom <> "" Then

            ' When the name matches a stored employee, the user is asked (Q06). Yes deletes that
            ' stored employee right away and raises DoubleForm. This happens before the copy is
            ' built and raised. No keeps the form open with focus on the name.
            If outilXML.verifEmployeExiste(nom) Then
                If GestionMessage.AfficherMessage(Me, "Q06", nom, "**Opt2**") = DialogResult.Yes Then
                    outilXML.SupprimerEmploye(nom)
                    RaiseEvent DoubleForm(nom)
                Else
                    invalid = True
                    txt_Nom.Select()
                End If
            End If

        Else
            ' An empty name gives E02. The name is not trimmed, so a name of spaces passes this
            ' test.
            GestionMessage.AfficherMessage(Me, "E02", "**Opt1**", "**Opt2**")
            invalid = True
            txt_Nom.Select()
        End If
        Return Not invalid

    End Function

    ''' <summary>
    ''' Nothing is built or raised unless ValiderEmplo succeeds. On failure the form stays open with
    ''' focus already moved by the validator.
    ''' </summary>
    Private Sub btn_enregistrer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_enregistrer.Click
        Dim nas As Decimal = 0
        Dim nouvelEmplo As employe
        nom = txt_Nom.Text
        If ValiderEmplo() Then
            ' An empty number is stored as 0; ValiderEmplo has checked the digits.
            nas = Decimal.Parse(If(txt_NAS.Text.Trim <> "", txt_NAS.Text.Trim, "0"), entierFormat)
            ' Categorie chooses the concrete type. The CType casts require emplo's runtime type to
            ' match that flag, or they throw InvalidCastException.
            If Me.emplo.Categorie = True Then
                ' Only the name and NAS are new. Every other argument is copied from emplo in the
                ' regulier constructor's order, so a reordered parameter there would silently
                ' shift amounts.
                nouvelEmplo = New regulier(nom, nas, Me.emplo.Categorie, Me.emplo.PeriodePaie_P, Me.emplo.PeriodeCourante_PC, Me.emplo.SalaireRegulier_G1, Me.emplo.AvantagesImposables_G2, Me.emplo.SalaireNonadmissibleRRQ_EXS3, Me.emplo.CotisationRRQ_A5, Me.emplo.SalaireNonadmissibleRQAP_EXS4, Me.emplo.CotisationRQAP_A6, Me.emplo.DeductionEmploi_H, Me.emplo.Gratification_B, Me.emplo.GratificationCumulatif_Bc, Me.emplo.MontantLigne7_E, Me.emplo.DeductionLigne16_J, Me.emplo.DeductionLigne11_L, Me.emplo.DeductionLigne19_J3, Me.emplo.DeductionAnnuelleMRQ_J1, Me.emplo.CreditAnnuelMRQ_K1, Me.emplo.VersementEpargneRetraite_F2, Me.emplo.DeductRIC_F6, Me.emplo.Etranger_F5, Me.emplo.CotisationConventionRetraite_F3, Me.emplo.MontantFTQ_Q, Me.emplo.PartRenumerationCFI_F4, Me.emplo.MontantFondaction_Q1, Me.emplo.CotisationRPA_F1, Me.emplo.DeducAchatTitres_F8, Me.emplo.DeductRegEloigne_F7, Me.emplo.RevenuNonAssujettisEmploi_EXH, CType(Me.emplo, regulier).RevenusRetraite_G1r, CType(Me.emplo, regulier).DeductionEmploiRetenu_H1, CType(Me.emplo, regulier).NombrePeriodeAvantFinAnnee_PRJ1K1, CType(Me.emplo, regulier).CreditAuthoriseApresDebutAnnee_K2, CType(Me.emplo, regulier).DeductionAuthoriseeApresDebutAnnee_J2, CType(Me.emplo, regulier).RevenuBrut_GG1, CType(Me.emplo, regulier).SalaireDebutAnnee_GB1, CType(Me.emplo, regulier).SalaireParPaie_GB2, CType(Me.emplo, regulier).SommesRetenus_GF1, CType(Me.emplo, regulier).SommesPeriode_GF1r, CType(Me.emplo, regulier).NombrePeriode_PRJ, CType(Me.emplo, regulier).SommesRetenues_F1r, CType(Me.emplo, regulier).DeducContribSante_GFA, Me.emplo.VolonEpargRetraite_F9, Me.emplo.MontantLigne9_E2)
            Else
                ' Same pattern for commission: shared employe amounts first, then the cumulative
                ' and commission-specific fields, ending with the two shared fields
                ' VolonEpargRetraite_F9 and MontantLigne9_E2.
                nouvelEmplo = New commission(nom, nas, Me.emplo.Categorie, Me.emplo.PeriodePaie_P, Me.emplo.PeriodeCourante_PC, Me.emplo.SalaireRegulier_G1, Me.emplo.AvantagesImposables_G2, Me.emplo.SalaireNonadmissibleRRQ_EXS3, Me.emplo.CotisationRRQ_A5, Me.emplo.SalaireNonadmissibleRQAP_EXS4, Me.emplo.CotisationRQAP_A6, Me.emplo.DeductionEmploi_H, Me.emplo.Gratification_B, Me.emplo.GratificationCumulatif_Bc, Me.emplo.MontantLigne7_E, Me.emplo.DeductionLigne16_J, Me.emplo.DeductionLigne11_L, Me.emplo.DeductionLigne19_J3, Me.emplo.DeductionAnnuelleMRQ_J1, Me.emplo.CreditAnnuelMRQ_K1, Me.emplo.VersementEpargneRetraite_F2, Me.emplo.DeductRIC_F6, Me.emplo.Etranger_F5, Me.emplo.CotisationConventionRetraite_F3, Me.emplo.MontantFTQ_Q, Me.emplo.PartRenumerationCFI_F4, Me.emplo.MontantFondaction_Q1, Me.emplo.CotisationRPA_F1, Me.emplo.DeducAchatTitres_F8, Me.emplo.DeductRegEloigne_F7, Me.emplo.RevenuNonAssujettisEmploi_EXH, CType(Me.emplo, commission).CommissionPeriode_CO, CType(Me.emplo, commission).CommissionCumulative_COc, CType(Me.emplo, commission).SalaireRegulierCumulatif_G1c, CType(Me.emplo, commission).AvantagesImposablesCumulatif_G2c, CType(Me.emplo, commission).ImpotDebutAnnee_M, CType(Me.emplo, commission).CotisationRPA_F1c, CType(Me.emplo, commission).VersementEpargneRetraiteCumulatif_F2c, CType(Me.emplo, commission).CotisationConventionRetraiteCumulatif_F3c, CType(Me.emplo, commission).PartRenumerationCFICumulatif_F4c, CType(Me.emplo, commission).EtrangerCumulatif_F5c, CType(Me.emplo, commission).DeductRIC_F6c, CType(Me.emplo, commission).DeductRegEloigneCumulatif_F7c, CType(Me.emplo, commission).DeducAchatTitres_F8c, CType(Me.emplo, commission).DeductionEmploi_Hc, CType(Me.emplo, commission).MontantFondaction_Q1c, CType(Me.emplo, commission).MontantFTQ_Qc, Me.emplo.VolonEpargRetraite_F9, CType(Me.emplo, commission).VolonEpargRetraiteCumulatif_F9c, CType(Me.emplo, commission).RevenuNonAssujettisEmploiCumulatif_EXHc, Me.emplo.MontantLigne9_E2)
            End If
            ' Raised before Close so the handler receives the copy first. Close then fires
            ' FormClosing, which re-enables the main form.
            RaiseEvent copieEmploye(nouvelEmplo)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sets the localized title and the non-hover button images matching the UI culture read at
    ''' construction.
    ''' </summary>
    Private Sub loadChampNonRef()
        Me.Text = RM.GetString("me.Text")

        If System.Threading.Thread.CurrentThread.CurrentUICulture.Name = "fr-CA" Then
            Me.btn_fermer.Image = My.Resources.Resources.fermer
            Me.btn_enregistrer.Image = My.Resources.Resources.enregistrer
        Else
            Me.btn_fermer.Image = My.Resources.Resources.close
            Me.btn_enregistrer.Image = My.Resources.Resources.save
        End If
    End Sub

End Class
