Option Compare Text

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form

#Region "Programme A - protection"
    Public Sub cbo_A_StrPrime_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_A_StrPrime.GotFocus
        If Trim(m_cProg_A.A_StructPrime) = "" Then
            With Me.cbo_A_StrPrime
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.FirstRow)
            End With
        End If
    End Sub

    Public Sub cbo_A_StrPrime_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_A_StrPrime.RowSelected
        ' Every handler below returns at once while m_b_Loading or m_b_Posting is set, so values
        ' written by code during a load or a post do not start a recalculation. Code that sets a
        ' combo value itself raises m_b_Posting first for this reason.
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            With cbo_A_StrPrime
                ' A missing active row leaves before the amount boxes are enabled. An empty row
                ' only skips storing the code; the boxes are still enabled and program A is still
                ' recalculated.
                If .ActiveRow Is Nothing Then Exit Sub
                If Not .ActiveRow.IsEmptyRow Then
                    m_cProg_A.A_StructPrime = .ActiveRow.Cells("Code").Value.ToString
                End If
            End With
            ' The amounts can be typed once a premium structure is chosen.
            txt_A_L1_Inval.Enabled = True
            txt_A_L2_Inval.Enabled = True
            txt_A_L3_Inval.Enabled = True
            txt_A_L4_Inval.Enabled = True

            ' SET_GAR_A_Disp runs before CALC_A_TOUT, the same order INIT_CLIENT uses after an age
            ' change.
            SET_GAR_A_Disp()
            CALC_A_TOUT()
            ' The dropdown is closed last, so a row picked by keyboard or by the GotFocus
            ' auto-open does not leave the list hanging open.
            Me.cbo_A_StrPrime.PerformAction(UltraComboAction.CloseDropdown)
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub cbo_A_StrPrime_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub txt_A_Lx_Inval_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_A_L1_Inval.GotFocus, _
                        txt_A_L2_Inval.GotFocus, txt_A_L3_Inval.GotFocus, txt_A_L4_Inval.GotFocus
        ' One handler serves the four amount boxes. GET_A_NoLigne turns the sender into the line
        ' number that indexes A_Txt_Inval, A_Cbo_Carence and A_Cbo_Periode.
        Dim iLigne As Integer = GET_A_NoLigne(sender)
        Dim dMt As Decimal, sCar As String = "", sPer As String = ""
        ' GET_A_LIGNE fills dMt, sCar and sPer by reference. Only the amount is used here,
        ' replacing the dollar text written on LostFocus by the plain stored number: a stored 1500
        ' comes back as 1500.
        GET_A_LIGNE(iLigne, dMt, sCar, sPer)
        ' The raw number is shown for editing; 0 shows as an empty box.
        If dMt = 0 Then A_Txt_Inval(iLigne).Text = "" Else A_Txt_Inval(iLigne).Text = dMt.ToString
    End Sub

    Public Sub txt_A_Lx_Inval_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_A_L1_Inval.KeyDown, _
                        txt_A_L2_Inval.KeyDown, txt_A_L3_Inval.KeyDown, txt_A_L4_Inval.KeyDown
        Dim iLigne As Integer = GET_A_NoLigne(sender)
        Select Case e.KeyValue
            Case Keys.Enter
                If A_Cbo_Carence(iLigne).Enabled Then
                    A_Cbo_Carence(iLigne).Focus()
                ElseIf iLigne > 2 Then
                    cmdHlp_A_Inval_I.Focus()
                Else
                    cmdHlp_A_Inval_N.Focus()
                End If
        End Select
    End Sub

    Public Sub txt_A_Lx_Inval_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_A_L1_Inval.LostFocus, _
                        txt_A_L2_Inval.LostFocus, txt_A_L3_Inval.LostFocus, txt_A_L4_Inval.LostFocus
        Dim iLigne As Integer
        Dim txt As TextBox
        Dim sMt As String
        Dim dMt As Decimal = 0

        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            iLigne = GET_A_NoLigne(sender)
            txt = A_Txt_Inval(iLigne)
            sMt = Trim(txt.Text)
            ' An empty box stays at 0. Text that CDec cannot read throws before anything is stored
            ' and lands in the Catch message.
            If sMt.Length > 0 Then dMt = CDec(sMt)

            ' The typed amount is kept even when it fails, as for programs B and C.
            With m_cProg_A
                Select Case iLigne
                    Case 1 : .A_L1_MtInval = dMt
                    Case 2 : .A_L2_MtInval = dMt
                    Case 3 : .A_L3_MtInval = dMt
                    Case 4 : .A_L4_MtInval = dMt
                End Select
            End With

            ' On a failed check, the balance, the maximum and this line's disability premium are
            ' still recomputed and shown. The line is not formatted, unlocked or checked for
            ' completeness, and the life premium and riders are not recalculated.
            If Not VALIDER_A_Mt_INVALIDITE(sMt, txt, iLigne) Then
                CALC_A_Solde_Disponible()
                AFFICHER_A_MT_Max()
                CALC_A_PRIME_INVAL(iLigne)
                AFFICHER_A_RTB()
                Exit Sub
            End If

            ' A zero amount clears the line and calls AUTORISER_A_LIGNE_Base with False. A
            ' positive amount is rewritten by FORMATER_Dollar_PasCenne, the line is authorised
            ' with True, and the life insurance list is loaded for that amount.
            If dMt = 0 Then
                CLEAR_A_LIGNE_Base(iLigne)
                AUTORISER_A_LIGNE_Base(False, iLigne)
            Else
                txt.Text = FORMATER_Dollar_PasCenne(dMt)
                AUTORISER_A_LIGNE_Base(True, iLigne)
                LOAD_A_CBO_Ass_Vie(iLigne, dMt)
            End If

            ' The completeness check comes before SET_SAVE_PRINT_SELON_ERR, so the save and print
            ' state reflects this line's new status.
            VERIF_A_LIGNE_Inval_Incomplete(iLigne)
            SET_SAVE_PRINT_SELON_ERR()
            CALC_A_Solde_Disponible()
            AFFICHER_A_MT_Max()

            ' The order is this line's disability premium, then its life premium, then all riders,
            ' and only then the RTB display, so the display is built from values just computed.
            CALC_A_PRIME_INVAL(iLigne)
            CALC_A_PRIME_ASS_VIE(iLigne)
            CALC_A_GAR_TOUTES()
            AFFICHER_A_RTB()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub txt_A_Lx_Inval_LostFocus()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub cbo_A_Lx_Carence_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_A_L1_Carence.GotFocus, _
                        cbo_A_L2_Carence.GotFocus, cbo_A_L3_Carence.GotFocus, cbo_A_L4_Carence.GotFocus
        Dim iLigne As Integer = GET_A_NoLigne(sender)
        Dim dMt As Decimal, sCar As String = "", sPer As String = ""
        GET_A_LIGNE(iLigne, dMt, sCar, sPer)
        ' The list opens by itself only for a line that has an amount above zero and no waiting
        ' period yet. With an amount of 0 it stays closed.
        If sCar = "" And dMt > 0 Then
            With A_Cbo_Carence(iLigne)
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.FirstRow)
            End With
        End If
    End Sub

    Public Sub cbo_A_Lx_Periode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_A_L1_Periode.GotFocus, _
                        cbo_A_L2_Periode.GotFocus, cbo_A_L3_Periode.GotFocus, cbo_A_L4_Periode.GotFocus
        Dim iLigne As Integer = GET_A_NoLigne(sender)
        Dim dMt As Decimal, sCar As String = "", sPer As String = ""
        GET_A_LIGNE(iLigne, dMt, sCar, sPer)
        ' The same rule applies to the benefit period: no code yet and an amount above zero.
        If sPer = "" And dMt > 0 Then
            With A_Cbo_Periode(iLigne)
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.FirstRow)
            End With
        End If
    End Sub

    Public Sub cbo_A_Lx_CarPer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_A_L1_Carence.LostFocus, _
                        cbo_A_L2_Carence.LostFocus, cbo_A_L3_Carence.LostFocus, cbo_A_L4_Carence.LostFocus, _
                        cbo_A_L1_Periode.LostFocus, cbo_A_L2_Periode.LostFocus, cbo_A_L3_Periode.LostFocus, cbo_A_L4_Periode.LostFocus
        ' This runs on leaving any of the eight combos, even when no row was picked, so the line's
        ' completeness and the save and print state are refreshed after the user tabs past an
        ' empty list.
        If m_b_Loading Or m_b_Posting Then Exit Sub
        ' A line with an amount stays incomplete until both of its periods are chosen.
        VERIF_A_LIGNE_Inval_Incomplete(GET_A_NoLigne(sender))
        SET_SAVE_PRINT_SELON_ERR()
    End Sub

    Public Sub cbo_A_Lx_CarPer_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_A_L1_Carence.RowSelected, _
                        cbo_A_L2_Carence.RowSelected, cbo_A_L3_Carence.RowSelected, cbo_A_L4_Carence.RowSelected, _
                        cbo_A_L1_Periode.RowSelected, cbo_A_L2_Periode.RowSelected, cbo_A_L3_Periode.RowSelected, cbo_A_L4_Periode.RowSelected
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        Dim iLigne As Integer
        Dim bCarence As Boolean

        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            If cbo.ActiveRow Is Nothing Then Exit Sub
            If cbo.ActiveRow.IsEmptyRow Then Exit Sub
            iLigne = GET_A_NoLigne(sender)
            ' The same handler serves both combos of a line. Comparing the sender by reference
            ' with the line's carence combo tells which one fired.
            bCarence = (cbo Is A_Cbo_Carence(iLigne))
            ' The row's Code and Rang go to SET_A_Car_Per. A Rang that CShort cannot convert to a
            ' Short throws into the Catch.
            SET_A_Car_Per(iLigne, bCarence, cbo.ActiveRow.Cells("Code").Value.ToString, CShort(cbo.ActiveRow.Cells("Rang").Value))

            VERIF_A_LIGNE_Inval_Incomplete(iLigne)
            SET_SAVE_PRINT_SELON_ERR()
            ' Only the display tied to the combo that changed is refreshed, before the same
            ' premium chain as the amount box runs.
            If bCarence Then
                SET_GAR_A_Disp_Selon_Carencee()
            Else
                SET_GAR_A_Disp_Selon_Periode()
            End If

            CALC_A_PRIME_INVAL(iLigne)
            CALC_A_PRIME_ASS_VIE(iLigne)
            CALC_A_GAR_TOUTES()
            AFFICHER_A_RTB()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub cbo_A_Lx_CarPer_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub cbo_A_Lx_AssVie_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_A_L1_AssVie.RowSelected, _
                        cbo_A_L2_AssVie.RowSelected, cbo_A_L3_AssVie.RowSelected, cbo_A_L4_AssVie.RowSelected
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        Dim iLigne As Integer

        If m_b_Loading Or m_b_Posting Then Exit Sub
        ' m_b_LOAD_A_CBO_Ass_Vie is a separate flag. Either it or the two general flags alone stop
        ' this handler.
        If m_b_LOAD_A_CBO_Ass_Vie Then Exit Sub
        Try
            ' Blank text exits even when a row is active, so clearing the combo does not reset the
            ' line's life amount.
            If cbo.Text = "" Or cbo.ActiveRow Is Nothing Then Exit Sub
            If cbo.ActiveRow.IsEmptyRow Then Exit Sub
            iLigne = GET_A_NoLigne(sender)
            ' The row's Montant becomes the line's life amount, and zeros are passed for the other
            ' two values. Only this line's life premium is recomputed; the riders are not.
            SET_A_AssVie(iLigne, CDec(cbo.ActiveRow.Cells("Montant").Value), 0, 0)
            CALC_A_PRIME_ASS_VIE(iLigne)
            AFFICHER_A_RTB()
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub cbo_A_Lx_AssVie_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub chk_A_PrestationImposable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_A_PrestationImposable.CheckedChanged
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            ' The salary maximum differs for a taxable benefit.
            m_cProg_A.A_PrestImposab = chk_A_PrestationImposable.Checked
            ' The class and salary maximum is reprocessed under the new taxable setting before the
            ' full program A calculation.
            TRAITER_A_MAX_Classe_Salaire()
            CALC_A_TOUT()
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub chk_A_PrestationImposable_CheckedChanged()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Programme A - garantie d'assurabilité"
    Public Sub chk_A_GarAssurabilite_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_A_GarAssurabilite.CheckedChanged
        Dim sMsg As String = ""
        Dim sMsg_2 As String = ""

        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            ' With any language code other than F or A, both messages stay empty and s_Titre_Mbox
            ' keeps its previous value.
            Select Case g_s_Lang
                Case "F"
                    sMsg = " Garantie Assurabilité - L'âge dépasse 50 ans"
                    sMsg_2 = " PAIRE - Garantie Assurabilité non disponible "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    sMsg = " Guaranteed insurability - Age is over 50 years"
                    sMsg_2 = " PAIRE - Guaranteed insurability is not available "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            ' Checking first turns the option on with an amount of 0. It is then undone if the age
            ' or the tranche count refuses it.
            If Me.chk_A_GarAssurabilite.Checked = True Then
                Me.cbo_A_GarAssurabil.Enabled = True
                With m_cProg_A
                    .A_GAR_GA_ON = True
                    .A_GAR_GA_Mt = 0
                End With

                ' Ages up to 50 pass. From 51 the box is unchecked and the sub leaves before any
                ' recalculation.
                If m_cClient_EC.Age_DA > 50 Then
                    MsgBox(sMsg, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                    Me.chk_A_GarAssurabilite.Checked = False
                    Me.cbo_A_GarAssurabil.Enabled = False
                    m_cProg_A.A_GAR_GA_ON = False
                    Exit Sub
                End If

                CALC_A_GAR_GA_NbTranches()
                ' Zero tranches also refuse the option, but unlike the age case the code goes on
                ' to the recalculation below.
                If m_cProg_A.A_GAR_GA_Nb_Tranches = 0 Then
                    MsgBox(sMsg_2, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                    Me.chk_A_GarAssurabilite.Checked = False
                    Me.cbo_A_GarAssurabil.Enabled = False
                    m_cProg_A.A_GAR_GA_ON = False
                Else
                    Me.cbo_A_GarAssurabil.Focus()
                End If
            Else
                ' Unchecking blanks the combo and the tranche label and zeroes the amount and both
                ' the annual and monthly premiums.
                With Me.cbo_A_GarAssurabil
                    .Enabled = False
                    .Text = ""
                End With
                With m_cProg_A
                    .A_GAR_GA_ON = False
                    .A_GAR_GA_Mt = 0
                    .A_GAR_GA_Prime_An = 0
                    .A_GAR_GA_Prime_Ms = 0
                End With
                Me.lbl_A_GA_Tranche.Text = ""
            End If

            CALC_A_GAR_TOUTES()
            AFFICHER_A_RTB()
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub chk_A_GarAssurabilite_CheckedChanged()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub cbo_A_GarAssurabil_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_A_GarAssurabil.GotFocus
        With cbo_A_GarAssurabil
            ' While no amount is chosen, the list opens and moves with NextRow, where the other
            ' lists in this file use FirstRow.
            If m_cProg_A.A_GAR_GA_Mt = 0 Then
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.NextRow)
            End If
        End With
    End Sub

    Public Sub cbo_A_GarAssurabil_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_A_GarAssurabil.RowSelected
        If m_b_Loading Or m_b_Posting Then Exit Sub
        ' m_b_LOAD_A_CBO_GAR_Assurabil is its own flag and stops the handler independently of the
        ' general flags.
        If m_b_LOAD_A_CBO_GAR_Assurabil Then Exit Sub
        Try
            With cbo_A_GarAssurabil
                ' Blank text or no active row leaves before the tranche label and the
                ' recalculation. An empty row skips only the amount.
                If .Text = "" Or .ActiveRow Is Nothing Then Exit Sub
                If Not .ActiveRow.IsEmptyRow Then
                    m_cProg_A.A_GAR_GA_Mt = CDec(.ActiveRow.Cells("Montant").Value)
                End If
            End With
            Afficher_A_GA_Tranche()
            CALC_A_GAR_TOUTES()
            AFFICHER_A_RTB()
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub cbo_A_GarAssurabil_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Programme A - avenants"
    ''' <summary>
    ''' Riders with a duration or amount list: checking enables the list, the premium comes when a
    ''' row is chosen; unchecking clears the choice.
    ''' </summary>
    Public Sub chk_A_Gar_Liste_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_A_Gar_Prof_Hab.CheckedChanged, _
                        chk_A_Gar_InvalPart.CheckedChanged, chk_A_Gar_Rdp.CheckedChanged, chk_A_Gar_DMA.CheckedChanged
        Dim chk As UltraCheckEditor = CType(sender, UltraCheckEditor)
        Dim cbo As UltraCombo

        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            ' Each checkbox is matched by reference to its combo and fields. Unchecking blanks the
            ' stored choice: the duration code for the first two riders, the Rdp code and refund
            ' flag, or the DMA amount.
            If chk Is chk_A_Gar_Prof_Hab Then
                cbo = cbo_A_Prof_Hab
                m_cProg_A.A_GAR_Prof_Hab_ON = chk.Checked
                If Not chk.Checked Then m_cProg_A.A_GAR_Prof_Hab_CdDuree = ""
            ElseIf chk Is chk_A_Gar_InvalPart Then
                cbo = cbo_A_Inval_Partiel
                m_cProg_A.A_GAR_Inv_Part_ON = chk.Checked
                If Not chk.Checked Then m_cProg_A.A_GAR_Inv_Part_CdDuree = ""
            ElseIf chk Is chk_A_Gar_Rdp Then
                cbo = cbo_A_Paire_Rdp
                ' The refund is in force once an option is chosen in the list.
                If Not chk.Checked Then
                    m_cProg_A.A_GAR_Remb_10_ON = False
                    m_cProg_A.A_GAR_Rdp_Chosen = ""
                End If
            Else
                ' Any sender that is not one of the first three is handled as DMA.
                cbo = cbo_A_DMA
                m_cProg_A.A_GAR_DMA_ON = chk.Checked
                If Not chk.Checked Then m_cProg_A.A_GAR_DMA_Mt = 0
            End If

            ' Checking enables and focuses the combo. Its GotFocus handler then opens the list
            ' while nothing is chosen.
            If chk.Checked Then
                cbo.Enabled = True
                cbo.Focus()
            Else
                ' m_b_Posting is raised while the combo is blanked, so the guarded RowSelected
                ' handlers ignore the change. The combo is disabled only after the flag is
                ' cleared.
                m_b_Posting = True
                cbo.Value = ""
                cbo.Text = ""
                m_b_Posting = False
                cbo.Enabled = False
            End If

            CALC_A_GAR_TOUTES()
            AFFICHER_A_RTB()
        Catch ex As Exception
            ' The flag is reset here because an exception between raising and clearing it would
            ' otherwise leave every guarded handler switched off.
            m_b_Posting = False
            MsgBox("Forme Paire" & vbCrLf & " Sub chk_A_Gar_Liste_CheckedChanged()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub cbo_A_Gar_Liste_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_A_Prof_Hab.GotFocus, _
                        cbo_A_Inval_Partiel.GotFocus, cbo_A_Paire_Rdp.GotFocus, cbo_A_DMA.GotFocus
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        Dim bVide As Boolean
        With m_cProg_A
            ' Each combo counts as empty by its own field: a blank or all-space code for the first
            ' three riders, and an amount of 0 for DMA.
            If cbo Is cbo_A_Prof_Hab Then
                bVide = (Trim(.A_GAR_Prof_Hab_CdDuree) = "")
            ElseIf cbo Is cbo_A_Inval_Partiel Then
                bVide = (Trim(.A_GAR_Inv_Part_CdDuree) = "")
            ElseIf cbo Is cbo_A_Paire_Rdp Then
                bVide = (Trim(.A_GAR_Rdp_Chosen) = "")
            Else
                bVide = (.A_GAR_DMA_Mt = 0)
            End If
        End With
        ' The list opens by itself only while nothing is chosen.
        If bVide Then
            cbo.PerformAction(UltraComboAction.Dropdown)
            cbo.PerformAction(UltraComboAction.FirstRow)
        End If
    End Sub

    Public Sub cbo_A_Gar_Liste_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_A_Prof_Hab.RowSelected, _
                        cbo_A_Inval_Partiel.RowSelected, cbo_A_Paire_Rdp.RowSelected, cbo_A_DMA.RowSelected
        Dim cbo As UltraCombo = CType(sender, UltraCombo)

        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            ' Blank text or no active row leaves before anything is stored, so a cleared combo
            ' never writes a rider choice.
            If cbo.Text = "" Or cbo.ActiveRow Is Nothing Then Exit Sub
            If cbo.ActiveRow.IsEmptyRow Then Exit Sub
            With m_cProg_A
                If cbo Is cbo_A_Prof_Hab Then
                    .A_GAR_Prof_Hab_CdDuree = cbo.ActiveRow.Cells("Code").Value.ToString
                ElseIf cbo Is cbo_A_Inval_Partiel Then
                    .A_GAR_Inv_Part_CdDuree = cbo.ActiveRow.Cells("Code").Value.ToString
                ElseIf cbo Is cbo_A_Paire_Rdp Then
                    .A_GAR_Rdp_Chosen = cbo.ActiveRow.Cells("Code").Value.ToString
                    ' Choosing an Rdp row is the only place here that turns the refund flag on.
                    ' Unchecking the box and INIT_CLIENT turn it off.
                    .A_GAR_Remb_10_ON = True
                Else
                    .A_GAR_DMA_Mt = CDec(cbo.ActiveRow.Cells("Montant").Value)
                End If
            End With
            CALC_A_GAR_TOUTES()
            AFFICHER_A_RTB()
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub cbo_A_Gar_Liste_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub chk_A_Gar_Simple_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_A_Gar_InvalResid.CheckedChanged, _
                        chk_A_Gar_Index.CheckedChanged, chk_A_Gar_IndemRetro.CheckedChanged, chk_A_Gar_AssM_Comp.CheckedChanged, _
                        chk_A_Gar_VIH_Prof.CheckedChanged
        Dim chk As UltraCheckEditor = CType(sender, UltraCheckEditor)

        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            ' These five riders have no list: the checkbox state is copied to its flag and all
            ' riders are recalculated. Any unmatched sender falls through to VIH_Prof.
            With m_cProg_A
                If chk Is chk_A_Gar_InvalResid Then
                    .A_GAR_Inv_Resid_ON = chk.Checked
                ElseIf chk Is chk_A_Gar_Index Then
                    .A_GAR_Index_ON = chk.Checked
                ElseIf chk Is chk_A_Gar_IndemRetro Then
                    .A_GAR_IndemRetro_ON = chk.Checked
                ElseIf chk Is chk_A_Gar_AssM_Comp Then
                    .A_GAR_AssM_Comp_ON = chk.Checked
                Else
                    .A_GAR_VIH_Prof_ON = chk.Checked
                End If
            End With
            CALC_A_GAR_TOUTES()
            AFFICHER_A_RTB()
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub chk_A_Gar_Simple_CheckedChanged()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Programme A - impression"
    Public Sub chk_A_Prt_Couv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_A_Prt_Couv.CheckedChanged
        ' The print-section handlers have no m_b_Loading or m_b_Posting guard, so the flags follow
        ' the boxes even when code sets them during a load.
        m_b_A_Sec_Couv = chk_A_Prt_Couv.Checked
    End Sub

    Public Sub chk_A_Prt_SomaireTaux_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_A_Prt_SomaireTaux.CheckedChanged
        m_b_A_Sec_SomaireTaux = chk_A_Prt_SomaireTaux.Checked
    End Sub

    Public Sub chk_A_Prt_AltTableau_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_A_Prt_AltTableau.CheckedChanged
        m_b_A_Sec_AltTableau = chk_A_Prt_AltTableau.Checked
    End Sub

    Public Sub chk_A_Prt_DescComplet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_A_Prt_DescComplet.CheckedChanged
        m_b_A_Sec_DescComplet = chk_A_Prt_DescComplet.Checked
        ' Full description and protection summary exclude each other.
        chk_A_Prt_ResumeProtect.Enabled = Not m_b_A_Sec_DescComplet
    End Sub

    Public Sub chk_A_Prt_ResumeProtect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_A_Prt_ResumeProtect.CheckedChanged
        m_b_A_Sec_ResumeProtect = chk_A_Prt_ResumeProtect.Checked
        chk_A_Prt_DescComplet.Enabled = Not m_b_A_Sec_ResumeProtect
    End Sub
#End Region

#Region "Programme C - période et restauration"
    Public Sub cbo_C_FGE_PeriodeIndemn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_C_FGE_PeriodeIndemn.GotFocus
        ' The list opens by itself only when the period code is blank and an amount above zero
        ' exists.
        If Trim(m_cProg_A.C_FGE_PeriodeIndemn) = "" And m_cProg_A.C_FGE_MtInval > 0 Then
            With Me.cbo_C_FGE_PeriodeIndemn
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.FirstRow)
            End With
        End If
    End Sub

    Public Sub cbo_C_FGE_PeriodeIndemn_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_C_FGE_PeriodeIndemn.RowSelected
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            With cbo_C_FGE_PeriodeIndemn
                If .ActiveRow Is Nothing Then Exit Sub
                If Not .ActiveRow.IsEmptyRow Then
                    ' An empty row leaves the previous period code stored, yet the rider list is
                    ' rebuilt and program C is still recalculated.
                    m_cProg_A.C_FGE_PeriodeIndemn = .ActiveRow.Cells("Code").Value.ToString
                End If
            End With
            ' The 2-year partial disability rider depends on a 24-month period.
            LOAD_C_CBO_GAR_InvalPartiel()
            ' Once the list is rebuilt for the new period, a rider that is on gets its stored
            ' duration code put back into the combo.
            If m_cProg_A.C_GAR_Inv_Part_ON Then cbo_C_Inval_Partiel.Value = m_cProg_A.C_GAR_Inv_Part_CdDuree
            ' With the benefit chosen, its riders can be added.
            If m_cProg_A.C_FGE_MtInval > 0 Then
                chk_C_Gar_InvalPart.Enabled = True
                chk_C_Gar_VIH_Prof.Enabled = True
            End If
            CALC_C_TOUT()
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub cbo_C_FGE_PeriodeIndemn_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub chk_C_RestoCD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_C_RestoCD.CheckedChanged
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            m_cProg_A.C_FGE_RestoCD_ON = chk_C_RestoCD.Checked
            ' Restoration and retail businesses keep the 12-month benefit period.
            If chk_C_RestoCD.Checked Then
                ' The program value is set first. The combo is then set under m_b_Posting, so its
                ' RowSelected handler does not run a second recalculation, and the combo is
                ' locked.
                m_cProg_A.C_FGE_PeriodeIndemn = g_c_C_FraisGeneraux_12m
                m_b_Posting = True
                cbo_C_FGE_PeriodeIndemn.Value = g_c_C_FraisGeneraux_12m
                m_b_Posting = False
                cbo_C_FGE_PeriodeIndemn.Enabled = False
            Else
                ' Unchecking unlocks the period only when an amount above zero exists. The forced
                ' 12-month code stays stored until another row is picked.
                cbo_C_FGE_PeriodeIndemn.Enabled = (m_cProg_A.C_FGE_MtInval > 0)
            End If
            ' The rider list is rebuilt in both branches, because the period may just have
            ' changed.
            LOAD_C_CBO_GAR_InvalPartiel()
            If m_cProg_A.C_GAR_Inv_Part_ON Then cbo_C_Inval_Partiel.Value = m_cProg_A.C_GAR_Inv_Part_CdDuree
            CALC_C_TOUT()
        Catch ex As Exception
            ' The flag is reset in case the exception came while it was raised around the combo
            ' assignment.
            m_b_Posting = False
            MsgBox("Forme Paire" & vbCrLf & " Sub chk_C_RestoCD_CheckedChanged()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

End Class
