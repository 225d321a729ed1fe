' Handles data entry and premium calculation for several disability guarantees on the form: the
' disease amount and its two period combos for guarantee F, the partial disability checkbox, and
' guarantee D (accident, 60 and over). UI events write user input into m_cpi and call CALC
' routines. Those routines put rates into m_cpc and premiums back into m_cpi, then call
' AFFICHER_RTB to refresh the display, while SET_SAVE_PRINT_SELON_ERR enables save and print
' according to the error flags. Handlers return early while m_b_Loading or m_b_Posting is set, so
' filling the form from code does not trigger recalculation. Option Compare Text makes string
' comparisons here case-insensitive, so a language code of "f" matches Case "F".
Option Compare Text

Imports Infragistics.Win

Partial Public Class F_PAGE
    Inherits System.Windows.Forms.Form


#Region "Applicant"

#Region "Voluntary Disease Disability Insurance Benefit F"


    ''' <summary>
    ''' Shows the raw stored amount for editing, undoing the dollar formatting that LostFocus
    ''' applies; a zero amount shows as an empty box so the user starts typing in a clear field.
    ''' </summary>
    Public Sub txt_INV_Mal_Indem_O_Integ_GotFocus(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles txt_INV_Mal_Indem_O_Integ.GotFocus

        Try
            With m_cpi
                If .INV_F_MtInval_Mal_O_Integ = 0 Then
                    Me.txt_INV_Mal_Indem_O_Integ.Text = vbNullString
                Else
                    Me.txt_INV_Mal_Indem_O_Integ.Text = .INV_F_MtInval_Mal_O_Integ.ToString
                End If
            End With

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub  txt_INV_Mal_Indem_O_Integ_GotFocus ()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try

    End Sub
    ''' <summary>
    ''' Enter moves focus to the elimination-period combo, but only while that combo is enabled;
    ''' every other key is ignored.
    ''' </summary>
    Public Sub txt_INV_Mal_Indem_O_Integ_KeyDown(ByVal sender As System.Object, _
       ByVal e As KeyEventArgs) Handles txt_INV_Mal_Indem_O_Integ.KeyDown

        Try
            Select Case e.KeyValue
                Case Keys.Enter
                    If Me.cbo_INV_Mal_Carence_O_Integ.Enabled = True Then
                        cbo_INV_Mal_Carence_O_Integ.Focus()
                    End If
            End Select

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub  txt_INV_Acc_Indem_O_Integ_KeyDown ()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try

    End Sub
    ''' <summary>
    ''' Control characters such as Backspace pass through; any other non-digit is marked Handled and
    ''' never reaches the box, so decimal points, separators and minus signs cannot be typed.
    ''' </summary>
    Public Sub txt_INV_Mal_Indem_O_Integ_KeyPress(ByVal sender As System.Object, _
                                ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                 Handles txt_INV_Mal_Indem_O_Integ.KeyPress


        Try
            If Char.IsControl(e.KeyChar) Then Exit Sub

            If Not Char.IsDigit(e.KeyChar) Then
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub  txt_INV_Mal_Indem_O_Integ_KeyPress ()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Parses the box, stores the amount in m_cpi, validates it, and on success reformats the box,
    ''' clears the error icon and recalculates the guarantee F premium.
    ''' </summary>
    Public Sub txt_INV_Mal_Indem_O_Integ_LostFocus(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles txt_INV_Mal_Indem_O_Integ.LostFocus

        'Trap invalid or empty content
        Dim b_Cont_is_Valid As Boolean = False
        Dim INV_F_Mt_Indem As Decimal = 0.0
        'validate content
        Dim s As String = Trim(Me.txt_INV_Mal_Indem_O_Integ.Text)
        Try
            'Convert textbox content to numeric if not empty
            If s.Length = 0 Then
                INV_F_Mt_Indem = 0.0
            Else
                ' CDec parses with the current culture; text it cannot parse throws into the Catch
                ' below, so the stored amount keeps its previous value.
                INV_F_Mt_Indem = CDec(s)
            End If
            ' The amount is stored before validation runs, so m_cpi follows the typed value even
            ' when the validator rejects it.
            Me.m_cpi.INV_F_MtInval_Mal_O_Integ = INV_F_Mt_Indem

            b_Cont_is_Valid = VALIDER_INV_F_Mt_Mal_O_Integ(s, Me.txt_INV_Mal_Indem_O_Integ)

            ' On rejection the typed text stays as entered and no formatting or premium
            ' recalculation takes place.
            If b_Cont_is_Valid = False Then
                Exit Sub
            End If
            If b_Cont_is_Valid = True Then
                ' Reformats from the stored model value rather than from the typed string.
                Me.txt_INV_Mal_Indem_O_Integ.Text = FORMATER_Dollar_PasCenne(Me.m_cpi.INV_F_MtInval_Mal_O_Integ)
                Me.Err_Provider.SetError(Me.txt_INV_Mal_Indem_O_Integ, "")
                CALC_INV_F_PRIME_Mal_O_Integ()
            End If
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub txt_INV_Mal_Indem_O_Integ_LostFocus()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub

#Region "Voluntary Indemnization elimination period"

    ''' <summary>
    ''' When an amount is entered but no elimination period is chosen yet (code still 0), the list
    ''' opens on its own to prompt a choice.
    ''' </summary>
    Public Sub cbo_INV_Mal_Carence_O_Integ_GotFocus(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles cbo_INV_Mal_Carence_O_Integ.GotFocus

        If Me.m_cpi.INV_F_Carence_Mal_O_Integ = 0 And Me.m_cpi.INV_F_MtInval_Mal_O_Integ > 0 Then
            With Me.cbo_INV_Mal_Carence_O_Integ
                .PerformAction(UltraWinGrid.UltraComboAction.CloseDropdown)
                .PerformAction(UltraWinGrid.UltraComboAction.Dropdown)
            End With
        End If

    End Sub
    Public Sub cbo_INV_Mal_Carence_O_Integ_RowSelected(ByVal sender As System.Object, _
                                   ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_INV_Mal_Carence_O_Integ.RowSelected

        Try
            ' Row changes made while the form is loading or posting are ignored, so populating the
            ' combo from code neither overwrites the model nor recalculates.
            If Me.m_b_Loading = True Or Me.m_b_Posting = _
            True Then Exit Sub

            ' Selections have no effect while guarantee F is off.
            If Me.m_cpi.INV_F__GAR_Mal_O_Integ_ON = False Then Exit Sub
            With Me.cbo_INV_Mal_Carence_O_Integ
                ' Selecting the empty row keeps the previous code, but the premium is still
                ' recalculated below.
                If .ActiveRow.IsEmptyRow = False Then
                    ' The row's "Code" cell becomes the stored period; a value CInt cannot convert
                    ' throws and ends in the Catch message.
                    Me.m_cpi.INV_F_Carence_Mal_O_Integ = CInt(.ActiveRow.Cells("Code").Value)
                End If
            End With
            'CALC INVAL Disease INDIV
            CALC_INV_F_PRIME_Mal_O_Integ()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub cbo_INV_Mal_Carence_O_Integ_RowSelected()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try


    End Sub
#End Region
#Region "Voluntary Indemnization Period or length of Illness"

    ''' <summary>
    ''' Same prompt-on-focus rule as the elimination period, applied to the duration code.
    ''' </summary>
    Public Sub cbo_INV_Mal_Duree_O_Integ_GotFocus(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles cbo_INV_Mal_Duree_O_Integ.GotFocus

        If Me.m_cpi.INV_F_Duree_Mal_O_Integ = 0 And Me.m_cpi.INV_F_MtInval_Mal_O_Integ > 0 Then
            With Me.cbo_INV_Mal_Duree_O_Integ
                .PerformAction(UltraWinGrid.UltraComboAction.CloseDropdown)
                .PerformAction(UltraWinGrid.UltraComboAction.Dropdown)
            End With
        End If

    End Sub
    ''' <summary>
    ''' Mirrors the elimination-period handler, storing the selected code as the duration of
    ''' guarantee F.
    ''' </summary>
    Public Sub cbo_INV_Mal_Duree_O_Integ_RowSelected(ByVal sender As System.Object, _
                                   ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_INV_Mal_Duree_O_Integ.RowSelected

        Try
            If Me.m_b_Loading = True Or Me.m_b_Posting = _
            True Then Exit Sub

            If Me.m_cpi.INV_F__GAR_Mal_O_Integ_ON = False Then Exit Sub
            With Me.cbo_INV_Mal_Duree_O_Integ
                If .ActiveRow.IsEmptyRow = False Then
                    Me.m_cpi.INV_F_Duree_Mal_O_Integ = CInt(.ActiveRow.Cells("Code").Value)
                End If
            End With
            'CALC INVAL Disease INDIV
            CALC_INV_F_PRIME_Mal_O_Integ()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub cbo_INV_Mal_Duree_O_Integ_RowSelected()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try

    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Only ever sets the two checkboxes to enabled; when an availability flag is False, the
    ''' checkbox's current Enabled state is left untouched.
    ''' </summary>
    Public Sub SET_INV_Gar_B_ou_D_Enabled()
        Try



            'ENABLING GAR B ACCIDENT NON integuemtaire
            If Me.m_b_INVAL_B_Gar_Disp_ACC_N_Integ = True Then
                Me.chk_INV_Acc_N_Integ.Enabled = True
            End If
            'ENABLING GAR D ACCIDENT 60 ANS ET PLUS
            If Me.m_b_INVAL_D_Gar_Disp_ACC_60ans_P = True Then
                Me.chk_INV_Acc_60_P.Enabled = True
            End If


        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub  SET_INV_Gar_B_ou_D_Enabled ()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub


#Region "Voluntary Partial Disability Benefits"


    ''' <summary>
    ''' Turns partial disability on only when the annual salary passes validation; otherwise it
    ''' warns and unchecks the box. Turning it off clears every partial rate and premium.
    ''' </summary>
    Public Sub chk_INV_InvalPart_CheckedChanged(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles chk_INV_InvalPart.CheckedChanged

        Dim s_Msg As String = ""
        Try
            If Me.m_b_Loading = True Or Me.m_b_Posting = True Then Exit Sub

            ' Any language code other than F or A leaves s_Msg empty.
            Select Case g_s_Lang
                Case "F"
                    s_Msg = "Corriger le Salaire annuel et re-sélectionner l'Invalidité partielle !"
                Case "A"
                    s_Msg = "Correct the Annual Salary and re-select Partial Disability !"
            End Select

            If Me.chk_INV_InvalPart.Checked = True Then
                If VALIDER_INV_Salaire(Me.txt_INV_SalaireAnn.Text, Me.txt_INV_SalaireAnn) = False Then
                    MsgBox(s_Msg, vbInformation, g_TitreMsgBox)
                    ' Unchecking raises CheckedChanged again; the nested call takes the Else
                    ' branch and turns the guarantee off and clears its premiums before this call
                    ' continues.
                    Me.chk_INV_InvalPart.Checked = False
                Else
                    Me.m_cpi.INV_Inv_Part_GAR_ON = True
                    ' The flag must be set before calculating, because CALC_INV_Inv_Part clears
                    ' everything and exits when the flag is off.
                    CALC_INV_Inv_Part()
                End If
            ElseIf Me.chk_INV_InvalPart.Checked = False Then
                Me.m_cpi.INV_Inv_Part_GAR_ON = False
                CLEAR_INV_INVAL_Partiel()
            End If
            AFFICHER_RTB()
            SET_SAVE_PRINT_SELON_ERR()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub  chk_INV_InvalPart_CheckedChanged ()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try

    End Sub
    ''' <summary>
    ''' Zeroes the partial annual and monthly premiums and totals in m_cpi and the four partial
    ''' rates in m_cpc; used both when the guarantee is turned off and as the reset at the start of
    ''' each calculation.
    ''' </summary>
    Public Sub CLEAR_INV_INVAL_Partiel()
        Try
            'SI GARANTIE NON DISPONIBLE RAMEMENTER TAUX REDUITS A 0 ET PRIMES A 0
            With Me.m_cpi
                .INV_Inv_Part_B_Prime_An = 0.0
                .INV_Inv_Part_B_Prime_Ms = 0.0
                .INV_Inv_Part_C_Prime_An = 0.0
                .INV_Inv_Part_C_Prime_Ms = 0.0
                .INV_Inv_Part_E_Prime_An = 0.0
                .INV_Inv_Part_E_Prime_Ms = 0.0
                .INV_Inv_Part_F_Prime_An = 0.0
                .INV_Inv_Part_F_Prime_Ms = 0.0
                .INV_Inv_Part_Tot_Prime_Ann = 0.0
                .INV_Inv_Part_Tot_Prime_Mens = 0.0
            End With

            With Me.m_cpc
                .INV_Inv_Part_Taux_B_Partiel = 0.0
                .INV_Inv_Part_Taux_C_Partiel = 0.0
                .INV_Inv_Part_Taux_E_Partiel = 0.0
                .INV_Inv_Part_Taux_F_Partiel = 0.0
            End With

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub  CLEAR_INV_INVAL_Partiel ()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Computes the partial disability premiums for guarantees B, C, E and F from age-based table
    ''' rates cached in Static locals, which keep their values between calls for the life of this
    ''' form instance.
    ''' </summary>
    Public Sub CALC_INV_Inv_Part()
        'CALC PARTIAL DISABILITY GAR B + GAR C + GAR E + GAR F
        Static s_Age_N_Integ As Decimal = 0
        ' The four cached table rates and the age they were fetched at are reused until Age_PPA
        ' changes.
        Static s_Age_O_Integ As Decimal = 0
        Static s_Age_E_Integ As Decimal = 0
        Static s_Age_F_Integ As Decimal = 0

        Static N_Integ_age_N_Integ As Integer = 0
        Static N_INVAL_Integ_Age_Appliqué As Integer = 0
        ' Counts how many times the rate table was consulted; copied into m_cpc after each
        ' calculation.
        Static N_INVAL_Nb_GetTaux As Integer = 0

        Dim b_Taux_Ret As Boolean = False
        Dim TX_INV_Inv_Part_B_Partiel_Ann As Decimal = 1000.0
        Dim MT_INV_Inv_Part_Partiel_Ann As Decimal = 0.0
        Dim b_Age_Chang As Boolean = False

        Dim Taux_N_Integ As Decimal
        Dim Taux_O_Integ As Decimal
        Dim Taux_E_Integ As Decimal
        Dim Taux_F_Integ As Decimal

        Try
            ' With the guarantee off, everything is cleared and the method leaves; the Finally
            ' block still refreshes the display.
            If Me.m_cpi.INV_Inv_Part_GAR_ON = False Then
                Me.CLEAR_INV_INVAL_Partiel()
                Exit Sub
            End If
            'INIT COUNTER OF NUMBER of RWATES OBTAINED/ Since PPA
            N_INVAL_Integ_Age_Appliqué += 1
            'THE APPLICANT age  AT PPA = m_cClient_EC.Age_PPA
            If N_INVAL_Integ_Age_Appliqué = 1 Then 'get taux at Age_PPA
                ' Only the first call fetches rates unconditionally, because the counter is 1 only
                ' then; later calls rely on the age comparison below.
                TX_INV_Inv_Part_B_Partiel_Ann = PAGE_GET_TAUX_INVAL_PARTIELLE(Me.m_cClient_EC.Age_PPA, Taux_N_Integ, Taux_O_Integ, Taux_E_Integ, Taux_F_Integ, b_Taux_Ret)
                N_Integ_age_N_Integ = Me.m_cClient_EC.Age_PPA
                'KEEP RATES
                s_Age_N_Integ = Taux_N_Integ
                s_Age_O_Integ = Taux_O_Integ
                s_Age_E_Integ = Taux_E_Integ
                s_Age_F_Integ = Taux_F_Integ
                N_INVAL_Nb_GetTaux += 1
            End If

            'JUST VAL PARAM IF AGE EXACT OR BIRTHDAY BETWEEN PREV & NEW BASE DATE
            If Me.m_cpi.INV_Inv_Part_GAR_ON = True And _
                Me.m_cClient_EC.Age_PPA <> N_Integ_age_N_Integ Then
                b_Age_Chang = True
            Else
                b_Age_Chang = False
            End If
            'OBTAIN NEW RATES IF EXACT APPLICANT AGE @ SUBS IS OBTAINED
            If b_Age_Chang = True Then
                ' Rates are fetched again only when Age_PPA differs from the cached age, for
                ' example cached at 44 and client now 45; the same age reuses the cached rates
                ' without a lookup.
                TX_INV_Inv_Part_B_Partiel_Ann = PAGE_GET_TAUX_INVAL_PARTIELLE(Me.m_cClient_EC.Age_PPA, Taux_N_Integ, Taux_O_Integ, Taux_E_Integ, Taux_F_Integ, b_Taux_Ret)
                N_Integ_age_N_Integ = Me.m_cClient_EC.Age_PPA
                'KEEP RATES
                s_Age_N_Integ = Taux_N_Integ
                s_Age_O_Integ = Taux_O_Integ
                s_Age_E_Integ = Taux_E_Integ
                s_Age_F_Integ = Taux_F_Integ
                N_INVAL_Nb_GetTaux += 1
            End If
            'CALC PRIMES ACC N EXO
            'Init
            Me.CLEAR_INV_INVAL_Partiel()
            'calc taux  *6% B expo
            Me.m_cpc.INV_Inv_Part_Taux_B_Partiel = Math.Round(CDec(s_Age_N_Integ * 0.06), 2)
            ' Each partial rate is the table rate times 0.06, rounded to two decimals by
            ' Math.Round, which rounds Decimal midpoints to even: 12.50 gives 0.75, and 12.25
            ' gives 0.735, which becomes 0.74.
            Me.m_cpc.INV_Inv_Part_Taux_C_Partiel = Math.Round(CDec(s_Age_O_Integ * 0.06), 2)
            Me.m_cpc.INV_Inv_Part_Taux_E_Partiel = Math.Round(CDec(s_Age_E_Integ * 0.06), 2)
            Me.m_cpc.INV_Inv_Part_Taux_F_Partiel = Math.Round(CDec(s_Age_F_Integ * 0.06), 2)
            'Set Page Calc
            Me.m_cpc.INV_Inv_Part__Nb_GetTaux = N_INVAL_Nb_GetTaux

            ' The B premium is computed whenever partial disability is on, with no check of a B
            ' guarantee flag. Example: amount 2000 and rate 0.75 give 20 × 0.75 = 15.00; with
            ' Sprime_INVAL_Acc at 20 this becomes 15.00 × 1.20 = 18.00.
            With Me.m_cpi
                'Prime annuelle B partielle = Montant " B " / 100 * taux B partiel
                MT_INV_Inv_Part_Partiel_Ann = _
                    ArondirMtDecimal_2decimales((.INV_B_MtInval_Acc_N_Integ / 100) * Me.m_cpc.INV_Inv_Part_Taux_B_Partiel)
                'Prime pour les expo if any
                MT_INV_Inv_Part_Partiel_Ann = _
                        MT_INV_Inv_Part_Partiel_Ann * (1 + .Sprime_INVAL_Acc / 100)
                MT_INV_Inv_Part_Partiel_Ann = ArondirMtDecimal_2decimales(MT_INV_Inv_Part_Partiel_Ann)
                .INV_Inv_Part_B_Prime_An = MT_INV_Inv_Part_Partiel_Ann
            End With
            With Me.m_cpi
                ' C, E and F are computed only when their own guarantee is on; otherwise they keep
                ' the zero set by the reset above. C uses the accident surcharge, while E and F
                ' use Sprime_INVAL_Mal.
                If .INV_C__GAR_Acc_O_Integ_ON = True Then
                    MT_INV_Inv_Part_Partiel_Ann = _
                    ArondirMtDecimal_2decimales((.INV_C_MtInval_Acc_O_Integ / 100) * Me.m_cpc.INV_Inv_Part_Taux_C_Partiel)
                    'Prime pour les expo if any
                    MT_INV_Inv_Part_Partiel_Ann = _
                        MT_INV_Inv_Part_Partiel_Ann * (1 + .Sprime_INVAL_Acc / 100)
                    MT_INV_Inv_Part_Partiel_Ann = ArondirMtDecimal_2decimales(MT_INV_Inv_Part_Partiel_Ann)
                    .INV_Inv_Part_C_Prime_An = MT_INV_Inv_Part_Partiel_Ann
                End If
            End With
            With Me.m_cpi
                If .INV_E__GAR_Mal_N_Integ_ON = True Then
                    MT_INV_Inv_Part_Partiel_Ann = _
                    ArondirMtDecimal_2decimales((.INV_E_MtInval_Mal_N_Integ / 100) * Me.m_cpc.INV_Inv_Part_Taux_E_Partiel)
                    'Prime pour les expo if any
                    MT_INV_Inv_Part_Partiel_Ann = _
                            MT_INV_Inv_Part_Partiel_Ann * (1 + .Sprime_INVAL_Mal / 100)
                    MT_INV_Inv_Part_Partiel_Ann = ArondirMtDecimal_2decimales(MT_INV_Inv_Part_Partiel_Ann)
                    .INV_Inv_Part_E_Prime_An = MT_INV_Inv_Part_Partiel_Ann
                End If
            End With
            With Me.m_cpi
                If .INV_F__GAR_Mal_O_Integ_ON = True Then
                    MT_INV_Inv_Part_Partiel_Ann = _
                        ArondirMtDecimal_2decimales((.INV_F_MtInval_Mal_O_Integ / 100) * Me.m_cpc.INV_Inv_Part_Taux_F_Partiel)
                    'Prime pour les expo if any
                    MT_INV_Inv_Part_Partiel_Ann = _
                            MT_INV_Inv_Part_Partiel_Ann * (1 + .Sprime_INVAL_Mal / 100)
                    MT_INV_Inv_Part_Partiel_Ann = ArondirMtDecimal_2decimales(MT_INV_Inv_Part_Partiel_Ann)
                    .INV_Inv_Part_F_Prime_An = MT_INV_Inv_Part_Partiel_Ann
                End If
            End With
            With Me.m_cpi
                ' The annual total is the sum of the four annual premiums.
                MT_INV_Inv_Part_Partiel_Ann = .INV_Inv_Part_B_Prime_An + _
                                                (.INV_Inv_Part_C_Prime_An) + _
                                                (.INV_Inv_Part_E_Prime_An) + _
                                                (.INV_Inv_Part_F_Prime_An)
                .INV_Inv_Part_Tot_Prime_Ann = MT_INV_Inv_Part_Partiel_Ann

                ' The monthly total is taken from the annual total times 0.09, not summed from the
                ' monthly parts, so the two can differ by a cent after rounding.
                .INV_Inv_Part_Tot_Prime_Mens = _
                    ArondirMtDecimal_2decimales(.INV_Inv_Part_Tot_Prime_Ann * 0.09)
            End With
            With Me.m_cpi
                ' Each monthly part is its annual premium times 0.09; for example, 18.00 gives
                ' 1.62.
                .INV_Inv_Part_B_Prime_Ms = _
                       ArondirMtDecimal_2decimales(.INV_Inv_Part_B_Prime_An * 0.09)
                .INV_Inv_Part_C_Prime_Ms = _
                       ArondirMtDecimal_2decimales(.INV_Inv_Part_C_Prime_An * 0.09)

                .INV_Inv_Part_E_Prime_Ms = _
                       ArondirMtDecimal_2decimales(.INV_Inv_Part_E_Prime_An * 0.09)
                .INV_Inv_Part_F_Prime_Ms = _
                       ArondirMtDecimal_2decimales(.INV_Inv_Part_F_Prime_An * 0.09)
            End With

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub  CALC_INV_Inv_Part ()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        Finally
            ' Runs after success, after an error and after the early exit alike, so the display
            ' always reflects the current premiums.
            Me.AFFICHER_RTB()
        End Try

    End Sub

#End Region

#Region "Voluntary Accident Disability Benefit D 60 y. and over"

    ''' <summary>
    ''' Accepts an amount from 100 to 500 inclusive that is also a multiple of 10. Blank text counts
    ''' as 0 and fails the range test. For example, 250 passes, 255 fails the multiple test, and 550
    ''' fails the range test.
    ''' </summary>
    Public Function VALIDER_INV_D_Mt_Acc_60Plus(ByVal MtTexte As String, ByVal ctrl As Control) As Boolean
        'DIF PAR 10 AMB DE 100 A 500
        Dim i_nCountError As Integer = 0
        Dim mt As Decimal = 0.0
        Dim Err_Salaire_Min_Max As String = ""
        Dim Err_Mod_10 As String = ""
        Dim s_Err_Mess As String = ""

        Dim b_Return As Boolean = False
        Try
            Select Case g_s_Lang
                Case "F"
                    Err_Salaire_Min_Max = " Le montant doit être entre 100 $ et 500 $"

                    Err_Mod_10 = " Le montant doit être un multiple de 10 $ "
                Case "A"
                    Err_Salaire_Min_Max = " The amount must be between $100 and $500 "

                    Err_Mod_10 = " The amount must be a multiple of $10 "
            End Select

            If Len(Trim(MtTexte)) = 0 Then
                mt = 0
            Else
                mt = CDec(MtTexte)
            End If
            '----MIN Max
            If mt < 100 Or mt > 500 Then
                s_Err_Mess = Err_Salaire_Min_Max
                i_nCountError += 1
                GoTo Verif_Contenu_Erreur

            End If
            '-----Modulo

            If VERIFIER_MODULO_x(mt, 10) = False Then
                s_Err_Mess = Err_Mod_10
                i_nCountError += 1
                GoTo Verif_Contenu_Erreur
            End If

            ' The success path also jumps to the label, so every path updates the error icon and
            ' the error flag.
            GoTo Verif_Contenu_Erreur
        Catch ex As Exception
            ' Any exception, such as text CDec cannot parse, is reported with the range message.
            s_Err_Mess = Err_Salaire_Min_Max
            i_nCountError += 1
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub  VALIDER_INV_D_Mt_Acc_60Plus()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Finally
        End Try

' m_b_ERR_INV_D_Mt_Inval is read by CALC_INV_D_PRIME_60_P, where a True value blocks the premium
' calculation.
Verif_Contenu_Erreur:
        'MANAGE ERROR
        If i_nCountError = 0 Then
            Me.Err_Provider.SetError(ctrl, "")
            Me.m_b_ERR_INV_D_Mt_Inval = False
            b_Return = True
        Else
            Me.Err_Provider.SetError(ctrl, s_Err_Mess)
            Me.m_b_ERR_INV_D_Mt_Inval = True

            b_Return = False
            Application.DoEvents()
        End If
        'ENABLING SAVE BUTTON
        SET_SAVE_PRINT_SELON_ERR()
        Return b_Return
    End Function


    ''' <summary>
    ''' Checking turns guarantee D on, enables its input line, moves focus to its amount and shows
    ''' the premium-waiver label. Unchecking turns it off, clears and disables the line, hides the
    ''' label and clears the salary data tied to guarantees B and D.
    ''' </summary>
    Public Sub chk_INV_Acc_60_P_CheckedChanged(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles chk_INV_Acc_60_P.CheckedChanged


        Dim b_Is_Valid_For_Calc As Boolean
        Try
            If Me.m_b_Loading = True Or Me.m_b_Posting = True Then Exit Sub

            If Me.chk_INV_Acc_60_P.Checked = True Then
                If Me.m_cpi.INV_SalaireMt = 0 Then
                    ' With no salary entered, the salary validator runs on empty text so the
                    ' salary box gets flagged; guarantee D is turned on whatever the result.
                    b_Is_Valid_For_Calc = VALIDER_INV_Salaire("", Me.txt_INV_SalaireAnn)
                End If
                Me.m_cpi.INV_D__GAR_Acc_60_P_ON = True
                AUTORISER_INVAL_LIGNE(True, "D")
                Me.txt_INV_Acc_60_P.Focus()
                Me.lbl_INV_ExoPrimes.Visible = True
            ElseIf Me.chk_INV_Acc_60_P.Checked = False Then
                Me.m_cpi.INV_D__GAR_Acc_60_P_ON = False
                Me.CLEAR_INVAL_LIGNE("D")
                Me.AUTORISER_INVAL_LIGNE(False, "D")
                Me.lbl_INV_ExoPrimes.Visible = False
                Me.CLEAR_INVAL_SALAIRE_GAR_B_D_Unchecked()
            End If
            Me.AFFICHER_RTB()
            SET_SAVE_PRINT_SELON_ERR()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub  chk_INV_Acc_60_P_CheckedChanged ()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try


    End Sub

    ''' <summary>
    ''' Computes the guarantee D premium only when the guarantee is on, its amount has no error, and
    ''' its amount, elimination period and duration are all above zero; otherwise the premiums and
    ''' rate are set to zero.
    ''' </summary>
    Public Sub CALC_INV_D_PRIME_60_P()
        Dim b_Calc_Permis As Boolean = False
        Dim MT_INV_D_PRIME_Acc_60_P_ANN As Decimal = 0.0
        Dim MT_INV_D_PRIME_Acc_60_P_MENS As Decimal = 0.0
        Dim TX_INV_D_Taux_60_P As Decimal = 0.0
        Dim b_IsValid As Boolean = False
        Try
            ' The line check and the save/print refresh run before the gating test, so they happen
            ' whether or not the premium is calculated.
            Me.VERIF_INV_LIGNE_Incomplete("D")
            SET_SAVE_PRINT_SELON_ERR()

            With Me.m_cpi
                If .INV_D__GAR_Acc_60_P_ON = True And
                    Me.m_b_ERR_INV_D_Mt_Inval = False And
                   .INV_D_MtInval_Acc_60_P > 0 And
                   .INV_D_Carence_Acc_60_P > 0 And
                   .INV_D_Duree_Acc_60_P > 0 Then

                    b_Calc_Permis = True
                Else
                    b_Calc_Permis = False
                End If

                If b_Calc_Permis = True Then
                    MT_INV_D_PRIME_Acc_60_P_ANN = _
                    PAGE_CALC_INV_D_Acc_60ans_P(.INV_D_MtInval_Acc_60_P, _
                                                .INV_D_Carence_Acc_60_P, _
                                                .INV_D_Duree_Acc_60_P, _
                                                TX_INV_D_Taux_60_P, _
                                                b_IsValid)
                    ' A zero premium from the table skips the surcharge, leaving the monthly
                    ' premium at 0, but the returned rate is still stored.
                    If MT_INV_D_PRIME_Acc_60_P_ANN <> 0 Then
                        'on ajouter le loading B Tx
                        MT_INV_D_PRIME_Acc_60_P_ANN = MT_INV_D_PRIME_Acc_60_P_ANN * (1 + m_cpi.Sprime_INVAL_Acc / 100)
                        ' Example: 300 with Sprime_INVAL_Acc at 10 gives 330; the monthly premium
                        ' is 330 × 0.09 = 29.70. The loaded annual premium is not passed through
                        ' the rounding helper here, unlike the partial premiums.
                        MT_INV_D_PRIME_Acc_60_P_MENS = TelreNix.ArondirMtDecimal_2decimales(CDbl(MT_INV_D_PRIME_Acc_60_P_ANN) * 0.09)
                    End If
                    Me.m_cpc.INV_D_Taux_Acc_60_P = TX_INV_D_Taux_60_P
                Else
                    MT_INV_D_PRIME_Acc_60_P_ANN = 0.0
                    MT_INV_D_PRIME_Acc_60_P_MENS = 0.0
                    Me.m_cpc.INV_D_Taux_Acc_60_P = 0.0
                End If

                .INV_D_Prime_An_Acc_60_P = MT_INV_D_PRIME_Acc_60_P_ANN
                .INV_D_Prime_Ms_Acc_60_P = MT_INV_D_PRIME_Acc_60_P_MENS
            End With

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub  CALC_INV_D_PRIME_60_P()" & vbCrLf & _
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try

        ' Placed after the Try, so the display refreshes even when the calculation raised an
        ' error.
        Me.AFFICHER_RTB()
    End Sub

#End Region
#End Region


End Class
