' Fills the form's captions, tooltips and amount boxes in French or English. It also recomputes
' and redisplays program A totals before printing, locks tab navigation while printing, and keeps
' the program A "GarAssurabilite" option consistent with the RIG checkbox. The forms share state
' through m_cProg_A (client and program A data), m_cCALC (rates and limits) and several form
' flags. m_b_Loading and m_b_Posting mute the RIG handler. m_B_A_GAR_GA_Bloquee is written by
' SET_GAR_A_GA_selon_RIG and later read by SET_A_GAR_GA_ENABLED, so the RIG change must run before
' that function gives a current answer. Because of Option Compare Text, string comparisons in this
' file, such as the language Select Case, ignore letter case.
Option Compare Text
Option Strict Off
Option Explicit On

Imports IxnoDex.TelreNix
Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form
    '----------------------------------------------------------------------------------
    ' Remplir la proc  de langue avec les textes des lables
    '----------------------------------------------------------------------------------

    Public Sub INIT_Langue_2_Lbl_Txt_Tip()

        ' One Try covers the whole method. An exception in any step skips every step after it, so
        ' a failure while filling the amount boxes leaves all captions in their previous language.
        ' The error is shown in a message box and is not passed to the caller.
        Try

            ' The maximum labels are refreshed before the tooltips and texts are set.
            ' AFFICHER_C_Max_FGE reads m_cCALC.C__Max_Classe, so that value should already be
            ' computed when this method runs.
            AFFICHER_A_MT_Max()
            AFFICHER_C_Max_FGE() 'maximum: 2000.00 $

            Call INIT_A_ToolTips()

            ' An amount box is written only when its stored amount is strictly greater than zero.
            ' A zero or negative amount leaves whatever text the box already holds instead of
            ' showing a formatted 0. The boxes are filled the same way whatever the language is.
            With m_cProg_A
                If .Cli_SalaireAnn > 0 Then
                    Me.txt_SalaireAnn.Text = FORMATER_Dollar_PasCenne(.Cli_SalaireAnn)
                End If

                ' Program A keeps a separate amount for each of its four lines, L1 to L4, each
                ' with its own box. Further down, program B uses only its L1 amount and program C
                ' only its FGE amount.
                If .A_L1_MtInval > 0 Then
                    Me.txt_A_L1_Inval.Text = FORMATER_Dollar_PasCenne(.A_L1_MtInval)
                End If
                If .A_L2_MtInval > 0 Then
                    Me.txt_A_L2_Inval.Text = FORMATER_Dollar_PasCenne(.A_L2_MtInval)
                End If
                If .A_L3_MtInval > 0 Then
                    Me.txt_A_L3_Inval.Text = FORMATER_Dollar_PasCenne(.A_L3_MtInval)
                End If
                If .A_L4_MtInval > 0 Then
                    Me.txt_A_L4_Inval.Text = FORMATER_Dollar_PasCenne(.A_L4_MtInval)
                End If
                If .B_L1_MtInval > 0 Then
                    Me.txt_B_Inval.Text = FORMATER_Dollar_PasCenne(.B_L1_MtInval)
                End If
                If .C_FGE_MtInval > 0 Then
                    Me.txt_C_FGE.Text = FORMATER_Dollar_PasCenne(.C_FGE_MtInval)
                End If
            End With

            ' Only "F" and "A" are handled, and there is no Case Else. Any other code leaves every
            ' caption as it was. With Option Compare Text, a lowercase "f" or "a" still matches.
            Select Case g_s_Lang
                Case "F"
                    Me.tbarBtnSave.ToolTipText = " Sauvegarder "
                    Me.tbarBtnHideForm.ToolTipText = " Fermer PAIRE "
                    ' The main tabs are addressed here by position 0 to 3, but Rap_Lock_Nav
                    ' addresses them by the keys k_client, k_prog_a, k_prog_b and k_prog_c. If
                    ' tabs are reordered, both places must still point at the same tabs.
                    Me.tab_Paire.Tabs(0).Text = " Client - Titulaire"
                    Me.tab_Paire.Tabs(1).Text = " A - PAIRE"
                    Me.tab_Paire.Tabs(2).Text = " B - PAIRE accident seulement"
                    Me.tab_Paire.Tabs(3).Text = " C - P.A.I.E. (Frais généraux)"
                    Me.cmd_CategEmploi.Text = "Rechercher la catégorie d'emploi"
                    Me.cmd_Surclasse.Text = "Reclassification"
                    Me.chk_TravDomicil.Text = "Travailleur à domicile :"
                    Me.Expand_GBox_Rabais.Text = " Rabais / Surprime / PAIRE RIG "
                    Me.lbl_Titulaire.Text = "Titulaire :"
                    Me.lbl_Classe.Text = "Catégorie d'emploi :"
                    Me.lbl_SalaireAnn.Text = "Salaire annuel :"
                    Me.lbl_Surprime.Text = "Surprime (en pourcentage)"
                    Me.lbl_SurP_AssInval.Text = "Invalidité :"
                    Me.lbl_SurP_AssVie.Text = "Vie :"
                    Me.lbl_RabaisTitre.Text = "Rabais accordé par le siège social"
                    Me.lbl_RabaisPourCent.Text = "Rabais (%) :"
                    Me.lbl_RabaisGroupe.Text = "Programme :"
                    Me.chk_RIG.Text = " Régime Individuel Groupé (RIG) "
                    ' Sub-tabs are addressed by key, and these keys are the same ones Rap_Lock_Nav
                    ' enables and disables. A renamed key must be changed in both methods.
                    Me.tab_A_Paire.Tabs("k_p_a_protection").Text = "Protection - A - Paire"
                    Me.tab_A_Paire.Tabs("k_p_a_avenants").Text = "Avenants"
                    Me.tab_A_Paire.Tabs("k_p_a_impression").Text = "Impression"
                    Me.chk_A_PrestationImposable.Text = "Retenue d'impôt à la source"
                    Me.chk_A_GarAssurabilite.Text = "Garantie d'assurabilité"
                    Me.chk_A_Gar_Prof_Hab.Text = "Profession habituelle"
                    Me.chk_A_Gar_InvalPart.Text = "Invalidité partielle"
                    Me.chk_A_Gar_InvalResid.Text = "Invalidité résiduelle"
                    Me.chk_A_Gar_Rdp.Text = "Remboursement des primes"
                    Me.chk_A_Gar_Index.Text = "Indexation des indemnités d'invalidité"
                    Me.chk_A_Gar_IndemRetro.Text = "Indemnité rétroactive"
                    Me.chk_A_Gar_AssM_Comp.Text = "Assurance maladie complémentaire"
                    Me.chk_A_Gar_VIH_Prof.Text = "VIH professionnel"
                    Me.chk_A_Gar_DMA.Text = "DMA"
                    Me.lbl_PrimeStruct.Text = "Structures de primes :"
                    ' Each total-disability caption is spread over two labels that read as one
                    ' phrase. The English branch breaks the phrase at a different word, so both
                    ' labels of a pair must be edited together.
                    Me.lbl_A_IndemInval_NonIntegre.Text = "Indemnité mensuelle d'invalidité totale"
                    Me.lbl_A_IntegreNon.Text = "non-intégrée"
                    Me.lbl_A_IndemInval_Integre.Text = "Indemnité mensuelle d'invalidité totale"
                    Me.lbl_A_IntegreOui.Text = "intégrée"
                    Me.lbl_A_Carence_L1L2.Text = "Délai de carence Accident/Maladie    (en jours)"
                    Me.lbl_A_Carence_L3L4.Text = "Délai de carence Accident/Maladie    (en jours)"
                    Me.lbl_A_Periode_L1L2.Text = "Période d'indemnisation"
                    Me.lbl_A_Periode_L3L4.Text = "Période d'indemnisation"
                    Me.lbl_A_AssVie_L1L2.Text = "Indemnité mensuelle assurance vie"
                    Me.lbl_A_AssVie_L3L4.Text = "Indemnité mensuelle assurance vie"
                    Me.GBox_A_Print.Text = " Choix des sections à imprimer "
                    Me.chk_A_Prt_Couv.Text = "Page couverture"
                    Me.chk_A_Prt_SomaireTaux.Text = "Sommaire de la soumission (taux)"
                    Me.chk_A_Prt_ResumeProtect.Text = "Résumé des protections et avenants choisis"
                    Me.chk_A_Prt_DescComplet.Text = "Description complète de toutes les garanties"
                    Me.chk_A_Prt_AltTableau.Text = "Soumission alternative"
                    Me.cmd_Print_A.Text = "Imprimer ..."
                    Me.cmd_Print_Cancel_A.Text = "Annuler l'impression"
                    Me.tab_B_Acc.Tabs("k_p_b_protection").Text = "Protection - B - Paire accident seulement"
                    Me.tab_B_Acc.Tabs("k_p_b_impression").Text = "Impression"
                    Me.chk_B_PrestationImposable.Text = "Retenue d'impôt à la source"
                    Me.lbl_B_TitreInval.Text = "Invalidité totale non-intégrée"
                    Me.lbl_B_IndemMens.Text = "Indemnité mensuelle"
                    Me.lbl_B_Carence.Text = "Délai de carence"
                    ' The program B waiting period, benefit period and the maximum and minimum
                    ' amounts are literal text in both language branches. They do not follow any
                    ' computed value.
                    Me.lbl_B_Carence_NbJours.Text = "90 jours"
                    Me.lbl_B_Periode.Text = "Période d'indemnisation"
                    Me.lbl_B_Periode_NbMois.Text = "24 mois"
                    Me.lbl_B_MaxMin.Text = "Maximum 1 200 $   Minimum   400 $"
                    Me.GBox_B_Print.Text = " Choix des sections à imprimer "
                    Me.chk_B_Prt_Couv.Text = "Page couverture"
                    Me.chk_B_Prt_SomaireTaux.Text = "Sommaire de la soumission (taux)"
                    Me.chk_B_Prt_DescComplete.Text = "Description complète de toutes les garanties"
                    Me.cmd_Print_B.Text = "Imprimer ..."
                    Me.tab_C_Frais.Tabs("k_p_c_protection").Text = "Protection - C - P.A.I.E."
                    Me.tab_C_Frais.Tabs("k_p_c_impression").Text = "Impression"
                    Me.lbl_C_StructPrime.Text = "Structure de primes :"
                    Me.lbl_C_FGE.Text = "Frais généraux :"
                    Me.lbl_C_Indem_FGE.Text = "Indemnité mensuelle"
                    Me.lbl_C_Carence.Text = "Délai de carence"
                    Me.lbl_C_Periode_FGE.Text = "Période d'indemnisation"
                    Me.GBox_C_Avenant.Text = " Avenants "
                    Me.lbl_C_Avenant_Per.Text = "Période d'indemnisation"
                    Me.chk_C_Gar_InvalPart.Text = "Invalidité partielle"
                    Me.chk_C_GarAssurabilite.Text = "Garantie d'assurabilité"
                    Me.chk_C_Gar_VIH_Prof.Text = "VIH Professionnel"
                    Me.GBox_C_Print.Text = " Choix des sections à imprimer "
                    Me.chk_C_Prt_Couv.Text = "Page couverture"
                    Me.chk_C_Prt_SomaireTaux.Text = "Sommaire de la soumission (taux)"
                    Me.chk_C_Prt_ResumeProtect.Text = "Résumé des protections et avenants choisis"
                    Me.chk_C_Prt_DescComplet.Text = "Description complète de toutes les garanties"
                    Me.chk_C_Prt_AltTableau.Text = "Soumission alternative"
                    Me.cmd_Print_C.Text = "Imprimer ..."
                    Me.chk_C_RestoCD.Text = "Restauration / commerce de détail"
                ' The English branch sets the same controls as the French branch, one for one. A
                ' control set in only one branch keeps the other language's text after a switch
                ' made at run time.
                Case "A"
                    Me.tbarBtnSave.ToolTipText = " Save "
                    Me.tbarBtnHideForm.ToolTipText = " Close PAIRE "
                    Me.tab_Paire.Tabs(0).Text = " Client - Policyowner"
                    Me.tab_Paire.Tabs(1).Text = " A - PAIRE"
                    Me.tab_Paire.Tabs(2).Text = " B - PAIRE accident coverage only"
                    ' Only the main tabs 2 and 3 change their wording between languages. Tab 1
                    ' keeps the same " A - PAIRE" text in both.
                    Me.tab_Paire.Tabs(3).Text = " C - P.A.I.E. (Business overhead expense)"
                    Me.cmd_CategEmploi.Text = "Search the occupational class"
                    Me.cmd_Surclasse.Text = "Reclassification"
                    Me.chk_TravDomicil.Text = "Home based worker:"
                    Me.Expand_GBox_Rabais.Text = " Discount / Extra premium / PAIRE GIP "
                    Me.lbl_Titulaire.Text = "Policyowner:"
                    Me.lbl_Classe.Text = "Occupational class:"
                    Me.lbl_SalaireAnn.Text = "Annual salary:"
                    Me.lbl_Surprime.Text = "Extra premium (percentage)"
                    Me.lbl_SurP_AssInval.Text = "Disability:"
                    Me.lbl_SurP_AssVie.Text = "Life:"
                    Me.lbl_RabaisTitre.Text = "Discount approved by head office"
                    Me.lbl_RabaisPourCent.Text = "Discount (%):"
                    Me.lbl_RabaisGroupe.Text = "Program:"
                    Me.chk_RIG.Text = " Grouped Individual Plan (GIP) "
                    Me.tab_A_Paire.Tabs("k_p_a_protection").Text = " A - PAIRE"
                    Me.tab_A_Paire.Tabs("k_p_a_avenants").Text = "Riders"
                    Me.tab_A_Paire.Tabs("k_p_a_impression").Text = "Print"
                    Me.chk_A_PrestationImposable.Text = "Source deductions of income tax"
                    Me.chk_A_GarAssurabilite.Text = "Guaranteed insurability"
                    Me.chk_A_Gar_Prof_Hab.Text = "Regular occupation"
                    Me.chk_A_Gar_InvalPart.Text = "Partial disability"
                    Me.chk_A_Gar_InvalResid.Text = "Residual disability"
                    Me.chk_A_Gar_Rdp.Text = "Premium refund"
                    Me.chk_A_Gar_Index.Text = "Indexation of disability benefit"
                    Me.chk_A_Gar_IndemRetro.Text = "Retroactive benefit"
                    Me.chk_A_Gar_AssM_Comp.Text = "Supplemental health insurance"
                    Me.chk_A_Gar_VIH_Prof.Text = "Occupational HIV"
                    Me.chk_A_Gar_DMA.Text = "Death, dismemberment as a result of an accident"
                    Me.lbl_PrimeStruct.Text = "Premium structure:"
                    Me.lbl_A_IndemInval_NonIntegre.Text = "Monthly non-integrated total"
                    Me.lbl_A_IntegreNon.Text = "disability benefit"
                    Me.lbl_A_IndemInval_Integre.Text = "Monthly integrated total disability"
                    Me.lbl_A_IntegreOui.Text = "benefit"
                    Me.lbl_A_Carence_L1L2.Text = "Waiting period accident/sickness    (in days)"
                    Me.lbl_A_Carence_L3L4.Text = "Waiting period accident/sickness    (in days)"
                    Me.lbl_A_Periode_L1L2.Text = "Maximum benefit period"
                    Me.lbl_A_Periode_L3L4.Text = "Maximum benefit period"
                    Me.lbl_A_AssVie_L1L2.Text = "Life insurance monthly amount"
                    Me.lbl_A_AssVie_L3L4.Text = "Life insurance monthly amount"
                    Me.GBox_A_Print.Text = " Select the sections to print "
                    Me.chk_A_Prt_Couv.Text = "Cover page"
                    Me.chk_A_Prt_SomaireTaux.Text = "Insurance illustration summary (rates)"
                    Me.chk_A_Prt_ResumeProtect.Text = "Summary of coverage and selected riders"
                    Me.chk_A_Prt_DescComplet.Text = "Full description of coverage"
                    Me.chk_A_Prt_AltTableau.Text = "Alternate illustration"
                    Me.cmd_Print_A.Text = "Print ..."
                    Me.cmd_Print_Cancel_A.Text = "Cancel printing"
                    Me.tab_B_Acc.Tabs("k_p_b_protection").Text = " B - PAIRE accident coverage only"
                    Me.tab_B_Acc.Tabs("k_p_b_impression").Text = "Print"
                    Me.chk_B_PrestationImposable.Text = "Source deductions of income tax"
                    Me.lbl_B_TitreInval.Text = "Non-integrated total disability"
                    Me.lbl_B_IndemMens.Text = "Monthly benefit"
                    Me.lbl_B_Carence.Text = "Waiting period"
                    Me.lbl_B_Carence_NbJours.Text = "90 days"
                    Me.lbl_B_Periode.Text = "Maximum benefit period"
                    Me.lbl_B_Periode_NbMois.Text = "24 months"
                    Me.lbl_B_MaxMin.Text = "Maximum $1,200   Minimum $400"
                    Me.GBox_B_Print.Text = " Select the sections to print "
                    Me.chk_B_Prt_Couv.Text = "Cover page"
                    Me.chk_B_Prt_SomaireTaux.Text = "Insurance illustration summary (rates)"
                    Me.chk_B_Prt_DescComplete.Text = "Full description of coverage"
                    Me.cmd_Print_B.Text = "Print ..."
                    Me.tab_C_Frais.Tabs("k_p_c_protection").Text = " C - P.A.I.E."
                    Me.tab_C_Frais.Tabs("k_p_c_impression").Text = "Print"
                    Me.lbl_C_StructPrime.Text = "Premium structure:"
                    Me.lbl_C_FGE.Text = "Business Overhead Expense"
                    Me.lbl_C_Indem_FGE.Text = "Monthly benefit"
                    Me.lbl_C_Carence.Text = "Waiting period"
                    Me.lbl_C_Periode_FGE.Text = "Maximum benefit period"
                    Me.GBox_C_Avenant.Text = " Riders "
                    Me.lbl_C_Avenant_Per.Text = "Maximum benefit period"
                    Me.chk_C_Gar_InvalPart.Text = "Partial disability"
                    Me.chk_C_GarAssurabilite.Text = "Guaranteed insurability"
                    Me.chk_C_Gar_VIH_Prof.Text = "Occupational HIV"
                    Me.GBox_C_Print.Text = " Select the sections to print "
                    Me.chk_C_Prt_Couv.Text = "Cover page"
                    Me.chk_C_Prt_SomaireTaux.Text = "Insurance illustration summary (rates)"
                    Me.chk_C_Prt_ResumeProtect.Text = "Summary of coverage and selected riders"
                    Me.chk_C_Prt_DescComplet.Text = "Full description of coverage"
                    Me.chk_C_Prt_AltTableau.Text = "Alternate illustration"
                    Me.cmd_Print_C.Text = "Print ..."
                    Me.chk_C_RestoCD.Text = "Restoration / Retail"
            End Select  ' g_s_Lang

        Catch ex As Exception
            ' The message names the form and the method, so the user can report where the error
            ' came from.
            MsgBox("Forme Paire" & vbCrLf & "Sub INIT_Langue_2_Lbl_Txt_Tip()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' The "maximum: " prefix is the same for both languages, and only the amount part changes,
    ''' taken from m_cCALC.C__Max_Classe. Calling this after the class limit changes refreshes the
    ''' label without redoing all the language texts.
    ''' </summary>
    Public Sub AFFICHER_C_Max_FGE()
        Me.lbl_C_Max_Classe.Text = "maximum: " & FORMATER_Dollar_PasCenne(m_cCALC.C__Max_Classe)  'maximum: 2000.00 $
    End Sub

    ''' <summary>
    ''' Brings the program A premium totals up to date and redisplays them, so that printing uses
    ''' current values.
    ''' </summary>
    Public Sub TOTAUX_Prog_A_Re_CALCULER_Avant_Print()

        Try
            ' Application.DoEvents processes every pending window message. That includes user
            ' input such as clicks, so other handlers can run in the middle of this method.
            System.Windows.Forms.Application.DoEvents()  ' pour redessiner forme
            Call CALC_A_TOT_Primes()
            ' Both flags are cleared only after CALC_A_TOT_Primes returns normally. If it throws,
            ' the flags keep their earlier values and AFFICHER_A_RTB is skipped.
            m_b_A_Tout_A_Calculer = False
            m_b_CALC_A_T_EnCours = False
            AFFICHER_A_RTB()
            System.Windows.Forms.Application.DoEvents() ' pour redessiner forme
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub TOTAUX_Prog_A_Re_CALCULER_Avant_Print()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    Public Sub Rap_Lock_Nav(ByVal bLock As Boolean)

        Dim bEnabled As Boolean
        ' Pass True to disable every listed tab and False to enable them again. Besides these tab
        ' headers, only the cancel button of program A changes: it is shown while printing.
        bEnabled = Not bLock

        Me.tab_Paire.Tabs("k_client").Enabled = bEnabled
        Me.tab_Paire.Tabs("k_prog_a").Enabled = bEnabled
        Me.tab_Paire.Tabs("k_prog_b").Enabled = bEnabled
        Me.tab_Paire.Tabs("k_prog_c").Enabled = bEnabled

        Me.tab_A_Paire.Tabs("k_p_a_protection").Enabled = bEnabled
        Me.tab_A_Paire.Tabs("k_p_a_avenants").Enabled = bEnabled
        Me.tab_A_Paire.Tabs("k_p_a_impression").Enabled = bEnabled

        Me.tab_B_Acc.Tabs("k_p_b_protection").Enabled = bEnabled
        Me.tab_B_Acc.Tabs("k_p_b_impression").Enabled = bEnabled

        Me.tab_C_Frais.Tabs("k_p_c_protection").Enabled = bEnabled
        Me.tab_C_Frais.Tabs("k_p_c_impression").Enabled = bEnabled

        Me.cmd_Print_Cancel_A.Visible = bLock

    End Sub


    Public Sub chk_RIG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_RIG.CheckedChanged  'F_A.vb combo F_Paire.vb
        ' These flags are set while the form is loading or while code is changing controls itself.
        ' Exiting here makes the handler react only to changes made by the user, and also stops it
        ' from running again while it is already working.
        If m_b_Loading Or m_b_Posting Then Exit Sub

        Dim bAssur As Boolean
        ' The state of the A_GAR_GA_ON option is saved before SET_GAR_A_GA_selon_RIG runs, because
        ' that call can clear it. bAssur therefore means the option was on before this RIG change.
        bAssur = m_cProg_A.A_GAR_GA_ON

        Try
            ' The two branches together just copy chk_RIG.Checked into Cli_RIG_ON.
            ' SET_GAR_A_GA_selon_RIG reads this value on the next line.
            If chk_RIG.Checked Then
                m_cProg_A.Cli_RIG_ON = True
            Else
                m_cProg_A.Cli_RIG_ON = False
            End If

            Call SET_GAR_A_GA_selon_RIG()
            'exempte ou non d'assurabilité selon le RIG

            If bAssur Then
                ' m_b_Posting is raised around this change so that handlers which test it,
                ' including this one, ignore the uncheck made by code. The box is cleared whenever
                ' the option was on before, whether RIG was just turned on or off.
                m_b_Posting = True
                chk_A_GarAssurabilite.Checked = False
                m_b_Posting = False
            End If

            ' The A_GAR_Remb_10 premium is recalculated only when that option is on and bAssur is
            ' True. If the A_GAR_GA option was already off, no recalculation happens.
            If m_cProg_A.A_GAR_Remb_10_ON And bAssur Then Call CALC_A_PRIME_GAR_Remb_10()

            ' The display is refreshed on every path that gets past the guard, unless an exception
            ' is raised.
            Call AFFICHER_A_RTB()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub   chk_RIG_CheckedChanged()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Decides from Cli_RIG_ON whether the GarAssurabilite option can be used. It also records the
    ''' answer in m_B_A_GAR_GA_Bloquee for SET_A_GAR_GA_ENABLED.
    ''' </summary>
    Public Sub SET_GAR_A_GA_selon_RIG()
        '1er L'assurabilité est-elle permise?
        '-------------------------------------------------------------------------

        Dim bRig As Boolean
        ' bRig is always True, so Case bRig matches a true Cli_RIG_ON. A value that matches
        ' neither case reaches Case Else and leaves every flag and control unchanged.
        bRig = True

        Try
            Select Case m_cProg_A.Cli_RIG_ON
                Case False
                    ' When RIG is off, the block is lifted. The checkbox is re-enabled only if
                    ' m_b_A_Gar_GA_Disp is set; otherwise its Enabled state is left alone.
                    ' cbo_A_GarAssurabil is not re-enabled in this branch.
                    m_B_A_GAR_GA_Bloquee = False
                    If m_b_A_Gar_GA_Disp Then
                        Me.chk_A_GarAssurabilite.Enabled = True
                    End If

                Case bRig
                    ' When RIG is on, the option is blocked and all its data is set to zero. That
                    ' covers the on flag, the amount, the number of tranches, the annual and
                    ' monthly premiums, and the rate in m_cCALC, so no premium for it is left in
                    ' the totals.
                    m_B_A_GAR_GA_Bloquee = True
                    Me.chk_A_GarAssurabilite.Enabled = False
                    Me.chk_A_GarAssurabilite.Checked = False

                    With m_cProg_A
                        .A_GAR_GA_ON = False
                        .A_GAR_GA_Mt = CDec(0)
                        .A_GAR_GA_Nb_Tranches = 0
                        .A_GAR_GA_Prime_An = CDec(0)
                        .A_GAR_GA_Prime_Ms = CDec(0)
                    End With

                    m_cCALC.A_GAR_GA_Taux = CDec(0)

                    ' The combo box is reset to 0 and emptied, and it stays disabled until other
                    ' code enables it again.
                    Me.cbo_A_GarAssurabil.Value = 0
                    Me.cbo_A_GarAssurabil.Enabled = False
                    Me.cbo_A_GarAssurabil.Text = ""

                    ' The tranche label is emptied so it no longer shows a value from before the
                    ' block.
                    Me.lbl_A_GA_Tranche.Text = ""

                Case Else
                    Exit Sub
            End Select

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub  SET_GAR_A_GA_selon_RIG()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub


    ''' <summary>
    ''' Only computes a result and does not change any control; callers decide what to do with it.
    ''' The result is True only when m_b_A_Gar_GA_Disp is True and m_B_A_GAR_GA_Bloquee is False.
    ''' For example, Disp True with RIG on (Bloquee True) gives False, and Disp False gives False
    ''' whatever the block is.
    ''' </summary>
    Public Function SET_A_GAR_GA_ENABLED() As Boolean

        ' The default True is replaced on every path of the If that follows.
        SET_A_GAR_GA_ENABLED = True

        Try

            If m_b_A_Gar_GA_Disp Then
                If m_B_A_GAR_GA_Bloquee Then
                    SET_A_GAR_GA_ENABLED = False
                Else
                    SET_A_GAR_GA_ENABLED = True
                End If
            Else
                SET_A_GAR_GA_ENABLED = False
            End If

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Function SET_A_GAR_GA_ENABLED() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Function

    ''' <summary>
    ''' peT10T20Checked names the checkbox that changed and pbIsChecked gives its new state. Abregee
    ''' and Complete exclude each other: checking one clears the other, and checking Aucune clears
    ''' both. Unchecking Aucune does nothing.
    ''' </summary>
    Private Sub ShowHideT10T20Control_PairAOncheck(ByVal peT10T20Checked As ceT10T20Checked, ByVal pbIsChecked As Boolean)
        Select Case peT10T20Checked
            Case ceT10T20Checked.Aucune
                If pbIsChecked = True Then
                    chk_T10T20_Abregee_PairA.Checked = False
                    chk_T10T20_Complete_PairA.Checked = False
                End If
            Case ceT10T20Checked.Abregee
                If pbIsChecked = True Then
                    ' Checking Abregee shows the capital label and its three text boxes.
                    ' Unchecking it hides them.
                    lbl_CapAss_PairA.Visible = True
                    txt_CapAss1_PairA.Visible = True
                    txt_CapAss2_PairA.Visible = True
                    txt_CapAss3_PairA.Visible = True
                    chk_T10T20_Complete_PairA.Checked = False
                Else
                    lbl_CapAss_PairA.Visible = False
                    txt_CapAss1_PairA.Visible = False
                    txt_CapAss2_PairA.Visible = False
                    txt_CapAss3_PairA.Visible = False
                End If
            Case ceT10T20Checked.Complete
                If pbIsChecked = True Then
                    ' The DMA capital box and its label are shown only if chk_DMA_PairA is already
                    ' checked when Complete is checked. Otherwise they stay as they were.
                    chk_exo_primes_PairA.Visible = True
                    chk_DMA_PairA.Visible = True
                    lbl_Avenants_T10T20_PairA.Visible = True
                    gbox_T10T20_Complete_PairA.Visible = True
                    If chk_DMA_PairA.Checked = True Then
                        txt_DMA_CapAss_PairA.Visible = True
                        lbl_DMA_CapAss_PairA.Visible = True
                    End If
                    chk_T10T20_Abregee_PairA.Checked = False
                Else
                    ' Unchecking Complete hides every control in the Complete group, including the
                    ' DMA capital fields, whatever the state of chk_DMA_PairA.
                    chk_exo_primes_PairA.Visible = False
                    chk_DMA_PairA.Visible = False
                    txt_DMA_CapAss_PairA.Visible = False
                    lbl_DMA_CapAss_PairA.Visible = False
                    lbl_Avenants_T10T20_PairA.Visible = False
                    gbox_T10T20_Complete_PairA.Visible = False
                End If
        End Select
    End Sub

End Class
