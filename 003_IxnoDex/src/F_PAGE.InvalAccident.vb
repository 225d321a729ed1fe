Option Compare Text
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid

Partial Public Class F_PAGE
    Inherits System.Windows.Forms.Form

#Region "INVALIDITE - lignes B à F"

    ''' <summary>
    ''' Contrôles d'une ligne d'invalidité : montant, délai de carence et durée.
    ''' </summary>
    Private Sub GET_INV_Ctrl_Ligne(ByVal sLigne As String, ByRef oTxt As TextBox, ByRef oCarence As UltraCombo, ByRef oDuree As UltraCombo)
        ' Maps a line letter to its amount box and its waiting-period and duration combos. A
        ' letter outside B to F leaves the three references as passed in, which is Nothing in
        ' every caller here, so the caller fails at first use and shows its error box.
        Select Case sLigne
            Case "B" : oTxt = txt_INV_Acc_Indem_N_Integ : oCarence = cbo_INV_Acc_Carence_N_Integ : oDuree = cbo_INV_Acc_Duree_N_Integ
            Case "C" : oTxt = txt_INV_Acc_Indem_O_Integ : oCarence = cbo_INV_Acc_Carence_O_Integ : oDuree = cbo_INV_Acc_Duree_O_Integ
            Case "D" : oTxt = txt_INV_Acc_60_P : oCarence = cbo_INV_Acc_Carence_60_P : oDuree = cbo_INV_Acc_Duree_60_P
            Case "E" : oTxt = txt_INV_Mal_Indem_N_Integ : oCarence = cbo_INV_Mal_Carence_N_Integ : oDuree = cbo_INV_Mal_Duree_N_Integ
            Case "F" : oTxt = txt_INV_Mal_Indem_O_Integ : oCarence = cbo_INV_Mal_Carence_O_Integ : oDuree = cbo_INV_Mal_Duree_O_Integ
        End Select
    End Sub

    ''' <summary>
    ''' Efface une ligne d'invalidité : montant, délai, durée, primes, taux et erreurs.
    ''' </summary>
    Public Sub CLEAR_INVAL_LIGNE(ByVal sLigne As String)

        Dim oTxt As TextBox = Nothing
        Dim oCarence As UltraCombo = Nothing
        Dim oDuree As UltraCombo = Nothing
        ' The previous Posting value is kept because SET_GAR_INVAL_Disp calls this sub while it is
        ' already posting. Finally restores the value even after an error.
        Dim bOldPosting As Boolean = m_b_Posting
        Try
            ' Posting blocks the LostFocus and RowSelected handlers while the controls are
            ' emptied, so clearing neither stores nor prices anything.
            m_b_Posting = True
            GET_INV_Ctrl_Ligne(sLigne, oTxt, oCarence, oDuree)
            oTxt.Text = ""
            oCarence.Value = Nothing
            oDuree.Value = Nothing
            ' Clearing the error text keeps a disabled or emptied line from showing a stale amount
            ' error.
            Err_Provider.SetError(oTxt, "")

            ' Amount, waiting period, duration, both premiums, rate and both flags all go back to
            ' zero or False, leaving the line as if it had never been chosen.
            With m_cpi
                Select Case sLigne
                    Case "B"
                        .INV_B_MtInval_Acc_N_Integ = 0 : .INV_B_Carence_Acc_N_Integ = 0 : .INV_B_Duree_Acc_N_Integ = 0
                        .INV_B_Prime_An_Acc_N_Integ = 0 : .INV_B_Prime_Ms_Acc_N_Integ = 0
                        m_cpc.INV_B_Taux_Acc_N_Integ = 0
                        m_b_ERR_INV_B_Mt_Inval = False : m_b_INV_B_Incomplet = False
                    Case "C"
                        .INV_C_MtInval_Acc_O_Integ = 0 : .INV_C_Carence_Acc_O_Integ = 0 : .INV_C_Duree_Acc_O_Integ = 0
                        .INV_C_Prime_An_Acc_O_Integ = 0 : .INV_C_Prime_Ms_Acc_O_Integ = 0
                        m_cpc.INV_C_Taux_Acc_O_Integ = 0
                        m_b_ERR_INV_C_Mt_Inval = False : m_b_INV_C_Incomplet = False
                    Case "D"
                        .INV_D_MtInval_Acc_60_P = 0 : .INV_D_Carence_Acc_60_P = 0 : .INV_D_Duree_Acc_60_P = 0
                        .INV_D_Prime_An_Acc_60_P = 0 : .INV_D_Prime_Ms_Acc_60_P = 0
                        m_cpc.INV_D_Taux_Acc_60_P = 0
                        m_b_ERR_INV_D_Mt_Inval = False : m_b_INV_D_Incomplet = False
                    Case "E"
                        .INV_E_MtInval_Mal_N_Integ = 0 : .INV_E_Carence_Mal_N_Integ = 0 : .INV_E_Duree_Mal_N_Integ = 0
                        .INV_E_Prime_An_Mal_N_Integ = 0 : .INV_E_Prime_Ms_Mal_N_Integ = 0
                        m_cpc.INV_E_Taux_Mal_N_Integ = 0
                        m_b_ERR_INV_E_Mt_Inval = False : m_b_INV_E_Incomplet = False
                    Case "F"
                        .INV_F_MtInval_Mal_O_Integ = 0 : .INV_F_Carence_Mal_O_Integ = 0 : .INV_F_Duree_Mal_O_Integ = 0
                        .INV_F_Prime_An_Mal_O_Integ = 0 : .INV_F_Prime_Ms_Mal_O_Integ = 0
                        m_cpc.INV_F_Taux_Mal_O_Integ = 0
                        m_b_ERR_INV_F_Mt_Inval = False : m_b_INV_F_Incomplet = False
                End Select
            End With

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CLEAR_INVAL_LIGNE()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            m_b_Posting = bOldPosting
        End Try

    End Sub

    ''' <summary>
    ''' Only enables or disables the three controls and does not clear them. Callers pair disabling
    ''' with CLEAR_INVAL_LIGNE.
    ''' </summary>
    Public Sub AUTORISER_INVAL_LIGNE(ByVal bAutoriser As Boolean, ByVal sLigne As String)
        Dim oTxt As TextBox = Nothing
        Dim oCarence As UltraCombo = Nothing
        Dim oDuree As UltraCombo = Nothing
        Try
            GET_INV_Ctrl_Ligne(sLigne, oTxt, oCarence, oDuree)
            oTxt.Enabled = bAutoriser
            oCarence.Enabled = bAutoriser
            oDuree.Enabled = bAutoriser
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub AUTORISER_INVAL_LIGNE()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Une ligne choisie sans montant, sans délai de carence ou sans durée est incomplète et bloque
    ''' la sauvegarde et l'impression.
    ''' </summary>
    Public Sub VERIF_INV_LIGNE_Incomplete(ByVal sLigne As String)
        With m_cpi
            Select Case sLigne
                ' Each line needs all three values. For example, B ticked with amount 800 and
                ' waiting period 0 stays incomplete until a period is chosen. An unticked line is
                ' never incomplete.
                Case "B" : m_b_INV_B_Incomplet = .INV_B__GAR_Acc_N_Integ_ON And (.INV_B_MtInval_Acc_N_Integ = 0 Or .INV_B_Carence_Acc_N_Integ = 0 Or .INV_B_Duree_Acc_N_Integ = 0)
                Case "C" : m_b_INV_C_Incomplet = .INV_C__GAR_Acc_O_Integ_ON And (.INV_C_MtInval_Acc_O_Integ = 0 Or .INV_C_Carence_Acc_O_Integ = 0 Or .INV_C_Duree_Acc_O_Integ = 0)
                Case "D" : m_b_INV_D_Incomplet = .INV_D__GAR_Acc_60_P_ON And (.INV_D_MtInval_Acc_60_P = 0 Or .INV_D_Carence_Acc_60_P = 0 Or .INV_D_Duree_Acc_60_P = 0)
                Case "E" : m_b_INV_E_Incomplet = .INV_E__GAR_Mal_N_Integ_ON And (.INV_E_MtInval_Mal_N_Integ = 0 Or .INV_E_Carence_Mal_N_Integ = 0 Or .INV_E_Duree_Mal_N_Integ = 0)
                Case "F" : m_b_INV_F_Incomplet = .INV_F__GAR_Mal_O_Integ_ON And (.INV_F_MtInval_Mal_O_Integ = 0 Or .INV_F_Carence_Mal_O_Integ = 0 Or .INV_F_Duree_Mal_O_Integ = 0)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sans garantie B ni D, le salaire n'est plus requis : il est effacé avec son erreur.
    ''' </summary>
    Public Sub CLEAR_INVAL_SALAIRE_GAR_B_D_Unchecked()
        Try
            ' The salary is kept while either B or D is ticked and is erased only when both are
            ' off.
            If m_cpi.INV_B__GAR_Acc_N_Integ_ON Or m_cpi.INV_D__GAR_Acc_60_P_ON Then Exit Sub
            m_cpi.INV_SalaireMt = 0
            txt_INV_SalaireAnn.Text = ""
            Err_Provider.SetError(txt_INV_SalaireAnn, "")
            m_b_ERR_INV_Salaire = False
            ' With the salary back at 0, the B and C duration lists are adjusted. The save and
            ' print state is refreshed so a former salary error no longer blocks them.
            AJUSTER_INV_Cbo_Duree_B()
            AJUSTER_INV_Cbo_Duree_C()
            SET_SAVE_PRINT_SELON_ERR()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CLEAR_INVAL_SALAIRE_GAR_B_D_Unchecked()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Salaire annuel : obligatoire (plus grand que 0) pour un client ayant un emploi rémunéré. Le
    ''' texte peut être le montant formaté.
    ''' </summary>
    Public Function VALIDER_INV_Salaire(ByVal sMontant As String, ByVal ctrl As System.Windows.Forms.Control) As Boolean

        Dim sMsg_Obligatoire As String = ""
        Dim sChiffres As String = ""
        Dim dSalaire As Decimal = 0
        Dim bErr As Boolean = False
        Try
            ' The message is filled only for the two known language codes.
            Select Case g_s_Lang
                Case g_c_FRA : sMsg_Obligatoire = " Le salaire annuel est obligatoire "
                Case g_c_ANG : sMsg_Obligatoire = " The annual salary is required "
            End Select

            ' Only digits are kept, so formatted text such as "45 000 $" reads as 45000. Empty or
            ' digit-free text gives 0.
            For Each c As Char In sMontant
                If Char.IsDigit(c) Then sChiffres &= c
            Next
            If sChiffres.Length > 0 Then dSalaire = CDec(sChiffres)

            ' A salary is required only for a client with paid employment. Without it, any value
            ' passes, including 0.
            bErr = m_cpi.INV_Emploi_Remun And dSalaire <= 0

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Function VALIDER_INV_Salaire()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

        ' The error text, the flag and the save and print state are set after the Try, so they are
        ' updated even when an exception was reported.
        Err_Provider.SetError(ctrl, IIf(bErr, sMsg_Obligatoire, ""))
        m_b_ERR_INV_Salaire = bErr
        SET_SAVE_PRINT_SELON_ERR()
        Return Not bErr

    End Function

    ''' <summary>
    ''' Vrai quand le nouveau salaire et l'ancien sont de part et d'autre de 12 500 $, seuil de la
    ''' durée à 65 ans.
    ''' </summary>
    Public Function EVALUER_INV_Salaire_12500_Modifie(ByVal iSalaire_Ancien As Integer) As Boolean
        ' Returns True only when the threshold is crossed. Old 12000 and new 13000 give True,
        ' while old 13000 and new 20000 give False. Exactly 12500 counts as at or above.
        Return (iSalaire_Ancien >= 12500) <> (m_cpi.INV_SalaireMt >= 12500)
    End Function

    ''' <summary>
    ''' Garantie B : entre 400 $ et le maximum (1 200 $), multiple de 10 $.
    ''' </summary>
    Public Function VALIDER_INV_B_Mt_Acc_N_Integ(ByVal MtTexte As String, ByVal ctrl As System.Windows.Forms.Control) As Boolean
        Dim MtanValue As Decimal = 0
        Dim sErrDescription As String = ""
        Dim sMsgMin_Max As String = ""
        Dim sMsgMultiple_10 As String = ""
        Try
            Select Case g_s_Lang
                Case g_c_FRA
                    ' The upper limit comes from m_cpc.INV_B_Mt_Max_Acc_N_Integ, so the message
                    ' shows the current maximum rather than a fixed figure.
                    sMsgMin_Max = " Le montant doit être entre 400 $ et " & FORMATER_Dollar_PasCenne(m_cpc.INV_B_Mt_Max_Acc_N_Integ)
                    sMsgMultiple_10 = " Le montant doit être un multiple de 10 $ "
                Case g_c_ANG
                    sMsgMin_Max = " The amount must be between $400 and " & FORMATER_Dollar_PasCenne(m_cpc.INV_B_Mt_Max_Acc_N_Integ)
                    sMsgMultiple_10 = " The amount must be a multiple of $10 "
            End Select

            ' Unlike the C check, the text is converted as is, so it must be plain digits, as
            ' GotFocus and KeyPress leave it. Empty text gives 0, which fails the range test.
            If Len(Trim(MtTexte)) > 0 Then MtanValue = CDec(MtTexte)
            ' The range is tested before the multiple, so only one message is shown. With a
            ' maximum of 1200, 350 gives the range error, 805 the multiple error, and 800 passes.
            If MtanValue < 400 Or MtanValue > m_cpc.INV_B_Mt_Max_Acc_N_Integ Then
                sErrDescription = sMsgMin_Max
            ElseIf Not VERIFIER_MODULO_x(MtanValue, 10) Then
                sErrDescription = sMsgMultiple_10
            End If
        Catch ex As Exception
            ' A text that cannot be converted gets the range message, so it still counts as an
            ' error.
            sErrDescription = sMsgMin_Max
            MsgBox("Forme P.A.G.E" & vbNewLine & " Function VALIDER_INV_B_Mt_Acc_N_Integ()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

        Err_Provider.SetError(ctrl, sErrDescription)
        ' This flag feeds SET_SAVE_PRINT_SELON_ERR and stops CALC_INV_B_PRIME_Acc_N_Integ from
        ' pricing the line.
        m_b_ERR_INV_B_Mt_Inval = (sErrDescription.Length > 0)
        SET_SAVE_PRINT_SELON_ERR()
        Return Not m_b_ERR_INV_B_Mt_Inval
    End Function

    ''' <summary>
    ''' Garantie C (intégrée) : entre 100 $ et 800 $, multiple de 10 $.
    ''' </summary>
    Public Function VALIDER_INV_C_Mt_Acc_O_Integ(ByVal MtTexte As String, ByVal ctrl As System.Windows.Forms.Control) As Boolean
        Dim MtanValue As Decimal = 0
        Dim sErrDescription As String = ""
        Dim sMsgMin_Max As String = ""
        Dim sMsgMultiple_10 As String = ""
        Dim sChiffres As String = ""
        Try
            Select Case g_s_Lang
                Case g_c_FRA
                    sMsgMin_Max = " Le montant doit être entre 100 $ et 800 $"
                    sMsgMultiple_10 = " Le montant doit être un multiple de 10 $ "
                Case g_c_ANG
                    sMsgMin_Max = " The amount must be between  $100 and $800 "
                    sMsgMultiple_10 = " The amount must be a multiple of $10 "
            End Select

            ' Only digits are kept, so a formatted "500 $" reads as 500 and empty text reads as 0.
            For Each c As Char In MtTexte
                If Char.IsDigit(c) Then sChiffres &= c
            Next
            If sChiffres.Length > 0 Then MtanValue = CDec(sChiffres)
            ' The range is fixed here. For example, 95 fails the range, 105 fails the multiple of
            ' 10, and 800 passes.
            If MtanValue < 100 Or MtanValue > 800 Then
                sErrDescription = sMsgMin_Max
            ElseIf Not VERIFIER_MODULO_x(MtanValue, 10) Then
                sErrDescription = sMsgMultiple_10
            End If
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Function VALIDER_INV_C_Mt_Acc_O_Integ()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

        Err_Provider.SetError(ctrl, sErrDescription)
        m_b_ERR_INV_C_Mt_Inval = (sErrDescription.Length > 0)
        SET_SAVE_PRINT_SELON_ERR()
        Return Not m_b_ERR_INV_C_Mt_Inval
    End Function

    Public Sub CALC_INV_B_PRIME_Acc_N_Integ()
        Dim dPrime_A As Decimal = 0
        Dim dTaux As Decimal = 0
        Dim bErr As Boolean = False
        Dim bCalc As Boolean
        Try
            ' The incomplete flag and the save and print state are refreshed before pricing, so an
            ' unfinished line blocks saving even though no premium is computed.
            VERIF_INV_LIGNE_Incomplete("B")
            SET_SAVE_PRINT_SELON_ERR()
            With m_cpi
                ' B is priced only when ticked, free of amount errors, and with amount, waiting
                ' period and duration all above 0. Otherwise zero rate and premiums are stored.
                bCalc = .INV_B__GAR_Acc_N_Integ_ON And Not m_b_ERR_INV_B_Mt_Inval And .INV_B_MtInval_Acc_N_Integ > 0 _
                        And .INV_B_Carence_Acc_N_Integ > 0 And .INV_B_Duree_Acc_N_Integ > 0
                If bCalc Then
                    dPrime_A = PAGE_CALC_INV_B_Prime_Acc_N_Integ(.INV_B_MtInval_Acc_N_Integ, .INV_B_Carence_Acc_N_Integ, .INV_B_Duree_Acc_N_Integ, dTaux, bErr)
                    ' The surcharge is applied only to a non-zero premium. For example, a base of
                    ' 300 with Sprime_INVAL_Acc 20 gives 360. The annual figure is stored
                    ' unrounded, and only the monthly one is rounded: 360 gives 32.40.
                    If dPrime_A <> 0 Then dPrime_A = dPrime_A * (1 + .Sprime_INVAL_Acc / 100)
                End If
                m_cpc.INV_B_Taux_Acc_N_Integ = dTaux
                .INV_B_Prime_An_Acc_N_Integ = dPrime_A
                .INV_B_Prime_Ms_Acc_N_Integ = ArondirMtDecimal_2decimales(dPrime_A * 0.09)
            End With
            ' Partial disability is recalculated only after B has actually been priced.
            If bCalc Then CALC_INV_Inv_Part()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CALC_INV_B_PRIME_Acc_N_Integ()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
        ' The display is refreshed outside the Try, so it runs even after an error.
        AFFICHER_RTB()
    End Sub

    Public Sub CALC_INV_C_PRIME_Acc_O_Integ()
        Dim dPrime_A As Decimal = 0
        Dim dTaux As Decimal = 0
        Dim bErr As Boolean = False
        Dim bCalc As Boolean
        Try
            VERIF_INV_LIGNE_Incomplete("C")
            SET_SAVE_PRINT_SELON_ERR()
            With m_cpi
                bCalc = .INV_C__GAR_Acc_O_Integ_ON And Not m_b_ERR_INV_C_Mt_Inval And .INV_C_MtInval_Acc_O_Integ > 0 _
                        And .INV_C_Carence_Acc_O_Integ > 0 And .INV_C_Duree_Acc_O_Integ > 0
                If bCalc Then
                    ' C uses the same conditions and surcharge as B, with its own amount, period
                    ' and duration.
                    dPrime_A = PAGE_CALC_INV_C_Prime_Acc_O_Integ(.INV_C_MtInval_Acc_O_Integ, .INV_C_Carence_Acc_O_Integ, .INV_C_Duree_Acc_O_Integ, dTaux, bErr)
                    If dPrime_A <> 0 Then dPrime_A = dPrime_A * (1 + .Sprime_INVAL_Acc / 100)
                End If
                m_cpc.INV_C_Taux_Acc_O_Integ = dTaux
                .INV_C_Prime_An_Acc_O_Integ = dPrime_A
                .INV_C_Prime_Ms_Acc_O_Integ = ArondirMtDecimal_2decimales(dPrime_A * 0.09)
            End With
            ' Partial disability is recalculated only after C has actually been priced.
            If bCalc Then CALC_INV_Inv_Part()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CALC_INV_C_PRIME_Acc_O_Integ()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
        AFFICHER_RTB()
    End Sub

    ''' <summary>
    ''' Disponibilité des garanties B (moins de 60 ans) et D (60 ans et plus) selon l'âge. Une
    ''' garantie devenue indisponible est enlevée.
    ''' </summary>
    Public Sub SET_GAR_INVAL_Disp()
        Dim bOldPosting As Boolean = m_b_Posting
        Try
            m_b_Posting = True
            With m_cClient_EC
                ' B is available from 14 to 59 and D from 60 to 99. Age 59 allows only B, 60
                ' allows only D, and 13 or 100 allows neither and also disables the employment
                ' option.
                m_b_INVAL_B_Gar_Disp_ACC_N_Integ = (.Age_PPA >= 14 And .Age_PPA <= 59)
                m_b_INVAL_D_Gar_Disp_ACC_60ans_P = (.Age_PPA >= 60 And .Age_PPA <= 99)
                opt_INV_EmploiRem.Enabled = (.Age_PPA >= 14 And .Age_PPA <= 99)
            End With

            ' Only an unavailable guarantee is forced off. An available one keeps its state, and
            ' its checkbox is not re-enabled here.
            If Not m_b_INVAL_B_Gar_Disp_ACC_N_Integ Then
                m_cpi.INV_B__GAR_Acc_N_Integ_ON = False
                ' With Posting True, unticking does not run the checkbox handler. The model flag
                ' is therefore set first, and the line is cleared and disabled directly.
                chk_INV_Acc_N_Integ.Checked = False
                chk_INV_Acc_N_Integ.Enabled = False
                CLEAR_INVAL_LIGNE("B")
                AUTORISER_INVAL_LIGNE(False, "B")
            End If
            If Not m_b_INVAL_D_Gar_Disp_ACC_60ans_P Then
                m_cpi.INV_D__GAR_Acc_60_P_ON = False
                chk_INV_Acc_60_P.Checked = False
                chk_INV_Acc_60_P.Enabled = False
                CLEAR_INVAL_LIGNE("D")
                AUTORISER_INVAL_LIGNE(False, "D")
                ' The exoneration label is hidden together with D.
                lbl_INV_ExoPrimes.Visible = False
            End If

            ' C et F suivent B et E
            SET_INV_Gar_C_Enabled_ACC_O_Integ()
            ' E's availability is refreshed right after C's, since both depend on B.
            SET_INV_Gar_E_Enabled_MAL_N_Integ()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub SET_GAR_INVAL_Disp()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            m_b_Posting = bOldPosting
        End Try
    End Sub

    ''' <summary>
    ''' Le remboursement des primes (aux 15 ans ou à 65 ans) s'offre de 15 à 50 ans avec la
    ''' garantie B ; les deux options s'excluent.
    ''' </summary>
    Public Sub SET_GAR_INV_RDP_Disp()
        Dim bDisp As Boolean
        Dim bOldPosting As Boolean = m_b_Posting
        Try
            m_b_Posting = True
            ' The refund needs an age from 15 to 50 inclusive plus B ticked. Ages 14 and 51 both
            ' make it unavailable.
            bDisp = m_cClient_EC.Age_PPA > 14 And m_cClient_EC.Age_PPA < 51 And m_cpi.INV_B__GAR_Acc_N_Integ_ON
            If Not bDisp Then
                ' When unavailable, both options are unticked under Posting so their handlers do
                ' not run. The model flag is cleared and the refund figures are reset.
                chk_RET_RetPrime.Checked = False
                chk_RET_RetPrime65.Checked = False
                m_cpi.AUT_N__GAR_Ret_Prime = False
                CLEAR_RDP_Retour_Primes()
            End If
            ' Each option is enabled only while the other is unticked, which keeps the two
            ' exclusive even when the state is rebuilt here.
            chk_RET_RetPrime.Enabled = bDisp And Not chk_RET_RetPrime65.Checked
            chk_RET_RetPrime65.Enabled = bDisp And Not chk_RET_RetPrime.Checked
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub SET_GAR_INV_RDP_Disp()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            m_b_Posting = bOldPosting
        End Try
    End Sub

    Private Sub chk_RET_RetPrime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_RET_RetPrime.CheckedChanged
        ' The guard sits before the Try, so loading and posting skip the handler entirely.
        If (m_b_Loading = True) Or (m_b_Posting = True) Then Exit Sub
        Try
            ' Les deux options de remboursement s'excluent
            If chk_RET_RetPrime.Checked Then
                ' Ticking this option disables and unticks the 65 option, stores the option code
                ' and prices the refund.
                chk_RET_RetPrime65.Enabled = False
                chk_RET_RetPrime65.Checked = False
                m_cpi.AUT_N__GAR_Ret_Prime = True
                m_cpi.AUT_N_Ret_Prime_Option = g_PAG_RDP_au_10A
                CALC_AUT_N_PRIME_RDP()
            Else
                ' Unticking re-enables the 65 option only under the same age and B conditions as
                ' SET_GAR_INV_RDP_Disp.
                If m_cClient_EC.Age_PPA > 14 And m_cClient_EC.Age_PPA < 51 And m_cpi.INV_B__GAR_Acc_N_Integ_ON Then
                    chk_RET_RetPrime65.Enabled = True
                End If
                m_cpi.AUT_N__GAR_Ret_Prime = False
                CLEAR_RDP_Retour_Primes()
            End If
            AFFICHER_RTB()
            SET_SAVE_PRINT_SELON_ERR()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub   chk_RET_RetPrime_CheckedChanged ()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, TelreNix.g_TitreMsgBox)
        End Try
    End Sub

    Public Sub chk_INV_ImpotSource_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_INV_ImpotSource.CheckedChanged
        If m_b_Loading Or m_b_Posting Then Exit Sub
        ' The flag is only stored. No premium, display or save and print refresh follows.
        m_cpi.INV_Emploi_Impot_Src = chk_INV_ImpotSource.Checked
    End Sub

#End Region

#Region "INVALIDITE ACCIDENT B (non intégrée)"

    Public Sub chk_INV_Acc_N_Integ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_INV_Acc_N_Integ.CheckedChanged
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub

            ' Ticking enables the line and moves focus to the amount; that box's LostFocus then
            ' validates and prices.
            If chk_INV_Acc_N_Integ.Checked Then
                m_cpi.INV_B__GAR_Acc_N_Integ_ON = True
                AUTORISER_INVAL_LIGNE(True, "B")
                txt_INV_Acc_Indem_N_Integ.Focus()
            Else
                m_cpi.INV_B__GAR_Acc_N_Integ_ON = False
                CLEAR_INVAL_LIGNE("B")
                AUTORISER_INVAL_LIGNE(False, "B")
                ' The salary is erased here only if D is also off; the called sub checks that
                ' itself.
                CLEAR_INVAL_SALAIRE_GAR_B_D_Unchecked()
            End If

            ' L'invalidité partielle suit B pour un client ayant un emploi rémunéré
            chk_INV_InvalPart.Enabled = m_cpi.INV_B__GAR_Acc_N_Integ_ON And m_cpi.INV_Emploi_Remun
            ' If partial disability loses its prerequisites while ticked, it is unticked under
            ' Posting so its own handler does not run. Its flag and figures are then cleared here.
            If Not chk_INV_InvalPart.Enabled And m_cpi.INV_Inv_Part_GAR_ON Then
                m_b_Posting = True
                chk_INV_InvalPart.Checked = False
                m_b_Posting = False
                m_cpi.INV_Inv_Part_GAR_ON = False
                CLEAR_INV_INVAL_Partiel()
            End If

            ' C et E dépendent de B, le remboursement des primes aussi
            SET_INV_Gar_C_Enabled_ACC_O_Integ()
            SET_INV_Gar_E_Enabled_MAL_N_Integ()
            SET_GAR_INV_RDP_Disp()

            ' La garantie B charge les primes de maladies graves
            CALC_TOUT()
            ' Save and print availability is refreshed last, after all recalculation.
            SET_SAVE_PRINT_SELON_ERR()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  chk_INV_Acc_N_Integ_CheckedChanged ()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Double-click writes the maximum as plain digits, for example 1200, without validating.
    ''' Validation and pricing wait for LostFocus.
    ''' </summary>
    Public Sub txt_INV_Acc_Indem_N_Integ_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_INV_Acc_Indem_N_Integ.DoubleClick
        ' Le double-clic propose le montant maximum de la garantie B
        If m_cpc.INV_B_Mt_Max_Acc_N_Integ > 0 Then txt_INV_Acc_Indem_N_Integ.Text = m_cpc.INV_B_Mt_Max_Acc_N_Integ.ToString("0")
    End Sub

    ''' <summary>
    ''' On entry the stored amount is shown unformatted, for example "1200", so VALIDER_INV_B can
    ''' convert it with CDec. A stored 0 shows as empty.
    ''' </summary>
    Public Sub txt_INV_Acc_Indem_N_Integ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_INV_Acc_Indem_N_Integ.GotFocus
        If m_cpi.INV_B_MtInval_Acc_N_Integ = 0 Then
            txt_INV_Acc_Indem_N_Integ.Text = ""
        Else
            txt_INV_Acc_Indem_N_Integ.Text = m_cpi.INV_B_MtInval_Acc_N_Integ.ToString("0")
        End If
    End Sub

    ''' <summary>
    ''' Enter only raises the flag. The KeyPress that follows consumes the key.
    ''' </summary>
    Public Sub txt_INV_Acc_Indem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_INV_Acc_Indem_N_Integ.KeyDown, txt_INV_Acc_Indem_O_Integ.KeyDown
        m_b_SendTab = (e.KeyValue = System.Windows.Forms.Keys.Enter)
    End Sub

    Public Sub txt_INV_Acc_Indem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_INV_Acc_Indem_N_Integ.KeyPress, txt_INV_Acc_Indem_O_Integ.KeyPress
        ' The Enter keystroke is swallowed and replaced by Tab. Focus moves on, and LostFocus
        ' validates the amount as if the user had tabbed out.
        If m_b_SendTab Then
            e.Handled = True
            m_b_SendTab = False
            SendKeys.Send("{TAB}")
            Exit Sub
        End If
        ' Montant en dollars entiers
        If Not Char.IsControl(e.KeyChar) And Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    Public Sub txt_INV_Acc_Indem_N_Integ_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_INV_Acc_Indem_N_Integ.LostFocus
        ' The text is trimmed once and used both for storing and for validation.
        Dim sMontant As String = Trim(txt_INV_Acc_Indem_N_Integ.Text)
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            ' Input is ignored while B is off, so clearing the line does not store an amount.
            If Not m_cpi.INV_B__GAR_Acc_N_Integ_ON Then Exit Sub

            ' The amount is stored before validation. An invalid value such as 405 is kept in
            ' m_cpi, but the error flag stops CALC_INV_B_PRIME_Acc_N_Integ from pricing it.
            If sMontant.Length = 0 Then
                m_cpi.INV_B_MtInval_Acc_N_Integ = 0
            Else
                m_cpi.INV_B_MtInval_Acc_N_Integ = CDec(sMontant)
            End If

            ' An invalid amount stops here. The text stays unformatted and nothing downstream is
            ' recalculated.
            If Not VALIDER_INV_B_Mt_Acc_N_Integ(sMontant, txt_INV_Acc_Indem_N_Integ) Then Exit Sub

            ' The formatted text is shown only after validation, and the next GotFocus puts plain
            ' digits back before editing.
            txt_INV_Acc_Indem_N_Integ.Text = FORMATER_Dollar_PasCenne(m_cpi.INV_B_MtInval_Acc_N_Integ)
            ' C exige B au maximum, E ne peut dépasser B
            SET_INV_Gar_C_Enabled_ACC_O_Integ()
            ' Whenever E has an amount, it is checked again against the new B amount. E is then
            ' priced before B.
            If m_cpi.INV_E_MtInval_Mal_N_Integ > 0 Then
                VALIDER_INV_E_Mt_Mal_N_Integ(m_cpi.INV_E_MtInval_Mal_N_Integ.ToString("0"), txt_INV_Mal_Indem_N_Integ)
                CALC_INV_E_PRIME_Mal_N_Integ()
            End If
            CALC_INV_B_PRIME_Acc_N_Integ()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub txt_INV_Acc_Indem_N_Integ_LostFocus()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Public Sub cbo_INV_Acc_Carence_N_Integ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_INV_Acc_Carence_N_Integ.GotFocus
        ' This acts only when an amount is entered and no waiting period is chosen yet. The
        ' dropdown is opened and closed in one step, unlike the hospital lists, which stay open.
        If m_cpi.INV_B_Carence_Acc_N_Integ = 0 And m_cpi.INV_B_MtInval_Acc_N_Integ > 0 Then
            With cbo_INV_Acc_Carence_N_Integ
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.CloseDropdown)
            End With
        End If
    End Sub

    Public Sub cbo_INV_Acc_Carence_N_Integ_RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs) Handles cbo_INV_Acc_Carence_N_Integ.RowSelected
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            If Not m_cpi.INV_B__GAR_Acc_N_Integ_ON Then Exit Sub
            With cbo_INV_Acc_Carence_N_Integ
                ' No active row exits. An empty row skips storing but still recalculates with the
                ' previous period.
                If .ActiveRow Is Nothing Then Exit Sub
                ' The Code cell is assigned with a late conversion under Option Strict Off.
                If Not .ActiveRow.IsEmptyRow Then m_cpi.INV_B_Carence_Acc_N_Integ = .ActiveRow.Cells("Code").Value
            End With
            CALC_INV_B_PRIME_Acc_N_Integ()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub cbo_INV_Acc_Carence_N_Integ_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Public Sub cbo_INV_Acc_Duree_N_Integ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_INV_Acc_Duree_N_Integ.GotFocus
        ' Same rule for the duration: it acts only when an amount is entered and no duration is
        ' chosen yet.
        If m_cpi.INV_B_Duree_Acc_N_Integ = 0 And m_cpi.INV_B_MtInval_Acc_N_Integ > 0 Then
            With cbo_INV_Acc_Duree_N_Integ
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.CloseDropdown)
            End With
        End If
    End Sub

    Public Sub cbo_INV_Acc_Duree_N_Integ_RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs) Handles cbo_INV_Acc_Duree_N_Integ.RowSelected
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            If Not m_cpi.INV_B__GAR_Acc_N_Integ_ON Then Exit Sub
            With cbo_INV_Acc_Duree_N_Integ
                If .ActiveRow Is Nothing Then Exit Sub
                ' An empty row keeps the previous duration, and B is still recalculated below.
                If Not .ActiveRow.IsEmptyRow Then m_cpi.INV_B_Duree_Acc_N_Integ = .ActiveRow.Cells("Code").Value
            End With
            CALC_INV_B_PRIME_Acc_N_Integ()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub cbo_INV_Acc_Duree_N_Integ_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

