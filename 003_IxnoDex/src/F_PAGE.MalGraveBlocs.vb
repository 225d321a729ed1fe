' Handles the two serious-illness blocks of the P.A.G.E form. Each coverage checkbox and each
' T10/T20 checkbox forwards its block number, coverage constant and tier constant to
' TRAITER_MG_GAR or TRAITER_MG_T10_T20. Block 2's amount box hands its focus, key and lost-focus
' events to shared amount helpers. CALC_MG_PRIMES_UNE_A_La_Fois turns a coverage amount into an
' annual premium with surcharges. The state is shared through m_cpi (coverage flags and amounts),
' m_cpc (rates and premiums) and m_cClient_EC (the insured). Option Compare Text makes the Select
' Case string matches case-insensitive, so "b1" selects the same branch as "B1".
Option Compare Text

Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports CDev = Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.math
Imports LSSessionUsers
Imports C1.C1Excel
Imports Bytescout.BarCode

Partial Public Class F_PAGE
    Inherits System.Windows.Forms.Form

#Region "EVENT  MALADIES GRAVES "

#Region "Sub  CLEAR_MG_PRIMES_T10_T20 ()"
    ''' <summary>
    ''' Zeroes the rate, annual premium and monthly premium of the REG, VIE and RPD coverages at
    ''' both the T10 and T20 tiers for one block in m_cpc. The block code must be "B1" or "B2". Any
    ''' other code matches no Case and does nothing, with no message. CLEAR_CONTROLS_INIT_MG_Bloc_2
    ''' calls it with "B2" after the block's checkboxes have been unchecked.
    ''' </summary>
    Public Sub CLEAR_MG_PRIMES_T10_T20(ByVal Cd_Bloc As String)
        '.............................................................................
        '   Enlever primes T10 et T20
        '.............................................................................
        Try
            Select Case Cd_Bloc
                Case "B1"
                    With m_cpc
                        ' Rates come first, then the premiums. Each coverage/tier pair has two
                        ' premium fields, _An and _Ms, and both must be cleared so that neither
                        ' the annual nor the monthly figure survives.
                        .MG_B1_REG_T10_Taux = 0
                        .MG_B1_REG_T20_Taux = 0

                        .MG_B1_VIE_T10_Taux = 0
                        .MG_B1_VIE_T20_Taux = 0

                        .MG_B1_RPD_T10_Taux = 0
                        .MG_B1_RPD_T20_Taux = 0

                        .MG_B1_REG_T10Prime_An = 0
                        .MG_B1_REG_T10Prime_Ms = 0
                        .MG_B1_REG_T20Prime_An = 0
                        .MG_B1_REG_T20Prime_Ms = 0

                        .MG_B1_VIE_T10Prime_An = 0
                        .MG_B1_VIE_T10Prime_Ms = 0
                        .MG_B1_VIE_T20Prime_An = 0
                        .MG_B1_VIE_T20Prime_Ms = 0

                        .MG_B1_RPD_T10Prime_An = 0
                        .MG_B1_RPD_T10Prime_Ms = 0
                        .MG_B1_RPD_T20Prime_An = 0
                        .MG_B1_RPD_T20Prime_Ms = 0
                    End With
                ' Mirrors the B1 branch field for field. If a coverage or tier is added to one
                ' block, add it to the other as well, or that block keeps stale premiums after a
                ' clear.
                Case "B2"
                    With m_cpc
                        .MG_B2_REG_T10_Taux = 0
                        .MG_B2_REG_T20_Taux = 0

                        .MG_B2_VIE_T10_Taux = 0
                        .MG_B2_VIE_T20_Taux = 0

                        .MG_B2_RPD_T10_Taux = 0
                        .MG_B2_RPD_T20_Taux = 0

                        .MG_B2_REG_T10Prime_An = 0
                        .MG_B2_REG_T10Prime_Ms = 0
                        .MG_B2_REG_T20Prime_An = 0
                        .MG_B2_REG_T20Prime_Ms = 0

                        .MG_B2_VIE_T10Prime_An = 0
                        .MG_B2_VIE_T10Prime_Ms = 0
                        .MG_B2_VIE_T20Prime_An = 0
                        .MG_B2_VIE_T20Prime_Ms = 0

                        .MG_B2_RPD_T10Prime_An = 0
                        .MG_B2_RPD_T10Prime_Ms = 0
                        .MG_B2_RPD_T20Prime_An = 0
                        .MG_B2_RPD_T20Prime_Ms = 0
                    End With

            End Select
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  CLEAR_MG_PRIMES_T10_T20 ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "Sub  AUTORISER_MG_BLOC (ByVal CD_Bloc As String,ByVal bAutoriser As Boolean= true)"
    ''' <summary>
    ''' Sets Enabled on the three coverage checkboxes (REG, VIE, RPD) of a block and nothing else.
    ''' It leaves their Checked state and the T10/T20 tier boxes unchanged. Passing False locks the
    ''' coverages without clearing them. The block code is "B1" or "B2" here, not the "1" or "2"
    ''' that the handlers pass.
    ''' </summary>
    Public Sub AUTORISER_MG_BLOC(ByVal CD_Bloc As String, Optional ByVal bAutoriser As Boolean = True)
        '.............................................................................
        '   Bloc 1 Couverture MG REG Oui
        '   Bloc 2 Couverture MG REG Oui
        '.............................................................................
        Try
            Select Case CD_Bloc
                Case "B1"
                    chk_MAL_1_Mal_Grave.Enabled = bAutoriser
                    chk_MAL_1_MalGrave_Vie.Enabled = bAutoriser
                    chk_MAL_1_MalGrave_RetP.Enabled = bAutoriser


                Case "B2"
                    chk_MAL_2_Mal_Grave.Enabled = bAutoriser
                    chk_MAL_2_MalGrave_Vie.Enabled = bAutoriser
                    chk_MAL_2_MalGrave_RetP.Enabled = bAutoriser

            End Select
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  AUTORISER_MG_Bloc ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  chk_MAL_1_Mal_Grave_CheckedChanged"
    ''' <summary>
    ''' Block 1 REG coverage toggled. All the work happens in TRAITER_MG_GAR, keyed by the block
    ''' number as a string. The handler also fires when code changes Checked, not only on user
    ''' clicks.
    ''' </summary>
    Public Sub chk_MAL_1_Mal_Grave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_1_Mal_Grave.CheckedChanged
        Try
            TRAITER_MG_GAR("1", g_c_MG_GAR_REG)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_1_Mal_Grave_CheckedChanged ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  chk_MAL_1_Mal_Grave_T10_CheckedChanged"
    ''' <summary>
    ''' Block 1 REG tier toggled. The third argument chooses the T10 tier, and the T20 handler below
    ''' differs only in that constant.
    ''' </summary>
    Public Sub chk_MAL_1_Mal_Grave_T10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_1_Mal_Grave_T10.CheckedChanged
        Try
            TRAITER_MG_T10_T20("1", g_c_MG_GAR_REG, g_c_MG_T10)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_1_Mal_Grave_T10_CheckedChanged ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  chk_MAL_1_Mal_Grave_T20_CheckedChanged"
    Public Sub chk_MAL_1_Mal_Grave_T20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_1_Mal_Grave_T20.CheckedChanged
        Try
            TRAITER_MG_T10_T20("1", g_c_MG_GAR_REG, g_c_MG_T20)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_1_Mal_Grave_T20_CheckedChanged ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  chk_MAL_1_MalGrave_Vie_CheckedChanged"
    ''' <summary>
    ''' Block 1 VIE coverage. This is the same pattern as REG with g_c_MG_GAR_VIE, so TRAITER_MG_GAR
    ''' must handle all three coverage constants.
    ''' </summary>
    Public Sub chk_MAL_1_MalGrave_Vie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_1_MalGrave_Vie.CheckedChanged
        Try
            TRAITER_MG_GAR("1", g_c_MG_GAR_VIE)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_1_MalGrave_Vie_CheckedChanged ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  chk_MAL_1_MalGrave_Vie_T10_CheckedChanged"
    ''' <summary>
    ''' Block 1 VIE at tier T10. The block, coverage and tier triple is what tells the shared
    ''' routine which m_cpc fields and controls to update.
    ''' </summary>
    Public Sub chk_MAL_1_MalGrave_Vie_T10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_1_MalGrave_Vie_T10.CheckedChanged
        Try
            TRAITER_MG_T10_T20("1", g_c_MG_GAR_VIE, g_c_MG_T10)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_1_MalGrave_Vie_T10_CheckedChanged ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  chk_MAL_1_MalGrave_Vie_T20_CheckedChanged"
    Public Sub chk_MAL_1_MalGrave_Vie_T20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_1_MalGrave_Vie_T20.CheckedChanged
        Try
            TRAITER_MG_T10_T20("1", g_c_MG_GAR_VIE, g_c_MG_T20)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_1_MalGrave_Vie_T20_CheckedChanged ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  chk_MAL_1_MalGrave_RetP_CheckedChanged()"
    ''' <summary>
    ''' Block 1 RPD coverage, the third of the three coverage checkboxes that AUTORISER_MG_BLOC
    ''' enables or disables.
    ''' </summary>
    Public Sub chk_MAL_1_MalGrave_RetP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_1_MalGrave_RetP.CheckedChanged
        Try
            TRAITER_MG_GAR("1", g_c_MG_GAR_RPD)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_1_MalGrave_RetP_CheckedChanged() " & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub
#End Region

#Region "  Sub  chk_MAL_1_MalGrave_RetP_T10_CheckedChanged()"
    ''' <summary>
    ''' Block 1 RPD at tier T10.
    ''' </summary>
    Public Sub chk_MAL_1_MalGrave_RetP_T10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_1_MalGrave_RetP_T10.CheckedChanged
        Try
            TRAITER_MG_T10_T20("1", g_c_MG_GAR_RPD, g_c_MG_T10)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_1_MalGrave_RetP_T10_CheckedChanged() " & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region


