' Keeps the C coverage on the F_Paire form consistent while the user edits it: the txt_C_FGE
' amount, its waiting-period and premium-structure combos, and the GA guarantee checkbox. It also
' checks which riders stay available for the four A lines. Values go from the controls into
' m_cProg_A, and VALIDER_C_Mt_FGE validates the amount and sets m_b_ERR_C_Mt_FGE. CALC_C_PRIME_FGE
' reads that flag with the stored amount, waiting code and structure, writes the premiums to
' m_cProg_A and the rate to m_cCALC, then recalculates the guarantees and refreshes the display.
' While m_b_Loading or m_b_Posting is set, the combo selection handlers do nothing, so code-driven
' filling or resetting triggers no recalculation. Option Compare Text makes string comparisons
' here, such as the language codes and "R15", ignore case.
Option Compare Text

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Decides whether the GA guarantee can be offered and, when it cannot, removes every trace of
    ''' it so no stale premium survives.
    ''' </summary>
    Public Sub SET_GAR_C_Disp()
        Try
            ''''''''''''
            '' Invalidité DAccident
            '''''''''''''
            If Not (m_cClient_EC.Age_DA < 18 Or m_cClient_EC.Age_DA > 50 Or m_cProg_A.Cli_SprimeInvalPcent > 0) Then
                m_b_C_Gar_GA_Disp = True
            Else
                m_b_C_Gar_GA_Disp = False
            End If

            With Me.chk_C_GarAssurabilite
                ' When GA becomes available again, only the checkbox is re-enabled. The amounts
                ' cleared below are not restored, so the user has to choose the guarantee again.
                If m_b_C_Gar_GA_Disp Then
                    .Enabled = True
                Else
                    .Checked = False
                    .Enabled = False
                End If
            End With

            ' Zeroing the amount, tranches, premiums and rate keeps later totals and printouts
            ' from counting a guarantee the client can no longer have.
            If Not m_b_C_Gar_GA_Disp Then
                With m_cProg_A
                    .C_GAR_GA_ON = False
                    .C_GAR_GA_Mt = 0
                    .C_GAR_GA_Nb_Tranches = 0
                    .C_GAR_GA_Prime_An = 0
                    .C_GAR_GA_Prime_Ms = 0
                End With
                With m_cCALC
                    .C_GAR_GA_Taux = 0
                End With

                With cbo_C_GarAssurabil
                    .Value = 0
                    .Enabled = False
                End With
                lbl_C_GA_Tranche.Text = ""
            End If

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                     " Sub  SET_GAR_C_Disp()" & vbCrLf & _
                     ex.Message, MsgBoxStyle.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' Shows the raw stored number for editing instead of the dollar-formatted text set on
    ''' LostFocus. A stored amount of zero shows as an empty box.
    ''' </summary>
    Public Sub txt_C_FGE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_C_FGE.GotFocus
        With m_cProg_A
            If .C_FGE_MtInval = 0 Then
                Me.txt_C_FGE.Text = ""
            Else
                Me.txt_C_FGE.Text = .C_FGE_MtInval.ToString
            End If
        End With
    End Sub

    Public Sub txt_C_FGE_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_C_FGE.KeyDown
        ' Enter moves to the waiting-period combo, but only once that combo has been enabled by
        ' typing. Otherwise focus goes to the help button.
        Select Case e.KeyValue
            Case Keys.Enter
                If cbo_C_FGE_Carence.Enabled Then
                    cbo_C_FGE_Carence.Focus()
                Else
                    cmdHlp_C_FGE.Focus()
                End If
        End Select
    End Sub

    Public Sub txt_C_FGE_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_C_FGE.KeyPress

        ' Control characters such as Backspace pass through, so the user can still delete and
        ' edit.
        If Char.IsControl(e.KeyChar) Then Exit Sub

        If Not Char.IsDigit(e.KeyChar) Then
            'sert à rejeter SEULEMENT le caratere tappé si ≠ digit et sans verif les KeyValue
            'ex. pour "a"   KeyValue=72 et KeyChar=97, si seulem.KeyValue on empeche txt de rec "h", "p" méme si ce sont des lettres...

            e.Handled = True
        Else
            ' KeyPress fires before the digit is added, so Text still holds the earlier value.
            ' Typing into an empty box therefore enables the combos from the second digit on.
            If Me.txt_C_FGE.Text.Length > 0 Then
                Me.cbo_C_FGE_Carence.Enabled = True
                ' The benefit-period combo stays disabled while chk_C_RestoCD is checked.
                If Not chk_C_RestoCD.Checked Then
                    Me.cbo_C_FGE_PeriodeIndemn.Enabled = True
                End If
            End If
        End If

    End Sub

    ''sortie de texte + ce text n'est pas selectionne
    Public Sub txt_C_FGE_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_C_FGE.LostFocus
        ' Runs when the user leaves the amount box: it parses the amount, resets the section on
        ' zero, and otherwise validates, reformats and recalculates.
        Try
            Dim bERR_survenu As Boolean = False
            Dim MtTexte As String
            Dim Mt, ancienMt As Decimal

            Mt = 0
            MtTexte = Trim(Me.txt_C_FGE.Text)
            If MtTexte.Length = 0 Then
                Mt = 0 'permet soumission avec seulement fge cumulative, donc prime-tout=0 mais prime hab>0
            Else
                ' CDec fails on text it cannot parse. The exception goes to the Catch below, which
                ' skips validation and recalculation.
                Mt = CDec(MtTexte)
            End If

            ' An empty or zero amount clears the whole C section. m_b_Posting is raised around the
            ' reset so the combo RowSelected handlers ignore any selection changes it causes.
            If Mt = 0 Then
                m_b_Posting = True
                Me.CLEAR_CONTROLS_Init_C_PAIE()
                m_b_Posting = False
                Me.AFFICHER_C_RTB()
                Exit Sub
            End If

            ''''''''''''''''''
            With m_cProg_A

                ancienMt = .C_FGE_MtInval
                ' The amount is stored before validation, so an invalid amount still sits in
                ' C_FGE_MtInval. CALC_C_PRIME_FGE is what keeps it out of the premium, by checking
                ' m_b_ERR_C_Mt_FGE.
                .C_FGE_MtInval = Mt '20100909 "for Image.." pour que ca marche en appellant depuis CLEAR_CONTROLS pour image par defaut

                ' VALIDER_C_Mt_FGE returns True when the amount passed, despite the variable's
                ' name.
                bERR_survenu = VALIDER_C_Mt_FGE(MtTexte, txt_C_FGE)

                If bERR_survenu Then  'pas de err survenu pr paie
                    ' Raising the amount unchecks the GA guarantee when it is on; lowering it or
                    ' keeping it the same leaves GA alone. For example, going from 2000 to 2500
                    ' with GA on unchecks the box.
                    If ancienMt < Mt And .C_GAR_GA_ON Then
                        Me.chk_C_GarAssurabilite.Checked = False
                    End If
                End If
                ''''''''''''''''''''''
                If bERR_survenu Then 'pas de err survenu pr A
                    ' Only a valid amount is reformatted and priced. A rejected amount keeps the
                    ' user's text and the error icon set by the validator.
                    Me.txt_C_FGE.Text = FORMATER_Dollar_PasCenne(.C_FGE_MtInval)

                    ErrProvider.SetError(Me.txt_C_FGE, "")

                    CALC_C_PRIME_FGE()
                    AFFICHER_C_RTB()
                End If

            End With

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                     " Sub txt_C_FGE_LostFocus()" & vbCrLf & _
                     " Etape =  sEtape " & vbCrLf & _
                            ex.Message, MsgBoxStyle.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' Checks a typed amount against three rules in order: at most C__Max_Classe, at least 400 when
    ''' positive, and a multiple of 10. Only the first rule that fails is reported, so 395 shows the
    ''' minimum message rather than the multiple-of-10 one.
    ''' </summary>
    Public Function VALIDER_C_Mt_FGE(ByVal MtTexte As String, ByVal ctrl As System.Windows.Forms.Control) As Boolean
        Dim nb_erreurs As Integer = 0
        Dim s_msg_err As String = ""
        Dim Mt As Decimal = Nothing
        Dim bERR_survenu As Boolean = False
        '''''''''''''''''''''''''
        Dim s_Mt_Dasspasse_Max As String = ""
        Dim s_Mt_minimum As String = ""
        Dim s_pasmultiple_de_10 As String = ""
        '''''''''''''''''''

        Try
            ' Only "F" and "A" supply texts. Any other language code leaves the messages empty,
            ' though the error is still counted.
            Select Case g_s_Lang
                Case "F"
                    s_Mt_Dasspasse_Max = " Le montant dépasse le maximum ( "
                    s_Mt_minimum = " Le montant doit être >=  à 400 $ "
                    s_pasmultiple_de_10 = " Le montant doit être un multiple de 10 $ "

                Case "A"
                    s_Mt_Dasspasse_Max = " The amount must not exceed ( "
                    s_Mt_minimum = " The amount must be >=  $400 "
                    s_pasmultiple_de_10 = " The amount must be a multiple of $10 "

            End Select

            If Len(Trim(MtTexte)) = 0 Then
                Mt = 0
            Else ' CDec NE marche pas avec "," 
                Mt = CDec(MtTexte)
            End If
            ''''''''''''''''
            If Mt > m_cCALC.C__Max_Classe Then
                s_msg_err = s_Mt_Dasspasse_Max & FORMATER_Dollar_PasCenne(m_cCALC.C__Max_Classe) & " ) "
                nb_erreurs += 1
            ElseIf Mt > 0 And Mt < 400 Then
                s_msg_err = s_Mt_minimum
                nb_erreurs += 1
            ElseIf Not VERIFIER_MODULO_x(Mt, 10) Then
                s_msg_err = s_pasmultiple_de_10
                nb_erreurs += 1
            End If

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                     " Sub  VALIDER_B_Mt_INVALIDITE()" & vbCrLf & _
                     " Etape =  sEtape " & vbCrLf & _
                         ex.Message, MsgBoxStyle.Exclamation)

        Finally


        End Try

        ' Besides returning the result, this sets m_b_ERR_C_Mt_FGE, which CALC_C_PRIME_FGE reads.
        ' It also sets the error icon on the given control and refreshes the save and print state,
        ' so callers rely on these side effects as well.
        If nb_erreurs = 0 Then
            ErrProvider.SetError(ctrl, "")
            m_b_ERR_C_Mt_FGE = False
            bERR_survenu = True

        Else
            ErrProvider.SetError(ctrl, s_msg_err)
            m_b_ERR_C_Mt_FGE = True
            bERR_survenu = False
        End If
        SET_SAVE_PRINT_SELON_ERR()

        Return bERR_survenu

    End Function

    ''' <summary>
    ''' Computes the annual and monthly FGE premium from the values stored in m_cProg_A and the
    ''' client. It then always recalculates the C guarantees and refreshes the display, even if the
    ''' calculation failed.
    ''' </summary>
    Public Sub CALC_C_PRIME_FGE()
        Dim C_FGE_Prime_An, C_FGE_Prime_Ms As Decimal
        Dim C_FGE_Taux As Decimal = 0
        Dim bCalc_FGE_passed As Boolean = False

        Try
            ' The save and print state is refreshed first so it follows the current
            ' m_b_ERR_C_Mt_FGE before any premium is written.
            SET_SAVE_PRINT_SELON_ERR()

            ''' inval_ou_mal_mais_ss_fge_ou_vers..
            If Not m_b_ERR_C_Mt_FGE And m_cProg_A.C_FGE_MtInval > 0 _
            And m_cProg_A.C_FGE_Carence <> "" Then
                bCalc_FGE_passed = True
            Else
                bCalc_FGE_passed = False
            End If

            If bCalc_FGE_passed Then
                ' The rate returned in C_FGE_Taux is the one stored in m_cCALC below, whether or
                ' not the premium is zero.
                C_FGE_Prime_An = PAIRE_CALC_C_Prime_FGE(m_cProg_A.C_FGE_MtInval, m_cProg_A.C_StructPrime, m_cClient_EC.Fumeur, m_cClient_EC.Sexe, _
                         m_cProg_A.C_FGE_Carence, m_cProg_A.Cli_ClasseCd, m_cClient_EC.Age_DA, m_cProg_A.PeriodeIndemniteFGE, C_FGE_Taux)

                ' A zero premium skips the surcharge, and the monthly premium keeps its default of
                ' zero.
                If C_FGE_Prime_An <> 0 Then
                    C_FGE_Prime_An = CALC_A_SURPRIME_INVAL(C_FGE_Prime_An)
                    ' The monthly premium is 9 % of the annual premium after the surcharge,
                    ' rounded to cents. For example, 1200.00 gives 108.00 and 1234.56 gives
                    ' 111.11.
                    C_FGE_Prime_Ms = ArondirMtDecimal_2decimales(C_FGE_Prime_An * 0.09)
                End If

                m_cCALC.C_FGE_Taux = C_FGE_Taux
            Else
                C_FGE_Prime_An = 0
                C_FGE_Prime_Ms = 0
                m_cCALC.C_FGE_Taux = 0
            End If

            With m_cProg_A
                .C_FGE_Prime_An = C_FGE_Prime_An
                .C_FGE_Prime_Ms = C_FGE_Prime_Ms
            End With

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                     " Sub  CALC_C_PRIME_FGE()" & vbCrLf & _
                     " Etape =  sEtape " & vbCrLf & _
                           ex.Message, MsgBoxStyle.Exclamation)

        Finally

        End Try

        ''''''''''''''''''''''''''''
        CALC_C_GAR_TOUTES()   'Invalidité Accident, Assurabilité, Additionnelle perte de salaire
        ' These two calls sit outside the Try, so the guarantees and display are refreshed even
        ' when the premium calculation threw.
        AFFICHER_C_RTB()
    End Sub

    ''VRmnt GotFocus.. ET non Enter.. DONC EN ERR << Cli_ClasseCd>> ou '' sauv PGM: 20091029
    Public Sub cbo_C_FGE_Carence_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_C_FGE_Carence.GotFocus

        ' Opens the list on the first row only when an amount is entered and no waiting code has
        ' been chosen yet, guiding the user to the next required field.
        If Trim(m_cProg_A.C_FGE_Carence) = "" And m_cProg_A.C_FGE_MtInval > 0 Then
            With Me.cbo_C_FGE_Carence
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.FirstRow)
            End With
        End If

    End Sub

    Public Sub cbo_C_FGE_Carence_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_C_FGE_Carence.RowSelected
        Dim str_FGE_Carence As String
        ' While the form is loading or posting, a selection change from code must not overwrite
        ' m_cProg_A or trigger a recalculation.
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            With cbo_C_FGE_Carence
                ' Choosing the empty row keeps the previous code, but the premium is still
                ' recalculated below.
                If Not .ActiveRow.IsEmptyRow Then
                    str_FGE_Carence = .ActiveRow.Cells("Code").Value.ToString
                    m_cProg_A.C_FGE_Carence = str_FGE_Carence
                End If
            End With

            Me.CALC_C_PRIME_FGE()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                     " Sub cbo_C_FGE_Carence_RowSelected()" & vbCrLf & _
                     " Etape =  sEtape " & vbCrLf & _
                     ex.Message, MsgBoxStyle.Exclamation)

        End Try

    End Sub

    ''''''''''''''''''''''''
    Public Sub cbo_C_StrPrime_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_C_StrPrime.GotFocus

        ' Opens the structure list automatically only while no premium structure is chosen.
        If Trim(m_cProg_A.C_StructPrime) = "" Then
            With Me.cbo_C_StrPrime
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.FirstRow)
            End With
        End If

    End Sub

    Public Sub cbo_C_StrPrime_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_C_StrPrime.RowSelected
        ''''''''''''''''''''''''
        '''' QUAND J'AJOUTE DES ELTS ICI, VERFIFER SI DOIVENT Aller dans m_b_Posting = true Set soum examinée
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Dim str_C_StrPrime As String
        Try
            With cbo_C_StrPrime
                If Not .ActiveRow.IsEmptyRow Then
                    str_C_StrPrime = .ActiveRow.Cells("Code").Value.ToString
                    m_cProg_A.C_StructPrime = str_C_StrPrime
                End If
            End With
            ' Choosing a structure enables the amount box and the chk_C_RestoCD option. Before
            ' that they can stay disabled, because pricing needs a structure.
            Me.txt_C_FGE.Enabled = True
            Me.chk_C_RestoCD.Enabled = True

            ' The dropdown is closed after the recalculation, so the list stays open while the
            ' premiums are being redrawn.
            Me.CALC_C_TOUT()

            '''''''''''''''''''''''''''
            Me.cbo_C_StrPrime.PerformAction(UltraComboAction.CloseDropdown)

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                     " Sub cbo_C_StrPrime_RowSelected()" & vbCrLf & _
                     " Etape =  sEtape " & vbCrLf & _
                    ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub

    ''' <summary>
    ''' Recalculates everything for section C. CALC_C_PRIME_FGE already chains into the guarantee
    ''' recalculation and the display refresh.
    ''' </summary>
    Public Sub CALC_C_TOUT()

        Try

            'CALC_C_GAR_TOUTES() est appelé dans CALC_C_PRIME_FGE()
            CALC_C_PRIME_FGE()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                         " Sub  CALC_C_TOUT()" & vbCrLf & _
                           ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub

    ''' <summary>
    ''' Turns a waiting-period code into its display text. Codes ending in "+" show "1/N" and the
    ''' others show "N/N"; for example "30+" gives "  1/30" and "030" gives " 30/30". An unknown
    ''' code gives "".
    ''' </summary>
    Public Function GET_Desc_CARENCE(ByVal cdCarence As String) As String
        Dim Carence As String = ""

        Try

            Select Case cdCarence
                Case "014"
                    Carence = " 14/14"  '"14 jours malade / maladie ou accident"
                Case "14+"
                    Carence = "  1/14"  '"14 jours malade / accident" 
                Case "030"
                    Carence = " 30/30"  '"30 jours malade / maladie ou accident"
                Case "30+"
                    Carence = "  1/30"  '"30 jours malade / accident" 
                Case "060"
                    Carence = " 60/60"  '"60 jours malade / maladie ou accident"
                Case "60+"
                    Carence = "  1/60"  '"60 jours malade / accident" 
                Case "090"
                    Carence = " 90/90"  '"90 jours malade / maladie ou accident"
                Case "90+"
                    Carence = "  1/90"  '"90 jours malade / accident"
                Case "120"
                    Carence = " 120/120"  '"120 jours malade / maladie ou accident"

                Case "730"   '20071212
                    Carence = " 730/730"
            End Select

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                  " Sub  GET_Desc_CARENCE()" & vbCrLf & _
                  ex.Message, MsgBoxStyle.Exclamation)

        Finally
            ' Setting the result in Finally means an empty string is still returned if the Select
            ' throws.
            GET_Desc_CARENCE = Carence

        End Try

    End Function

    ''' <summary>
    ''' Turns a benefit-period code ("02", "05" or "65") into text in the current language. An
    ''' unknown code, or a language other than "F" or "A", gives "".
    ''' </summary>
    Public Function GET_Desc_Periode(ByVal cdPeriode As String) As String
        Dim Ret As String = ""

        '''''''''''''''''''''''''''
        Dim s_2ans As String = ""
        Dim s_5ans As String = ""
        Dim s_jusqu_65 As String = ""

        Try
            Select g_s_Lang
                Case "F"
                    s_2ans = "  2 ans"
                    s_5ans = "  5 ans"
                    s_jusqu_65 = " Jusqu'à 65 ans"

                Case "A"
                    s_2ans = "  2 years"
                    s_5ans = "  5 years"
                    s_jusqu_65 = " To age 65"
            End Select

            Select Case cdPeriode
                Case "02"
                    Ret = s_2ans
                Case "05"
                    Ret = s_5ans
                Case "65"
                    Ret = s_jusqu_65
            End Select

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                  " Sub  Main()" & vbCrLf & _
                    ex.Message, MsgBoxStyle.Exclamation)

        Finally
            GET_Desc_Periode = Ret

        End Try

    End Function

    ''' <summary>
    ''' Moves the progress bar in 19 steps from 5 to 95, pausing longer at each step. The pause
    ''' passed to Pauser_Execution grows by 3 each time, from 3 to 57, for a total of 570.
    ''' </summary>
    Public Sub Marcher_Prog_Bar()

        Try
            Dim delai As Long = 0
            For i As Integer = 1 To 19
                delai = i * 3
                Me.tbarProgrBar.Value = i * 5
                Pauser_Execution(delai)
            Next

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                  " Sub  Marcher_Prog_Bar()" & vbCrLf & _
                  ex.Message, MsgBoxStyle.Exclamation)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Enables or withdraws the retroactive-benefit rider and the R15 premium-refund choice, based
    ''' on the waiting-period ranks of the four A lines.
    ''' </summary>
    Public Sub SET_GAR_A_Disp_Selon_Carencee()
        Dim s_Err1, s_Err2 As String
        Dim s_Err3, s_Err4 As String
        s_Err1 = ""
        s_Err2 = ""
        s_Err3 = ""
        s_Err4 = ""

        Dim b_ERR_Survie_Invalidité As Boolean = False

        Dim str_Choix_A_Gar_Rdp As String

        Try
            Select Case g_s_Lang
                Case "F"
                    s_Err1 = " L'avenant indemnité rétroactive n'est plus disponible. "
                    s_Err2 = " Il faut un délai de 60 jours ou plus"
                    s_Err3 = " L'avenant remboursement des primes aux 15 ans n'est plus disponible. "
                    s_Err4 = " Il faut un délai de 60 jours ou moins"

                    ' s_Titre_Mbox is a form-level field. Its title stays set after this method
                    ' returns and is also used by other message boxes.
                    s_Titre_Mbox = "Boreal Mutuelle - Soumission"

                Case "A"
                    s_Err1 = " Retroactive benefit rider is no longer available. "
                    s_Err2 = " A 60 days or longer waiting period is required."
                    s_Err3 = " 15-year premium refund rider is no longer available. "
                    s_Err4 = " A 60 days or less waiting period is required."

                    s_Titre_Mbox = "Boreal Mutuelle - Illustration"
            End Select
            ' If any A line amount is in error, the method returns early and leaves the riders as
            ' they were. This avoids withdrawing a rider because of an amount the user is still
            ' correcting.
            b_ERR_Survie_Invalidité = m_b_ERR_A_L1_Mt_Inval Or m_b_ERR_A_L2_Mt_Inval Or _
                                   m_b_ERR_A_L3_Mt_Inval Or m_b_ERR_A_L4_Mt_Inval
            If b_ERR_Survie_Invalidité Then Exit Sub

            If Me.Existe_A_Carence_60_ouPlus Then
                Me.chk_A_Gar_IndemRetro.Enabled = True
            Else
                ' The user is warned only when the rider was actually on. After that the rider is
                ' always disabled, unchecked and switched off in m_cProg_A.
                If m_cProg_A.A_GAR_IndemRetro_ON Then
                    MsgBox(s_Err1 & vbCrLf & s_Err2, MsgBoxStyle.Exclamation, (s_Titre_Mbox))
                    Application.DoEvents()
                End If
                Me.chk_A_Gar_IndemRetro.Enabled = False
                Me.chk_A_Gar_IndemRetro.Checked = False
                m_cProg_A.A_GAR_IndemRetro_ON = False
            End If

            'Fixer pb onChgng.. code ds chkBox..
            str_Choix_A_Gar_Rdp = m_cProg_A.A_GAR_Rdp_Chosen

            ' R15 is kept only while at least one line has a waiting rank from 1 to 6. Any other
            ' choice survives unchanged.
            If Not Me.Existe_A_Carence_60_ouMoins And m_cProg_A.A_GAR_Rdp_Chosen = "R15" Then
                Application.DoEvents()
                str_Choix_A_Gar_Rdp = ""
                Me.chk_A_Gar_Rdp.Checked = False
            End If
            LOAD_A_CBO_RDP()
            m_cProg_A.A_GAR_Rdp_Chosen = str_Choix_A_Gar_Rdp
            Me.cbo_A_Paire_Rdp.Value = str_Choix_A_Gar_Rdp

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                     " Sub  SET_GAR_A_Disp_Selon_Carencee()" & vbCrLf & _
                     ex.Message, MsgBoxStyle.Exclamation)

        End Try

    End Sub

    Public Function Existe_A_Carence_60_ouPlus() As Boolean
        Dim exist As Boolean
        'NE VA PAS DANS LE LOOP de SOUMISSIONS a exam
        Try
            exist = False
            With m_cCALC
                If .A_L1_Inval_Car_Rang > 4 Then
                    exist = True
                ElseIf .A_L2_Inval_Car_Rang > 4 Then
                    exist = True
                ElseIf .A_L3_Inval_Car_Rang > 4 Then
                    exist = True
                ElseIf .A_L4_Inval_Car_Rang > 4 Then
                    exist = True
                End If
            End With
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                     " Function  Existe_A_Carence_60_ouPlus()" & vbCrLf & _
                     ex.Message, MsgBoxStyle.Exclamation)
        Finally

        End Try
        Return exist
    End Function

    ''' <summary>
    ''' Returns True when any line has a waiting rank from 1 to 6. A rank of 0 never counts, so four
    ''' ranks of 0 give False, and ranks 0, 7, 2 and 0 give True.
    ''' </summary>
    Public Function Existe_A_Carence_60_ouMoins() As Boolean
        Dim exist As Boolean
        'NE VA PAS DANS LE LOOP de SOUMISSIONS a exam
        Try
            exist = False
            With m_cCALC
                If .A_L1_Inval_Car_Rang > 0 And .A_L1_Inval_Car_Rang < 7 Then
                    exist = True            '''''valeur 7 + 60 jours ordre croissant
                ElseIf .A_L2_Inval_Car_Rang > 0 And .A_L2_Inval_Car_Rang < 7 Then
                    exist = True
                ElseIf .A_L3_Inval_Car_Rang > 0 And .A_L3_Inval_Car_Rang < 7 Then
                    exist = True
                ElseIf .A_L4_Inval_Car_Rang > 0 And .A_L4_Inval_Car_Rang < 7 Then
                    exist = True
                End If
            End With
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                     " Function  Existe_A_Carence_60_ouMoins()" & vbCrLf & _
                     ex.Message, MsgBoxStyle.Exclamation)
        Finally

        End Try
        Return exist
    End Function

    ''' <summary>
    ''' Withdraws the indexation and regular-occupation riders when Existe_A_Periode_2An_Tous
    ''' reports a two-year period for all lines, and re-enables their checkboxes otherwise.
    ''' </summary>
    Public Sub SET_GAR_A_Disp_Selon_Periode()
        Dim s_Err2 As String = ""
        Dim s_Err3 As String = ""
        Dim s_Err4 As String = ""

        Dim s_Err4_PB As String = ""
        Dim b_ConstatPeriode2An As Boolean
        Dim b_ERR_A_Couvert_Mais_Saisi_Deviner As Boolean = False
        Try
            Select Case g_s_Lang
                Case "F"
                    s_Err2 = " L'avenant indexation n'est plus disponible. "
                    s_Err3 = " Il faut une période différente de "
                    s_Err4 = "2 ans"

                    s_Err4_PB = " L'avenant profession habituelle n'est plus disponible. "
                    s_Titre_Mbox = "Boreal Mutuelle - Soumission"

                Case "A"
                    s_Err2 = " Indexation of disability benefit rider is no longer available. "
                    s_Err3 = " The benefit period must be different from "
                    s_Err4 = "2 years"

                    s_Err4_PB = " Regular occupation rider is no longer available. "
                    s_Titre_Mbox = "Boreal Mutuelle - Illustration"
            End Select

            ' As in the waiting-period check, any A line amount error stops the method before any
            ' rider is changed.
            b_ERR_A_Couvert_Mais_Saisi_Deviner = m_b_ERR_A_L1_Mt_Inval Or m_b_ERR_A_L2_Mt_Inval Or _
                                   m_b_ERR_A_L3_Mt_Inval Or m_b_ERR_A_L4_Mt_Inval
            If b_ERR_A_Couvert_Mais_Saisi_Deviner Then Exit Sub

            b_ConstatPeriode2An = Me.Existe_A_Periode_2An_Tous
            If Not b_ConstatPeriode2An Then
                Me.chk_A_Gar_Index.Enabled = True
            Else
                ' Each rider produces its own warning, and only when it was on. Both are always
                ' disabled and switched off.
                If m_cProg_A.A_GAR_Index_ON Then
                    MsgBox(s_Err2 & vbCrLf & s_Err3 & """" & s_Err4 & """", MsgBoxStyle.Exclamation, (s_Titre_Mbox))
                    Application.DoEvents()
                End If
                Me.chk_A_Gar_Index.Enabled = False
                Me.chk_A_Gar_Index.Checked = False
                m_cProg_A.A_GAR_Index_ON = False

            End If

            If Not b_ConstatPeriode2An Then
                Me.chk_A_Gar_Prof_Hab.Enabled = True
            Else
                If m_cProg_A.A_GAR_Prof_Hab_ON Then
                    MsgBox(s_Err4_PB & vbCrLf & s_Err3 & """" & s_Err4 & """", MsgBoxStyle.Exclamation, (s_Titre_Mbox))
                    Application.DoEvents()
                End If
                Me.chk_A_Gar_Prof_Hab.Enabled = False

                Me.chk_A_Gar_Prof_Hab.Checked = False
                m_cProg_A.A_GAR_Prof_Hab_ON = False
                ' The occupation rider's duration code and combo are cleared too, so no duration
                ' is left behind for a rider that is off.
                m_cProg_A.A_GAR_Prof_Hab_CdDuree = ""
                Me.cbo_A_Prof_Hab.Enabled = False
                Me.cbo_A_Prof_Hab.Text = ""

            End If

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                     " Sub  SET_GAR_A_Disp_Selon_Periode()" & vbCrLf & _
                     ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub

    ''' <summary>
    ''' Starts at True and becomes False as soon as one line with a positive period rank has a
    ''' period other than "02". If no line has a positive rank, the result stays True, and the
    ''' caller then disables both riders.
    ''' </summary>
    Public Function Existe_A_Periode_2An_Tous() As Boolean
        Dim exist As Boolean
        'NE VA PAS DANS LE LOOP de SOUMISSIONS a exam
        Try
            exist = True
            With m_cCALC
                If .A_L1_Inval_Per_Rang > 0 And m_cProg_A.A_L1_Periode <> "02" Then
                    exist = False 'Si 1 seule différente de .. suffit
                ElseIf .A_L2_Inval_Per_Rang > 0 And m_cProg_A.A_L2_Periode <> "02" Then
                    exist = False
                ElseIf .A_L3_Inval_Per_Rang > 0 And m_cProg_A.A_L3_Periode <> "02" Then
                    exist = False
                ElseIf .A_L4_Inval_Per_Rang > 0 And m_cProg_A.A_L4_Periode <> "02" Then
                    exist = False
                End If
            End With
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & _
                     " Function  Existe_A_Periode_2An_Tous()" & vbCrLf & _
                     ex.Message, MsgBoxStyle.Exclamation)
        Finally
        End Try
        Return exist
    End Function

End Class
