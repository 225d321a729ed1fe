' Drives the disability (invalidité) section of the P.A.G.E form. The paid-employment option, the
' 40-weeks check box and the annual salary box write their values into m_cpi, then show, hide or
' reset the dependent combo rows and check boxes. TRAITER_INV_EMPLOI_Remun and the handlers call
' AJUSTER_INV_Cbo_Duree_B, AJUSTER_INV_Cbo_Carence and SET_INV_Gar_C_Enabled_ACC_O_Integ, which
' all read the same m_cpi fields and the client age in m_cClient_EC. The reset routines clear the
' form for a new submission and its error flags. SET_SAVE_PRINT_SELON_ERR turns those flags into
' the Save and Print button state.
Option Compare Text
Option Strict Off
Option Explicit On

Imports C1.Win.C1Report
Imports System.Drawing.Color

Partial Public Class F_PAGE
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies a paid-employment choice to the model and the screen. The employment flags are
    ''' written first because the combo adjustments below read INV_Emploi_Remun and
    ''' INV_Emploi_40_Sem from m_cpi.
    ''' </summary>
    Public Sub TRAITER_INV_EMPLOI_Remun(ByVal bEmploi As Boolean)

        Dim bEmployeRemun As Boolean
        Dim bMontantsOK As Boolean
        Try
            With m_cpi
                ' The 40-weeks flag simply follows the employment choice, so turning employment
                ' off also turns off the 40-weeks condition.
                .INV_Emploi_Remun = bEmploi
                .INV_Emploi_40_Sem = bEmploi

                ' Si soumission existe et emploi = true ==> on garde le choix Impôts à la source (True or False)
                If Not m_AEC_bSoumisExiste Or Not bEmploi Then
                    ' For example, on a new submission with employment True the tax-at-source
                    ' choice is still cleared, because m_AEC_bSoumisExiste is False.
                    .INV_Emploi_Impot_Src = False
                End If

            End With
            ' Both Enabled and Checked come from the model, so losing employment greys out and
            ' unchecks the box together.
            With chk_INV_40_SemAnn
                .Enabled = m_cpi.INV_Emploi_40_Sem
                .Checked = m_cpi.INV_Emploi_40_Sem
            End With
            With chk_INV_ImpotSource
                .Enabled = bEmploi
                .Checked = m_cpi.INV_Emploi_Impot_Src
            End With

            ' Duration is adjusted before waiting periods. AJUSTER_INV_Cbo_Duree_B also chains
            ' into SET_INV_Gar_C_Enabled_ACC_O_Integ, which can clear guarantee line C.
            AJUSTER_INV_Cbo_Duree_B()
            AJUSTER_INV_Cbo_Carence()

            If m_cpi.INV_B_MtInval_Acc_N_Integ > 0 Then
                ' The accident amount is checked again only when one is set. Its text is
                ' reformatted as dollars only when it is valid; otherwise the box text is left as
                ' it was.
                bMontantsOK = VALIDER_INV_B_Mt_Acc_N_Integ(m_cpi.INV_B_MtInval_Acc_N_Integ.ToString, Me.txt_INV_Acc_Indem_N_Integ)
                If bMontantsOK Then
                    Me.txt_INV_Acc_Indem_N_Integ.Text = FORMATER_Dollar_PasCenne(m_cpi.INV_B_MtInval_Acc_N_Integ)
                End If
            End If

            ' Checks the stored salary again against the salary box, using the same validation as
            ' the LostFocus handler.
            bEmployeRemun = VALIDER_INV_Salaire(m_cpi.INV_SalaireMt.ToString, Me.txt_INV_SalaireAnn)

        Catch e As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  TRAITER_INV_EMPLOI_Remun ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & e.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Handles the user switching the paid-employment option, then enables or disables salary entry
    ''' and the related check boxes.
    ''' </summary>
    Public Sub opt_INV_EmploiRem_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_INV_EmploiRem.ValueChanged

        Try
            ' Values set by code during loading or posting must not trigger this cascade.
            If m_b_Loading Or m_b_Posting Then Exit Sub

            Dim bEmploiRem As Boolean
            ' The checked item's DataValue holds the Boolean meaning of the option.
            bEmploiRem = CType(opt_INV_EmploiRem.CheckedItem.DataValue, Boolean)
            Dim sValeur As String = ""

            If bEmploiRem = False Then
                sValeur = ""
            Else
                sValeur = "Test Acc_ 60 ans et Plus"
            End If

            ' Runs first, because the branches below test m_cpi.INV_Emploi_Remun, which that call
            ' has just updated.
            TRAITER_INV_EMPLOI_Remun(bEmploiRem)

            ' Example: an unemployed client aged 45 gets the accident check enabled, the salary
            ' box emptied and partial disability disabled. At 62 only the salary box is emptied.
            ' An employed client gets the salary box back, and the accident check is unchecked and
            ' disabled.
            If m_cpi.INV_Emploi_Remun = False And m_cClient_EC.Age_PPA < 60 Then
                'Libérer Invalidité accident (non intégrée), Si client sans travail (< = 60 ans ==> chk_INV_Acc_Integ_FAV cochée et on doit désactiver le montant.
                chk_INV_Acc_N_Integ.Enabled = True
                txt_INV_SalaireAnn.Enabled = False
                txt_INV_SalaireAnn.Text = ""

                ' Rendre IMPOSSIBLE l'invalidité partielle (pas de travail)
                chk_INV_InvalPart.Enabled = False

            ElseIf m_cpi.INV_Emploi_Remun = False And m_cClient_EC.Age_PPA >= 60 Then
                txt_INV_SalaireAnn.Enabled = False
                txt_INV_SalaireAnn.Text = ""
            Else
                txt_INV_SalaireAnn.Enabled = True
                chk_INV_Acc_N_Integ.Checked = False
                chk_INV_Acc_N_Integ.Enabled = False
            End If

        Catch sMsg As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  opt_INV_EmploiRem_ValueChanged ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & sMsg.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub
    ''' <summary>
    ''' Hides or shows one duration row of the accident (non-integrated) combo, depending on the
    ''' 40-weeks flag and the salary.
    ''' </summary>
    Public Sub AJUSTER_INV_Cbo_Duree_B()
        Dim bInval_Component_Active As Boolean
        bInval_Component_Active = False

        ' The French text is the default, so any g_s_Lang other than "F" or "A" still gets the
        ' French message.
        Dim sENG As String = "Invalidité accident (non intégrée) - La durée "" à 65 ans "" n'est plus disponible"

        Try
            Select Case g_s_Lang
                Case Is = "F"
                    sENG = "Invalidité accident (non intégrée) - La durée "" à 65 ans "" n'est plus disponible"
                Case Is = "A"
                    sENG = "The benefit period (non-integrated) "" to age 65 "" is no longer available for Total Disability as a result of an Accident"
            End Select

            ' Example: 40 weeks True with salary 12500 keeps the row visible. Salary 12000, or 40
            ' weeks False, hides it. CDec is used because INV_SalaireMt is read under Option
            ' Strict Off.
            If m_cpi.INV_Emploi_40_Sem = True And CDec(m_cpi.INV_SalaireMt) >= 12500 Then
                bInval_Component_Active = False
            Else
                bInval_Component_Active = True
                ' If the stored duration is 650 when the row is about to be hidden, the user is
                ' warned and the combo is moved to 60, so it does not keep a value that can no
                ' longer be picked.
                If m_cpi.INV_B_Duree_Acc_N_Integ = 650 Then
                    MsgBox(sENG, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                    cbo_INV_Acc_Duree_N_Integ.Value = CShort(60)
                End If
            End If

            ' The flag works in reverse of its name: True hides the row at index 3.
            cbo_INV_Acc_Duree_N_Integ.Rows(3).Hidden = bInval_Component_Active

            ' Each duration change re-evaluates whether optional line C may be offered.
            Call SET_INV_Gar_C_Enabled_ACC_O_Integ()

        Catch sMsg As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  AJUSTER_INV_Cbo_Duree_B ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & sMsg.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the short waiting-period rows when the client has no paid employment. It also moves an
    ''' existing short value up to 14.
    ''' </summary>
    Public Sub AJUSTER_INV_Cbo_Carence()

        Dim bInval_Component_Disabled As Boolean
        ' True when INV_Emploi_Remun is False.
        bInval_Component_Disabled = Not (m_cpi.INV_Emploi_Remun)

        Dim sENG_1 As String = ""
        Dim sENG_2 As String = ""

        Try
            ' For any other language value, both message texts stay empty.
            Select Case g_s_Lang
                Case Is = "F"
                    sENG_1 = "Invalidité accident - Les délais  1er jour et 7 jours  ne sont plus disponibles"
                    sENG_2 = " Invalidité maladie - Le délai  7 jours  n'est plus disponible"
                Case Is = "A"
                    sENG_1 = "The waiting periods of 1 day and 7 days  are no longer available " & vbNewLine & " for Total Disability as a result of an Accident"
                    sENG_2 = " The 7 days waiting period is no longer available " & vbNewLine & " for Total Disability as a result of a Sickness "
            End Select

            With cbo_INV_Acc_Carence_N_Integ
                ' The accident combo loses its first two rows, while the sickness combo below
                ' loses only its first row.
                .Rows(0).Hidden = bInval_Component_Disabled
                .Rows(1).Hidden = bInval_Component_Disabled
            End With

            ' Example: a stored accident waiting period of 7 with no employment shows the message
            ' and becomes 14. A value of 0 (none chosen) or of 14 and more is left alone.
            If bInval_Component_Disabled = True And m_cpi.INV_B_Carence_Acc_N_Integ > 0 _
                And m_cpi.INV_B_Carence_Acc_N_Integ < 14 Then

                MsgBox(sENG_1, MsgBoxStyle.Exclamation, g_TitreMsgBox)

                cbo_INV_Acc_Carence_N_Integ.Value = CShort(14)
            End If

            With cbo_INV_Mal_Carence_N_Integ
                .Rows(0).Hidden = bInval_Component_Disabled
            End With
            ' Same rule for the sickness waiting period: values from 1 to 13 are reset to 14.
            If bInval_Component_Disabled = True And m_cpi.INV_E_Carence_Mal_N_Integ > 0 _
                And m_cpi.INV_E_Carence_Mal_N_Integ < 14 Then

                MsgBox(sENG_2, MsgBoxStyle.Exclamation, g_TitreMsgBox)

                cbo_INV_Mal_Carence_N_Integ.Value = CShort(14)
            End If

        Catch sMsg As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  AJUSTER_INV_Cbo_Carence ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & sMsg.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Decides whether the optional integrated accident guarantee (line C) may be offered, clearing
    ''' and locking line C when it may not. It ends by evaluating line F the same way.
    ''' </summary>
    Public Sub SET_INV_Gar_C_Enabled_ACC_O_Integ()

        Dim bActive As Boolean = True
        Dim bEnable_INV_Acc_Interne As Boolean = False

        Try
            With m_cpi
                ' All three conditions must hold: guarantee B is on, B's amount is exactly 1200,
                ' and 40 weeks is True. For example, B on with 1000, or with 1200 but 40 weeks
                ' False, disables C.
                If .INV_B__GAR_Acc_N_Integ_ON = True And CDec(.INV_B_MtInval_Acc_N_Integ) = 1200 Then bEnable_INV_Acc_Interne = True
                If bEnable_INV_Acc_Interne = True And .INV_Emploi_40_Sem = False Then bEnable_INV_Acc_Interne = False
            End With
            If bEnable_INV_Acc_Interne = False Then
                ' The model flag, the check box, the line's values and its controls are all reset
                ' together, so no hidden C data survives.
                m_cpi.INV_C__GAR_Acc_O_Integ_ON = False
                With chk_INV_Acc_O_Integ
                    .Checked = False
                    .Enabled = False
                End With

                Call CLEAR_INVAL_LIGNE("C")

                'Désactiver Controles
                AUTORISER_INVAL_LIGNE(False, "C")
            ElseIf bEnable_INV_Acc_Interne = bActive Then
                With chk_INV_Acc_O_Integ
                    .Enabled = True
                End With
            End If
            ' Line F is evaluated on every call, whatever happened to line C.
            SET_INV_Gar_F_Enabled_Mal_O_Integ()

        Catch e As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  SET_INV_Gar_C_Enabled_ACC_O_Integ ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & e.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form to a blank submission for the current client.
    ''' </summary>
    Public Sub CLEAR_CONTROLS_Init_NouvelleSoumis()
        Try

            ' The client number is copied into m_cpi before m_cpi.Clear().
            m_cpi.Cli_NoClient = m_cClient_EC.No_Client
            ' Error flags are cleared before the section resets, so the final
            ' SET_SAVE_PRINT_SELON_ERR sees no errors and enables Save and Print.
            Call SET_ERREURS_A_NIL()
            m_cpi.Clear()
            m_cpc.Clear()
            CLEAR_CONTROLS_INIT_MG()
            CLEAR_CONTROLS_INIT_INVAL()
            CLEAR_CONTROLS_INIT_HOSP()
            txt_Titulaire_Nom.Text = ""
            txt_SurpM_Inval_PC.Text = ""
            txt_SurpM_Inval_Mal_PC.Text = ""
            txt_SurpM_Vie_PC.Text = ""
            txt_SurpM_M_G_PC.Text = ""
            txt_SurpM_Exo_PC.Text = ""
            txt_SurpM_HospRemb_PC.Text = ""
            txt_SurP_Fix_Vie.Text = ""
            txt_SurP_Fix_M_G.Text = ""

            txt_SurpM_Exo_PC.Enabled = True

            ' Premium results are cleared so no totals from the previous submission remain shown.
            m_datPrimes.Clear()
            SET_SAVE_PRINT_SELON_ERR()

        Catch sMsg As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CLEAR_Controls_Init_NouvelleSoumis()" & vbNewLine & sMsg.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Clears every validation flag and error icon without touching the entered values, except the
    ''' two alternate report amounts.
    ''' </summary>
    Public Sub SET_ERREURS_A_NIL()
        Try
            Err_Provider.Clear()

            m_b_ERR_INV_Salaire = False
            m_b_ERR_INV_B_Mt_Inval = False
            m_b_ERR_INV_C_Mt_Inval = False
            m_b_ERR_INV_D_Mt_Inval = False
            m_b_ERR_INV_E_Mt_Inval = False
            m_b_ERR_INV_F_Mt_Inval = False

            m_b_INV_B_Incomplet = False
            m_b_INV_C_Incomplet = False
            m_b_INV_D_Incomplet = False
            m_b_INV_E_Incomplet = False
            m_b_INV_F_Incomplet = False

            m_b_HOS_K_Incomplet = False
            m_b_HOS_M_Incomplet = False


            m_b_ERR_MG_Cd_Maladie = False
            m_b_ERR_MG_Mt_1 = False
            m_b_ERR_MG_Mt_2 = False
            m_b_Err_MG_Mt_Tot_Couv = False
            lbl_MG_Somme_Couv_ERR.Visible = False

            ' These flags must be read before they are reset below. An alternate amount that was
            ' in error is put back to its default and shown formatted again.
            If m_b_ERR_MG_Alter_Rap_Mt_1 = True Or m_b_ERR_MG_Alter_Rap_Mt_2 = True Then
                m_MG_Alter_Rap_Mt_1 = m_MG_Alter_Rap_Mt_1_Defaut
                m_MG_Alter_Rap_Mt_2 = m_MG_Alter_Rap_Mt_2_Defaut
                txt_Rap_MG_1_CompareMt.Text = FORMATER_Dollar_PasCenne(m_MG_Alter_Rap_Mt_1)
                txt_Rap_MG_2_CompareMt.Text = FORMATER_Dollar_PasCenne(m_MG_Alter_Rap_Mt_2)
            End If
            m_b_ERR_MG_Alter_Rap_Mt_1 = False
            m_b_ERR_MG_Alter_Rap_Mt_2 = False

            m_b_ERR_SURP_Fixe_M_G = False
            m_b_ERR_SURP_Fixe_VIE = False

        Catch sMsg As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  SET_ERREURS_A_NIL()" & vbNewLine & sMsg.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns every disability line (B to F), partial disability and premium-return option to
    ''' empty and disabled. It then re-enables the employment controls that fit the client's age.
    ''' </summary>
    Public Sub CLEAR_CONTROLS_INIT_INVAL()

        Dim sYearOccurence As String = ""
        Dim bEnableEmploiRemun As Boolean = False

        Try
            'Set Objects Type INVALIDITE (cbo-option-checkbox) to 0 and False
            Call CLEAR_INVAL_LIGNE("B") ' Invalidité accident (non intégrée)
            'Désactiver Controles
            Call AUTORISER_INVAL_LIGNE(False, "B")


            Call CLEAR_INVAL_LIGNE("C") ' Invalidité accident (intégrée - garantie optionnelle)
            'Désactiver Controles
            Call AUTORISER_INVAL_LIGNE(False, "C")

            Call CLEAR_INVAL_LIGNE("D") ' Invalidité maladie (non intégrée)
            Call AUTORISER_INVAL_LIGNE(False, "D")

            Call CLEAR_INVAL_LIGNE("E") ' Invalidité maladie (non intégrée - garantie optionnelle)
            'Désactiver Controles
            Call AUTORISER_INVAL_LIGNE(False, "E")

            Call CLEAR_INVAL_LIGNE("F") ' Invalidité maladie (intégrée)
            Call AUTORISER_INVAL_LIGNE(False, "F")

            Call CLEAR_INV_INVAL_Partiel()

            With chk_INV_Acc_N_Integ
                .Enabled = False
                .Checked = False
            End With
            With chk_INV_Acc_O_Integ
                .Enabled = False
                .Checked = False
            End With
            With chk_INV_Acc_60_P
                .Enabled = False
                .Checked = False
            End With
            With chk_INV_Mal_N_Integ
                .Enabled = False
                .Checked = False
            End With
            With chk_INV_Mal_O_Integ
                .Enabled = False
                .Checked = False
            End With
            With chk_INV_InvalPart
                .Enabled = False
                .Checked = False
            End With

            'Calculer périodes années emploi remunéré en fonction de l'age du client.
            Select Case m_cClient_EC.Age_PPA

                Case 0 To 13
                    opt_INV_EmploiRem.Enabled = False
                    bEnableEmploiRemun = False
                Case 14 To 59
                    bEnableEmploiRemun = True
                    With opt_INV_EmploiRem
                        .Enabled = True
                        .CheckedIndex = 0
                    End With
                    chk_INV_Acc_N_Integ.Enabled = True
                Case 60 To 99
                    bEnableEmploiRemun = True
                    opt_INV_EmploiRem.Enabled = True
                    chk_INV_Acc_60_P.Enabled = True
                Case Else
                    bEnableEmploiRemun = False
                    opt_INV_EmploiRem.Enabled = False

            End Select
            ' Example: age 45 gives employment True, 40 weeks True, salary 0 and tax at source
            ' False. AJUSTER_INV_Cbo_Duree_B then sees 0 < 12500 and hides its duration row.
            With m_cpi
                .INV_Emploi_Remun = bEnableEmploiRemun
                .INV_Emploi_Impot_Src = False
                .INV_Emploi_40_Sem = bEnableEmploiRemun
                .INV_SalaireMt = 0
            End With
            ' CheckedIndex is set to 0 for every age band, not only in the 14–59 case above.
            With opt_INV_EmploiRem
                .Enabled = bEnableEmploiRemun
                .CheckedIndex = 0
            End With
            With chk_INV_40_SemAnn
                .Enabled = bEnableEmploiRemun
                .Checked = bEnableEmploiRemun
            End With
            With chk_INV_ImpotSource
                .Enabled = bEnableEmploiRemun
                .Checked = False
            End With
            With txt_INV_SalaireAnn
                .Enabled = bEnableEmploiRemun
                .Text = ""
            End With
            lbl_INV_ExoPrimes.Visible = False

            ' Runs after the model is reset, so the duration row reflects the new default salary
            ' of 0.
            Call AJUSTER_INV_Cbo_Duree_B()

            With chk_RET_RetPrime
                .Enabled = False
                .Checked = False
            End With
            With chk_RET_RetPrime65
                .Enabled = False
                .Checked = False
            End With
            CLEAR_RDP_Retour_Primes()

        Catch e As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  CLEAR_CONTROLS_INIT_INVAL ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & e.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Enables Save and Print only when none of the validation or incomplete flags is set. Any
    ''' single True flag disables both.
    ''' </summary>
    Public Sub SET_SAVE_PRINT_SELON_ERR()
        Try
            'IMPORTANT : la valeur retournée enclenche tbarBtnSave et cmd_PRINT du formulaire
            m_bSaveEnabled = True
            ' The ElseIf chain only groups the checks. Any flag in any group gives the same
            ' result.
            If m_b_ERR_INV_Salaire = True Then
                m_bSaveEnabled = False
            ElseIf m_b_ERR_INV_B_Mt_Inval = True Or m_b_ERR_INV_C_Mt_Inval = True Or m_b_ERR_INV_D_Mt_Inval = True _
                   Or m_b_ERR_INV_E_Mt_Inval = True Or m_b_ERR_INV_F_Mt_Inval = True Then
                m_bSaveEnabled = False
            ElseIf m_b_INV_B_Incomplet = True Or m_b_INV_C_Incomplet = True Or m_b_INV_D_Incomplet = True _
                   Or m_b_INV_E_Incomplet = True Or m_b_INV_F_Incomplet = True Then
                m_bSaveEnabled = False
            ElseIf m_b_HOS_K_Incomplet = True Or m_b_HOS_M_Incomplet = True Then
                m_bSaveEnabled = False
            ElseIf m_b_ERR_MG_Cd_Maladie = True Or m_b_ERR_MG_Mt_1 = True Or m_b_ERR_MG_Mt_2 = True _
                   Or m_b_Err_MG_Mt_Tot_Couv = True Then
                m_bSaveEnabled = False
            ElseIf m_b_ERR_SURP_Fixe_M_G = True Or m_b_ERR_SURP_Fixe_VIE = True Then
                m_bSaveEnabled = False
            End If

            tbarBtnSave.Enabled = m_bSaveEnabled
            cmd_Print.Enabled = m_bSaveEnabled

        Catch e As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & "Sub  SET_SAVE_PRINT_SELON_ERR() " & vbNewLine & e.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Handles the 40-weeks check box. The model is updated first because every routine called
    ''' below reads INV_Emploi_40_Sem.
    ''' </summary>
    Public Sub chk_INV_40_SemAnn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_INV_40_SemAnn.CheckedChanged

        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub

            m_cpi.INV_Emploi_40_Sem = chk_INV_40_SemAnn.Checked
            'REMETTRE Durée d'invalidité 65 ans et PLUS à considerer / Récalculer 

            AJUSTER_INV_Cbo_Duree_B()
            AJUSTER_INV_Cbo_Carence()
            SET_INV_Gar_C_Enabled_ACC_O_Integ()
            SET_INV_Gar_F_Enabled_Mal_O_Integ()

        Catch sMsg As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub chk_INV_40_SemAnn_CheckedChanged ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & sMsg.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the formatted dollar text with the raw stored number, so editing and the later CInt
    ''' in LostFocus work on plain digits. A salary of 0 shows an empty box.
    ''' </summary>
    Public Sub txt_INV_SalaireAnn_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_INV_SalaireAnn.GotFocus

        Try
            If m_cpi.INV_SalaireMt = 0 Then
                txt_INV_SalaireAnn.Text = ""
            Else
                txt_INV_SalaireAnn.Text = m_cpi.INV_SalaireMt.ToString
            End If

        Catch sMsg As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  txt_INV_SalaireAnn_GotFocus ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & sMsg.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Marks Enter so the KeyPress handler that follows can turn it into a Tab.
    ''' </summary>
    Public Sub txt_INV_SalaireAnn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_INV_SalaireAnn.KeyDown

        Try

            m_b_SendTab = False
            Select Case e.KeyValue
                Case System.Windows.Forms.Keys.Enter
                    m_b_SendTab = True
            End Select

        Catch sMsg As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  txt_INV_SalaireAnn_KeyDown()" & vbNewLine & sMsg.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab, which moves focus and so fires LostFocus
    ''' validation. Other input is limited to digits and control keys such as Backspace.
    ''' </summary>
    Public Sub txt_INV_SalaireAnn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_INV_SalaireAnn.KeyPress

        Try
            Select Case m_b_SendTab
                Case True
                    e.Handled = True
                    m_b_SendTab = False
                    SendKeys.Send("{TAB}")
                Case Else
                    ' Ignore control characters.
                    If (Char.IsControl(e.KeyChar)) Then Exit Sub
                    If (Not Char.IsDigit(e.KeyChar)) Then
                        ' Do not allow this key.
                        e.Handled = True
                    End If
            End Select
        Catch sMsg As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  txt_INV_SalaireAnn_KeyPress()" & vbNewLine & sMsg.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Validates the typed salary, stores it and formats it as dollars. It readjusts the duration
    ''' combos only when the change can affect them.
    ''' </summary>
    Public Sub txt_INV_SalaireAnn_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_INV_SalaireAnn.LostFocus

        Dim bEvalSalaire_Change As Boolean = False
        Dim bMontantsOK As Boolean = False
        Dim iMontant As Integer = 0
        Dim iSalaire_SAVE As Integer
        Dim sMontant As String = Trim(txt_INV_SalaireAnn.Text)
        iSalaire_SAVE = 0

        Try

            ' The previous salary is kept so the change tests below can compare old and new
            ' values.
            iSalaire_SAVE = m_cpi.INV_SalaireMt

            If sMontant.Length = 0 Then
                iMontant = 0
            Else
                ' Text that CInt cannot convert raises an exception, which the Catch reports in a
                ' message box.
                iMontant = CInt(sMontant)
            End If

            ' A zero or empty salary is accepted without validation only while guarantee B is off.
            ' With B on, zero goes through VALIDER_INV_Salaire.
            If iMontant = 0 And m_cpi.INV_B__GAR_Acc_N_Integ_ON = False Then
                m_cpi.INV_SalaireMt = 0
                Err_Provider.SetError(txt_INV_SalaireAnn, "")
                SET_SAVE_PRINT_SELON_ERR()
                Exit Sub
            Else
                bMontantsOK = VALIDER_INV_Salaire(sMontant, txt_INV_SalaireAnn)
                If Not bMontantsOK Then
                    ' On a failed validation neither the model nor the box text is changed.
                    Exit Sub
                End If

                ' Under 60, any accepted salary makes the non-integrated accident check available
                ' again.
                If m_cClient_EC.Age_PPA < 60 Then chk_INV_Acc_N_Integ.Enabled = True

                m_cpi.INV_SalaireMt = iMontant
                txt_INV_SalaireAnn.Text = FORMATER_Dollar_PasCenne((m_cpi.INV_SalaireMt))

                ' Example: going from 0 to 15000 always readjusts, because the old value is 0.
                ' Going from 15000 to 16000 readjusts only if EVALUER_INV_Salaire_12500_Modifie
                ' reports a change relative to the 12500 threshold.
                bEvalSalaire_Change = (iSalaire_SAVE <> m_cpi.INV_SalaireMt)
                If bEvalSalaire_Change Then
                    Dim bEvalSalaire_12500_Change As Boolean = EVALUER_INV_Salaire_12500_Modifie(iSalaire_SAVE)
                    If bEvalSalaire_12500_Change Or iSalaire_SAVE = 0 Then
                        Call AJUSTER_INV_Cbo_Duree_B()
                        Call AJUSTER_INV_Cbo_Duree_C()
                    End If
                End If

            End If

        Catch sMsg As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  txt_INV_SalaireAnn_LostFocus ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & sMsg.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub


End Class
