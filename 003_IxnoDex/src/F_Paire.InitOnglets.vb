' Fills, enables and clears the pair-tab controls for combinations C and A, and keeps them in step
' with the shared program object m_cProg_A. For C, AFFICHER_Tab_C_PAIRE copies the stored choices
' into the controls and recounts the insurability tranches; when the disability amount is zero it
' calls CLEAR_CONTROLS_Init_C_PAIE instead. Picking a row in the insurability combo writes the
' amount back, then refreshes the tranche label, premium and display. The flags m_b_Loading,
' m_b_Posting and m_b_LOAD_C_CBO_GAR_Assurabil stop that handler from reacting to changes the code
' makes itself. Option Compare Text makes the language tests below case-insensitive, so "f"
' matches "F".
Option Compare Text
Imports System.Windows.Forms
Imports System
Imports System.Data.SqlClient
Imports System.ComponentModel.ComponentResourceManager
Imports System.Drawing
Imports C1.C1Excel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form



#Region "INIT  Tab Paire"

#Region "INIT  Tab Paire C"

    '______________________________________________________________________________________
    'Description :  Rempli le CBO des montant avec Tranches de 500 des garanties Assurabilité
    Public Sub LOAD_C_CBO_GAR_Assurabil()

        Dim dt As DataTable
        Dim iMt As Integer
        Dim iNbTranches As Integer
        Dim Msg_Err As String
        Dim sMt As String
        Dim i As Integer

        Try
            Msg_Err = " Remplir LOAD_C_CBO_GAR_Assurabil   "

            ' Raised before the combo is rebound so cbo_C_GarAssurabil_RowSelected exits early
            ' instead of treating the rebinding as a user choice; it is lowered only at the end of
            ' the branch that builds rows.
            m_b_LOAD_C_CBO_GAR_Assurabil = True

            iNbTranches = m_cProg_A.C_GAR_GA_Nb_Tranches
            ' With no tranches the combo is unbound and the chosen amount is zeroed; the premiums
            ' are left as they are in this branch.
            If iNbTranches = 0 Then
                cbo_C_GarAssurabil.DataSource = Nothing
                m_cProg_A.C_GAR_GA_Mt = 0
            Else
                iMt = 0
                sMt = Nothing

                dt = New DataTable
                With dt
                    .Columns.Add("Description", GetType(String))
                    .Columns.Add("Montant", GetType(Decimal))
                    For i = 1 To m_cProg_A.C_GAR_GA_Nb_Tranches
                        ' Each row's amount is its index times 500, and its text is that amount
                        ' passed through FORMATER_Dollar_PasCenne: with 3 tranches the rows hold
                        ' 500, 1000 and 1500.
                        iMt = i * 500
                        sMt = FORMATER_Dollar_PasCenne(iMt)
                        .Rows.Add(sMt, iMt)
                    Next
                End With   ' With dt

                m_b_LOAD_C_CBO_GAR_Assurabil = True

                With cbo_C_GarAssurabil
                    .DataSource = dt            ' Remplit de la source de données
                    .DisplayMember = "Description"
                    ' Because ValueMember is "Montant", setting .Value to an amount (as
                    ' AFFICHER_Tab_C_PAIRE does) selects the row holding that amount.
                    .ValueMember = "Montant"    ' ----- Valeur cachée
                    ' pour afficher seulement la valeur de la première colonne columns(0)
                    .DisplayLayout.Bands(0).Columns(0).Width = .Width

                    .DisplayLayout.Bands(0).ColHeadersVisible = False
                    .DisplayLayout.Bands(0).Columns(1).Hidden = True

                End With
                ' A new list means no amount is chosen yet, so the amount and both premiums go
                ' back to zero; a zero amount is also what makes the GotFocus handler open the
                ' list.
                With m_cProg_A
                    .C_GAR_GA_Mt = 0
                    .C_GAR_GA_Prime_An = 0
                    .C_GAR_GA_Prime_Ms = 0
                End With   ' With m_cProg_A
                m_b_LOAD_C_CBO_GAR_Assurabil = False
            End If
            ' Cleared in both branches so no amount appears chosen; RowSelected ignores the combo
            ' while its text is empty.
            cbo_C_GarAssurabil.Text = ""
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub  LOAD_C_CBO_GAR_Assurabil()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' When no amount is stored, focusing the combo opens the list and moves to the next row, so
    ''' the user sees the choices without clicking.
    ''' </summary>
    Public Sub cbo_C_GarAssurabil_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_C_GarAssurabil.GotFocus

        With cbo_C_GarAssurabil
            If m_cProg_A.C_GAR_GA_Mt = 0 Then
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.NextRow)
            End If
        End With
    End Sub


    '______________________________________________________________________________________
    'Description : 
    ' Sélection du salaire annuel pour une combinaison d'assurance (row column)
    ' Afficher_C_GA_Tranche()   Si le salaire annuel n'est pas multiple de 500 $
    '           afficher la dernière tranche à salaire lbl_C_GA_Tranche
    '----Si le salaire annuel est un multiple de 500 $ le moduler et Effacer lbl_C_GA_Tranche
    ' CALC_C_PRIME_GAR_GA() et  AFFICHER_C_RTB()
    '
    'local  : m_b_LOAD_C_CBO_GAR_Assurabil
    'Rétroaction globale  : 
    '           m_cProg_A.C_GAR_GA_Mt      Montant annuel des primes pour les invalidités totales
    '______________________________________________________________________________________
    Public Sub cbo_C_GarAssurabil_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_C_GarAssurabil.RowSelected
        ' Programmatic changes made while loading, posting or rebuilding the list must not
        ' overwrite the stored amount or trigger a premium recalculation.
        If m_b_Loading Or m_b_Posting Then Exit Sub
        If m_b_LOAD_C_CBO_GAR_Assurabil Then Exit Sub

        Dim octotal As Long = 0
        Try
            With cbo_C_GarAssurabil
                ' An empty text means nothing is chosen, for example right after
                ' LOAD_C_CBO_GAR_Assurabil clears it.
                If .Text = "" Then Exit Sub

                ' On an empty row C_GAR_GA_Mt keeps its previous value, yet the three calls below
                ' still run with it.
                If Not .ActiveRow.IsEmptyRow Then
                    m_cProg_A.C_GAR_GA_Mt = .ActiveRow.Cells("Montant").Value  ' c'est le montant annuel max
                End If
            End With
            ' Salaire annuel multiple de 500 $ 
            ' mais si le salaire annuel n'est pas multiple de 500 $
            ' afficher la dernière tranche à salaire 

            Afficher_C_GA_Tranche()
            ' These calls read the stored amount, so C_GAR_GA_Mt must be assigned before them; the
            ' premium is computed before AFFICHER_C_RTB is called.
            CALC_C_PRIME_GAR_GA()
            AFFICHER_C_RTB()
        Catch ex As Exception
            ' Any failure is shown in a message box and swallowed, so the caller carries on.
            MsgBox("Forme Paire" & vbCrLf & " Sub  cbo_C_GarAssurabil_RowSelected()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ' ______________________________________________________________________________________
    'Description : 
    '           Clear controls
    '           
    'Appelé par : 
    '           F_Paire.AFFICHER_Tab_C_PAIRE
    Public Sub CLEAR_CONTROLS_Init_C_PAIE()

        Try
            ' The C values of the program object are reset first, and the FGE error flag and its
            ' error-provider message are cleared so an earlier amount error does not stay on
            ' screen.
            m_cProg_A.Clear_C()
            m_b_ERR_C_Mt_FGE = False
            ErrProvider.SetError(txt_C_FGE, "")

            ' load charge ou clear les combo

            LOAD_C_CBO_GAR_InvalPartiel()
            ' Structure des primes
            With cbo_C_StrPrime
                .Text = ""
                ' The premium structure stays enabled; every other C control below is disabled
                ' until AFFICHER_Tab_C_PAIRE runs with a nonzero disability amount.
                .Enabled = True
            End With
            With txt_C_FGE
                .Text = ""
                .Enabled = False
            End With
            With cbo_C_FGE_Carence
                .Enabled = False
                .Text = ""
            End With
            With chk_C_GarAssurabilite
                .Checked = False
                .Enabled = False
            End With
            With chk_C_Gar_InvalPart
                .Checked = False
                .Enabled = False
            End With
            With chk_C_Gar_VIH_Prof
                .Checked = False
                .Enabled = False
            End With
            With cbo_C_Inval_Partiel
                .Text = ""
                .Enabled = False
            End With
            With chk_C_RestoCD
                .Checked = False
                .Enabled = False
            End With
            With cbo_C_FGE_PeriodeIndemn
                .Text = ""
                .Enabled = False
            End With
            With cbo_C_GarAssurabil
                ' Only the text and enabled state are reset here; the combo keeps whatever data
                ' source it last had.
                .Text = ""
                .Enabled = False
            End With
            With lbl_C_GA_Tranche
                .Text = ""
                .Enabled = False
            End With
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub CLEAR_CONTROLS_Init_C_PAIE()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    '____________________________________________________________________________
    '   Affichage des éléments de l'onglet Paire de la combinaison C
    Public Sub AFFICHER_Tab_C_PAIRE()

        ' Used as a Select Case value, so Case bON is the branch taken when m_b_C_Gar_GA_Disp is
        ' True.
        Dim bON As Boolean = True

        Dim s_Err_Choix_Invalide_P As String = ""
        Dim s_Err_Choix_Invalide_D As String = ""
        Dim sErrGA_nonDispo As String = ""

        Dim octotal As Decimal

        Try
            ' For any other language code the messages stay empty and the shared title
            ' s_Titre_Mbox keeps its previous value.
            Select Case g_s_Lang

                Case "F"
                    s_Err_Choix_Invalide_P = " P.A.I.E. - ERREUR - Structure de primes "
                    s_Err_Choix_Invalide_D = " SVP Vérifier la sélection "

                    sErrGA_nonDispo = " P.A.I.E - Garantie Assurabilité non disponible "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    s_Err_Choix_Invalide_P = " P.A.I.E. - ERROR - Premium structure "
                    s_Err_Choix_Invalide_D = " Please verify the selection "

                    sErrGA_nonDispo = " P.A.I.E - Guaranteed insurability not available "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"

            End Select

            'A - Maxi ayant été changé selon la classe
            'Ici : si le max avant modif est > 5000, on peut garder une GA à 5000
            TRAITER_C_MAX_Classe()

            ' Effacer et sortir si FGE =  null
            If m_cProg_A.C_FGE_MtInval = 0 Then
                ' A zero disability amount clears the whole C tab and skips everything below.
                CLEAR_CONTROLS_Init_C_PAIE()
                Exit Sub
            End If

            With m_cProg_A

                ' Structure des primes

                cbo_C_StrPrime.Value = .C_StructPrime

                ' If the stored code matches no combo row, the text is empty: the user is warned,
                ' the combo moves to the next row, and that row's value is written back so the
                ' model and the control agree.
                If cbo_C_StrPrime.Text.Length = 0 Then
                    MsgBox(s_Err_Choix_Invalide_P & vbCrLf & s_Err_Choix_Invalide_D, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                    cbo_C_StrPrime.PerformAction(UltraComboAction.NextRow)
                    .C_StructPrime = cbo_C_StrPrime.Value.ToString()
                End If

                ' Shown with the same formatter used for the insurability rows.
                txt_C_FGE.Text = FORMATER_Dollar_PasCenne(.C_FGE_MtInval)
                txt_C_FGE.Enabled = True

                cbo_C_FGE_Carence.Value = .C_FGE_Carence
                cbo_C_FGE_Carence.Enabled = True
                chk_C_RestoCD.Checked = .C_FGE_RestoCD_ON
                chk_C_RestoCD.Enabled = True
                cbo_C_FGE_PeriodeIndemn.Value = .C_FGE_PeriodeIndemn
                ' The indemnity period is enabled only when RestoCD is unchecked; this routine
                ' never disables it, so otherwise it keeps its current state.
                If Not chk_C_RestoCD.Checked Then
                    cbo_C_FGE_PeriodeIndemn.Enabled = True
                End If

                ' Assurabilité  OPtion
                Select Case m_b_C_Gar_GA_Disp
                    Case bON
                        With m_cProg_A
                            chk_C_GarAssurabilite.Enabled = True
                            If .C_GAR_GA_ON Then
                                ' ATTENTION BUG
                                ' Le programme calcule le nb de tranches
                                ' CALC_C_GAR_GA_NbTranches - > ((Create discount table)) 
                                ' IL FAUT INITIALISER .C_GAR_GA_Mt        'A - Prime avec mt dans la msg box
                                ' SINON ON CONSERVE LE DERNIER SALAIRE (Avant le pourcentage)
                                octotal = .C_GAR_GA_Mt
                                .C_GAR_GA_Mt = 0
                                CALC_C_GAR_GA_NbTranches()
                                System.Windows.Forms.Application.DoEvents()
                                .C_GAR_GA_Mt = octotal

                                ' No tranche available: the user is warned and the guarantee is
                                ' turned off and zeroed in both the model and the controls.
                                ' Otherwise the combo is set to the stored amount, so 1500 selects
                                ' the 1500 row when the list holds it.
                                If .C_GAR_GA_Nb_Tranches = 0 Then
                                    MsgBox(sErrGA_nonDispo, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                                    chk_C_GarAssurabilite.Checked = False
                                    cbo_C_GarAssurabil.Enabled = False
                                    .C_GAR_GA_ON = False
                                    .C_GAR_GA_Mt = 0
                                Else
                                    chk_C_GarAssurabilite.Checked = True
                                    chk_C_GarAssurabilite.Enabled = True
                                    cbo_C_GarAssurabil.Enabled = True
                                    cbo_C_GarAssurabil.Value = .C_GAR_GA_Mt
                                    Afficher_C_GA_Tranche()
                                End If
                            Else
                                chk_C_GarAssurabilite.Checked = False
                                ' When the guarantee is off, the combo value is set to 0 and
                                ' disabled and the tranche label is blanked.
                                cbo_C_GarAssurabil.Value = 0
                                cbo_C_GarAssurabil.Enabled = False
                                lbl_C_GA_Tranche.Text = ""
                            End If

                        End With

                    ' When the guarantee is not available nothing is changed, so its controls keep
                    ' the state they had.
                    Case False

                End Select

                'm_b_C_Gar_GA_Disp pas choisi et pas dispo

                LOAD_C_CBO_GAR_InvalPartiel()
                chk_C_Gar_InvalPart.Enabled = True
                System.Windows.Forms.Application.DoEvents()
                With m_cProg_A
                    Select Case .C_GAR_Inv_Part_ON
                        Case True
                            chk_C_Gar_InvalPart.Checked = True
                            chk_C_Gar_InvalPart.Enabled = True
                            ' The stored duration code selects the matching row of the
                            ' partial-disability combo.
                            cbo_C_Inval_Partiel.Value = .C_GAR_Inv_Part_CdDuree
                            cbo_C_Inval_Partiel.Enabled = True

                        Case False
                            chk_C_Gar_InvalPart.Checked = False
                            ' When the guarantee is off, the combo value is set to an empty string
                            ' and disabled.
                            cbo_C_Inval_Partiel.Value = ""
                            cbo_C_Inval_Partiel.Enabled = False

                    End Select
                End With   '.C_GAR_Inv_Part_ON

                With m_cProg_A
                    chk_C_Gar_VIH_Prof.Enabled = True
                    ' The VIH checkbox is always enabled here and simply mirrors the stored flag.
                    Select Case .C_GAR_VIH_Prof_ON
                        Case True
                            chk_C_Gar_VIH_Prof.Checked = True
                        Case False
                            chk_C_Gar_VIH_Prof.Checked = False
                    End Select
                End With

            End With   'Avec m_cProg_A

        Catch ex As Exception
            ' The error is reported in a message box and the routine stops at the step that
            ' failed.
            MsgBox("Forme Paire" & vbCrLf & " Sub AFFICHER_Tab_C_PAIRE()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region



#Region "INIT  Tab Paire A"
    '_____________________
    '   Clear controls 
    ' pour initialisation
    Public Sub CLEAR_CONTROLS_Init_A_PAIRE()

        Try
            ' The whole A tab is disabled while the controls below are reset.
            With Me.tab_A_Paire
                .Enabled = False
            End With   ' With Me.tab_A_Paire

            'Ici seulement Affichage...
            With Me.txt_SalaireAnn
                ' The salary box is disabled because it is shown for display only.
                .Enabled = False
            End With

            cbo_A_StrPrime.Text = ""
            chk_A_PrestationImposable.Checked = False
            ' The four base lines are cleared and then locked, in the same order 1 to 4.
            CLEAR_A_LIGNE_Base(1)
            CLEAR_A_LIGNE_Base(2)
            CLEAR_A_LIGNE_Base(3)
            CLEAR_A_LIGNE_Base(4)
            AUTORISER_A_LIGNE_Base(False, 1)
            AUTORISER_A_LIGNE_Base(False, 2)
            AUTORISER_A_LIGNE_Base(False, 3)
            AUTORISER_A_LIGNE_Base(False, 4)
            ' Garantie Assurabilité  -------------------------------------
            With chk_A_GarAssurabilite
                ' The box is unchecked here, and whether it is enabled is decided later by
                ' SET_A_GAR_GA_ENABLED.
                .Checked = False
            End With
            With cbo_A_GarAssurabil
                .Text = ""
                .Enabled = False
            End With
            lbl_A_GA_Tranche.Text = ""
            gBox_A_Indemnite.Text = ""
            ' Garantie Exonération des primes-------------------------------------
            LOAD_A_CBO_GAR_InvalPartiel()
            ' These two checkboxes are enabled even though the tab that contains them was just
            ' disabled.
            chk_A_Gar_InvalPart.Enabled = True
            chk_A_Gar_InvalResid.Enabled = True

            chk_A_GarAssurabilite.Enabled = SET_A_GAR_GA_ENABLED()

            ' Profession habituelle Accident
            With cbo_A_Prof_Hab
                .Text = ""
                .Enabled = False
            End With
            ' Exonéraiton des primes - Invalidé avec cause
            With cbo_A_Inval_Partiel
                .Text = ""
                .Enabled = False
            End With
            ' Maintien de l'Assurance
            With cbo_A_DMA
                .Text = ""
                .Enabled = False
            End With
            With chk_A_Gar_Prof_Hab
                ' The checkboxes from here on are only unchecked; their enabled state is left as
                ' it was.
                .Checked = False
            End With
            With chk_A_Gar_InvalPart
                .Checked = False
            End With
            With chk_A_Gar_InvalResid
                .Checked = False
            End With
            With chk_A_Gar_Rdp
                .Checked = False
            End With
            With cbo_A_Paire_Rdp
                .Text = ""
                .Enabled = False
            End With
            With chk_A_Gar_Index
                .Checked = False
            End With
            With chk_A_Gar_IndemRetro
                .Checked = False
            End With
            With chk_A_Gar_AssM_Comp
                .Checked = False
            End With
            With chk_A_Gar_VIH_Prof
                .Checked = False
            End With
            With chk_A_Gar_DMA
                .Checked = False
            End With

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub CLEAR_CONTROLS_Init_A_PAIRE()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ' Effacer les pnl en bas des groupe A et B
    'Cette routine raz tout peut importe l'onglet
    Public Sub CLEAR_A_GARANTIES_etc()

        Try
            ' Raised so that handlers testing m_b_Posting, such as cbo_C_GarAssurabil_RowSelected,
            ' ignore the changes made here; the Finally block lowers it even after an error.
            m_b_Posting = True
            cbo_A_StrPrime.Text = ""
            chk_A_PrestationImposable.Checked = False

            ' Garantie Assurabilité  -------------------------------------
            With chk_A_GarAssurabilite
                ' Unlike CLEAR_CONTROLS_Init_A_PAIRE, this routine disables the box first and
                ' leaves the tab, salary box and base lines untouched.
                .Checked = False
                .Enabled = False
            End With
            With cbo_A_GarAssurabil
                .Text = ""
                .Enabled = False
            End With
            lbl_A_GA_Tranche.Text = ""

            ' Garantie Exonération des primes-------------------------------------
            LOAD_A_CBO_GAR_InvalPartiel()
            chk_A_Gar_InvalPart.Enabled = True
            chk_A_Gar_InvalResid.Enabled = True
            '#7 2009 02 24
            ' Inval Pard et totale avec maintien 2002,5xxx
            chk_A_GarAssurabilite.Enabled = SET_A_GAR_GA_ENABLED()

            ' Profession habituelle Accident
            With cbo_A_Prof_Hab
                .Text = ""
                .Enabled = False
            End With
            ' Exonéraiton des primes - Invalidé avec cause
            With cbo_A_Inval_Partiel
                .Text = ""
                .Enabled = False
            End With
            ' Maintien de l'Assurance
            With cbo_A_DMA
                .Text = ""
                .Enabled = False
            End With
            With chk_A_Gar_Prof_Hab
                .Checked = False
            End With
            With chk_A_Gar_InvalPart
                .Checked = False
            End With
            With chk_A_Gar_InvalResid
                .Checked = False
            End With
            With chk_A_Gar_Rdp
                .Checked = False
            End With
            With cbo_A_Paire_Rdp
                .Text = ""
                .Enabled = False
            End With
            With chk_A_Gar_Index
                .Checked = False
            End With
            With chk_A_Gar_IndemRetro
                .Checked = False
            End With
            With chk_A_Gar_AssM_Comp
                .Checked = False
            End With
            With chk_A_Gar_VIH_Prof
                .Checked = False
            End With
            With chk_A_Gar_DMA
                .Checked = False
            End With

            'A6 2009 02 11
            With m_cProg_A
                ' Structure des primes 

                .A_StructPrime = ""
                ' After the controls, the matching model fields are reset: flags to False, codes
                ' to empty strings, and the annual and monthly premiums of lines L1 to L4 to zero.
                .A_PrestImposab = False

                .A_GAR_GA_ON = False
                .A_GAR_GA_Mt = 0
                .A_GAR_GA_Nb_Tranches = 0
                .A_GAR_GA_Carence = ""
                .A_GAR_GA_Periode = ""
                .A_GAR_GA_Prime_An = 0
                .A_GAR_GA_Prime_Ms = 0

                .A_GAR_Prof_Hab_ON = False
                .A_GAR_Prof_Hab_CdDuree = ""

                .A_GAR_Prof_Hab_L1_Prime_An = 0
                .A_GAR_Prof_Hab_L1_Prime_Ms = 0
                .A_GAR_Prof_Hab_L2_Prime_An = 0
                .A_GAR_Prof_Hab_L2_Prime_Ms = 0
                .A_GAR_Prof_Hab_L3_Prime_An = 0
                .A_GAR_Prof_Hab_L3_Prime_Ms = 0
                .A_GAR_Prof_Hab_L4_Prime_An = 0
                .A_GAR_Prof_Hab_L4_Prime_Ms = 0

                .A_GAR_Inv_Part_ON = False
                .A_GAR_Inv_Part_CdDuree = ""
                .A_GAR_Inv_Part_L1_Prime_An = 0
                .A_GAR_Inv_Part_L1_Prime_Ms = 0
                .A_GAR_Inv_Part_L2_Prime_An = 0
                .A_GAR_Inv_Part_L2_Prime_Ms = 0
                .A_GAR_Inv_Part_L3_Prime_An = 0
                .A_GAR_Inv_Part_L3_Prime_Ms = 0
                .A_GAR_Inv_Part_L4_Prime_An = 0
                .A_GAR_Inv_Part_L4_Prime_Ms = 0

                .A_GAR_Inv_Resid_ON = False
                .A_GAR_Inv_Resid_L1_Prime_An = 0
                .A_GAR_Inv_Resid_L1_Prime_Ms = 0
                .A_GAR_Inv_Resid_L2_Prime_An = 0
                .A_GAR_Inv_Resid_L2_Prime_Ms = 0
                .A_GAR_Inv_Resid_L3_Prime_An = 0
                .A_GAR_Inv_Resid_L3_Prime_Ms = 0
                .A_GAR_Inv_Resid_L4_Prime_An = 0
                .A_GAR_Inv_Resid_L4_Prime_Ms = 0

                .A_GAR_Remb_10_ON = False
                .A_GAR_Remb_10_Som_Primes = 0
                .A_GAR_Remb_10_Carence = ""
                ' The rank is reset together with its code, so neither keeps a previous choice.
                .A_GAR_Remb_10_Carence_Rang = 0
                .A_GAR_Remb_10_Prime_An = 0
                .A_GAR_Remb_10_Prime_Ms = 0

                ' No repayment choice stays selected after the reset.
                .A_GAR_Rdp_Chosen = ""

                .A_GAR_Index_ON = False
                .A_GAR_Index_L1_Prime_An = 0
                .A_GAR_Index_L1_Prime_Ms = 0
                .A_GAR_Index_L2_Prime_An = 0
                .A_GAR_Index_L2_Prime_Ms = 0
                .A_GAR_Index_L3_Prime_An = 0
                .A_GAR_Index_L3_Prime_Ms = 0
                .A_GAR_Index_L4_Prime_An = 0
                .A_GAR_Index_L4_Prime_Ms = 0

                .A_GAR_IndemRetro_ON = False
                .A_GAR_IndemRetro_L1_Prime_An = 0
                .A_GAR_IndemRetro_L1_Prime_Ms = 0
                .A_GAR_IndemRetro_L2_Prime_An = 0
                .A_GAR_IndemRetro_L2_Prime_Ms = 0
                .A_GAR_IndemRetro_L3_Prime_An = 0
                .A_GAR_IndemRetro_L3_Prime_Ms = 0
                .A_GAR_IndemRetro_L4_Prime_An = 0
                .A_GAR_IndemRetro_L4_Prime_Ms = 0

                .A_GAR_AssM_Comp_ON = False
                .A_GAR_AssM_Comp_Prime_An = 0
                .A_GAR_AssM_Comp_Prime_Ms = 0

                .A_GAR_VIH_Prof_ON = False
                .A_GAR_VIH_Prof_L1_Prime_An = 0
                .A_GAR_VIH_Prof_L1_Prime_Ms = 0
                .A_GAR_VIH_Prof_L2_Prime_An = 0
                .A_GAR_VIH_Prof_L2_Prime_Ms = 0
                .A_GAR_VIH_Prof_L3_Prime_An = 0
                .A_GAR_VIH_Prof_L3_Prime_Ms = 0
                .A_GAR_VIH_Prof_L4_Prime_An = 0
                .A_GAR_VIH_Prof_L4_Prime_Ms = 0

                .A_GAR_DMA_ON = False
                ' The DMA amount is zeroed along with its premiums, as is done for the
                ' insurability amount above.
                .A_GAR_DMA_Mt = 0
                .A_GAR_DMA_Prime_An = 0
                .A_GAR_DMA_Prime_Ms = 0

            End With

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub  CLEAR_A_GARANTIES_etc()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Lowered here so the guarded handlers react again even when the reset failed partway
            ' through.
            m_b_Posting = False
        End Try

    End Sub
#End Region

    Public Sub chk_C_Prt_AltTableau_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_C_Prt_AltTableau.CheckedChanged
        ' The print option is copied into a form flag each time the box changes.
        m_b_C_Sec_AltTableau = chk_C_Prt_AltTableau.Checked
    End Sub

    Public Sub chk_C_Prt_DescComplet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_C_Prt_DescComplet.CheckedChanged
        m_b_C_Sec_DescComplet = chk_C_Prt_DescComplet.Checked
        ' Full description and protection summary exclude each other: checking one disables the
        ' other, and unchecking it enables the other again.
        chk_C_Prt_ResumeProtect.Enabled = Not m_b_C_Sec_DescComplet
    End Sub

    Public Sub chk_C_Prt_ResumeProtect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_C_Prt_ResumeProtect.CheckedChanged
        m_b_C_Sec_ResumeProtect = chk_C_Prt_ResumeProtect.Checked
        ' Same rule from the other side, so the UI never lets both boxes be checked at once.
        chk_C_Prt_DescComplet.Enabled = Not m_b_C_Sec_ResumeProtect
    End Sub

#End Region

    ''' <summary>
    ''' Returns True when validation fails, not when it passes; the messages are added to the
    ''' caller's Msg_Err.
    ''' </summary>
    Public Function Valider_Classe_et_Salaire(ByRef Msg_Err As String) As Boolean

        Dim bErr As Boolean = False
        Dim s_Err_SalMin As String = ""
        Dim s_Err_ClasseBlanc As String = ""

        Try
            Select Case g_s_Lang
                Case "F"
                    s_Err_SalMin = " Le salaire annuel minimal requis est de 4 800 $"
                    s_Err_ClasseBlanc = " La catégorie d'emploi est à blanc"
                Case "A"
                    s_Err_SalMin = " Annual salary - the minimum is $4,800"
                    s_Err_ClasseBlanc = " The occupational class is required"
            End Select

            ' Trim makes a class made only of spaces count as blank.
            If Len(Trim(m_cProg_A.Cli_ClasseCd)) = 0 Then
                bErr = True
                Msg_Err = s_Err_ClasseBlanc
            End If
            ' A blank class with a 4000 salary returns True with the class message, a line break,
            ' then the salary message; a salary failure alone adds a line break to whatever text
            ' Msg_Err already held.
            If m_cProg_A.Cli_SalaireAnn < 4800 Then
                bErr = True
                Msg_Err = Msg_Err & vbCrLf & s_Err_SalMin
            End If
        Catch ex As Exception
            ' After an error the message box appears and the function returns whatever bErr held
            ' at that point.
            MsgBox("Forme Paire" & vbCrLf & " Sub  Valider_Classe_et_Salaire()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally

        End Try
        Return bErr

    End Function



End Class