#Region "  Sub  chk_MAL_1_MalGrave_RetP_T20_CheckedChanged()"
    ''' <summary>
    ''' Block 1 RPD at tier T20.
    ''' </summary>
    Public Sub chk_MAL_1_MalGrave_RetP_T20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_1_MalGrave_RetP_T20.CheckedChanged
        Try
            TRAITER_MG_T10_T20("1", g_c_MG_GAR_RPD, g_c_MG_T20)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_1_MalGrave_RetP_T20_CheckedChanged() " & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Function  CALC_MG_PRIMES_UNE_A_La_Fois ()"
    ''' <summary>
    ''' Returns the annual premium for one coverage and tier at the amount Mt_Couv, rounded to 2
    ''' decimals. The base comes from PAGE_CALC_MAL_Grave, using m_cpi.MG_Cd_NbMaladie and the age,
    ''' smoker flag and sex from m_cClient_EC. Three surcharges are then applied in order: 5% for
    ''' the invalidity flag, a percentage multiple, and a fixed amount per 1000 of coverage. The
    ''' rate lookup's error flag and rate go back through the ByRef b_err_Taux and Taux.
    ''' </summary>
    Public Function CALC_MG_PRIMES_UNE_A_La_Fois(ByVal Mt_Couv As Decimal, ByVal CD_GAR_RVR As String, ByVal CD_T10_20 As String, _
                                             ByRef b_err_Taux As Boolean, ByRef Taux As Decimal) As Decimal
        Dim mt_Surp_Prime_AN As Decimal
        Dim b_Sur_INV As Boolean
        Dim txt_DetPrime_AN As String = " "
        Dim txt_Det_Surp As String = " "
        Dim txt_DetPOURReturnAN As String = " "
        Dim txt_Det_SURP_POURReturn As String = " "
        mt_Surp_Prime_AN = 0
        Dim mt_BASE_Prime_AN As Decimal = 0
        Dim Section As String
        Dim Surp_Mult As Integer = 0
        Dim Surp_Fixe_AN As Decimal = 0
        Dim mt_Surp_Fixe_AN As Decimal = 0
        b_Sur_INV = False
        Dim mp_Taux As Decimal = 0
        Dim bErr As Boolean = False
        Section = ""
        Try
            ' ----------------------------------------
            '   Palier  Prime BASE ANNUELLE
            ' ----------------------------------------
            bErr = False
            ' mp_Taux, bErr and Section are filled by the lookup. Section identifies the table
            ' section searched and appears in the error message when no rate is found.
            mt_BASE_Prime_AN = PAGE_CALC_MAL_Grave(Mt_Couv, m_cpi.MG_Cd_NbMaladie, CD_GAR_RVR, CD_T10_20, _
                                                   m_cClient_EC.Age_PPA, m_cClient_EC.Fumeur, m_cClient_EC.Sexe, mp_Taux, bErr, Section, 0)
            ' A missing rate only raises a message. The calculation goes on with whatever base the
            ' lookup returned, and the caller sees the failure through b_err_Taux.
            If bErr = True Then
                MsgBox(m_Msg_MG_TAUX_non_Trouve & vbCrLf & Section, MsgBoxStyle.Critical, g_TitreMsgBox)
            End If
            '----------------------------------
            '   Palier   Surp prime
            '----------------------------------
            b_Sur_INV = m_cpi.INV_B__GAR_Acc_N_Integ_ON
            Surp_Mult = m_cpi.Sprime_M_G
            Surp_Fixe_AN = m_cpi.Sprime_FIXE_M_G
            ' The surcharges build on the base. When no surcharge applies, the result equals the
            ' base rounded to 2 decimals.
            mt_Surp_Prime_AN = mt_BASE_Prime_AN
            If b_Sur_INV = True Then
                ' Invalidity loading of 5%. For example, a base of 200.00 becomes 210.00.
                mt_Surp_Prime_AN = mt_Surp_Prime_AN * 1.05D
                txt_DetPOURReturnAN = " mtPrime_AN apres Inval = " & mt_Surp_Prime_AN.ToString
            End If
            If Surp_Mult > 0 Then
                ' Surp_Mult is a percentage. The / operator divides as floating point, so 50 gives
                ' a factor of 1.5 (not 1 from integer division), and 210.00 becomes 315.00. Values
                ' of zero or below skip the step.
                mt_Surp_Prime_AN = mt_Surp_Prime_AN * (1 + Surp_Mult / 100)
                txt_Det_SURP_POURReturn = "  // mtPrime_AN avec Surp_Multiple  = " & mt_Surp_Prime_AN.ToString & " // (Surp_Mult / 100) = " & Surp_Mult / 100.0
            End If
            ' The percentage-loaded premium is rounded to 4 decimals before the fixed surcharge is
            ' added, and the total is rounded again to 2 decimals in Finally.
            mt_Surp_Prime_AN = Arondir_4decimales(mt_Surp_Prime_AN)
            '*************************************************************
            If Surp_Fixe_AN > 0 Then
                ' The fixed surcharge is per 1000 of coverage. With Mt_Couv 100000 and
                ' Surp_Fixe_AN 2.5, the amount is 100 × 2.5 = 250. With the invalidity flag it
                ' becomes 262.50, and 315.0000 + 262.50 gives 577.50.
                mt_Surp_Fixe_AN = (Mt_Couv / 1000) * Surp_Fixe_AN
                txt_Det_Surp = "  // mt_Surp_Fixe  = " & mt_Surp_Fixe_AN.ToString & " // Surp_Fixe = " & Surp_Fixe_AN.ToString
                If b_Sur_INV Then
                    ' The invalidity loading applies to the fixed surcharge separately, because
                    ' that surcharge is added after the percentage steps and did not receive the
                    ' 5% loading applied to the base.
                    mt_Surp_Fixe_AN = mt_Surp_Fixe_AN * 1.05D
                    txt_DetPrime_AN = "  // mt_Surp_Fixe + surp_Inval = " & mt_Surp_Fixe_AN.ToString
                End If
                mt_Surp_Fixe_AN = ArondirMtDecimal_2decimales(mt_Surp_Fixe_AN)
                mt_Surp_Prime_AN = mt_Surp_Prime_AN + mt_Surp_Fixe_AN
            End If
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  CALC_MG_PRIMES_UNE_A_La_Fois ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            ' This code is in Finally, so the ByRef outputs and the return value are set even
            ' after an exception. In that case the caller gets whatever had been built up by then,
            ' rounded to 2 decimals, after the exception message has been shown.
            b_err_Taux = bErr
            Taux = mp_Taux
            mt_Surp_Prime_AN = ArondirMtDecimal_2decimales(mt_Surp_Prime_AN)
            CALC_MG_PRIMES_UNE_A_La_Fois = mt_Surp_Prime_AN
        End Try
    End Function
