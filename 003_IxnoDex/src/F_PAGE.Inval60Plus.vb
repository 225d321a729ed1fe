' Edits the 60+ accident disability amount and its waiting-period and duration combos, keeping the
' values in m_cpi. The amount box shows the raw stored value on focus and accepts only digits and
' control keys. Enter is turned into Tab through m_b_SendTab, which KeyDown sets and KeyPress
' consumes. On leaving the box, the text is parsed, stored, validated, reformatted and the premium
' recalculated. The combos drop open when an amount exists but no choice is made yet. A selected
' row's Code is stored and the premium recalculated, except while loading or posting or when the
' guarantee is off.
Option Compare Text
Option Strict Off
Option Explicit On

Imports C1.C1Report
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports IxnoDex.Ls_Enum
Imports Infragistics.Win.UltraWinEditors

Partial Public Class F_PAGE
    Inherits System.Windows.Forms.Form

#Region "INVALIDITE ACC 60+ %TDC"

    Public Sub txt_INV_Acc_60_P_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_INV_Acc_60_P.GotFocus

        Try
            With m_cpi
                ' A zero amount is shown as an empty box, so the user types into a blank field
                ' rather than after a "0".
                If .INV_D_MtInval_Acc_60_P = 0 Then
                    Me.txt_INV_Acc_60_P.Text = ""
                Else
                    ' The formatted display text is replaced by the plain decimal here, so
                    ' currency formatting never reaches CDec in LostFocus.
                    Me.txt_INV_Acc_60_P.Text = .INV_D_MtInval_Acc_60_P.ToString
                End If
            End With
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  txt_INV_Acc_60_P_GotFocus ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub


    Public Sub txt_INV_Acc_60_P_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_INV_Acc_60_P.KeyDown

        Try
            ' The flag is cleared on every key so that only an Enter keystroke leaves it set for
            ' the KeyPress that follows.
            m_b_SendTab = False

            Select Case e.KeyValue
                Case System.Windows.Forms.Keys.Enter
                    m_b_SendTab = True
            End Select
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  txt_INV_Acc_60_P_KeyDown ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    Public Sub txt_INV_Acc_60_P_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_INV_Acc_60_P.KeyPress

        Try
            ' Si l'utilisateur a appuyé sur ENTER (traité dans le Keydown)
            ' alors forcer SendTab et ne pas faire d'autres actions
            If m_b_SendTab = True Then
                ' Suppressing Enter and sending Tab moves focus to the next control, which raises
                ' LostFocus and commits the amount.
                e.Handled = True
                m_b_SendTab = False
                System.Windows.Forms.SendKeys.Send("{TAB}")
                Exit Sub
            End If

            ' Digits and control keys pass through; a decimal point, minus sign or any other
            ' character is rejected, so only whole positive amounts can be typed.
            If Char.IsControl(e.KeyChar) Then
                ' Laisser passer le BackSpace et les touches de contrôle normales
            ElseIf Char.IsDigit(e.KeyChar) Then

            Else
                ' Empècher la saisie de tout autre caractère
                e.Handled = True
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  txt_INV_Acc_60_P_KeyPress ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    Public Sub txt_INV_Acc_60_P_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_INV_Acc_60_P.LostFocus
        Dim b_ret As Boolean = False
        Dim d_INV_D_MtInval_Acc_60_P As Decimal = 0
        Dim sMt As String = Trim(Me.txt_INV_Acc_60_P.Text)

        Try
            If sMt.Length = 0 Then
                d_INV_D_MtInval_Acc_60_P = 0
            Else
                ' Non-numeric text makes CDec throw, so the catch shows a message and m_cpi keeps
                ' its previous value; "1500" becomes 1500.
                d_INV_D_MtInval_Acc_60_P = CDec(sMt)
            End If

            ' The amount is stored before validation runs, so m_cpi holds the typed value even
            ' when validation returns False.
            m_cpi.INV_D_MtInval_Acc_60_P = d_INV_D_MtInval_Acc_60_P

            b_ret = VALIDER_INV_D_Mt_Acc_60Plus(sMt, Me.txt_INV_Acc_60_P)

            If b_ret = False Then
                ' On failed validation the text stays unformatted and no premium is recalculated.
                Exit Sub
            End If

            If b_ret = True Then
                ' The display is rebuilt from the stored decimal, and the error indicator for the
                ' box is cleared.
                Me.txt_INV_Acc_60_P.Text = FORMATER_Dollar_PasCenne(m_cpi.INV_D_MtInval_Acc_60_P)
                Me.Err_Provider.SetError(Me.txt_INV_Acc_60_P, "")

                CALC_INV_D_PRIME_60_P()
            End If

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub txt_INV_Acc_60_P_LostFocus()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub


