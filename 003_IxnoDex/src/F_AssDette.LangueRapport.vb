Option Compare Text

Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form

#Region "Langue"
    ''' <summary>
    ''' Applique la langue (g_s_Lang) à l'écran, aux listes, aux bulles d'aide et aux libellés du
    ''' rapport T10T20, puis réaffiche les primes.
    ''' </summary>
    Friend Sub INIT_Langue()
        Dim bOldPosting As Boolean = m_b_Posting
        ' Until the form has finished loading, the method returns at once, without touching
        ' captions or calling AFFICHER_Primes, so it must be called again once loading is done.
        If Not m_b_Fin_Load Then Return
        ' m_b_Posting is held True while captions, combos and text boxes are rewritten, and it is
        ' put back to its saved value only after the Try block, so an exception cannot leave it
        ' stuck at True.
        m_b_Posting = True
        Try
            ' The client label is refreshed first, before the caption switch below.
            AFFICHER_Client_Label()
            ' Only the two language constants are handled. Any other value of g_s_Lang leaves
            ' every caption, the help file name and the T10T20 objects as they were, while the
            ' combos, tooltips and amounts below are still refreshed.
            Select Case g_s_Lang
                Case g_c_FRA
                    ' A new label set and a new T10T20 report object are built on every language
                    ' change, so any state held by the previous m_cT10T20Rap is dropped.
                    ' RAP_T10T20_Main fills the new one from scratch.
                    coT10T20_Labels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.French)
                    m_cT10T20Rap = New C_T10T20Rap(C_T10T20_Labels.eLanguage.French)
                    ' The help file name follows the language; the English branch uses the
                    ' matching file with the other suffix.
                    m_NomF_AideAD = "LS_Aide_AssDet_f.chm"
                    Me.Text = "Velretro Assurance - ASSUR-DETTE"
                    tbarLblAssDette.Text = "ASSUR-DETTE"
                    tbarBtnSave.ToolTipText = " Sauvegarder "
                    tbarBtnHideForm.ToolTipText = " Fermer ASSUR-DETTE "
                    ' Main tabs are addressed by index, while the product tabs just below are
                    ' addressed by key. Reordering the main tabs or renaming the product tab keys
                    ' in the designer changes which tab gets which caption.
                    tab_AssDette.Tabs(0).Text = "Client - Titulaire"
                    tab_AssDette.Tabs(1).Text = "ASSUR-DETTE"
                    tab_Prod_AssDet.Tabs("k_p_a_protection").Text = "Protection - Assur-Dette"
                    tab_Prod_AssDet.Tabs("k_p_a_avenants").Text = "Avenants"
                    tab_Prod_AssDet.Tabs("k_p_a_impression").Text = "Impression"
                    ' Several captions set here double as report text: RAP_Sec_Couv,
                    ' RAP_Sec_SomaireTaux, RAP_Sec_ResumeProtect and RAP_Sec_DescComplet read
                    ' lbl_Titulaire, lbl_Classe, lbl_SalaireAnn, lbl_PrimeStruct, the gBox_Inval_*
                    ' boxes, lbl_AssVie_65 and the chk_Gar* boxes, so the report language follows
                    ' the last call of this method.
                    lbl_Titulaire.Text = "Titulaire :"
                    lbl_Classe.Text = "Catégorie d'emploi :"
                    lbl_SalaireAnn.Text = "Salaire annuel :"
                    cmd_CategEmploi.Text = "Rechercher la catégorie d'emploi"
                    cmdHlp_Surclasse.Text = "Reclassification"
                    chk_TravDomicil.Text = "Travailleur à domicile :"
                    Expand_GBox_Rabais.Text = " Surprime / Autre "
                    lbl_Surprime.Text = "Surprime (en pourcentage)"
                    lbl_SurP_AssInval.Text = "Invalidité :"
                    lbl_SurP_AssVie.Text = "Vie :"
                    chk_ProtMedecin.Text = "Programme spécial - Médecins"
                    gbox_TypeProtection.Text = " Type de protection : "
                    chk_ProtPersonnel.Text = " Personnel "
                    chk_ProtCommercial.Text = " Commercial"
                    chk_ProtMultiLogement.Text = " Multiplex"
                    lbl_PrimeStruct.Text = "Structure de primes :"
                    gBox_Inval_65ans.Text = " Garantie d'invalidité renouvelable jusqu'à 65 "
                    gBox_Inval_100ans.Text = " Garantie d'invalidité accident 100 ans - maladie 75 ans "
                    lbl_IndemInval_65.Text = "Indemnité mensuelle d'invalidité totale"
                    ' Each _100 label copies its _65 twin, so only the _65 texts carry
                    ' translations.
                    lbl_IndemInval_100.Text = lbl_IndemInval_65.Text
                    ' vbCrLf splits the waiting-period caption over two lines.
                    lbl_Carence_65.Text = "Délai de carence  Accident/Maladie " & vbCrLf & "(en jours)"
                    lbl_Carence_100.Text = lbl_Carence_65.Text
                    lbl_Periode_65.Text = "Période d'indemnisation"
                    lbl_Periode_100.Text = lbl_Periode_65.Text
                    lbl_AssVie_65.Text = "Indemnité mensuelle assurance vie"
                    lbl_AssVie_100.Text = lbl_AssVie_65.Text
                    lbl_L3_Periode.Text = "24 mois"
                    chk_DroitTransform.Text = "Transformation de l'invalidité totale"
                    chk_GarAssurabilite.Text = "Garantie d'assurabilité élargie"
                    chk_GarCreanceConjointe.Text = "Garantie de paiement à 100% sur créance personnelle conjointe"
                    chk_Gar_InvalPart.Text = "Invalidité partielle "
                    chk_Gar_Prof_Hab.Text = "Profession habituelle"
                    chk_Gar_Remb15.Text = "Remboursement de primes"
                    chk_Gar_IndemRetro.Text = "Indemnité rétroactive"
                    chk_Gar_VIH_Prof.Text = "VIH professionnel"
                    chk_Gar_ProlongInv.Text = "Droit de transformation de l'invalidité totale"
                    GBox_Print.Text = " Choix des sections à imprimer "
                    chk_Prt_Couv.Text = "Page couverture"
                    chk_Prt_SomaireTaux.Text = "Sommaire de la soumission ( taux )"
                    chk_Prt_ResumeProtect.Text = "Résumé des protections et avenants choisis"
                    chk_Prt_DescComplet.Text = "Description complète de toutes les garanties "
                    chk_Prt_AltTableau.Text = "Soumission alternative"
                    cmd_Print_A.Text = "Imprimer ..."
                    cmd_Print_Cancel_A.Text = "Annuler l'impression"
                Case g_c_ANG
                    ' Same layout as the French branch, with English texts and the English
                    ' variants of the label set and the T10T20 report.
                    coT10T20_Labels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.English)
                    m_cT10T20Rap = New C_T10T20Rap(C_T10T20_Labels.eLanguage.English)
                    m_NomF_AideAD = "LS_Aide_AssDet_a.chm"
                    Me.Text = "Velretro Assurance - ASSURE-DEBT"
                    tbarLblAssDette.Text = "ASSURE-DEBT"
                    tbarBtnSave.ToolTipText = " Save "
                    tbarBtnHideForm.ToolTipText = " Close ASSURE-DEBT "
                    tab_AssDette.Tabs(0).Text = "Client - Policyowner"
                    tab_AssDette.Tabs(1).Text = "ASSURE-DEBT"
                    tab_Prod_AssDet.Tabs("k_p_a_protection").Text = "Coverage - Assure-Debt"
                    tab_Prod_AssDet.Tabs("k_p_a_avenants").Text = "Riders"
                    tab_Prod_AssDet.Tabs("k_p_a_impression").Text = "Print"
                    lbl_Titulaire.Text = "Policyowner:"
                    lbl_Classe.Text = "Occupational class:"
                    lbl_SalaireAnn.Text = "Annual salary:"
                    cmd_CategEmploi.Text = "Search the occupational class"
                    cmdHlp_Surclasse.Text = "Reclassification"
                    chk_TravDomicil.Text = "Home based worker:"
                    Expand_GBox_Rabais.Text = " Extra premium / Other "
                    lbl_Surprime.Text = "Extra premium (percentage)"
                    lbl_SurP_AssInval.Text = "Disability:"
                    lbl_SurP_AssVie.Text = "Life:"
                    chk_ProtMedecin.Text = "Special program - Physicians"
                    gbox_TypeProtection.Text = " Protection type: "
                    chk_ProtPersonnel.Text = " Personal "
                    chk_ProtCommercial.Text = " Commercial"
                    chk_ProtMultiLogement.Text = " Multiplex"
                    lbl_PrimeStruct.Text = "Premium structure:"
                    gBox_Inval_65ans.Text = " Disability coverage renewable to age 65 "
                    gBox_Inval_100ans.Text = " Disability coverage accident to age 100 - sickness to age 75 "
                    lbl_IndemInval_65.Text = "Monthly total disability benefit"
                    lbl_IndemInval_100.Text = lbl_IndemInval_65.Text
                    lbl_Carence_65.Text = "Waiting period accident/sickness " & vbCrLf & "(in days)"
                    lbl_Carence_100.Text = lbl_Carence_65.Text
                    lbl_Periode_65.Text = "Maximum benefit period"
                    lbl_Periode_100.Text = lbl_Periode_65.Text
                    lbl_AssVie_65.Text = "Life insurance monthly amount"
                    lbl_AssVie_100.Text = lbl_AssVie_65.Text
                    lbl_L3_Periode.Text = "24 months"
                    chk_DroitTransform.Text = "Total disability conversion"
                    chk_GarAssurabilite.Text = "Guaranteed insurability (expanded)"
                    chk_GarCreanceConjointe.Text = "100% payment Rider for joint personal Eligible Debt"
                    chk_Gar_InvalPart.Text = "Partial disability"
                    chk_Gar_Prof_Hab.Text = "Regular occupation"
                    chk_Gar_Remb15.Text = "Premium refund"
                    chk_Gar_IndemRetro.Text = "Retroactive benefit"
                    chk_Gar_VIH_Prof.Text = "Occupational HIV"
                    chk_Gar_ProlongInv.Text = "Conversion privilege for total disability"
                    GBox_Print.Text = " Select the sections to print "
                    chk_Prt_Couv.Text = "Cover page"
                    chk_Prt_SomaireTaux.Text = "Insurance illustration summary (rates)"
                    chk_Prt_ResumeProtect.Text = "Summary of coverage and selected riders"
                    chk_Prt_DescComplet.Text = "Full description of coverage"
                    chk_Prt_AltTableau.Text = "Alternate illustration"
                    cmd_Print_A.Text = "Print ..."
                    cmd_Print_Cancel_A.Text = "Cancel printing"
            End Select

            ' Each listed combo is redisplayed by AFFICHER_CBO_Langue; a combo missing from this
            ' array would keep showing its previous language.
            For Each cbo As Infragistics.Win.UltraWinGrid.UltraCombo In New Infragistics.Win.UltraWinGrid.UltraCombo() _
                    {cbo_StrPrime, cbo_L1_Periode, cbo_L2_Periode, cbo_Prof_Hab, cbo_Inval_Partiel, cbo_A_AD_Rdp}
                AFFICHER_CBO_Langue(cbo)
            Next
            ' Tooltips are rebuilt after the combos, and the maximum amounts are redisplayed after
            ' that.
            INIT_ToolTips()
            AFFICHER_MT_Max()

            ' Amounts are reformatted only when they are positive, so a box whose amount is zero
            ' stays as it was instead of showing a formatted zero.
            With m_cProg_A
                If .Cli_SalaireAnn > 0 Then txt_SalaireAnn.Text = FORMATER_Dollar_PasCenne(.Cli_SalaireAnn)
                If .AD_L1_MtInval > 0 Then txt_L1_Inval.Text = FORMATER_Dollar_PasCenne(.AD_L1_MtInval)
                If .AD_L2_MtInval > 0 Then txt_L2_Inval.Text = FORMATER_Dollar_PasCenne(.AD_L2_MtInval)
                If .AD_L3_MtInval > 0 Then txt_L3_Inval.Text = FORMATER_Dollar_PasCenne(.AD_L3_MtInval)
            End With
        Catch ex As Exception
            ' An error is logged and shown, but execution falls through to restore m_b_Posting and
            ' recalculate the premiums.
            WriteErrLog(" Sub INIT_Langue()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub INIT_Langue()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

        ' The posting flag is restored before AFFICHER_Primes("A") runs, so the premium display
        ' runs under the caller's posting state rather than the forced True.
        m_b_Posting = bOldPosting
        AFFICHER_Primes("A")
    End Sub

    ''' <summary>
    ''' Sets the rules tooltip on the three benefit boxes and a short "Help"/"Aide" tooltip on the
    ''' help buttons. For a language other than the two handled, the strings stay empty and the
    ''' tooltips are blanked.
    ''' </summary>
    Sub INIT_ToolTips()
        Dim sRegles As String = ""
        Dim sTitre As String = ""
        Dim sAide As String = ""
        Try
            Select Case g_s_Lang
                Case g_c_FRA
                    ' The rules text only describes the limits: each amount a multiple of 100, at
                    ' most 2,500 per line, and a total of at least 400. Nothing in this method
                    ' checks them.
                    sRegles = " a) Chaque montant doit être un multiple de 100 $ " & vbCrLf & " b) Maximum 2 500 $ par ligne " & vbCrLf & " c) Total des indemnités >= 400 $ "
                    sTitre = " Règles montant(s) d'indemnité "
                    sAide = " Aide "
                Case g_c_ANG
                    sRegles = " a) Each amount must be a multiple of $100 " & vbCrLf & " b) Maximum $2,500 per line " & vbCrLf & " c) Total of the benefits >= $400 "
                    sTitre = " Rules applicable for total disability benefit "
                    sAide = " Help "
            End Select
            ' All three benefit lines share the same title and rules text.
            For Each txt As System.Windows.Forms.TextBox In New System.Windows.Forms.TextBox() {txt_L1_Inval, txt_L2_Inval, txt_L3_Inval}
                With UltraToolTip_Mgr.GetUltraToolTip(txt)
                    .ToolTipText = sRegles
                    .ToolTipTitle = sTitre
                End With
            Next
            ' Every help button in this array gets the same one-word tooltip; a button left out
            ' keeps whatever text it had.
            For Each btn As Infragistics.Win.Misc.UltraButton In New Infragistics.Win.Misc.UltraButton() {cmdHlp_StrPrime, cmdHlp_Inval65, cmdHlp_Inval100, _
                    cmdHlp_AssVie, cmdHlp_GA, cmdHlp_GCC, cmdHlp_Trans100, cmdHlp_ProfHab, cmdHlp_InvalPartielle, cmdHlp_Remb15, _
                    cmdHlp_IndemRetro, cmdHlp_VIH, cmdHlp_ProlongInv, cmdHlp_Salaire}
                UltraToolTip_Mgr.GetUltraToolTip(btn).ToolTipText = sAide
            Next
        Catch ex As Exception
            WriteErrLog(" Sub INIT_ToolTips()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub INIT_ToolTips()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Rapport ASSUR-DETTE (C1R_AssDette)"
    '==============================================================
    ' Reprend la définition intégrée du rapport et cache toutes ses sections; chaque RAP_Sec_*
    ' montre la sienne.
    '==============================================================
    Sub RAP__Main_Init()
        ' The resource manager reads the report definition stored with the form's designer
        ' resources.
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(F_AssDette))
        Try
            With C1R_AssDette
                ' Clearing and reloading the definition makes each run start from the designer
                ' layout, discarding changes made by the previous run, such as a section moved to
                ' Top = 0 by RAP_Section or the header height set by RAP_Sec_Couv.
                .Clear()
                .ReportDefinition = resources.GetString("C1R_AssDette.ReportDefinition")
                ' Any language other than English gets the French report name.
                .ReportName = IIf(g_s_Lang = g_c_ANG, "ASSURE-DEBT", "ASSUR-DETTE")
                ' The header is hidden and collapsed to height 0; only RAP_Sec_Couv turns it back
                ' on, so pages carry the header only when the cover page is printed.
                .Sections.Header.Visible = False
                .Sections.Header.Height = 0
                ' The title is set now even though the header is hidden, so it is ready if the
                ' cover page shows the header.
                .Sections.Header.Fields("lbl_Titre").Text = .ReportName & " - " & IIf(g_s_Lang = g_c_ANG, "Illustration", "Soumission")
                ' Empty connection and record sources keep the report from querying a database.
                ' Data reaches the subreports only through the DataTables each RAP_Sec_* method
                ' binds.
                .DataSource.ConnectionString = ""
                .DataSource.RecordSource = ""
                ' All five subreports start hidden with no data source. A section prints only if
                ' its RAP_Sec_* method runs, either through RAP_Section or, for the cover, by
                ' setting Visible itself.
                For Each sSection As String In New String() {"sub_PageCouverture", "sub_Sommaire", "sub_Resume_Prot", "sub_Desc_Complete", "sub_Tableau_Comp"}
                    With .Fields(sSection)
                        .Subreport.DataSource.ConnectionString = ""
                        .Subreport.DataSource.RecordSource = ""
                        .Visible = False
                    End With
                Next
                ' The version text goes in the page footer of every page.
                .Sections.PageFooter.Fields("PR_lbl_Version").Value = GetVersion()
            End With
            ' Fresh, column-less tables are required because each RAP_Sec_* method adds its
            ' columns. Calling one of them twice without RAP__Main_Init or RAP_Cleanup in between
            ' would add a column name that already exists, which DataTable rejects with an
            ' exception.
            dt_AsDet_Protections = New DataTable
            dt_AsDet_Avenants = New DataTable
            dt_AsDet_Compar = New DataTable
            ' Both line counters restart at zero for each report; RAP_Sec_SomaireTaux and
            ' RAP_Sec_TableauComp only add to them.
            iCmptGF = 0
            iCmptLF = 0
        Catch ex As Exception
            WriteErrLog(" Sub RAP__Main_Init()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub RAP__Main_Init()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Montre une section; la première imprimée prend le haut de la première page.
    ''' </summary>
    Private Function RAP_Section(ByVal sSection As String) As C1.C1Report.Field
        ' bFirstSection is not reset by RAP__Main_Init; RAP_Cleanup sets it back to True. Example:
        ' printing the summary then the alternative table puts the summary at Top = 0 with no
        ' break, and the table gets a break before it.
        Dim oSection As C1.C1Report.Field = C1R_AssDette.Fields(sSection)
        oSection.Visible = True
        ' The cover page does not go through this function, so it leaves bFirstSection True. With
        ' a cover, the first section after it has no break of its own and relies on the cover's
        ' break after, giving exactly one page break.
        If bFirstSection Then
            bFirstSection = False
            oSection.ForcePageBreak = C1.C1Report.ForcePageBreakEnum.None
            oSection.Top = 0
        Else
            oSection.ForcePageBreak = C1.C1Report.ForcePageBreakEnum.Before
        End If
        Return oSection
    End Function

    Sub RAP_Sec_Couv()
        Dim oRep As c_Representant
        Try
            ' b_PC_Impr records that the cover page is part of this report; RAP_Cleanup clears it.
            b_PC_Impr = True
            ' The header is shown with height 325 only when a cover is printed; RAP__Main_Init set
            ' it to hidden with height 0.
            C1R_AssDette.Sections.Header.Visible = True
            C1R_AssDette.Sections.Header.Height = 325
            oRep = frmRep.GET_RepActuel()
            With C1R_AssDette.Fields("sub_PageCouverture")
                .Visible = True
                ' The cover forces a page break after itself instead of before, so the next
                ' section always starts on a new page.
                .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.After
                With .Subreport
                    .Fields("lbl_Titre").Text = IIf(g_s_Lang = g_c_ANG, "ASSURE-DEBT - Insurance illustration prepared for", "ASSUR-DETTE - Soumission préparée pour")
                    .Fields("lbl_AssureNom").Text = m_cClient_EC.Prenom & " " & m_cClient_EC.Nom
                    ' Appending "" turns a Nothing owner into an empty string, so a missing or
                    ' blank owner simply omits the line. The caption comes from lbl_Titulaire, so
                    ' it is already in the current language.
                    If Trim(m_cProg_A.Cli_Titulaire & "") <> "" Then .Fields("lbl_Titulaire").Text = lbl_Titulaire.Text & " " & m_cProg_A.Cli_Titulaire
                    .Fields("lbl_AssureRue").Text = m_cClient_EC.Adresse
                    ' The same & "" guard applies to the postal code, whose dash is printed as a
                    ' space.
                    .Fields("lbl_AssureVille").Text = m_cClient_EC.Ville & " " & m_cClient_EC.Province & " " & (m_cClient_EC.CodePostal & "").Replace("-", " ")
                    .Fields("lbl_AssureNoTel").Text = m_cClient_EC.Telephone
                    .Fields("lbl_RepNom").Text = IIf(g_s_Lang = g_c_ANG, "Representative: ", "Représentant : ") & oRep.Prenom & " " & oRep.Nom
                    .Fields("lbl_RepTel").Text = oRep.Tel
                End With
            End With
        Catch ex As Exception
            WriteErrLog(" Sub RAP_Sec_Couv()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub RAP_Sec_Couv()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    '==============================================================
    ' Sommaire : le client, puis chaque garantie avec sa prime mensuelle et annuelle (la grille
    ' des primes), les frais et les totaux.
    '==============================================================
    Sub RAP_Sec_SomaireTaux()
        ' Any language other than English is treated as French throughout this method.
        Dim bAng As Boolean = (g_s_Lang = g_c_ANG)
        Try
            With dt_AsDet_Protections
                ' Column headers follow the language; these names must not already exist in the
                ' table (see RAP__Main_Init).
                .Columns.Add(IIf(bAng, "Coverage", "Garantie"), GetType(String))
                .Columns.Add(IIf(bAng, "Annual premium", "Prime annuelle"), GetType(String))
                ' Each row of m_datPrimes contributes its first two cells. A row whose first cell
                ' is an empty string is left out of the report, but it is still counted.
                For Each oLigne As DataRow In m_datPrimes.Rows
                    If CStr(oLigne(0)) <> "" Then .Rows.Add(New Object() {oLigne(0), oLigne(1)})
                    ' iCmptGF counts every row read, kept or skipped. Example: five premium rows,
                    ' one with an empty first cell, give four report rows but a count of 5. The
                    ' count keeps adding across calls until RAP__Main_Init resets it.
                    iCmptGF += 1
                Next
            End With
            ' RAP_Section makes the summary visible and decides whether it starts on a new page.
            With RAP_Section("sub_Sommaire").Subreport
                .Fields("lbl_Titre").Text = IIf(bAng, "Insurance illustration summary", "Sommaire de la soumission")
                .Fields("lbl_Client").Text = lbl_Client_InfoBase.Text
                ' The line combines the current class and salary captions with the stored class
                ' code and salary.
                .Fields("lbl_Classe").Text = lbl_Classe.Text & " " & m_cProg_A.Cli_ClasseCd & "    " & lbl_SalaireAnn.Text & " " & FORMATER_Dollar_PasCenne(m_cProg_A.Cli_SalaireAnn)
                .Fields("lbl_Structure").Text = lbl_PrimeStruct.Text & " " & cbo_StrPrime.Text
                ' Both totals come from m_cCALC, not from summing the rows added above.
                .Fields("lbl_PrimeTotale").Text = IIf(bAng, "Total monthly premium: ", "Prime mensuelle totale : ") & FORMATER_Dollar_AvecCenne(m_cCALC.AD__Tot_Primes_Ms) & _
                                                   IIf(bAng, "    Total annual premium: ", "    Prime annuelle totale : ") & FORMATER_Dollar_AvecCenne(m_cCALC.AD__Tot_Primes_An)
                ' The sources are emptied before binding the in-memory table as the Recordset, so
                ' the subreport reads these rows rather than any source stored in its definition.
                .DataSource.ConnectionString = ""
                .DataSource.RecordSource = ""
                .DataSource.Recordset = dt_AsDet_Protections
            End With
        Catch ex As Exception
            WriteErrLog(" Sub RAP_Sec_SomaireTaux()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub RAP_Sec_SomaireTaux()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    '==============================================================
    ' Résumé : chaque ligne d'indemnité et chaque avenant choisi
    '==============================================================
    Sub RAP_Sec_ResumeProtect()
        Dim bAng As Boolean = (g_s_Lang = g_c_ANG)
        Try
            With dt_AsDet_Avenants
                .Columns.Add(IIf(bAng, "Coverage", "Protection"), GetType(String))
                .Columns.Add(IIf(bAng, "Details", "Détails"), GetType(String))
                With m_cProg_A
                    If .AD_L1_MtInval > 0 Then dt_AsDet_Avenants.Rows.Add(New Object() {gBox_Inval_65ans.Text, FORMATER_Dollar_PasCenne(.AD_L1_MtInval) & GET_Desc_CARENCE(.AD_L1_Carence) & GET_Desc_Periode(.AD_L1_Periode)})
                    If .AD_L2_MtInval > 0 Then dt_AsDet_Avenants.Rows.Add(New Object() {gBox_Inval_65ans.Text, FORMATER_Dollar_PasCenne(.AD_L2_MtInval) & GET_Desc_CARENCE(.AD_L2_Carence) & GET_Desc_Periode(.AD_L2_Periode)})
                    If .AD_L3_MtInval > 0 Then dt_AsDet_Avenants.Rows.Add(New Object() {gBox_Inval_100ans.Text, FORMATER_Dollar_PasCenne(.AD_L3_MtInval) & GET_Desc_CARENCE(.AD_L3_Carence) & " " & lbl_L3_Periode.Text})
                    ' Life amounts of the three lines are summed into a single row, added only
                    ' when the sum is positive. Example: 500 + 0 + 300 gives one row showing 800.
                    If .AD_L1_MtAssVie + .AD_L2_MtAssVie + .AD_L3_MtAssVie > 0 Then dt_AsDet_Avenants.Rows.Add(New Object() {lbl_AssVie_65.Text, FORMATER_Dollar_PasCenne(.AD_L1_MtAssVie + .AD_L2_MtAssVie + .AD_L3_MtAssVie)})
                    ' Riders follow in a fixed order. Those with a choice show the current combo
                    ' text or the amount as details; the rest have an empty detail cell.
                    If .AD_GAR_GA_ON Then dt_AsDet_Avenants.Rows.Add(New Object() {chk_GarAssurabilite.Text, FORMATER_Dollar_PasCenne(.AD_GAR_GA_Mt)})
                    If .AD_GAR_Prof_Hab_ON Then dt_AsDet_Avenants.Rows.Add(New Object() {chk_Gar_Prof_Hab.Text, cbo_Prof_Hab.Text})
                    If .AD_GAR_Inv_Part_ON Then dt_AsDet_Avenants.Rows.Add(New Object() {chk_Gar_InvalPart.Text, cbo_Inval_Partiel.Text})
                    If .AD_GAR_Remb_15_ON Then dt_AsDet_Avenants.Rows.Add(New Object() {chk_Gar_Remb15.Text, cbo_A_AD_Rdp.Text})
                    If .AD_GAR_IndemRetro_ON Then dt_AsDet_Avenants.Rows.Add(New Object() {chk_Gar_IndemRetro.Text, ""})
                    If .AD_GAR_VIH_Prof_ON Then dt_AsDet_Avenants.Rows.Add(New Object() {chk_Gar_VIH_Prof.Text, ""})
                    If .AD_GAR_ProlongInv_ON Then dt_AsDet_Avenants.Rows.Add(New Object() {chk_Gar_ProlongInv.Text, ""})
                    If .AD_GAR_CreanceConj_ON Then dt_AsDet_Avenants.Rows.Add(New Object() {chk_GarCreanceConjointe.Text, ""})
                End With
            End With
            ' The summary of coverage is bound to dt_AsDet_Avenants after RAP_Section places it.
            With RAP_Section("sub_Resume_Prot").Subreport
                .Fields("lbl_Titre").Text = IIf(bAng, "Summary of coverage and selected riders", "Résumé des protections et avenants choisis")
                .DataSource.ConnectionString = ""
                .DataSource.RecordSource = ""
                .DataSource.Recordset = dt_AsDet_Avenants
            End With
        Catch ex As Exception
            WriteErrLog(" Sub RAP_Sec_ResumeProtect()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub RAP_Sec_ResumeProtect()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    '==============================================================
    ' Description de toutes les garanties du produit
    '==============================================================
    Sub RAP_Sec_DescComplet()
        ' Built entirely from fixed text plus current captions; nothing here reads m_cProg_A, so
        ' the description is the same whatever was chosen.
        Dim bAng As Boolean = (g_s_Lang = g_c_ANG)
        Try
            With RAP_Section("sub_Desc_Complete").Subreport
                .Fields("lbl_Titre").Text = IIf(bAng, "Full description of coverage", "Description complète de toutes les garanties")
                If bAng Then
                    .Fields("lbl_Inval65").Text = gBox_Inval_65ans.Text & ": a monthly benefit paid during total disability, after the waiting period, for the benefit period chosen."
                    .Fields("lbl_Inval100").Text = gBox_Inval_100ans.Text & ": a monthly benefit for 24 months after a 90-day waiting period."
                    .Fields("lbl_AssVie").Text = lbl_AssVie_65.Text & ": the monthly amount is paid at death."
                    .Fields("lbl_Avenants").Text = "Riders: guaranteed insurability, regular occupation, partial disability, premium refund, retroactive benefit, occupational HIV, conversion privilege, 100% payment for joint personal debt."
                Else
                    .Fields("lbl_Inval65").Text = gBox_Inval_65ans.Text & " : indemnité mensuelle versée pendant l'invalidité totale, après le délai de carence, pour la période d'indemnisation choisie."
                    .Fields("lbl_Inval100").Text = gBox_Inval_100ans.Text & " : indemnité mensuelle pendant 24 mois après un délai de carence de 90 jours."
                    .Fields("lbl_AssVie").Text = lbl_AssVie_65.Text & " : le montant mensuel est versé au décès."
                    .Fields("lbl_Avenants").Text = "Avenants : assurabilité élargie, profession habituelle, invalidité partielle, remboursement de primes, indemnité rétroactive, VIH professionnel, droit de transformation, paiement à 100 % sur créance personnelle conjointe."
                End If
            End With
        Catch ex As Exception
            WriteErrLog(" Sub RAP_Sec_DescComplet()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub RAP_Sec_DescComplet()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    '==============================================================
    ' Soumission alternative : la prime mensuelle de chaque ligne sans et avec assurance vie
    '==============================================================
    Sub RAP_Sec_TableauComp()
        Dim bAng As Boolean = (g_s_Lang = g_c_ANG)
        Try
            With m_cProg_A
                ' Slots 1 to 3 hold the three lines. The amount without life is the monthly
                ' disability premium; the amount with life adds that line's monthly life premium.
                tblMtPrimesMensComp(1).dMt_SansAssVie = .AD_L1_MtPrimeInval_Ms : tblMtPrimesMensComp(1).dMt_AvecAssVie = .AD_L1_MtPrimeInval_Ms + .AD_L1_MtPrimeAssVi_Ms
                tblMtPrimesMensComp(2).dMt_SansAssVie = .AD_L2_MtPrimeInval_Ms : tblMtPrimesMensComp(2).dMt_AvecAssVie = .AD_L2_MtPrimeInval_Ms + .AD_L2_MtPrimeAssVi_Ms
                tblMtPrimesMensComp(3).dMt_SansAssVie = .AD_L3_MtPrimeInval_Ms : tblMtPrimesMensComp(3).dMt_AvecAssVie = .AD_L3_MtPrimeInval_Ms + .AD_L3_MtPrimeAssVi_Ms
            End With
            tblMtPrimesMensComp(0).dMt_SansAssVie = tblMtPrimesMensComp(1).dMt_SansAssVie + tblMtPrimesMensComp(2).dMt_SansAssVie + tblMtPrimesMensComp(3).dMt_SansAssVie
            tblMtPrimesMensComp(0).dMt_AvecAssVie = tblMtPrimesMensComp(1).dMt_AvecAssVie + tblMtPrimesMensComp(2).dMt_AvecAssVie + tblMtPrimesMensComp(3).dMt_AvecAssVie

            With dt_AsDet_Compar
                .Columns.Add(IIf(bAng, "Line", "Ligne"), GetType(String))
                .Columns.Add(IIf(bAng, "Without life insurance", "Sans assurance vie"), GetType(String))
                .Columns.Add(IIf(bAng, "With life insurance", "Avec assurance vie"), GetType(String))
                For i As Integer = 1 To 3
                    tblMtPrimesMensCompStr(i).sMt_SansAssVie = FORMATER_Dollar_AvecCenne(tblMtPrimesMensComp(i).dMt_SansAssVie)
                    tblMtPrimesMensCompStr(i).sMt_AvecAssVie = FORMATER_Dollar_AvecCenne(tblMtPrimesMensComp(i).dMt_AvecAssVie)
                    If tblMtPrimesMensComp(i).dMt_AvecAssVie > 0 Then
                        .Rows.Add(New Object() {i.ToString, tblMtPrimesMensCompStr(i).sMt_SansAssVie, tblMtPrimesMensCompStr(i).sMt_AvecAssVie})
                        iCmptLF += 1
                    End If
                Next
                ' The total row is always added, labelled "Total" in both languages, and includes
                ' every line, shown or not.
                .Rows.Add(New Object() {"Total", FORMATER_Dollar_AvecCenne(tblMtPrimesMensComp(0).dMt_SansAssVie), FORMATER_Dollar_AvecCenne(tblMtPrimesMensComp(0).dMt_AvecAssVie)})
            End With
            ' The alternative table becomes visible and is placed by RAP_Section like the other
            ' sections.
            With RAP_Section("sub_Tableau_Comp").Subreport
                .Fields("lbl_Titre").Text = IIf(bAng, "Alternate illustration (monthly premiums)", "Soumission alternative (primes mensuelles)")
                .DataSource.ConnectionString = ""
                .DataSource.RecordSource = ""
                .DataSource.Recordset = dt_AsDet_Compar
            End With
        Catch ex As Exception
            WriteErrLog(" Sub RAP_Sec_TableauComp()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub RAP_Sec_TableauComp()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Removing both rows and columns lets the next report's RAP_Sec_* calls add their columns
    ''' again without a duplicate-name exception.
    ''' </summary>
    Sub RAP_Cleanup()
        Try
            For Each dt As DataTable In New DataTable() {dt_AsDet_Protections, dt_AsDet_Avenants, dt_AsDet_Compar}
                dt.Clear()
                dt.Columns.Clear()
            Next
            ' Resetting bFirstSection lets the first section of the next report start at the top
            ' of page 1.
            bFirstSection = True
            b_PC_Impr = False
        Catch ex As Exception
            ' Unlike the other methods, a failure here is only logged, with no message box.
            WriteErrLog(" Sub RAP_Cleanup()", ex.Message)
        End Try
    End Sub

    '==============================================================
    ' Rapport T10T20 de la soumission d'assurance vie, quand elle est choisie : l'abrégé montre le
    ' sommaire des trois capitaux, le complet est validé et ses primes calculées. Retourne le PDF,
    ' ou "" sans rapport.
    '==============================================================
    Private Function RAP_T10T20_Main() As String
        ' sFichier is passed to Traiter_Rap and returned at the end. It starts empty, which is
        ' what the caller gets on every early return or exception.
        Dim sFichier As String = ""
        Dim sMsg As String = ""
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(F_AssDette))
        Try
            ' The abridged view is shown with the three alternative capital amounts, whether or
            ' not a report file is produced below.
            If chk_T10T20_Abregee.Checked Then MONTRER_T10T20_Abregee(m_cClient_EC, txt_CapAss1.Value, txt_CapAss2.Value, txt_CapAss3.Value)
            If chk_T10T20_Complete.Checked Then
                ' Validation fills sMsg with the reasons. On failure, the message is shown and
                ' nothing is calculated or produced.
                If Not FormulaireT10T20Valide(sMsg) Then
                    MsgBox(coT10T20_Labels.SoumissionIncomplete & vbCrLf & vbCrLf & sMsg, MsgBoxStyle.Critical, coT10T20_Labels.ErreurUCASE)
                    Return ""
                End If
                ' A failed calculation also ends the function with "".
                If Not CALC_T10T20_Complete(m_cT10T20Rap, m_cClient_EC, chk_T10.Checked, txt_CapAssT10.Value, chk_T20.Checked, txt_CapAssT20.Value, _
                                            chk_exo_primes.Checked, chk_DMA.Checked, txt_DMA_CapAss.Value) Then Return ""
            End If
            ' A report is produced only for the complete version, or for the abridged version
            ' together with m_b_Sec_Couv. Example: abridged checked without m_b_Sec_Couv shows the
            ' abridged summary above and returns "".
            If Not (chk_T10T20_Complete.Checked Or (chk_T10T20_Abregee.Checked And m_b_Sec_Couv)) Then Return ""
            With m_cT10T20Rap
                ' Summary, full description and renewal rates are included only for the complete
                ' version; the alternative description is always included.
                .Rap_Terminee = False
                .b_Sec_Couv = m_b_Sec_Couv
                .b_Sec_Somaire = chk_T10T20_Complete.Checked
                .b_Sec_DescComplete = chk_T10T20_Complete.Checked
                .b_Sec_Taux_Renouvellement = chk_T10T20_Complete.Checked
                .b_Sec_DescSousAlter = True
                .AlternativesCapAss1 = txt_CapAss1.Value
                .AlternativesCapAss2 = txt_CapAss2.Value
                .AlternativesCapAss3 = txt_CapAss3.Value
                .T10T20_T10 = chk_T10.Checked
                .T10T20_T20 = chk_T20.Checked
                .T10T20_T10_CapAss = txt_CapAssT10.Value
                .T10T20_T20_CapAss = txt_CapAssT20.Value
                ' The T10T20 report is cleared and reloaded from the form resources on every call,
                ' so it starts from the designer layout like C1R_AssDette does.
                C1R_T10T20.Clear()
                C1R_T10T20.ReportDefinition = resources.GetString("C1R_T10T20.ReportDefinition")
                ' The report control, the client and the current representative are handed to
                ' m_cT10T20Rap, whose Traiter_Rap produces the file.
                .T10T20_C1RAP = C1R_T10T20
                .Rap_Client = m_cClient_EC
                .Rap_Rep = frmRep.GET_RepActuel()
                .Traiter_Rap(sFichier, False)
            End With
        Catch ex As Exception
            ' After an exception, whatever sFichier holds at that moment is returned.
            WriteErrLog(" Function RAP_T10T20_Main()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Function RAP_T10T20_Main()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
        Return sFichier
    End Function
#End Region

End Class