#End Region

#Region "Sub  txt_MAL_2_MalGrave_Mt_GotFocus()"
    ''' <summary>
    ''' On entry, AFFICHER_MG_Montant_Edition is given the box and the stored amount
    ''' m_cpi.MG_Montant_2, so the user edits from the stored value rather than from the text as it
    ''' was displayed.
    ''' </summary>
    Public Sub txt_MAL_2_MalGrave_Mt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_MAL_2_MalGrave_Mt.GotFocus
        Try
            AFFICHER_MG_Montant_Edition(txt_MAL_2_MalGrave_Mt, m_cpi.MG_Montant_2)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  txt_MAL_2_MalGrave_Mt_GotFocus() " & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub
#End Region

#Region "Sub  txt_MAL_2_MalGrave_Mt_KeyDown()"
    ''' <summary>
    ''' Key handling is shared with the other serious-illness amount box through
    ''' txt_MG_Montant_KeyDown. This message box has no title argument, unlike the others.
    ''' </summary>
    Public Sub txt_MAL_2_MalGrave_Mt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_MAL_2_MalGrave_Mt.KeyDown
        Try
            txt_MG_Montant_KeyDown(sender, e)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  txt_MAL_2_MalGrave_Mt_KeyDown()" & vbCrLf & _
                        ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Sub  txt_MAL_2_MalGrave_Mt_KeyPress ()"
    ''' <summary>
    ''' Character filtering is delegated to the shared txt_MG_Montant_KeyPress.
    ''' </summary>
    Public Sub txt_MAL_2_MalGrave_Mt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_MAL_2_MalGrave_Mt.KeyPress
        Try
            txt_MG_Montant_KeyPress(sender, e)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  txt_MAL_2_MalGrave_Mt_KeyPress ()" & vbCrLf & _
                        ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Sub  txt_MAL_2_MalGrave_Mt_LostFocus()"
    ''' <summary>
    ''' Leaving the box hands block "2" and the control to TRAITER_MG_Montant, which processes the
    ''' entered amount.
    ''' </summary>
    Public Sub txt_MAL_2_MalGrave_Mt_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_MAL_2_MalGrave_Mt.LostFocus

        Dim b_Conversion_Int As Boolean = False
        Dim bMtContinue As Boolean = False
        Dim mt As Decimal = 0
        Dim Le_Montant As String
        Dim b_err_Taux As Boolean = False
        Le_Montant = Trim(txt_MAL_2_MalGrave_Mt.Text)
        Try
            TRAITER_MG_Montant("2", txt_MAL_2_MalGrave_Mt)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  txt_MAL_2_MalGrave_Mt_LostFocus ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region
