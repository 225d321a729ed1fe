' Loads a saved debt-insurance quote from m_cProg_A into the form's controls, and checks it before
' it is saved. AFFICHER_SOUMISSION_Existante drives the load: it fills the client tab, then the
' debt-insurance tab, recalculates through CALC_TOUT and shows the premium text when m_cCALC
' reports an annual premium. The steps share form-level state: m_cProg_A holds the stored values,
' m_cCALC holds the calculation results, s_Titre_Mbox holds the message-box title for the language
' in TelreNix.g_s_Lang, and m_b_Posting is raised for the whole load. VALIDER_Save_Rap applies the
' save rules on top of the flag set by SET_SAVE_PRINT_SELON_ERR. INIT_Grd_Primes binds m_datPrimes
' to a read-only two-column grid.
Option Compare Text
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Drawing
Imports Infragistics.Win.UltraWinTabControl

Imports Infragistics.Win.UltraWinEditors

Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form

    '  Object Araignée pour sauvegarder l'état de l'Assurance Dette

    ' Gere le grid des primes totales

#Region "VALIDER_Save_Rap()"
    ''' <summary>
    ''' Returns True only when three things hold: the error-driven save flag is on, at least one
    ''' protection type is ticked, and the total disability amount is either zero or at least 400.
    ''' Only the first failing rule is reported, in one message box. If an exception occurs before a
    ''' result is assigned, the error is logged and shown, and the function returns its default
    ''' value, False.
    ''' </summary>
    Public Function VALIDER_Save_Rap() As Boolean
        ':Version 2012-09-12
        '
        ' ATTENTION à assurer la liaison entre les Tableaux  : RESIL ET ASSURVIE 
        ' TABLEAU D'ASSURANCE VIE

        Dim sMsg_400$, sMsg_Min$, sMsg_Typ$, sMsg_Medecin$
        ' Mirrors Nb_Erreur: True as soon as one rule has failed.
        Dim Erreur_Type As Boolean
        Dim Erreur_Msg$ = ""
        Dim Nb_Erreur% = 0
        sMsg_400 = ""
        sMsg_Min = ""
        sMsg_Typ = ""
        sMsg_Medecin = ""
        Dim Tot_Mt_Invalidite As Decimal
        Dim b_DroitReassur As Boolean
        Try

            ' Only "F" and "A" set the texts. Any other language code leaves the messages empty
            ' and keeps the previous s_Titre_Mbox.
            Select Case TelreNix.g_s_Lang

                Case "F"
                    sMsg_400 = " ASSUR-DETTE - La somme des indemnités doit être >= à 400 $ "
                    sMsg_Min = " ASSUR-DETTE - La prime mensuelle doit être >= à 20 $ "
                    ' s_Titre_Mbox is form-level, so this title is also used by message boxes that
                    ' other methods show later.
                    s_Titre_Mbox = " Boreal Vie - Soumission "
                    sMsg_Typ = " Veuillez choisir le type de protection. "
                    sMsg_Medecin = " ASSUR-DETTE - Veuillez corriger les erreurs "

                Case "A"

                    sMsg_400 = " ASSURE-DEBT - The sum of disibility benefits must be >= $400 "
                    sMsg_Min = " ASSURE-DEBT - The monthly premium must be >= $20 "
                    s_Titre_Mbox = " Boreal Vie - Illustration "
                    sMsg_Typ = " Please choose the protection type. "
                    sMsg_Medecin = " ASSURE-DEBT - Please, correct the errors "
            End Select

            ' Counters are reset here even though they were initialised above, so each validation
            ' starts from zero errors.
            Nb_Erreur = 0
            Erreur_Msg = ""
            Tot_Mt_Invalidite = 0D
            b_DroitReassur = False

            ' CHECK les ERREURS
            SET_SAVE_PRINT_SELON_ERR()

            ' m_bSaveEnabled comes from SET_SAVE_PRINT_SELON_ERR, called just before. When it is
            ' off, the function returns False without its own message box.
            If m_bSaveEnabled = False Then
                VALIDER_Save_Rap = False

                Exit Function

            Else
                With m_cProg_A
                    ' Adds the disability amounts of the three lines. For example, 250 + 100 + 0
                    ' gives 350.
                    Tot_Mt_Invalidite = .AD_L1_MtInval + .AD_L2_MtInval + .AD_L3_MtInval
                    ' Any one of the four protection types is enough for b_DroitReassur. With none
                    ' ticked, the type error is raised no matter what the amounts are.
                    If (.AD_ProtectPerso = True Or _
                        .AD_ProtectCom = True Or _
                        .AD_ProtectMulti = True Or _
                        .AD_ProtectMedecin = True) Then
                        b_DroitReassur = True
                    End If
                End With

                ' The type check comes before the amount check, so when both fail only sMsg_Typ is
                ' shown and Nb_Erreur never goes above 1.
                If b_DroitReassur = False Then
                    Erreur_Msg = sMsg_Typ
                    Nb_Erreur = Nb_Erreur + 1
                ElseIf (Tot_Mt_Invalidite > 0 And Tot_Mt_Invalidite < 400) Then   ' 1. Le total des Invalidites < 400$
                    Erreur_Msg = sMsg_400
                    Nb_Erreur = Nb_Erreur + 1
                Else
                    ' Rider availability is recomputed from the waiting period only when both
                    ' rules pass.
                    SET_GAR_Disp_Selon_Carencee()
                End If

            End If
            If Nb_Erreur = 0 Then
                Erreur_Type = False
            Else
                Erreur_Type = True
                ' A single message box with the one error found, titled with the language-specific
                ' s_Titre_Mbox.
                MsgBox(Erreur_Msg, MsgBoxStyle.Exclamation, s_Titre_Mbox)

            End If

            If (Erreur_Type = True) Then
                VALIDER_Save_Rap = False
            Else
                VALIDER_Save_Rap = True
            End If


        Catch ex As Exception
            ' The log and the message name the routine so the failing step can be traced.
            WriteErrLog(" Sub  VALIDER_Save_Rap()", ex.Message)
            MsgBox("Forme AssDette" & vbNewLine & _
                   " Sub  VALIDER_Save_Rap()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        Exit Function
    End Function
#End Region

#Region "AFFICHER_SOUMISSION_Existante()"
    ''' <summary>
    ''' Order matters. Errors and rider availability are reset first, then the client tab is filled
    ''' before the debt-insurance tab, then CALC_TOUT runs on the loaded values, and only then is
    ''' the premium text shown. The Finally block restores the toolbar, the cursor and m_b_Posting
    ''' even when a step throws.
    ''' </summary>
    Public Sub AFFICHER_SOUMISSION_Existante()

        ' Affiche la soumission lorsqu'il existe deja une soumission
        Try

            ' The toolbar stays disabled and m_b_Posting stays True for the whole load. Both are
            ' switched back only in Finally.
            TOOLBAR_Enable_Disable(False)
            m_b_Posting = True

            Me.Cursor = Cursors.WaitCursor

            ' Always reopens on the first tab and allows printing of the loaded quote.
            tab_AssDette.Tabs(0).Selected = True
            cmd_Print_A.Enabled = True


            SET_ERREURS_a_NIL()

            SET_GAR_Disp()

            AFFICHER_Tab__CLIENT_TITULAIRE()

            AFFICHER_tab_AssDet()

            CALC_TOUT()

            ' Efface grd des primes
            m_datPrimes.Clear()
            ' AD__Tot_Primes_An is filled by CALC_TOUT. When it is zero, m_datPrimes stays empty
            ' and no premium text is shown.
            If m_cCALC.AD__Tot_Primes_An > 0 Then
                AFFICHER_RTB()
            End If

        Catch ex As Exception
            WriteErrLog(" Sub   AFFICHER_SOUMISSION_Existante()", ex.Message)
            ' The message also names the form and the routine, in addition to the exception text.
            MsgBox("Forme AssDette" & vbNewLine & _
           " Sub   AFFICHER_SOUMISSION_Existante()" & vbNewLine & _
           " Etape =  sEtape " & vbNewLine & ex.Message, _
                                MsgBoxStyle.Exclamation)

        Finally

            ' Seulement s'il y a un salaire
            If m_cProg_A.Cli_SalaireAnn > 0 Then
                ' The product tab is enabled only when an annual salary exists. It is never
                ' disabled here, so a tab that was already enabled stays enabled.
                tab_Prod_AssDet.Enabled = True
            End If


            TOOLBAR_Enable_Disable(True)

            Me.Cursor = Cursors.Default

            m_b_Posting = False
        End Try
    End Sub
#End Region

#Region "AFFICHER_Tab__CLIENT_TITULAIRE()"
    ''' <summary>
    ''' Copies the client fields of m_cProg_A into the client controls. It locks the class combo and
    ''' the extended-disability rider for physician protection and opens the surcharge group box
    ''' when needed. For class C it only reloads the waiting-period combo; for other classes it
    ''' enables the product tab when there is a salary and runs the commercial and physician
    ''' availability checks.
    ''' </summary>
    Public Sub AFFICHER_Tab__CLIENT_TITULAIRE()
        ' Recoi la valeur de la Classe du Client


        Try
            Select Case TelreNix.g_s_Lang

                Case "F"
                    s_Titre_Mbox = "Boreal Vie - Soumission"

                Case "A"
                    s_Titre_Mbox = "Boreal Vie - Illustration"
            End Select
            '
            Dim cProg_A As c_AssDette = m_cProg_A
            ' cProg_A is only a local alias of m_cProg_A. After it is released below, the code
            ' reads m_cProg_A directly.
            txt_Titulaire.Text = cProg_A.Cli_Titulaire

            Me.cbo_ClasseAD.Value = m_cProg_A.Cli_ClasseCd
            Me.txt_SalaireAnn.Enabled = True
            ' The salary is shown through FORMATER_Dollar_PasCenne, and the salary box is always
            ' enabled first.
            txt_SalaireAnn.Text = FORMATER_Dollar_PasCenne(cProg_A.Cli_SalaireAnn)
            chk_TravDomicil.Checked = cProg_A.Cli_TravDomicile


            ' The surcharge percentages are shown with plain ToString, so they follow the current
            ' culture's number format.
            txt_SurpAssInval_PCent.Text = cProg_A.Cli_SprimeInvalPcent.ToString
            txt_SurpAssVie_PCent.Text = cProg_A.Cli_SprimeAssViePcent.ToString

            chk_ProtPersonnel.Checked = cProg_A.AD_ProtectPerso
            chk_ProtCommercial.Checked = cProg_A.AD_ProtectCom
            chk_ProtMultiLogement.Checked = cProg_A.AD_ProtectMulti

            ' Cas Medecin, keep class A, remove Invalidité rider
            If cProg_A.AD_ProtectMedecin = True Then
                ' With physician protection both the class and the extended-disability rider are
                ' locked. Without it, both are unlocked again, so a reload after changing the
                ' protection type sets them back.
                Me.cbo_ClasseAD.Enabled = False 'AD_ProtectMedecin, on NE PEUT CHANGER la classe
                Me.chk_Gar_ProlongInv.Enabled = False 'PAS DISPONIBLE sur PRODUIT médecin
            Else
                Me.cbo_ClasseAD.Enabled = True
                Me.chk_Gar_ProlongInv.Enabled = True
            End If
            chk_DroitTransform.Checked = cProg_A.AD_DroitTransform
            cProg_A = Nothing '################################################################ FIN WITH

            ' Verif les % surprime si besoin de checker la case
            If m_cProg_A.Cli_SprimeInvalPcent > 0 Or m_cProg_A.Cli_SprimeAssViePcent > 0 Or m_cProg_A.AD_ProtectMedecin = True Then
                Expand_GBox_Rabais.Expanded = True
            Else
                Expand_GBox_Rabais.Expanded = False
            End If

            'SELON la classe du client , permettre le type de protection
            If m_cProg_A.Cli_ClasseCd.Trim = "C" Then
                ' Classe C pas de Reassurance, 2 mois
                Me.RELOAD_CBO_Carence()

            Else
                ' The salary condition matches the one in AFFICHER_SOUMISSION_Existante's Finally
                ' block. A zero salary leaves the tab's state as it was.
                If m_cProg_A.Cli_SalaireAnn > 0 Then
                    tab_Prod_AssDet.Enabled = True
                End If
                ' Commercial availability is checked before physician availability, and neither
                ' check runs for class C. Under Option Compare Text, "c" also counts as class C.
                Me.Verif_Commercial_Disp()

                Me.Verif_Medecin_Disp()

            End If

        Catch ex As Exception
            WriteErrLog(" Sub  AFFICHER_Tab__CLIENT_TITULAIRE()", ex.Message)
            MsgBox("Forme AssDette" & vbNewLine & _
                   " Sub  AFFICHER_Tab__CLIENT_TITULAIRE()" & vbNewLine & _
                   ex.Message, MsgBoxStyle.Exclamation)
        End Try
        Exit Sub
    End Sub