#End Region


#Region "Carence 60+ %TDC"

    Public Sub cbo_INV_Acc_Carence_60_P_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_INV_Acc_Carence_60_P.GotFocus

        ' Si aucune carence choisie et montant invalidité est > 0 alors ouvrir le combo
        If (m_cpi.INV_D_Carence_Acc_60_P = 0 And m_cpi.INV_D_MtInval_Acc_60_P > 0) Then
            ' The list opens and advances one item only when no waiting period is chosen (0) and
            ' an amount above zero has been entered.
            With Me.cbo_INV_Acc_Carence_60_P
                .PerformAction(UltraComboAction.ToggleDropDown)
                .PerformAction(UltraComboAction.NextItem)
            End With
        End If

    End Sub

    Public Sub cbo_INV_Acc_Carence_60_P_RowSelected(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_INV_Acc_Carence_60_P.RowSelected

        Try
            ' Skipping during load or posting keeps row changes made by the code from overwriting
            ' m_cpi or triggering a recalculation.
            If m_b_Loading Or m_b_Posting Then Exit Sub

            ' si coche enlevée.
            If m_cpi.INV_D__GAR_Acc_60_P_ON = False Then Exit Sub

            With Me.cbo_INV_Acc_Carence_60_P
                ' An empty row leaves the stored waiting period unchanged, but the premium is
                ' still recalculated below.
                If .ActiveRow.IsEmptyRow = False Then
                    ' The Code cell is assigned through implicit conversion, which Option Strict
                    ' Off allows.
                    m_cpi.INV_D_Carence_Acc_60_P = .ActiveRow.Cells("Code").Value
                End If
            End With

            ' The premium is recomputed after every accepted selection, so it reflects the new
            ' waiting period.
            CALC_INV_D_PRIME_60_P()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub cbo_INV_Acc_Carence_60_P_RowSelected()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub


#End Region


#Region "Duree 60+ %TDC"

    Public Sub cbo_INV_Acc_Duree_60_P_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_INV_Acc_Duree_60_P.GotFocus
        ' Si aucune durée choisie et montant invalidité est > 0 alors ouvrir le combo
        If (m_cpi.INV_D_Duree_Acc_60_P = 0 And m_cpi.INV_D_MtInval_Acc_60_P > 0) Then
            ' Same rule as the waiting-period combo: it opens only when the duration is 0 and the
            ' amount is above zero.
            With Me.cbo_INV_Acc_Duree_60_P
                .PerformAction(UltraComboAction.ToggleDropDown)
                .PerformAction(UltraComboAction.NextItem)
            End With
        End If

    End Sub

    Public Sub cbo_INV_Acc_Duree_60_P_RowSelected(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_INV_Acc_Duree_60_P.RowSelected

        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub

            ' si coche enlevée.
            If m_cpi.INV_D__GAR_Acc_60_P_ON = False Then Exit Sub

            With Me.cbo_INV_Acc_Duree_60_P
                If .ActiveRow.IsEmptyRow = False Then
                    ' The duration code comes from the row's Code cell; an empty row keeps the
                    ' previous duration.
                    m_cpi.INV_D_Duree_Acc_60_P = .ActiveRow.Cells("Code").Value
                End If
            End With

            CALC_INV_D_PRIME_60_P()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub cbo_INV_Acc_Duree_60_P_RowSelected ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub


#End Region


End Class