#Region "  Sub  chk_MAL_2_Mal_Grave_CheckedChanged"
    ''' <summary>
    ''' Block 2 handlers mirror block 1, passing "2" in place of "1", with the same coverage and
    ''' tier constants.
    ''' </summary>
    Public Sub chk_MAL_2_Mal_Grave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_2_Mal_Grave.CheckedChanged
        Try
            TRAITER_MG_GAR("2", g_c_MG_GAR_REG)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_2_Mal_Grave_CheckedChanged ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  chk_MAL_2_Mal_Grave_T10_CheckedChanged"
    ''' <summary>
    ''' Block 2 REG at tier T10.
    ''' </summary>
    Public Sub chk_MAL_2_Mal_Grave_T10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_2_Mal_Grave_T10.CheckedChanged
        Try
            TRAITER_MG_T10_T20("2", g_c_MG_GAR_REG, g_c_MG_T10)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_2_Mal_Grave_T10_CheckedChanged ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub   chk_MAL_2_Mal_Grave_T20_CheckedChanged"
    Public Sub chk_MAL_2_Mal_Grave_T20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_2_Mal_Grave_T20.CheckedChanged
        Try
            TRAITER_MG_T10_T20("2", g_c_MG_GAR_REG, g_c_MG_T20)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub   chk_MAL_2_Mal_Grave_T20_CheckedChanged ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  chk_MAL_2_MalGrave_Vie_CheckedChanged"
    ''' <summary>
    ''' Block 2 VIE coverage toggled.
    ''' </summary>
    Public Sub chk_MAL_2_MalGrave_Vie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_2_MalGrave_Vie.CheckedChanged
        Try
            TRAITER_MG_GAR("2", g_c_MG_GAR_VIE)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_2_MalGrave_Vie_CheckedChanged ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  chk_MAL_2_MalGrave_Vie_T10_CheckedChanged"
    Public Sub chk_MAL_2_MalGrave_Vie_T10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_2_MalGrave_Vie_T10.CheckedChanged
        Try
            TRAITER_MG_T10_T20("2", g_c_MG_GAR_VIE, g_c_MG_T10)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_2_MalGrave_Vie_T10_CheckedChanged ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub   chk_MAL_2_MalGrave_Vie_T20_CheckedChanged"
    Public Sub chk_MAL_2_MalGrave_Vie_T20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_2_MalGrave_Vie_T20.CheckedChanged
        Try
            TRAITER_MG_T10_T20("2", g_c_MG_GAR_VIE, g_c_MG_T20)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub   chk_MAL_2_MalGrave_Vie_T20_CheckedChanged ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  chk_MAL_2_MalGrave_RetP_CheckedChanged()"
    ''' <summary>
    ''' Block 2 RPD coverage toggled. It also fires when CLEAR_CONTROLS_INIT_MG_Bloc_2 unchecks this
    ''' box, if it was checked.
    ''' </summary>
    Public Sub chk_MAL_2_MalGrave_RetP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_2_MalGrave_RetP.CheckedChanged
        Try
            TRAITER_MG_GAR("2", g_c_MG_GAR_RPD)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_2_MalGrave_RetP_CheckedChanged() " & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub
