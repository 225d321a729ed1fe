Option Compare Text

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports C1.C1Report
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf


Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form



    '=================================================================
    '=================================================================
    Sub tab_AssDette_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tab_AssDette.SelectedTabChanging
        '---------------------------------------------------------------------------
        Dim b_Erreur As Boolean
        Dim sMsg As String
        Dim s_Key As String = e.Tab.Key.ToLower
        Dim s_Err, s_Err_Pcn As String
        '---------------------------
        b_Erreur = False
        s_Err = ""
        sMsg = ""
        s_Err_Pcn = ""
        Try
            '---------------------------
            If m_b_Loading Or m_b_Posting Then
                ' During loading or posting the tab change goes through with no checks at all,
                ' since the handler returns before e.Cancel can be set.
                Exit Sub
            End If
            '-------------------------
            Select Case g_s_Lang
                ' The three texts start empty, so a language other than "F" or "A" gives empty
                ' messages. s_Titre_Mbox is a form-level field, so the title set here is also used
                ' by later message boxes.
                Case "F"
                    sMsg = " ERREUR "
                    s_Err_Pcn = " Cocher le type de protection!"
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    sMsg = " ERROR "
                    s_Err_Pcn = " Check the portection type!"
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select
            '---------------------------------
            Select Case e.Tab.Key.ToLower
                ' The key was lowercased, so "K_Prog_A" also matches. All the checks in this case
                ' run only when e.Tab has the key k_prog_a; other tabs skip to the GA check below.
                Case "k_prog_a"
                    ' A True result means an error. Setting e.Cancel keeps the current tab, and
                    ' the text in s_Err is shown under the language header.
                    b_Erreur = Valider_Classe_et_Salaire(s_Err)
                    '-----------------------------------------------
                    If b_Erreur Then
                        e.Cancel = True
                        MsgBox(sMsg & vbCrLf & s_Err, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                        Exit Sub
                    End If
                    '-----------------------------------------------
                    b_Erreur = (chk_ProtPersonnel.Checked = False And chk_ProtCommercial.Checked = False And chk_ProtMultiLogement.Checked = False And chk_ProtMedecin.Checked = False)
                    If b_Erreur Then
                        e.Cancel = True
                        MsgBox(s_Err_Pcn, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                        Exit Sub
                    End If
                    '-----------------------------------------------
                    If m_cProg_A.AD_L3_MtInval = 0 Then gBox_Inval_65ans.Enabled = True
                    If m_cProg_A.AD_L1_MtInval = 0 And m_cProg_A.AD_L2_MtInval = 0 Then
                        gBox_Inval_100ans.Enabled = (Not m_cProg_A.AD_ProtectCom And m_cClient_EC.Age_DA >= 55 And Not m_cProg_A.AD_ProtectMedecin)
                    End If
                    '-----------------------------------------------
                    If m_cProg_A.AD_L1_MtInval > 0 Then b_Erreur = VALIDER_Mt_INVALIDITE(txt_L1_Inval.Text.Trim, txt_L1_Inval, 1)
                    If b_Erreur Then
                        Call LOAD_CBO_GAR_Assurabil()
                    Else
                        If m_cProg_A.AD_L2_MtInval > 0 Then b_Erreur = VALIDER_Mt_INVALIDITE(txt_L2_Inval.Text.Trim, txt_L2_Inval, 2)
                        If b_Erreur Then
                            Call LOAD_CBO_GAR_Assurabil()
                        Else
                            If m_cProg_A.AD_L3_MtInval > 0 Then b_Erreur = VALIDER_Mt_INVALIDITE(txt_L3_Inval.Text.Trim, txt_L3_Inval, 3)
                            If b_Erreur Then
                                Call LOAD_CBO_GAR_Assurabil()
                            End If
                        End If
                    End If
            End Select
            '------------------------------------------------------------
            '------------------------------------------------------------
            If Not VALIDER_Mt_Ga() Then
                ' This check runs on every tab change, not just k_prog_a. When the GA amount
                ' fails, the rider is fully reset in the model (off, amount and both premiums
                ' zero) and on screen (combo cleared and disabled, box unchecked).
                m_cProg_A.AD_GAR_GA_ON = False
                m_cProg_A.AD_GAR_GA_Mt = 0
                m_cProg_A.AD_GAR_GA_Prime_Ms = 0
                m_cProg_A.AD_GAR_GA_Prime_An = 0
                cbo_GarAssurabil.Text = ""
                cbo_GarAssurabil.Enabled = False
                chk_GarAssurabilite.Checked = False
            End If
            '------------------------------------------------------------
            If cbo_ClasseAD.Text.Trim = "B" Or cbo_ClasseAD.Text.Trim = "C" Then
                ' Reloading the profession list for class B or C would drop the current text, so
                ' it is saved and put back. An empty saved text is not restored.
                Dim s_svg As String = cbo_Prof_Hab.Text
                Call LOAD_CBO_Prof_Hab()
                If s_svg <> "" Then cbo_Prof_Hab.Text = s_svg
            End If
            '------------------------------------------------------------
        Catch ex As Exception
            ' An exception stops the remaining steps. e.Cancel keeps whatever value it had at that
            ' moment.
            WriteErrLog(" Sub tab_AssDette_SelectedTabChanging()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub tab_AssDette_SelectedTabChanging()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    '==============================================================
    ' Sub  cmdHlp_GAR_Toutes_Click(ByVal sender ...
    '==============================================================
    Sub cmdHlp_GAR_Toutes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHlp_Salaire.Click, _
                                                                        cmdHlp_Surclasse.Click, cmdHlp_Trans100.Click, cmdHlp_GCC.Click, _
                                                                        cmdHlp_ProfHab.Click, _
                                                                        cmdHlp_InvalPartielle.Click, cmdHlp_IndemRetro.Click, cmdHlp_VIH.Click, cmdHlp_ProlongInv.Click, _
                                                                        cmdHlp_GA.Click, cmdHlp_Inval65.Click, cmdHlp_Inval100.Click, _
                                                                        cmdHlp_AssVie.Click, cmdHlp_StrPrime.Click, cmdHlp_Remb15.Click
        '------------------------------------------------------------
        Dim cmd As UltraButton
        Dim s_msg, s_Lang, s_Topic As String
        '------------------------------------------------------------
        Try
            ' One handler serves fifteen help buttons. The button's Name selects the topic id, for
            ' example cmdHlp_ProfHab gives "500" and cmdHlp_Salaire gives "1200". A sender that is
            ' not an UltraButton fails this cast and goes to the Catch.
            cmd = CType(sender, UltraButton)
            s_msg = ""
            s_Lang = ""
            s_Topic = ""
            '--------------------------------------
            ' l'equivalent du menu Aide
            '--------------------------------------
            Select Case cmd.Name
                Case "cmdHlp_ProfHab" : s_Topic = "500"
                Case "cmdHlp_InvalPartielle" : s_Topic = "600"
                Case "cmdHlp_Remb15" : s_Topic = "700"
                    ' The RDP 15 help is an RTF file shown in frmAide, not a topic of the help
                    ' file, so this case exits before AFFICHER_HELP_PAGE.
                    Dim frm As f_Aide = frmAide
                    ' The help form is restored from a minimized state and shown before its file
                    ' is loaded, so it reappears even if it was already open.
                    frm.WindowState = FormWindowState.Normal
                    frm.Show()
                    If g_s_Lang = "A" Then
                        ' English uses its own RTF file and header. Any language other than "A",
                        ' not just "F", gets the French file.
                        frm.SET_Fichier_Aide("ang_ASSURE-DETTE_RDP15_RDP65.rtf", "ASSURE-DEBT")
                    Else
                        frm.SET_Fichier_Aide("aide ASSURE-DETTE_RDP15_RDP65.rtf", "ASSUR-DETTE")
                    End If
                    frm.BringToFront()
                    ' Only the local reference is cleared. frmAide itself stays open.
                    frm = Nothing
                    Exit Sub
                Case "cmdHlp_IndemRetro" : s_Topic = "800"
                Case "cmdHlp_VIH" : s_Topic = "900"
                Case "cmdHlp_ProlongInv" : s_Topic = "1000"
                    '------------------------
                Case "cmdHlp_GA" : s_Topic = "400"
                Case "cmdHlp_Inval65" : s_Topic = "300"
                    ' Under physician protection the 65-year help uses topic 1600; otherwise the
                    ' 65-year and 100-year buttons share topic 300.
                    If m_cProg_A.AD_ProtectMedecin = True Then s_Topic = "1600"
                Case "cmdHlp_Inval100" : s_Topic = "300"
                Case "cmdHlp_AssVie" : s_Topic = "1100"
                Case "cmdHlp_StrPrime" : s_Topic = "200"
                Case "cmdHlp_Salaire" : s_Topic = "1200"
                Case "cmdHlp_Surclasse" : s_Topic = "1300"
                Case "cmdHlp_GCC" : s_Topic = "1400"
                Case "cmdHlp_Trans100" : s_Topic = "1500"
            End Select
            ' A button name not listed reaches here with an empty topic.
            Call AFFICHER_HELP_PAGE(s_Topic)
        Catch ex As Exception
            WriteErrLog(" Sub   cmdHlp_GAR_Toutes_Click()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub   cmdHlp_GAR_Toutes_Click()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the full path of the help file from the application folder and m_NomF_AideAD, then
    ''' opens the given topic id with frmAide as parent. Every help button except the RDP 15 one
    ''' ends here.
    ''' </summary>
    Sub AFFICHER_HELP_PAGE(ByVal s_Topic As String)
        '----------------------------------------------
        Dim s_PathFileNameAD, s_Path As String
        '---------------------------
        ' MODIFIER m_NomF_AideAD selon la classe du programme
        '---------------------------
        s_Path = AddBackslash(My.Application.Info.DirectoryPath.ToString, "\")    ' C:\
        ' The help file named by m_NomF_AideAD is looked up in the application folder, not the
        ' current directory.
        s_PathFileNameAD = s_Path & m_NomF_AideAD
        '----------------------------------
        Try
            ' The topic is passed as a string and opened by its numeric topic id.
            Help.ShowHelp(frmAide, s_PathFileNameAD, HelpNavigator.TopicId, s_Topic)
        Catch ex As Exception
            ' Failure to open the file or topic is logged and reported with the global title
            ' g_TitreMsgBox, not s_Titre_Mbox.
            WriteErrLog(" Sub  AFFICHER_HELP_PAGE ()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  AFFICHER_HELP_PAGE ()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
    '==============================================================
    ' Sub   LOAD_CBO_GAR_InvalPartiel()  
    '==============================================================
    Sub LOAD_CBO_GAR_InvalPartiel()
        ' Rebuilds the partial-disability waiting-period list from a three-column table holding
        ' the French text, a code and the English text. The "2 years" entry depends on the current
        ' model flags.
        Dim sEtape As String = Nothing
        Dim s_12Mois, s_24Mois As String
        '--------------------------------------------------------------
        s_12Mois = " 6 mois"
        s_24Mois = " 2 ans"
        sEtape = " Remplir cbo_Gar_InvalPartiel "
        Try
            '-------------------------------------
            Dim dt As New DataTable
            With dt
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Desc_Ang", GetType(String))
                ' The 6-month row is always added, so the list is never empty.
                .Rows.Add(s_12Mois, "06M", " 6 months")
                '------------------------------
                If m_cProg_A.Cli_TravDomicile = False And m_cProg_A.AD_ProtectMedecin = False Then
                    ' The 2-year row is offered only when the client is not a home worker and
                    ' physician protection is off. For example, a home worker without physician
                    ' protection gets only "06M".
                    .Rows.Add(s_24Mois, "02A", " 2 years")
                End If
            End With
            '--------------------------
            ' Le Grid sert de DDL
            '--------------------------
            With cbo_Inval_Partiel
                ' The data source is bound first because the band columns referenced by name below
                ' exist only after binding.
                .DataSource = dt
                ' Only "F" and "A" are handled; any other language leaves column visibility
                ' unchanged.
                Select Case g_s_Lang
                    Case "F"
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case "A"
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                End Select
                ' The stored value is the code ("06M" or "02A"), not the displayed text, so both
                ' languages store the same value.
                .ValueMember = "Code"
                ' Both text columns take the control's full width and headers are hidden, so the
                ' dropdown shows a single full-width text column. The Code column stays hidden in
                ' both languages.
                .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
                .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
                .DisplayLayout.Bands(0).ColHeadersVisible = False
                .DisplayLayout.Bands(0).Columns("Code").Hidden = True
            End With
            '----------------------------
            ' ici sinon tout se bloque
            '----------------------------
            Application.DoEvents()
            '-----------------------------
        Catch ex As Exception
            WriteErrLog(" Sub LOAD_CBO_GAR_InvalPartiel()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub LOAD_CBO_GAR_InvalPartiel()" & vbCrLf & " Etape = " & sEtape & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    '==============================================
    Sub chk_TravDomicil_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_TravDomicil.CheckedChanged
        Dim s_Msg1, s_Msg2, s_Msg3, s_Msg4 As String
        s_Msg1 = "" : s_Msg2 = "" : s_Msg3 = "" : s_Msg4 = ""
        '---------------------------
        If m_b_Loading Or m_b_Posting Then
            ' Changes made during loading or posting update neither the model nor the list.
            Exit Sub
        End If
        '------------------------------ 
        ' section partielle
        '-------------------------------
        Try
            Select Case g_s_Lang
                Case "F"
                    s_Msg1 = "Changement - Travailleur à domicile"
                    s_Msg2 = " SVP re-sélectionner la garantie Invalidité Partielle"
                    s_Msg3 = " Invalidité résiduelle non disponible "
                    s_Msg4 = " pour un travailleur à domicile "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    s_Msg1 = "Modification - Home based worker "
                    s_Msg2 = " Please re-select the partial disability rider"
                    s_Msg3 = " Residual disability rider is not available "
                    s_Msg4 = " for a home based worker "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select
            ':------------------
            m_cProg_A.Cli_TravDomicile = chk_TravDomicil.Checked
            Call LOAD_CBO_GAR_InvalPartiel()
            ' The chosen waiting period may no longer be offered, so the rider is unchecked and
            ' the user is asked to choose again.
            If chk_Gar_InvalPart.Checked = True Then
                chk_Gar_InvalPart.Checked = False
                ' The message appears only when the rider was checked. An unchecked rider just
                ' gets the new list silently.
                MsgBox(s_Msg1 & vbCrLf & s_Msg2, MsgBoxStyle.Exclamation, s_Titre_Mbox)
            End If
        Catch ex As Exception
            WriteErrLog(" Sub   chk_TravDomicil_CheckedChanged()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub   chk_TravDomicil_CheckedChanged()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    '=====================================================================
    Sub SET_SAVE_PRINT_SELON_ERR()
        ' 2023-10-18
        Try
            m_bSaveEnabled = True
            Dim b_Ctrl As Boolean = False
            '-------------------------------
            If m_b_ERR_Salaire Then
                m_bSaveEnabled = False
            ElseIf m_b_ERR_L1_Mt_Inval Or m_b_ERR_L2_Mt_Inval Or m_b_ERR_L3_Mt_Inval Then
                m_bSaveEnabled = False
            ElseIf m_b_L1_Incomplet Or m_b_L2_Incomplet Or m_b_L3_Incomplet Then
                m_bSaveEnabled = False
            End If
            '-------------------------------------------------
            tbarBtnSave.Enabled = m_bSaveEnabled
            cmd_Print_A.Enabled = m_bSaveEnabled
            '-------------------------------------------------
        Catch ex As Exception
            WriteErrLog("Sub  SET_SAVE_PRINT_SELON_ERR() ", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & "Sub  SET_SAVE_PRINT_SELON_ERR() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    '================================================================
    Sub VERIF_LIGNE_Inval_Incomplete(ByVal NoLigne As Int16)
        ' verifie les lignes incompletes(avec erreurs) du tab programme moyen
        ' reste ceci meme si le no de lignes n'existe plus
        '-------------------------------------------------------------
        Try
            ' Each call updates only the flag of the given line. SET_SAVE_PRINT_SELON_ERR reads
            ' these flags, so they must be refreshed before it runs. For example, L1 with amount
            ' 500, an empty Carence and a filled Periode sets m_b_L1_Incomplet to True.
            Select Case NoLigne
                Case 1
                    With m_cProg_A
                        ' A line is incomplete only when it has an amount but Carence or Periode
                        ' is empty. A line with no amount is never incomplete.
                        If .AD_L1_MtInval > 0 And (.AD_L1_Carence = "" Or .AD_L1_Periode = "") Then
                            m_b_L1_Incomplet = True
                        Else
                            m_b_L1_Incomplet = False
                        End If
                    End With
                Case 2
                    With m_cProg_A
                        If .AD_L2_MtInval > 0 And (.AD_L2_Carence = "" Or .AD_L2_Periode = "") Then
                            m_b_L2_Incomplet = True
                        Else
                            m_b_L2_Incomplet = False
                        End If
                    End With
                Case 3
                    With m_cProg_A
                        If .AD_L3_MtInval > 0 And (.AD_L3_Carence = "" Or .AD_L3_Periode = "") Then
                            m_b_L3_Incomplet = True
                        Else
                            m_b_L3_Incomplet = False
                        End If
                    End With
                ' Any number outside 1 to 3 leaves all three flags unchanged.
                Case Else : Exit Sub
            End Select
            '-----------------------------------
        Catch ex As Exception
            WriteErrLog("Sub  VERIF_A_LIGNE_Inval_Incomplete() ", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & "Sub  VERIF_A_LIGNE_Inval_Incomplete() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    '==============================================
    Sub CALC_GAR_TOUTES()
        ' m_b_CALC_T_EnCours is True while the premiums below are computed. An exception skips the
        ' reset, so the flag then stays True.
        Try
            ' When m_b_Tout_A_Calculer is set, nothing is recalculated here.
            If m_b_Tout_A_Calculer Then
                Exit Sub
            End If
            '------------------------------
            m_b_CALC_T_EnCours = True
            '-------------------------
            Call CALC_PRIME_ASS_VIE(1)
            Call CALC_PRIME_ASS_VIE(2)
            Call CALC_PRIME_ASS_VIE(3)
            '--------------------------
            With m_cProg_A
                ' The GA base amount is computed even when GA is off, and always before the GA
                ' premium.
                Call CALC_GAR_GA_BASE_Mnt()
                ' Each rider premium is computed only when its flag is on; a rider that is off
                ' keeps whatever premium the model already holds.
                If .AD_GAR_GA_ON Then Call CALC_PRIME_GAR_GA()
                If .AD_GAR_Prof_Hab_ON Then Call CALC_PRIME_GAR_Prof_Hab()
                If .AD_GAR_Inv_Part_ON Then Call CALC_PRIME_GAR_Inval_Partiel()
                If .AD_GAR_IndemRetro_ON Then Call CALC_PRIME_GAR_Indem_Retro()
                If .AD_GAR_VIH_Prof_ON Then Call CALC_PRIME_GAR_VIH_Prof()
                If .AD_GAR_ProlongInv_ON Then Call CALC_PRIME_GAR_ProlongInv()
                If .AD_GAR_CreanceConj_ON Then Call CALC_PRIME_GAR_CreanceConjointe()
                If .AD_GAR_Remb_15_ON Then Call CALC_PRIME_GAR_Remb_15()
            End With
            '------------------
            m_b_CALC_T_EnCours = False
            '------------------
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_GAR_TOUTES()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_GAR_TOUTES()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    '================================================================
    ' remplace l'enable false/enable true des boutons du toolbar 
    Sub TOOLBAR_Enable_Disable(ByVal bEnable As Boolean)
        ' The cancel, hide and save buttons all get the same value. Enabling here turns save on
        ' regardless of the error flags used by SET_SAVE_PRINT_SELON_ERR.
        Try
            tbarBtnCancel.Enabled = bEnable
            tbarBtnHideForm.Enabled = bEnable
            tbarBtnSave.Enabled = bEnable
            ' DoEvents lets pending messages, including repaints of the buttons, run before the
            ' caller continues.
            Application.DoEvents()
        Catch ex As Exception
            WriteErrLog(" Sub  TOOLBAR_Enable_Disable()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  TOOLBAR_Enable_Disable()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    '=================================================================
    Sub SET_GAR_Disp()
        Dim s_Gar_not_Availa, s_Count_A As String
        '-----------------------------------------
        s_Gar_not_Availa = ""
        '-----------------------------------------
        Try
            ' Only the joint-debt message and the title depend on the language. Any other language
            ' leaves the message empty.
            Select Case g_s_Lang
                Case "F"
                    s_Gar_not_Availa = " SVP re-sélectionner la Garantie de paiement à 100 % sur créance personnelle conjointe si nécessaire."
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    s_Gar_not_Availa = " Please re-select the 100% payment Rider for joint personal Eligible Debt if neceesary." ' 2023-01-31
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select
            '-------------------------------
            ' GA Disp en Principal  Evaluer avant de  calculer le RDP
            '-------------------------------
            If m_cClient_EC.Age_DA < 18 Or m_cClient_EC.Age_DA > 50 _
                    Or m_cProg_A.AD_L3_MtInval > 0 _
                    Or m_cProg_A.AD_ProtectCom = True _
                    Or m_cProg_A.AD_ProtectMedecin = True Then
                m_b_Gar_GA_Disp = False
            Else
                m_b_Gar_GA_Disp = True
            End If
            '------------------------------- 
            'GA Disp en SUSBTIDE
            '-----------------------------
            If (m_cProg_A.Cli_SprimeInvalPcent + m_cProg_A.Cli_SprimeAssViePcent) > 0 Then
                ' This test can only turn availability off. A positive sum of the two surcharge
                ' percentages, for example 0 + 25, blocks GA even when the age test passed.
                m_b_Gar_GA_Disp = False
            End If
            '------------------------------------ 
            ' Après avoir evaluer l'age et si protection Commercial checker
            ' ajuster dispobilite et remservatoire du GA
            '------------------------------------ 
            With chk_GarAssurabilite
                ' When GA is available the box is enabled but keeps its current check state. When
                ' it is not, the box is unchecked first.
                If m_b_Gar_GA_Disp Then
                    .Enabled = True
                Else
                    .Checked = False
                    .Enabled = False
                End If
            End With
            '-------------------------------
            If m_b_Gar_GA_Disp = False Then
                With m_cProg_A
                    ' An unavailable GA is cleared in the model, in the rate held by m_cCALC and
                    ' in the combo. This way no stale amount or premium is left for
                    ' CALC_GAR_TOUTES.
                    .AD_GAR_GA_ON = False
                    .AD_GAR_GA_Mt = 0
                    .AD_GAR_GA_Nb_Tranches = 0
                    .AD_GAR_GA_Prime_An = 0
                    .AD_GAR_GA_Prime_Ms = 0
                End With
                '-----------------------
                With m_cCALC
                    .AD_GAR_GA_Taux = 0
                End With
                '-----------------------
                With cbo_GarAssurabil
                    .Value = 0
                    .Enabled = False
                End With
            End If
            '----------------------------
            ' Sauvegarde du reservatoire dans le RDP
            '----------------------------
            s_Count_A = ""
            ' The current RDP code is kept before LOAD_A_CBO_RDP rebuilds the list, so it can be
            ' restored afterwards.
            s_Count_A = UltraComboGetString(cbo_A_AD_Rdp, "Code")
            ' After the list is rebuilt, m_b_Gar_Remb_Disp decides whether the RDP 15 rider stays
            ' usable.
            Call LOAD_A_CBO_RDP()
            '-------------------------
            If m_b_Gar_Remb_Disp Then
                chk_Gar_Remb15.Enabled = True
                If s_Count_A <> "" Then
                    With cbo_A_AD_Rdp
                        ' The saved code is selected again only if the rebuilt list still holds
                        ' it. Otherwise the code read back is empty, and the rider is unchecked
                        ' and cleared. An empty saved code restores nothing and clears nothing.
                        .Value = s_Count_A
                        .Refresh()
                        '-------------------------Ajouté le 2014-13-18        
                        If UltraComboGetString(cbo_A_AD_Rdp, "Code") = "" Then
                            chk_Gar_Remb15.Checked = False
                            Call clearRDP()
                        End If
                    End With
                End If
            Else
                ' When the rider is unavailable it is unchecked, disabled and cleared, whatever
                ' code was saved.
                chk_Gar_Remb15.Checked = False
                chk_Gar_Remb15.Enabled = False
                Call clearRDP()
            End If
            '----------------------------
            ' Invalidite partielle DISP
            '----------------------------
            If m_cProg_A.AD_L3_MtInval <= 0 Then
                chk_Gar_InvalPart.Enabled = True
                '----------------------------
                chk_Gar_VIH_Prof.Enabled = True
                '-----------------------------
                If m_cProg_A.AD_GAR_ProlongInv_ON = False _
                        And m_cProg_A.AD_ProtectMedecin = False Then
                    ' Prolongation is enabled only when its flag is off and physician protection
                    ' is off. In every other case its Enabled state is left as it was.
                    chk_Gar_ProlongInv.Enabled = True
                End If
            Else
                chk_Gar_InvalPart.Checked = False
                chk_Gar_InvalPart.Enabled = False
                '----------------------------
                chk_Gar_VIH_Prof.Checked = False
                chk_Gar_VIH_Prof.Enabled = False
                '----------------------------
                chk_Gar_ProlongInv.Checked = False
                chk_Gar_ProlongInv.Enabled = False
            End If
            '-----------------------------
            ' Credite conjointe
            '-----------------------------
            If Not (m_cClient_EC.Age_DA < 18 Or m_cClient_EC.Age_DA > 59 _
                Or chk_ProtCommercial.Checked Or chk_ProtMultiLogement.Checked) Then
                ' For ages 18 to 59 with neither commercial nor multi-unit protection, the
                ' joint-debt rider is checked automatically. Exit Sub then skips the reset below,
                ' and the box's Enabled state is left unchanged. For example, age 60 goes to the
                ' reset.
                chk_GarCreanceConjointe.Checked = True
                Exit Sub
            End If
            '----------------------------
            chk_GarCreanceConjointe.Checked = False
            chk_GarCreanceConjointe.Enabled = False
            With m_cProg_A
                .AD_GAR_CreanceConj_ON = False
                .AD_GAR_CreanceConj_L1_Mt = 0
                .AD_GAR_CreanceConj_L1_Prime_An = 0
                .AD_GAR_CreanceConj_L1_Prime_Ms = 0
                .AD_GAR_CreanceConj_L2_Mt = 0
                .AD_GAR_CreanceConj_L2_Prime_An = 0
                .AD_GAR_CreanceConj_L2_Prime_Ms = 0
            End With
        Catch ex As Exception
            WriteErrLog(" Sub  SET_GAR_A_Disp()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  SET_GAR_A_Disp()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class