#End Region

#Region "AFFICHER ASSURE-DETTE"
    Private Sub AFFICHER_tab_AssDet()
        ':Version 2012-09-04
        ' Affiche Ruban Assure-Dette
        Dim AssVie_1 As Decimal
        Dim AssVie_2 As Decimal
        Dim sMsgRider = ""
        Dim sMsgDispo = ""
        Dim sMsgSelect = ""

        AssVie_1 = 0D
        AssVie_2 = 0D

        ' la validation du Prix des primes sont realisées par cCALC_AssDette
        Dim Max_Tot As Decimal
        Dim b_AltTableau As Boolean
        Dim b_GA_Disp As Boolean
        Dim b_blank_StrPrim As Boolean

        ' Starts True and becomes False only in the line-3 branch. It then disables the
        ' alternate-table checkbox and limits the partial-disability, professional, retroactive,
        ' VIH and extended-disability riders.
        b_AltTableau = True

        Try

            ' LANG initialisée dans CALC_TOUT()
            Select Case TelreNix.g_s_Lang

                ' Same language switch as in VALIDER_Save_Rap. Codes other than "F" and "A" leave
                ' the messages empty.
                Case "F"
                    sMsgRider = " ASSUR-DETTE - ERREUR - Structure de primes "
                    sMsgSelect = " SVP Vérifier la sélection "
                    sMsgDispo = " ASSUR-DETTE - Garantie Assurabilité élargie non disponible "
                    s_Titre_Mbox = "Boreal Vie - Soumission"

                Case "A"
                    sMsgRider = " ASSURE-DEBT - ERROR - Premium structure "
                    sMsgSelect = " Please verify the selection "
                    sMsgDispo = " ASSURE-DEBT - Guaranteed insurability (expanded) not available "
                    s_Titre_Mbox = "Boreal Vie - Illustration"

            End Select

            ' a) Sauvegarder, à jamais, la garantie crance conjointe non modifiable
            'VALEUR DU CBO == 1
            Me.chk_GarCreanceConjointe.Enabled = False
            ' The joint-creditor guarantee is forced on and locked each time the tab is displayed,
            ' whatever value was saved.
            Me.chk_GarCreanceConjointe.Checked = True

            '3003 Fixer le LIMITE MAX en fonction de la classe du client selon les régles
            '@@@@@@@@@@@@@@@@@
            Max_Tot = Find_Max_Tot()
            ' The class-based maximum is stored into m_cCALC before any of the recalculations
            ' below read it.
            m_cCALC.AD__Max_Tot = Max_Tot
            '@@@@@@@@@@@@@@@@@@

            ' c) Affecter a la variable b_AltTableau, le droit ou non a la garantie viager bonifié (alterné)  
            With m_cProg_A
                ' Init: Selon les valeurs stockées dans l'objet Araignée m_sProg_A
                Dim Mt_Inval_Tot = .AD_L1_MtInval + .AD_L2_MtInval + .AD_L3_MtInval

                ' Path with no disability amount on any line: the tab is cleared and the method
                ' returns before the premium structure or any rider is loaded.
                If Mt_Inval_Tot = 0 Then

                    '    Se362  CLEAR SCREEN   -----------------------------------------
                    ' 1. Clear Rider, et met OFF seulement si getcap a ouvert le produit
                    Me.CLEAR_CONTROLS_Init_ASSUR_DETTE()
                    ' 2. Valider si age < 55, afficher cadre 65 ans & block 100ans
                    If m_cClient_EC.Age_DA < 55 Then
                        Me.gBox_Inval_65ans.Enabled = True
                        Me.chk_DroitTransform.Checked = False
                        Me.chk_DroitTransform.Enabled = False
                        Me.gBox_Inval_100ans.Enabled = False
                        Me.CLEAR_LIGNE_Base(3)

                    Else
                        Me.gBox_Inval_65ans.Enabled = True
                        ' From 55 on, the 100-year group opens only without commercial or
                        ' physician protection. Otherwise its enabled state is left as the clear
                        ' step set it.
                        If (.AD_ProtectCom = False And _
                            .AD_ProtectMedecin = False) Then
                            Me.gBox_Inval_100ans.Enabled = True
                            Me.chk_DroitTransform.Enabled = False
                        End If
                    End If
                    Me.txt_SalaireAnn.Enabled = True

                    ' Recharge le tableau des Primes
                    CALC_Solde_Disponible_Tot()

                    ' Recharge Mt-Max Inval - Max Mins
                    AFFICHER_MT_Max()

                    ' The early exit skips the premium structure, the waiting periods and every
                    ' rider.
                    Exit Sub

                Else

                    If .AD_L1_MtInval + .AD_L2_MtInval = 0 Then
                        Me.gBox_Inval_65ans.Enabled = False
                        SET_Blocked_Riders()

                    Else
                        Me.gBox_Inval_65ans.Enabled = True
                        SET_GAR_Disp()
                    End If

                    If .AD_L3_MtInval = 0 Then
                        ' DROIT INVALIDITE TRANSFORMABLE mettre  VIDE et BLOCK 100ans
                        Me.chk_DroitTransform.Checked = False
                        ' Without a line-3 amount the convertible right is unticked and the
                        ' 100-year group locked, then rider availability is recomputed.
                        Me.gBox_Inval_100ans.Enabled = False

                        SET_GAR_Disp()

                    Else
                        If .AD_ProtectCom = False And _
                           m_cClient_EC.Age_DA >= 55 And _
                           .AD_ProtectMedecin = False Then

                            Me.gBox_Inval_100ans.Enabled = True
                            SET_Blocked_Riders()
                        End If
                    End If
                    '##################################################################
                    ' FIN CAS Si tout les tableaux sont SANS SOLDE
                    '##################################################################
                End If
            End With

            With m_cProg_A
                ' If the saved structure matches no item in the combo, its Text stays empty. The
                ' user is then warned, the dropdown is closed and the combo's current value is
                ' written back to m_cProg_A.
                Me.cbo_StrPrime.Value = .AD_StructPrime

                ' Si l'erreur de structure de prime ???
                If Me.cbo_StrPrime.Text.Length = 0 Then
                    MsgBox(sMsgRider & vbNewLine & sMsgSelect, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                    Me.cbo_StrPrime.PerformAction(CType(UltraComboAction.CloseDropdown, UltraComboAction))
                    ' remettre la valeur a sauvegarder
                    .AD_StructPrime = Me.cbo_StrPrime.Value.ToString
                End If

                ' v.2012-10  CLOSE PAGE EVENT
                b_blank_StrPrim = Me.m_b_Posting
                ' m_b_Posting is saved in b_blank_StrPrim and cleared only while
                ' RELOAD_CBO_Carence runs, then restored at the next step. The surrounding load
                ' keeps its flag.
                Me.m_b_Posting = False

                ' Carence & Mt_AssVie
                Me.RELOAD_CBO_Carence()

                Me.m_b_Posting = b_blank_StrPrim

                If .AD_L1_MtInval > 0 Then
                    ' a) Permet de contourner le bug Infragistics 
                    AssVie_1 = .AD_L1_MtAssVie

                    ' a) chargement de la Combo AssVie_1 Assurance Vie
                    LOAD_CBO_Ass_Vie(1, .AD_L1_MtInval)
                    ' DoEvents lets pending window messages, including control events, run before
                    ' the line is enabled and filled.
                    System.Windows.Forms.Application.DoEvents()

                    ' Enable Lgn 1
                    AUTORISER_LIGNE_Base(True, 1)

                    txt_L1_Inval.Text = FORMATER_Dollar_PasCenne(.AD_L1_MtInval)
                    '   Ligne 1
                    Me.cbo_L1_Carence.Value = .AD_L1_Carence
                    Me.cbo_L1_Periode.Value = .AD_L1_Periode

                    ' cas Médecin Ass-Vie = ZERO et Verrouillé
                    If .AD_ProtectMedecin = False Then
                        Me.cbo_L1_AssVie.Value = AssVie_1
                        .AD_L1_MtAssVie = AssVie_1
                        Me.cbo_L1_AssVie.Enabled = True

                    Else
                        Me.cbo_L1_AssVie.Value = 0
                        .AD_L1_MtAssVie = 0
                        Me.cbo_L1_AssVie.Enabled = False
                    End If

                Else
                    ' A line without an amount is cleared and disabled.
                    CLEAR_LIGNE_Base(1)
                    AUTORISER_LIGNE_Base(False, 1)
                End If

                If .AD_L2_MtInval > 0 Then
                    ' a) Permet de contourner le bug Infragistics 
                    AssVie_2 = .AD_L2_MtAssVie

                    '      Affiche Assurance Vie _ 2
                    LOAD_CBO_Ass_Vie(2, .AD_L2_MtInval)
                    System.Windows.Forms.Application.DoEvents()

                    ' Enable Lgn 2
                    AUTORISER_LIGNE_Base(True, 2)

                    txt_L2_Inval.Text = FORMATER_Dollar_PasCenne(.AD_L2_MtInval)
                    '   Ligne 2
                    Me.cbo_L2_Carence.Value = .AD_L2_Carence
                    Me.cbo_L2_Periode.Value = .AD_L2_Periode

                    ' cas Médecin Ass-Vie = ZERO et Verrouillé
                    If .AD_ProtectMedecin = False Then
                        Me.cbo_L2_AssVie.Value = AssVie_2
                        .AD_L2_MtAssVie = AssVie_2
                        Me.cbo_L2_AssVie.Enabled = True

                    Else
                        Me.cbo_L2_AssVie.Value = 0
                        .AD_L2_MtAssVie = 0
                        Me.cbo_L2_AssVie.Enabled = False
                    End If

                Else
                    CLEAR_LIGNE_Base(2)
                    AUTORISER_LIGNE_Base(False, 2)
                End If

                ' Calc Max pour Alt_Tableau
                If .AD_L1_MtInval > 0 Or .AD_L2_MtInval > 0 Then
                    Me.chk_Prt_AltTableau.Enabled = True
                    Me.chk_Prt_AltTableau.Checked = False
                End If

                If .AD_L3_MtInval > 0 Then

                    b_AltTableau = False
                    ' a) Permet de contourner le bug Infragistics 
                    AssVie_1 = .AD_L3_MtAssVie

                    ' b) chargement de la Combo AssVie_1 Assurance Vie
                    LOAD_CBO_Ass_Vie(3, .AD_L3_MtInval)
                    System.Windows.Forms.Application.DoEvents()

                    ' Enable Lgn 3
                    AUTORISER_LIGNE_Base(True, 3)

                    Me.txt_L3_Inval.Text = FORMATER_Dollar_PasCenne(.AD_L3_MtInval)
                    Me.cbo_L3_AssVie.Value = AssVie_1
                    .AD_L3_MtAssVie = AssVie_1

                    ' Bloquer AltTableau
                    Me.chk_Prt_AltTableau.Enabled = False
                    Me.chk_Prt_AltTableau.Checked = False

                Else
                    CLEAR_LIGNE_Base(3)
                    AUTORISER_LIGNE_Base(False, 3)
                End If
            End With

            ' All three amount boxes are enabled here regardless of the line setup above.
            Me.txt_L1_Inval.Enabled = True
            Me.txt_L2_Inval.Enabled = True
            Me.txt_L3_Inval.Enabled = True
            '68-78

            CALC_GAR_GA_BASE_Mnt()

            ' RIDER GA
            b_GA_Disp = m_b_Gar_GA_Disp
            ' m_b_Gar_GA_Disp is read after CALC_GAR_GA_BASE_Mnt. When it is False, the GA
            ' controls are left as they were.
            Select Case b_GA_Disp
                Case True
                    ' a)  valider récalcule des Primes selon le calcul des carences 
                    '   Ajuster dans la fonction de sélection Assurabilité Elargie
                    With m_cProg_A
                        ' Calcul Le BASE POUR GA
                        If .AD_GAR_GA_ON = True Then

                            ' Permet le CLIC () suite a une Evenement de détection des idems
                            Dim mtga As Decimal
                            ' The saved GA amount is kept across LOAD_CBO_GAR_Assurabil and
                            ' restored afterwards, as is done for the life amounts.
                            mtga = .AD_GAR_GA_Mt
                            '52-58  GARANTIE ASSURABILITÉ ÉLARGIE'
                            LOAD_CBO_GAR_Assurabil()

                            .AD_GAR_GA_Mt = mtga
                            ' b) REMET la coche ON
                            Me.chk_GarAssurabilite.Checked = .AD_GAR_GA_ON
                            ' c) Re-affiche la Valeur
                            Me.cbo_GarAssurabil.Enabled = True

                            Me.cbo_GarAssurabil.Value = .AD_GAR_GA_Mt

                            ' On doit Permmetre a l'enfa d'afficher avant une sortie ????
                            System.Windows.Forms.Application.DoEvents()

                            ' Recharge le tableau des Primes
                            CALC_Solde_Disponible_Tot()

                            ' Recharge Mt-Max Inval - Max Mins
                            AFFICHER_MT_Max()

                        Else

                            ' GA off: the box is unticked and the combo set to 0 and locked. The
                            ' box is enabled only without commercial or physician protection;
                            ' otherwise its enabled state is not changed.
                            Me.chk_GarAssurabilite.Checked = False
                            If Not m_cProg_A.AD_ProtectCom And Not m_cProg_A.AD_ProtectMedecin Then
                                Me.chk_GarAssurabilite.Enabled = True
                            End If
                            Me.cbo_GarAssurabil.Value = 0

                            Me.cbo_GarAssurabil.Enabled = False
                        End If
                    End With

                Case False
            End Select

            ' Rider GIP
            LOAD_CBO_GAR_InvalPartiel()
            ' Both combos are filled before the saved durations are assigned to them below.
            LOAD_CBO_Prof_Hab()

            ' For example, a line-3 amount makes b_AltTableau False and disables both boxes. A
            ' saved partial-disability rider still re-enables its own box further down.
            Me.chk_Gar_InvalPart.Enabled = b_AltTableau
            Me.chk_Gar_Prof_Hab.Enabled = b_AltTableau


            System.Windows.Forms.Application.DoEvents()

            With m_cProg_A   '==========================================================================
                ' GAR_Prof_Hab_On          Coche Gar_Prof_Hab
                ' GAR_Inv_Part_CdDuree     CBO 
                ' GAR_Inv_Part_ON          Coche Gar_InvalPart

                If .AD_GAR_Prof_Hab_ON = True Then
                    Me.chk_Gar_Prof_Hab.Checked = True
                    ' The saved duration code is shown only when the rider is on. Otherwise the
                    ' combo is emptied and locked.
                    Me.cbo_Prof_Hab.Value = .AD_GAR_Prof_Hab_CdDuree
                    Me.cbo_Prof_Hab.Enabled = True
                Else
                    Me.chk_Gar_Prof_Hab.Checked = False
                    Me.cbo_Prof_Hab.Value = ""
                    Me.cbo_Prof_Hab.Enabled = False
                End If
            End With

            With m_cProg_A
                ' GAR.INVALIDITE PARTIELLE'
                If .AD_GAR_Inv_Part_ON = True Then
                    Me.chk_Gar_InvalPart.Checked = True
                    Me.chk_Gar_InvalPart.Enabled = True
                    Me.cbo_Inval_Partiel.Value = .AD_GAR_Inv_Part_CdDuree
                    Me.cbo_Inval_Partiel.Enabled = True

                Else
                    Me.chk_Gar_InvalPart.Checked = False
                    Me.cbo_Inval_Partiel.Value = ""
                    Me.cbo_Inval_Partiel.Enabled = False
                End If
            End With

            With m_cProg_A
                ' 82-92    Garantie Remboursement 15 ans de primes "

                If .AD_GAR_Rdp_Chosen <> "" Then
                    Me.chk_Gar_Remb15.Enabled = True
                    Me.chk_Gar_Remb15.Checked = True

                    Me.cbo_A_AD_Rdp.Enabled = True
                    Me.cbo_A_AD_Rdp.Value = .AD_GAR_Rdp_Chosen ' Table RDP
                    Me.cbo_A_AD_Rdp.Refresh()
                Else
                    Me.chk_Gar_Remb15.Checked = False
                    Call clearRDP()
                End If
            End With

            With m_cProg_A
                ' Each box is enabled first. A saved ON keeps it enabled and ticked; OFF leaves it
                ' enabled only when b_AltTableau is True.
                Me.chk_Gar_IndemRetro.Enabled = True
                If .AD_GAR_IndemRetro_ON = True Then
                    Me.chk_Gar_IndemRetro.Checked = True
                Else
                    Me.chk_Gar_IndemRetro.Checked = False
                    Me.chk_Gar_IndemRetro.Enabled = b_AltTableau
                End If
            End With

            With m_cProg_A
                ' Same pattern as the retroactive indemnity.
                Me.chk_Gar_VIH_Prof.Enabled = True
                If .AD_GAR_VIH_Prof_ON = True Then
                    Me.chk_Gar_VIH_Prof.Checked = True
                Else
                    Me.chk_Gar_VIH_Prof.Checked = False
                    Me.chk_Gar_VIH_Prof.Enabled = b_AltTableau
                End If
            End With

            With m_cProg_A
                ' Same pattern, but when OFF the box is also locked for commercial or physician
                ' protection, matching the physician lock in the client tab.
                Me.chk_Gar_ProlongInv.Enabled = True
                If .AD_GAR_ProlongInv_ON = True Then
                    Me.chk_Gar_ProlongInv.Checked = True
                Else
                    Me.chk_Gar_ProlongInv.Checked = False
                    If Not .AD_ProtectCom And Not .AD_ProtectMedecin Then
                        Me.chk_Gar_ProlongInv.Enabled = b_AltTableau
                    Else
                        Me.chk_Gar_ProlongInv.Enabled = False
                    End If
                End If
            End With

            ' Each line with an amount is validated from the displayed text, after formatting, so
            ' the check uses exactly what the user sees.
            If m_cProg_A.AD_L1_MtInval > 0 Then
                '   519.03 VALIDER UN MONTANT <= 100 000 $ ET MULTIPLE DE 1 000 $
                VALIDER_Mt_INVALIDITE(Me.txt_L1_Inval.Text.Trim, txt_L1_Inval, 1)
            End If

            If m_cProg_A.AD_L2_MtInval > 0 Then
                VALIDER_Mt_INVALIDITE(Me.txt_L2_Inval.Text.Trim, txt_L2_Inval, 2)
            End If

            If m_cProg_A.AD_L3_MtInval > 0 Then
                VALIDER_Mt_INVALIDITE(Me.txt_L3_Inval.Text.Trim, txt_L3_Inval, 3)
            End If


        Catch ex As Exception
            WriteErrLog(" Sub AFFICHER_tab_AssDet()", ex.Message)
            MsgBox("Forme AssDette" & vbNewLine & _
                   " Sub AFFICHER_tab_AssDet()" & vbNewLine & _
                   " Etape =  sEtape " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
#End Region

#Region "INIT_Grd_Primes()"
    ''' <summary>
    ''' Binds m_datPrimes to grd_Primes and makes the grid read-only, with no headers, caption or
    ''' row selectors. The first band needs at least two columns, because columns 0 and 1 are sized;
    ''' otherwise the exception is logged.
    ''' </summary>
    Public Sub INIT_Grd_Primes()
        '  Initialiser le Grid Prime
        Try
            ' Set grid props
            Me.grd_Primes.DataSource = m_datPrimes

            With Me.grd_Primes.DisplayLayout.Override
                ' White borders together with hidden row selectors make the grid read as plain
                ' text.
                .CellAppearance.BorderColor = Color.White
                .RowAppearance.BorderColor = Color.White
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With

            With Me.grd_Primes.DisplayLayout
                ' Pas d'entêtes de colonnes
                .Bands(0).ColHeadersVisible = False

                ' Pas de titre
                .CaptionVisible = Infragistics.Win.DefaultableBoolean.False

            End With

            ' Ici on definit des permissions que l'on donne à la grille
            '      donc pas d'entrée possible dans la grille
            With Me.grd_Primes.DisplayLayout.Bands(0).Override
                ' Adding, deleting and editing are all refused, so the grid only shows what the
                ' calculation writes into m_datPrimes.
                .AllowAddNew = AllowAddNew.No
                .AllowDelete = DefaultableBoolean.False
                .AllowUpdate = DefaultableBoolean.False
            End With

            Dim oBand2 As UltraGridBand = Me.grd_Primes.DisplayLayout.Bands(0)
            With oBand2
                ' AutoFree sizing together with multi-line cells lets long labels wrap and rows
                ' grow. The label column is 190 wide and left-aligned; the amount column is 95
                ' wide and right-aligned.
                .Override.RowSizing = RowSizing.AutoFree

                .Columns(0).Width = 190
                .Columns(1).Width = 95

                .Columns(0).CellAppearance.TextHAlign = HAlign.Left
                .Columns(1).CellAppearance.TextHAlign = HAlign.Right

                .Columns(0).CellMultiLine = DefaultableBoolean.True
                .Columns(1).CellMultiLine = DefaultableBoolean.True

            End With

        Catch ex As Exception
            ' Errors while setting up the layout are logged and shown, and the grid keeps whatever
            ' settings were applied before the failure.
            WriteErrLog(" Sub  INIT_Grd_Primes()", ex.Message)
            MsgBox("Forme AssDette" & vbNewLine & _
                   " Sub  INIT_Grd_Primes()" & vbNewLine & _
                   ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
#End Region

#Region "Controls & Variables"

#End Region

End Class