#End Region

#Region "  Sub   chk_MAL_2_MalGrave_RetP_T10_CheckedChanged()"
    Public Sub chk_MAL_2_MalGrave_RetP_T10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_2_MalGrave_RetP_T10.CheckedChanged
        Try
            TRAITER_MG_T10_T20("2", g_c_MG_GAR_RPD, g_c_MG_T10)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub   chk_MAL_2_MalGrave_RetP_T10_CheckedChanged() " & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  chk_MAL_2_MalGrave_RetP_T20_CheckedChanged()"
    Public Sub chk_MAL_2_MalGrave_RetP_T20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MAL_2_MalGrave_RetP_T20.CheckedChanged
        Try
            TRAITER_MG_T10_T20("2", g_c_MG_GAR_RPD, g_c_MG_T20)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  chk_MAL_2_MalGrave_RetP_T20_CheckedChanged() " & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "  Sub  SET_MG_AJUSTER_BLOC_2()"
    ''' <summary>
    ''' Keeps block 2 consistent with block 1. If block 1 has no coverage selected, block 2 is fully
    ''' reset and collapsed. If block 2 has no coverage and a zero amount, it is reset but left
    ''' expanded. In every case the Finally step may then re-enable the group box and the amount
    ''' box.
    ''' </summary>
    Public Sub SET_MG_AJUSTER_BLOC_2()
        '    Bloc 2

        Dim b_MG_Bloc_2_ON As Boolean
        Dim b_MG_Bloc_1_ON As Boolean
        Dim b_MG_FACTUR As Boolean
        Try

            ' Both flags start True but are overwritten below before any use.
            b_MG_Bloc_1_ON = True
            b_MG_Bloc_2_ON = True
            With m_cpi
                ' True only when none of the three block 1 coverages is selected. For example,
                ' with REG set, Not True is False and the whole And is False, so block 2 is left
                ' alone.
                b_MG_Bloc_1_ON = Not .MG_1__GAR_MG_Reg And Not .MG_1__GAR_MG_VIE And Not .MG_1__GAR_MG_RPD
                If b_MG_Bloc_1_ON Then
                    ' The reset also clears the block 2 error flag and the error-provider text, so
                    ' no stale error icon remains on a box that has been emptied.
                    CLEAR_CONTROLS_INIT_MG_Bloc_2()
                    m_b_ERR_MG_Mt_2 = False
                    Err_Provider.SetError(txt_MAL_2_MalGrave_Mt, "")
                    ' Block 2 is collapsed only in this case. The later reset path leaves it
                    ' expanded.
                    GBox_MAL_2.Expanded = False

                    ' Exit Sub still runs the Finally block below.
                    Exit Sub
                End If
                ' Computed only when block 1 has some coverage. A block 2 that has coverage, or
                ' has an amount, is not touched.
                b_MG_Bloc_2_ON = Not .MG_2__GAR_MG_Reg And Not .MG_2__GAR_MG_VIE And Not .MG_2__GAR_MG_RPD
                If b_MG_Bloc_2_ON = True And .MG_Montant_2 = 0 Then
                    CLEAR_CONTROLS_INIT_MG_Bloc_2()
                    m_b_ERR_MG_Mt_2 = False
                    Err_Provider.SetError(txt_MAL_2_MalGrave_Mt, "")
                End If

            End With
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                   " Sub  SET_MG_AJUSTER_BLOC_2 ()" & vbCrLf & _
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            ' Runs after both reset paths, including the Exit Sub. When GET_MG_Oui_et_VALIDE
            ' returns True, the group box and amount box are enabled again right after the reset
            ' disabled them. The coverage checkboxes stay disabled.
            b_MG_FACTUR = GET_MG_Oui_et_VALIDE()
            If b_MG_FACTUR Then
                GBox_MAL_2.Enabled = True
                txt_MAL_2_MalGrave_Mt.Enabled = True

            End If
        End Try

    End Sub