#End Region

#Region "INVALIDITE ACCIDENT C (intégrée)"

    Public Sub chk_INV_Acc_O_Integ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_INV_Acc_O_Integ.CheckedChanged
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub

            ' Ticking C enables its line and focuses the amount. Nothing is priced until amount,
            ' waiting period and duration are set.
            If chk_INV_Acc_O_Integ.Checked Then
                m_cpi.INV_C__GAR_Acc_O_Integ_ON = True
                AUTORISER_INVAL_LIGNE(True, "C")
                txt_INV_Acc_Indem_O_Integ.Focus()
            Else
                m_cpi.INV_C__GAR_Acc_O_Integ_ON = False
                CLEAR_INVAL_LIGNE("C")
                AUTORISER_INVAL_LIGNE(False, "C")
                ' Unticking C zeroes its line and then recalculates partial disability.
                ' CALC_INV_C_PRIME_Acc_O_Integ triggers that only after a successful pricing.
                CALC_INV_Inv_Part()
            End If
            ' F exige C
            SET_INV_Gar_F_Enabled_Mal_O_Integ()
            ' The display and the save and print state are refreshed in both branches.
            AFFICHER_RTB()
            SET_SAVE_PRINT_SELON_ERR()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  chk_INV_Acc_O_Integ_CheckedChanged ()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Public Sub txt_INV_Acc_Indem_O_Integ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_INV_Acc_Indem_O_Integ.GotFocus
        ' As for B, the stored amount is shown as plain digits for editing, and 0 shows as empty.
        If m_cpi.INV_C_MtInval_Acc_O_Integ = 0 Then
            txt_INV_Acc_Indem_O_Integ.Text = ""
        Else
            txt_INV_Acc_Indem_O_Integ.Text = m_cpi.INV_C_MtInval_Acc_O_Integ.ToString("0")
        End If
    End Sub

    Public Sub txt_INV_Acc_Indem_O_Integ_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_INV_Acc_Indem_O_Integ.LostFocus
        Dim sMontant As String = Trim(txt_INV_Acc_Indem_O_Integ.Text)
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            ' Input is ignored while C is off, so clearing the line does not store an amount.
            If Not m_cpi.INV_C__GAR_Acc_O_Integ_ON Then Exit Sub

            ' The amount is stored before validation. An invalid value stays in m_cpi, but the
            ' error flag keeps C unpriced.
            If sMontant.Length = 0 Then
                m_cpi.INV_C_MtInval_Acc_O_Integ = 0
            Else
                m_cpi.INV_C_MtInval_Acc_O_Integ = CDec(sMontant)
            End If

            ' An invalid amount stops here. The text stays as typed and the previous premium is
            ' not recalculated.
            If Not VALIDER_INV_C_Mt_Acc_O_Integ(sMontant, txt_INV_Acc_Indem_O_Integ) Then Exit Sub

            txt_INV_Acc_Indem_O_Integ.Text = FORMATER_Dollar_PasCenne(m_cpi.INV_C_MtInval_Acc_O_Integ)
            ' Only C is priced after a valid amount; unlike B, no other line is checked again.
            CALC_INV_C_PRIME_Acc_O_Integ()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub txt_INV_Acc_Indem_O_Integ_LostFocus()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Public Sub cbo_INV_Acc_Carence_O_Integ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_INV_Acc_Carence_O_Integ.GotFocus
        ' This acts only when an amount is entered and no waiting period is chosen yet. The
        ' dropdown is opened and closed at once, as for B.
        If m_cpi.INV_C_Carence_Acc_O_Integ = 0 And m_cpi.INV_C_MtInval_Acc_O_Integ > 0 Then
            With cbo_INV_Acc_Carence_O_Integ
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.CloseDropdown)
            End With
        End If
    End Sub

    Public Sub cbo_INV_Acc_Carence_O_Integ_RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs) Handles cbo_INV_Acc_Carence_O_Integ.RowSelected
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            If Not m_cpi.INV_C__GAR_Acc_O_Integ_ON Then Exit Sub
            With cbo_INV_Acc_Carence_O_Integ
                If .ActiveRow Is Nothing Then Exit Sub
                If Not .ActiveRow.IsEmptyRow Then m_cpi.INV_C_Carence_Acc_O_Integ = .ActiveRow.Cells("Code").Value
            End With
            CALC_INV_C_PRIME_Acc_O_Integ()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub cbo_INV_Acc_Carence_O_Integ_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Public Sub cbo_INV_Acc_Duree_O_Integ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_INV_Acc_Duree_O_Integ.GotFocus
        ' Same rule for the C duration: it acts only when an amount is entered and no duration is
        ' chosen yet.
        If m_cpi.INV_C_Duree_Acc_O_Integ = 0 And m_cpi.INV_C_MtInval_Acc_O_Integ > 0 Then
            With cbo_INV_Acc_Duree_O_Integ
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.CloseDropdown)
            End With
        End If
    End Sub

#End Region

End Class
