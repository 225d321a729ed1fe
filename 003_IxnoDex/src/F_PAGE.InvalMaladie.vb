' Manages the disability section of the form for the integrated accident duration and for two
' sickness lines, E (non-integrated) and F (integrated), keeping the shared m_cpi object and the
' on-screen controls in step. Checkbox, text-box and combo events write the user's choice into
' m_cpi. A VALIDER_ function then sets an error-provider message and an m_b_ERR flag, and a CALC_
' routine prices the line before CALC_INV_Inv_Part and AFFICHER_RTB refresh the totals.
' Eligibility cascades: E can be enabled only while accident line B is on. F needs E on at exactly
' 1200, the 40-hour job flag and accident line C. The checkbox and row-selected handlers return
' early while m_b_Loading or m_b_Posting is set, so values filled in by code do not re-trigger
' validation or pricing.
Option Compare Text
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid

Partial Public Class F_PAGE
    Inherits System.Windows.Forms.Form
    '---------------------------------------------------------------------------
    ' Emplacement des couvertures 
    '---------------------------------------------------------------------------

    '--------------------------------------------------------------------------
    '  Variables de controle
    '  Pour m_b_ERR_xxx  = true si error ; False = Ok
    '-------------------------------------------------------

    '------------------------------------------------
    '*  cbo_INV_Acc_Duree_O_Integ_RowSelected
    '-------------------------------------------------
    Public Sub cbo_INV_Acc_Duree_O_Integ_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_INV_Acc_Duree_O_Integ.RowSelected
        Dim sMsg As String = ""
        Dim sEtape As Integer = 0

        Dim sMsgValidationAcc As String = ""
        Dim b_ReponseControleInval As Boolean

        Try


            Select Case g_s_Lang
                Case Is = "F"
                    sMsgValidationAcc = " Le montant doit être entre 100 $ et 800 $"
                Case Is = "A"
                    sMsgValidationAcc = " The amount must be between  $100 and $800 "
            End Select

            ' Skip all work while the form is loading or saving, so that values set by code are
            ' not written back into m_cpi and do not start a new premium calculation.
            If m_b_Loading Or m_b_Posting Then Exit Sub
            sEtape = 10
            '----------------------------------------------
            '*Si invalidité n'est pas choisi 
            '----------------------------------------------
            '.  quitter 
            '
            If Not m_cpi.INV_C__GAR_Acc_O_Integ_ON Then
                ' With the integrated accident line off, the duration is not stored and nothing is
                ' recalculated.
                Exit Sub
            End If


            With cbo_INV_Acc_Duree_O_Integ
                sEtape = 20
                '----------------------------------------------
                '* Validation de la grille 
                '-------------------------------------------
                If Not .ActiveRow.IsEmptyRow Then
                    ' The "Code" cell of the chosen row becomes the stored duration, and Option
                    ' Strict Off lets the Object value convert implicitly. If the empty row is
                    ' active, the previous duration is kept.
                    sEtape = 30
                    m_cpi.INV_C_Duree_Acc_O_Integ = .ActiveRow.Cells("Code").Value
                End If
            End With

            ' Must run after the duration is stored, because AJUSTER_INV_Cbo_Duree_C checks the
            ' newly stored code together with the salary.
            sEtape = 190
            '*  la durée à 65 ans interdite si salaire moins de 12 500
            AJUSTER_INV_Cbo_Duree_C()

            sEtape = 200

            ' The amount is checked again after the duration changes. Only on success is the text
            ' box rewritten from the stored m_cpi amount, in whole-dollar format.
            b_ReponseControleInval = False

            b_ReponseControleInval = VALIDER_INV_C_Mt_Acc_O_Integ(txt_INV_Acc_Indem_O_Integ.Text, txt_INV_Acc_Indem_O_Integ)
            sEtape = 210
            If b_ReponseControleInval = True Then
                txt_INV_Acc_Indem_O_Integ.Text = FORMATER_Dollar_PasCenne(m_cpi.INV_C_MtInval_Acc_O_Integ)
            End If
            ' The premium is recalculated whether or not the amount check passed.
            CALC_INV_C_PRIME_Acc_O_Integ()
            sEtape = 220

            Exit Sub
        Catch ex As Exception
            ' Any exception is shown in a message box and swallowed, so the event never
            ' propagates.
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub cbo_INV_Acc_Duree_O_Integ_RowSelected()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    '------------------------------------------------
    '*  AJUSTER_INV_Cbo_Duree_C
    '-------------------------------------------------

    Public Sub AJUSTER_INV_Cbo_Duree_C()
        ' This French text stays in use when g_s_Lang is neither "F" nor "A".
        Dim sMsgINV_C_Duree As String = "Invalidité accident (intégrée) - La durée "" à 65 ans "" n'est plus disponible"

        Try


            Select Case g_s_Lang
                Case Is = "F"
                    sMsgINV_C_Duree = "Invalidité accident (intégrée)  - La durée "" à 65 ans "" n'est plus disponible"
                Case Is = "A"
                    sMsgINV_C_Duree = "The benefit period (integrated)"" to age 65 "" is no longer available for Total Disability as a result of an Accident"
            End Select

            '----------------------------------------------------
            '*  si salaire < 12500 la durée à 65 ans interdite
            '


            If m_cpi.INV_C_Duree_Acc_O_Integ = 650 And m_cpi.INV_SalaireMt < 12500 Then
                ' Duration code 650 is refused when the salary is under 12500. For a salary of
                ' 12000 with code 650, the user is warned and the combo is set back to 60. Only
                ' the combo value is changed here, not m_cpi directly.
                MsgBox(sMsgINV_C_Duree, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                cbo_INV_Acc_Duree_O_Integ.Value = CShort(60)
            End If


            ' The fourth combo row (index 3) is shown only from a salary of 12500 upward, so 12500
            ' exactly shows it and 12499 hides it. This is re-applied on every call, so a salary
            ' change takes effect the next time this runs.
            If m_cpi.INV_SalaireMt >= 12500 Then
                cbo_INV_Acc_Duree_O_Integ.Rows(3).Hidden = False
            Else
                cbo_INV_Acc_Duree_O_Integ.Rows(3).Hidden = True
            End If

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  AJUSTER_INV_Cbo_Duree_C()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    '-------------------------------------------------
    '*  SET_INV_Gar_E_Enabled_MAL_N_Integ
    '---------------------------------------------------
    Public Sub SET_INV_Gar_E_Enabled_MAL_N_Integ()
        ' This is always True, so the ElseIf below acts as a plain Else.
        Dim b_ctrl_Enabled As Boolean = True

        Dim ReponsefctINV_E As Boolean = False

        Try


            '----------------------------
            'Init ctrl_INV_E activé si Garantie B (acc) activée 
            '---------------------------------------------
            With m_cpi
                ' Line E can be offered only when accident line B is on.
                If .INV_B__GAR_Acc_N_Integ_ON Then
                    ReponsefctINV_E = True
                End If
            End With
            '
            '----------------------------
            'si pas de Gar B (acc)---> chk faux + disabled + clear  
            '---------------------------------------------
            '
            If Not ReponsefctINV_E Then
                ' Without B, E is forced off: the flag is cleared, the box is unchecked and
                ' disabled, and the E row is emptied and locked.
                m_cpi.INV_E__GAR_Mal_N_Integ_ON = False
                With chk_INV_Mal_N_Integ
                    .Checked = False
                    .Enabled = False
                End With
                CLEAR_INVAL_LIGNE("E")
                AUTORISER_INVAL_LIGNE(False, "E")

                '-------------------------------------------
                '* gar acc activée  = enabled 
                '----------------------------------------
            ElseIf ReponsefctINV_E = b_ctrl_Enabled Then
                ' With B on, only the checkbox is enabled. Its checked state and the E values
                ' already entered are left as they are.
                chk_INV_Mal_N_Integ.Enabled = True
            End If

            '----------------------------------------
            'NOTE: si gar acc est activée 'garde seq Anterieur 
            '----------------------------------------------
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  SET_INV_Gar_E_Enabled_MAL_N_Integ ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    '---------------------------------------------------
    '*  SET_INV_Gar_F_enabled_MAL_O_Integ
    '---------------------------------------------------
    Public Sub SET_INV_Gar_F_Enabled_Mal_O_Integ()
        Dim b_ctrl_Enabled As Boolean = True

        Dim ReponsefctINV_F As Boolean = False

        Try

            '-----------------------------------------------------
            '* par prudence  'Si  gar INV_E  est du coup fausse 
            '------------------------------------------------
            With m_cpi
                ' F needs E switched on with an amount of exactly 1200. With E at 1190, or E off,
                ' F stays unavailable.
                If .INV_E__GAR_Mal_N_Integ_ON And .INV_E_MtInval_Mal_N_Integ = 1200 Then
                    ReponsefctINV_F = True
                End If

                '---------------------------------------------
                '* NOTE: exige un emploi de 40 heures / semaine 
                '-----------------------------------------------
                If ReponsefctINV_F And Not .INV_Emploi_40_Sem Then
                    ' A 40-hour-per-week job is also required.
                    ReponsefctINV_F = False
                End If

                '--------------------------------------------
                'Si garantie C n'est pas activée  ------> False on enlève garantie F  
                '-------------------------------------------------

                If ReponsefctINV_F And Not .INV_C__GAR_Acc_O_Integ_ON Then
                    ' The integrated accident line C must also be on. Any one failed condition is
                    ' enough to turn F off.
                    ReponsefctINV_F = False
                End If
            End With

            '----------------------------
            'si pas d'invalidité Mal F ou garantie E Ok max $1200
            '---------------------------------------------

            If Not ReponsefctINV_F Then
                ' F is forced off the same way E is: the flag is cleared, the box is unchecked and
                ' disabled, and the row is emptied and locked.
                m_cpi.INV_F__GAR_Mal_O_Integ_ON = False
                With chk_INV_Mal_O_Integ
                    .Checked = False
                    .Enabled = False
                End With
                CLEAR_INVAL_LIGNE("F")
                AUTORISER_INVAL_LIGNE(False, "F")

            ElseIf ReponsefctINV_F = b_ctrl_Enabled Then
                ' When all conditions hold, only the checkbox is enabled and the user's prior
                ' choice is kept.
                chk_INV_Mal_O_Integ.Enabled = True
            End If

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  SET_INV_Gar_F_Enabled_Mal_O_Integ ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    '-------------------------------------------------
    ' * VALIDER_INV_E_Mt_Mal_N_Integ
    '-----------------------------------------------
    Public Function VALIDER_INV_E_Mt_Mal_N_Integ(ByVal MtTexte As String, ByVal ctrl As System.Windows.Forms.Control) As Boolean
        Dim b_ERR_Mt_Inval As Boolean
        Dim ErrNumber As Integer = 0
        Dim MtanValue As Decimal = 0
        Dim sMinimum As String = ""
        Dim sMsgMultiple_10 As String = ""
        Dim sMsgMontant_Max_Autorise As String = ""
        Dim sErrDescription As String = ""

        Dim b_Calc_Prime_E As Boolean = False
        Try


            Select Case g_s_Lang
                Case Is = "F"
                    sMinimum = " MINIMUM 400 $ "
                    sMsgMultiple_10 = " Le montant doit être un multiple de 10 $ "
                    sMsgMontant_Max_Autorise = " Le montant ne peut excéder le montant de la garantie Accident (non intégrée) "

                Case Is = "A"
                    sMinimum = " MINIMUM $400 "
                    sMsgMultiple_10 = " The amount must be a multiple of $10 "
                    sMsgMontant_Max_Autorise = " This amount must not exceed the Non-Integrated Accident benefit "

            End Select

            '------------------------------------------------------
            '*  si montant vide = 0 
            '-------------------------------------------------------
            If Len(Trim(MtTexte)) = 0 Then
                ' Empty text counts as 0, which then fails the 400 minimum unless it first exceeds
                ' the B amount.
                MtanValue = 0
            Else
                ' Text that CDec cannot convert throws, and the Catch records it as an error with
                ' the minimum message.
                MtanValue = CDec(MtTexte)
            End If
            '-----------------------------
            '* si maladie E non intégrée > à B non intégrée --->erreur
            '--------------------------------------
            If MtanValue > (m_cpi.INV_B_MtInval_Acc_N_Integ) Then
                ' The checks are ordered and only the first failure is reported: the cap at the B
                ' amount, then the 400 minimum, then the multiple-of-10 check. With B at 1000, an
                ' entry of 1500 gets the cap message and 405 fails the multiple-of-10 check. If B
                ' is below 400, every amount is rejected, because any value of 400 or more exceeds
                ' the cap.
                sErrDescription = sMsgMontant_Max_Autorise
                ErrNumber = ErrNumber + 1

                '
                ' valeur < Minimum 
                '
            ElseIf MtanValue < 400 Then
                sErrDescription = sMinimum
                ErrNumber = ErrNumber + 1
            ElseIf Not VERIFIER_MODULO_x(MtanValue, 10) Then
                sErrDescription = sMsgMultiple_10
                ErrNumber = ErrNumber + 1
            End If
            '
            ' erreur détectée 
            ' 

        Catch ex As Exception
            ' A conversion or other failure counts as one error and shows the minimum message. The
            ' diagnostic box here is given no title.
            sErrDescription = sMinimum
            ErrNumber = ErrNumber + 1
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  VALIDER_INV_E_Mt_Mal_N_Integ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, Nothing)
        End Try

        ' ErrNumber can only be 0 or 1 here. At 0 the control's error text is cleared; otherwise
        ' the chosen message is attached to the control passed in.
        Select Case ErrNumber
            Case Is = 0
                Err_Provider.SetError(ctrl, "")
                b_ERR_Mt_Inval = False
                b_Calc_Prime_E = True
                '
            Case Else
                Err_Provider.SetError(ctrl, sErrDescription)
                b_ERR_Mt_Inval = True
                b_Calc_Prime_E = False
                'cree probleme si on cherche à faire erreur suivante

                Application.DoEvents()
        End Select

        ' CALC_INV_E_PRIME_Mal_N_Integ reads this form-level flag and refuses to price while it is
        ' set.
        m_b_ERR_INV_E_Mt_Inval = b_ERR_Mt_Inval

        ' Called after the flag is updated so it sees the new error state.
        SET_SAVE_PRINT_SELON_ERR()

        ' Returns True when the amount is valid, meaning the premium may be computed. This is the
        ' inverse of the error flag.
        VALIDER_INV_E_Mt_Mal_N_Integ = b_Calc_Prime_E
    End Function
    '------------------------------------------------
    '*  CALC_INV_E_PRIME_MAL_N_Integ()
    '-----------------------------------------------
    Public Sub CALC_INV_E_PRIME_Mal_N_Integ()
        Dim b_ResultIncomplete As Boolean
        Dim CalcPrime_E As Boolean = False

        Dim MttPrime_E_A As Decimal = 0
        Dim MttPrime_E_M As Decimal = 0
        Dim TxPrime_E As Decimal = 0
        Dim b_Invalide_IncHab_O As Boolean = False

        Dim b_ValidTauxAdecuate As Boolean = False


        Try

            '--------------------------------------------
            '* validation ligne garantie Invalidite Mal E
            '---------------------------------------------------
            VERIF_INV_LIGNE_Incomplete("E")
            ' Runs after the row-completeness check so that it sees any state that check changed.
            SET_SAVE_PRINT_SELON_ERR()

            With m_cpi
                ' Pricing needs E on, an amount that passed validation, and a nonzero amount,
                ' waiting period and duration. A row that is only partly filled prices at zero.
                If .INV_E__GAR_Mal_N_Integ_ON And Not m_b_ERR_INV_E_Mt_Inval And _
                   .INV_E_MtInval_Mal_N_Integ > 0 And .INV_E_Carence_Mal_N_Integ > 0 And _
                   .INV_E_Duree_Mal_N_Integ > 0 Then
                    CalcPrime_E = True
                Else
                    CalcPrime_E = False
                End If



                '-------------------------------------------------------
                'if ok Calculer
                '---------------------------------------------------------
                If CalcPrime_E Then
                    ' The returned value is the annual base premium. The rate stored below is
                    ' whatever TxPrime_E holds after this call.
                    MttPrime_E_A = M_Page.PAGE_CALC_INV_E_Mal_N_Integ(.INV_E_MtInval_Mal_N_Integ, _
                                                                     .INV_E_Carence_Mal_N_Integ, _
                                                                    .INV_E_Duree_Mal_N_Integ, m_cClient_EC.Age_PPA, TxPrime_E, b_ValidTauxAdecuate)

                    If MttPrime_E_A <> 0 Then
                        ' The sickness surcharge percentage loads the annual premium. For example,
                        ' 500 with a 10 surcharge gives 500 × 1.10 = 550.
                        MttPrime_E_A = MttPrime_E_A * (1 + m_cpi.Sprime_INVAL_Mal / 100)
                        ' The monthly premium is 9% of the loaded annual amount, rounded to two
                        ' decimals: 550 × 0.09 = 49.50. A zero annual premium leaves the monthly
                        ' at 0.
                        MttPrime_E_M = ArondirMtDecimal_2decimales(MttPrime_E_A * 0.09)

                    End If
                    ' The rate goes to m_cpc, while the premiums below go to m_cpi.
                    m_cpc.INV_E_Taux_Mal_N_Integ = TxPrime_E
                Else
                    ' When the line cannot be priced, the premiums and rate are reset to zero, so
                    ' earlier values do not remain on the line.
                    MttPrime_E_A = 0
                    MttPrime_E_M = 0
                    m_cpc.INV_E_Taux_Mal_N_Integ = 0
                End If
                '--------------------------
                'Ok= Primes Initiale aff
                '-----------------------------
                .INV_E_Prime_An_Mal_N_Integ = MttPrime_E_A
                .INV_E_Prime_Ms_Mal_N_Integ = MttPrime_E_M

            End With
            '-----------------------------------------------
            '* calc ligne principal cov inval
            '-------------------------------------------------
            If CalcPrime_E Then
                ' The section totals are recomputed here only when this line was priced. The
                ' checkbox handler covers the case where E is switched off.
                CALC_INV_Inv_Part()
            End If
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  CALC_INV_E_PRIME_Mal_N_Integ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
        ' Placed after the Try block, so the display is refreshed even when an exception was
        ' caught.
        AFFICHER_RTB()
    End Sub
    '--------------------------------------------
    '*chk_INV_Mal_N_Integ_CheckedChanged
    '------------------------------------
    Public Sub chk_INV_Mal_N_Integ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_INV_Mal_N_Integ.CheckedChanged
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub

            If chk_INV_Mal_N_Integ.Checked Then
                ' Checking the box turns E on, unlocks its row and moves focus to the amount. When
                ' the user leaves that field, the LostFocus handler validates and prices it.
                m_cpi.INV_E__GAR_Mal_N_Integ_ON = True
                AUTORISER_INVAL_LIGNE(True, "E")
                With txt_INV_Mal_Indem_N_Integ
                    .Focus()
                End With

            Else
                ' Unchecking empties and locks the E row. F is then re-evaluated because its
                ' eligibility depends on E being on.
                m_cpi.INV_E__GAR_Mal_N_Integ_ON = False
                CLEAR_INVAL_LIGNE("E")
                AUTORISER_INVAL_LIGNE(False, "E")

                SET_INV_Gar_F_Enabled_Mal_O_Integ()
            End If
            '----------------------------
            '* Si gar E off calc prime = FALSE 
            '----------------------------
            If Not m_cpi.INV_E__GAR_Mal_N_Integ_ON Then
                ' No E premium calculation runs when E is off, so the totals are rebuilt here
                ' instead.
                CALC_INV_Inv_Part()
            End If
            AFFICHER_RTB()

            SET_SAVE_PRINT_SELON_ERR()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  chk_INV_Mal_N_Integ_CheckedChanged ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    '-------------------------------------------------
    '*txt_INV_Mal_Indem_N_Integ_GotFocus
    '-------------------------------------
    Public Sub txt_INV_Mal_Indem_N_Integ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_INV_Mal_Indem_N_Integ.GotFocus
        Dim sErrDescription As String = ""

        Try

            With m_cpi
                ' For editing, the raw stored amount is shown without dollar formatting, and 0
                ' shows as an empty field. LostFocus formats it again.
                If .INV_E_MtInval_Mal_N_Integ = 0 Then
                    txt_INV_Mal_Indem_N_Integ.Text = ""
                Else
                    txt_INV_Mal_Indem_N_Integ.Text = .INV_E_MtInval_Mal_N_Integ.ToString
                End If
            End With

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  txt_INV_Mal_Indem_N_Integ_GotFocus ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    '-------------------------------------------------
    '*txt_INV_Mal_Indem_N_Integ_KeyDown
    '-------------------------------------
    Public Sub txt_INV_Mal_Indem_N_Integ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_INV_Mal_Indem_N_Integ.KeyDown
        Dim sErrDescription As String = ""

        Try
            Dim KeyCode As Integer = e.KeyValue
            Select Case KeyCode
                ' Enter moves focus to the waiting-period combo when that combo is enabled. The
                ' focus change then fires LostFocus, which validates the amount.
                Case Is = System.Windows.Forms.Keys.Enter
                    If cbo_INV_Mal_Carence_N_Integ.Enabled = True Then
                        cbo_INV_Mal_Carence_N_Integ.Focus()
                    End If

            End Select
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  txt_INV_Mal_Indem_N_Integ_KeyDown ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    '-------------------------------------------------
    '*txt_INV_Mal_Indem_N_Integ_KeyPress
    '------------------------------------
    Public Sub txt_INV_Mal_Indem_N_Integ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_INV_Mal_Indem_N_Integ.KeyPress
        Try

            ' Validate the key press by checking to see if it is a control
            ' character or digit.
            If Char.IsControl(e.KeyChar) Then
                'Allow backspace.
                Return
            End If
            ' Any key that is neither a control character nor a digit is discarded, so separators
            ' and decimal points cannot be typed. Control characters such as backspace pass
            ' through unchanged.
            If Not Char.IsDigit(e.KeyChar) Then
                e.Handled = True
                Exit Sub
                'Ne pas Allow other control characters.
            End If

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  txt_INV_Mal_Indem_N_Integ_KeyPress ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    '------------------------------------------------
    '*  txt_INV_Mal_Indem_N_Integ_LostFocus
    '-------------------------------------------------

    Public Sub txt_INV_Mal_Indem_N_Integ_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_INV_Mal_Indem_N_Integ.LostFocus
        Dim b_ResultGo As Boolean = False

        Dim b_Calc_Prime_E As Boolean = False

        Dim MontantDecValue As Decimal = 0

        ' The text is trimmed once here, and the same string is used for both storing and
        ' validating.
        Dim sTexteMontantValue As String = Trim(txt_INV_Mal_Indem_N_Integ.Text)
        Try

            '-------------------------------------------------------
            '*  si montant vide = 0 
            '-------------------------------------------------------
            If sTexteMontantValue.Length = 0 Then
                MontantDecValue = 0
            Else
                ' If CDec throws, control jumps to the Catch before the assignment below, so the
                ' stored amount is left unchanged.
                MontantDecValue = CDec(sTexteMontantValue)
            End If


            ' The amount is stored before it is validated, so an out-of-range value is also kept
            ' in m_cpi. The error flag set during validation is what stops it from being priced.
            m_cpi.INV_E_MtInval_Mal_N_Integ = MontantDecValue

            '--------- end montant sera envoyé au controle---------

            b_ResultGo = VALIDER_INV_E_Mt_Mal_N_Integ(sTexteMontantValue, txt_INV_Mal_Indem_N_Integ)
            '-------------------------------------
            '* sortie si erreur affichage dans pop
            '-------------------------------------------
            If Not b_ResultGo Then Exit Sub

            '----------------------------------------
            '* montant valide : formater et calculer 
            '-------------------------------------------
            If b_ResultGo Then
                ' The whole-dollar display is rebuilt from the stored value rather than from the
                ' typed text.
                txt_INV_Mal_Indem_N_Integ.Text = FORMATER_Dollar_PasCenne(m_cpi.INV_E_MtInval_Mal_N_Integ)
                Err_Provider.SetError(txt_INV_Mal_Indem_N_Integ, "")
                ' F eligibility is re-checked because it depends on the E amount being exactly
                ' 1200. Pricing then follows.
                SET_INV_Gar_F_Enabled_Mal_O_Integ()
                CALC_INV_E_PRIME_Mal_N_Integ()
            End If

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & "Sub txt_INV_Mal_Indem_N_Integ_LostFocus()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        End Try
    End Sub

    ''' <summary>
    ''' When no waiting period has been chosen but an amount exists, the drop-down is opened and
    ''' closed at once as a visual cue.
    ''' </summary>
    Public Sub cbo_INV_Mal_Carence_N_Integ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_INV_Mal_Carence_N_Integ.GotFocus
        '---------------------------------------
        '*  si carence non choisi les grilles tombent en GotFocus 
        '  on affiche chaque grille pour montrer que l'action de calcul se fera  
        '-----------------------------------------------------
        If m_cpi.INV_E_Carence_Mal_N_Integ = 0 And m_cpi.INV_E_MtInval_Mal_N_Integ > 0 Then

            With cbo_INV_Mal_Carence_N_Integ
                .PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.Dropdown)
                .PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.CloseDropdown)
            End With
        End If
    End Sub
    Public Sub cbo_INV_Mal_Carence_N_Integ_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_INV_Mal_Carence_N_Integ.RowSelected

        Try


            ' Ignored during loading or saving, and also while E is off.
            If m_b_Loading Or m_b_Posting Then Exit Sub

            If Not m_cpi.INV_E__GAR_Mal_N_Integ_ON Then Exit Sub

            With cbo_INV_Mal_Carence_N_Integ

                If Not .ActiveRow.IsEmptyRow Then

                    ' The "Code" cell of the chosen row becomes the waiting period, and an empty
                    ' row keeps the previous value.
                    m_cpi.INV_E_Carence_Mal_N_Integ = .ActiveRow.Cells("Code").Value

                End If
            End With
            ' The premium is recalculated on each selection, but it only becomes nonzero once the
            ' amount, waiting period and duration are all set.
            CALC_INV_E_PRIME_Mal_N_Integ()


        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub cbo_INV_Mal_Carence_N_Integ_RowSelected()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        End Try

    End Sub

    ''' <summary>
    ''' Same cue as the waiting-period combo, this time for an amount entered with no duration
    ''' chosen.
    ''' </summary>
    Public Sub cbo_INV_Mal_Duree_N_Integ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_INV_Mal_Duree_N_Integ.GotFocus
        '---------------------------------------
        '*  si Durée non choisi les grilles tombent en GotFocus 
        '  on affiche chaque grille pour montrer que l'action de calcul se fera  
        '-----------------------------------------------------
        If m_cpi.INV_E_Duree_Mal_N_Integ = 0 And m_cpi.INV_E_MtInval_Mal_N_Integ > 0 Then

            With cbo_INV_Mal_Duree_N_Integ
                .PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.Dropdown)
                .PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.CloseDropdown)
            End With
        End If
    End Sub


    ''' <summary>
    ''' Mirrors the waiting-period handler, storing the duration code instead.
    ''' </summary>
    Public Sub cbo_INV_Mal_Duree_N_Integ_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_INV_Mal_Duree_N_Integ.RowSelected

        Try


            If m_b_Loading Or m_b_Posting Then Exit Sub

            If Not m_cpi.INV_E__GAR_Mal_N_Integ_ON Then Exit Sub

            With cbo_INV_Mal_Duree_N_Integ

                If Not .ActiveRow.IsEmptyRow Then

                    m_cpi.INV_E_Duree_Mal_N_Integ = .ActiveRow.Cells("Code").Value
                End If
            End With


            ' Recomputes the E premium, which is priced only when all three values are present.
            CALC_INV_E_PRIME_Mal_N_Integ()


        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub cbo_INV_Mal_Duree_N_Integ_RowSelected()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    '-------------------------------------------------
    ' *  VALIDER_INV_F_Mt_Mal_O_Integ
    '-----------------------------------------------
    Public Function VALIDER_INV_F_Mt_Mal_O_Integ(ByVal MtTexte As String, ByVal ctrl As System.Windows.Forms.Control) As Boolean
        Dim b_ERR_Mt_Inval As Boolean
        Dim ErrNumber As Integer = 0
        Dim MtanValue As Decimal = 0
        Dim sMinimum As String = ""
        Dim sMsgMultiple_10 As String = ""
        Dim sMsgMontant_Max_Autorise As String = ""

        Dim sErrDescription As String = ""

        Dim b_Calc_Prime_F As Boolean = False
        Try


            '-----------
            'Constante Msg Erreurs 
            '-------------------------------
            Select Case g_s_Lang
                Case Is = "F"
                    sMinimum = " MINIMUM 100 $ "
                    sMsgMultiple_10 = " Le montant doit être un multiple de 10 $ "
                    sMsgMontant_Max_Autorise = " Le montant ne peut excéder le montant de la garantie Accident (intégrée) "

                Case Is = "A"
                    sMinimum = " MINIMUM $100 "
                    sMsgMultiple_10 = " The amount must be a multiple of $10 "
                    sMsgMontant_Max_Autorise = " This amount must not exceed the Integrated Accident benefit  "
            End Select

            '------------------------------------------------------
            '*  si montant vide = 0 
            '-------------------------------------------------------
            If Len(Trim(MtTexte)) = 0 Then
                ' Empty text counts as 0, which fails the 100 minimum unless it first exceeds the
                ' C amount.
                MtanValue = 0
            Else
                ' Text that CDec cannot convert throws, and the Catch records the minimum message
                ' as the error.
                MtanValue = CDec(MtTexte)
            End If
            '------------------------------
            '*  si maladie F intégrée > à C intégrée---> erreur
            '------------------------------------
            If MtanValue > (m_cpi.INV_C_MtInval_Acc_O_Integ) Then
                ' The same ordered checks as for E, but capped at the integrated accident C amount
                ' with a 100 minimum. With C at 1200, an entry of 1250 gets the cap message and 95
                ' the minimum message.
                sErrDescription = sMsgMontant_Max_Autorise
                ErrNumber = ErrNumber + 1
                '
                ' valeur < Minimum 
                '

            ElseIf MtanValue < 100 Then
                sErrDescription = sMinimum
                ErrNumber = ErrNumber + 1
            ElseIf Not VERIFIER_MODULO_x(MtanValue, 10) Then
                sErrDescription = sMsgMultiple_10
                ErrNumber = ErrNumber + 1
            End If
            '
            ' erreur détectée 
            ' 

        Catch ex As Exception
            ' Any exception counts as one error and shows the minimum message.
            sErrDescription = sMinimum
            ErrNumber = ErrNumber + 1
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  VALIDER_INV_F_Mt_Mal_O_Integ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, Nothing)
        End Try

        ' ErrNumber can only be 0 or 1. At 0 the control's error text is cleared; otherwise the
        ' message is attached to the control.
        Select Case ErrNumber
            Case Is = 0
                Err_Provider.SetError(ctrl, "")
                b_ERR_Mt_Inval = False
                b_Calc_Prime_F = True

            Case Else
                Err_Provider.SetError(ctrl, sErrDescription)
                b_ERR_Mt_Inval = True
                b_Calc_Prime_F = False

                Application.DoEvents()
        End Select

        ' This is the flag CALC_INV_F_PRIME_Mal_O_Integ checks before pricing.
        m_b_ERR_INV_F_Mt_Inval = b_ERR_Mt_Inval

        SET_SAVE_PRINT_SELON_ERR()

        ' True means the amount is valid and the F premium may be computed.
        VALIDER_INV_F_Mt_Mal_O_Integ = b_Calc_Prime_F
    End Function
    '------------------------------------------------
    '*  CALC_INV_F_PRIME_Mal_O_Integ()
    '-----------------------------------------------
    Public Sub CALC_INV_F_PRIME_Mal_O_Integ()
        Dim b_ResultIncomplete As Boolean
        Dim CalcPrime_F As Boolean = False

        Dim MttPrime_F_A As Decimal = 0
        Dim MttPrime_F_M As Decimal = 0
        Dim TxPrime_F As Decimal = 0
        Dim b_Invalide_IncHab_O As Boolean = False
        Dim b_ValidTauxAdecuate As Boolean = False

        Try

            '--------------------------------------------
            '* validation ligne garantie F
            '---------------------------------------------------
            VERIF_INV_LIGNE_Incomplete("F")
            ' Runs after the F row-completeness check so that it sees the updated state.
            SET_SAVE_PRINT_SELON_ERR()

            With m_cpi
                ' Pricing needs F on, a valid amount, and a nonzero amount, waiting period and
                ' duration.
                If .INV_F__GAR_Mal_O_Integ_ON And Not m_b_ERR_INV_F_Mt_Inval And _
                   .INV_F_MtInval_Mal_O_Integ > 0 And .INV_F_Carence_Mal_O_Integ > 0 And _
                   .INV_F_Duree_Mal_O_Integ > 0 Then
                    CalcPrime_F = True
                Else
                    CalcPrime_F = False
                End If



                '-------------------------------------------------------
                'if ok Calculer 
                '---------------------------------------------------------
                If CalcPrime_F Then
                    ' Returns the annual base premium, and the rate stored below comes from
                    ' TxPrime_F after this call.
                    MttPrime_F_A = M_Page.PAGE_CALC_INV_F_Mal_O_Integ(.INV_F_MtInval_Mal_O_Integ, _
                                                                     .INV_F_Carence_Mal_O_Integ, _
                                                                     .INV_F_Duree_Mal_O_Integ, m_cClient_EC.Age_PPA, TxPrime_F, b_ValidTauxAdecuate)


                    If MttPrime_F_A <> 0 Then
                        ' The same sickness surcharge as line E is applied. For example, 300 with
                        ' a 20 surcharge gives 360.
                        MttPrime_F_A = MttPrime_F_A * (1 + m_cpi.Sprime_INVAL_Mal / 100)
                        ' The monthly premium is 9% of the loaded annual amount, rounded to two
                        ' decimals: 360 × 0.09 = 32.40.
                        MttPrime_F_M = ArondirMtDecimal_2decimales(MttPrime_F_A * 0.09)

                    End If
                    m_cpc.INV_F_Taux_Mal_O_Integ = TxPrime_F
                Else

                    ' When F cannot be priced, its premiums and rate are reset to zero.
                    MttPrime_F_A = 0
                    MttPrime_F_M = 0
                    m_cpc.INV_F_Taux_Mal_O_Integ = 0
                End If
                '--------------------------
                'Ok= enregistrer objet - Affichage Prime 
                '-----------------------------

                .INV_F_Prime_An_Mal_O_Integ = MttPrime_F_A
                .INV_F_Prime_Ms_Mal_O_Integ = MttPrime_F_M

            End With
            '---------------------------------------
            '*Ok= calc montant ligne principal - aff prime  inval
            '------------------------------------------------

            If CalcPrime_F Then
                ' The totals are recomputed only after a successful F pricing.
                CALC_INV_Inv_Part()

            End If
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  CALC_INV_F_PRIME_Mal_O_Integ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

        ' Outside the Try block, so the display is refreshed even after a caught exception.
        AFFICHER_RTB()
    End Sub
    '--------------------------------------------
    '*chk_INV_Mal_O_Integ_CheckedChanged
    '------------------------------------
    Public Sub chk_INV_Mal_O_Integ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_INV_Mal_O_Integ.CheckedChanged
        '---------------------------------------
        Try

            '------------------------------------------
            '* si form charge on a rien fair 
            '-----------------------------------------
            If m_b_Loading Or m_b_Posting Then Exit Sub

            ' Checking the box turns F on, unlocks its row and moves focus to the F amount field.
            If chk_INV_Mal_O_Integ.Checked Then
                m_cpi.INV_F__GAR_Mal_O_Integ_ON = True
                AUTORISER_INVAL_LIGNE(True, "F")
                With txt_INV_Mal_Indem_O_Integ
                    .Focus()
                End With
            Else
                ' Unchecking empties and locks the F row. No other line depends on F, so nothing
                ' further is re-evaluated.
                m_cpi.INV_F__GAR_Mal_O_Integ_ON = False
                CLEAR_INVAL_LIGNE("F")
                AUTORISER_INVAL_LIGNE(False, "F")
            End If

            '_----------------------------
            '* Si gar F off calc prime = FALSE
            '------------------------------------------------
            If Not m_cpi.INV_F__GAR_Mal_O_Integ_ON Then
                ' With F off, no F pricing runs, so the totals are rebuilt here.
                CALC_INV_Inv_Part()
            End If

            AFFICHER_RTB()

            SET_SAVE_PRINT_SELON_ERR()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  chk_INV_Mal_O_Integ_CheckedChanged ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub
End Class