#End Region
#Region "  Sub  CLEAR_CONTROLS_INIT_MG_Bloc_2 ()"
    ''' <summary>
    ''' Puts block 2 back to its empty state. The amount text and the stored m_cpi.MG_Montant_2 are
    ''' both cleared, and every control is disabled. The coverages are unchecked. The tier boxes are
    ''' only disabled, not unchecked. The labels, premiums and summary lines are then cleared.
    ''' </summary>
    Public Sub CLEAR_CONTROLS_INIT_MG_Bloc_2()
        '----------------------------------------
        '   Effacer et Initialiser
        '----------------------------------------
        Try
            With txt_MAL_2_MalGrave_Mt
                .Enabled = False
                ' Setting Text from code does not raise LostFocus, so TRAITER_MG_Montant is not
                ' run, and the stored amount is zeroed directly on the next line.
                .Text = ""
            End With
            m_cpi.MG_Montant_2 = 0
            GBox_MAL_2.Enabled = False

            With chk_MAL_2_Mal_Grave
                .Enabled = False
                ' Unchecking a checked coverage raises CheckedChanged, so TRAITER_MG_GAR runs for
                ' block 2 during this reset, before the premiums below are cleared.
                .Checked = False
            End With
            With chk_MAL_2_MalGrave_Vie
                .Enabled = False
                .Checked = False
            End With
            With chk_MAL_2_MalGrave_RetP
                .Enabled = False
                .Checked = False
            End With

            ' Tier boxes keep their Checked state. Only their availability is removed.
            chk_MAL_2_Mal_Grave_T10.Enabled = False
            chk_MAL_2_Mal_Grave_T20.Enabled = False

            chk_MAL_2_MalGrave_Vie_T10.Enabled = False
            chk_MAL_2_MalGrave_Vie_T20.Enabled = False

            chk_MAL_2_MalGrave_RetP_T10.Enabled = False
            chk_MAL_2_MalGrave_RetP_T20.Enabled = False

            ' These helpers take block codes "B2" and line codes "B2REG", "B2VIE" and "B2RPD", not
            ' the "2" used by the handlers. The premiums are cleared last, after any processing
            ' triggered by the unchecks.
            CLEAR_MG_Labels_T10_T20("B2")
            CLEAR_MG_PRIMES_T10_T20("B2")
            CLEAR_MG_LIGNE("B2REG")
            CLEAR_MG_LIGNE("B2VIE")
            CLEAR_MG_LIGNE("B2RPD")

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                         " Sub  CLEAR_CONTROLS_INIT_MG_Bloc_2 ()" & vbCrLf & _
                         " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region
#End Region


#Region "Sub  GBox_MAL_2_ExpandedStateChanging()"
    ''' <summary>
    ''' The Try block is empty, so e.Cancel is never set and any expand or collapse of GBox_MAL_2
    ''' goes ahead.
    ''' </summary>
    Public Sub GBox_MAL_2_ExpandedStateChanging(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GBox_MAL_2.ExpandedStateChanging
        Try
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                        " Sub  GBox_MAL_2_ExpandedStateChanging ()" & vbCrLf & _
                        " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

#End Region


End Class
