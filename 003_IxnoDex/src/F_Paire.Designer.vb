Partial Class F_Paire
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Paire))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Col_Code")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Col_Desc")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cmdHlp_A_StrPrime = New Infragistics.Win.Misc.UltraButton
        Me.lbl_A_GA_Tranche = New System.Windows.Forms.Label
        Me.cbo_A_GarAssurabil = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_StrPrime = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmdHlp_A_GA = New Infragistics.Win.Misc.UltraButton
        Me.chk_A_GarAssurabilite = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.gBox_A_Indemnite = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdHlp_A_AssVie = New Infragistics.Win.Misc.UltraButton
        Me.lbl_A_Carence_L3L4 = New Infragistics.Win.Misc.UltraLabel
        Me.cbo_A_L4_AssVie = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_L3_AssVie = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_L2_AssVie = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_L4_Periode = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_L3_Periode = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_L2_Periode = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_L4_Carence = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_L2_Carence = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_L3_Carence = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_L1_AssVie = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_L1_Periode = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_L1_Carence = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txt_A_L4_Inval = New System.Windows.Forms.TextBox
        Me.cmdHlp_A_Inval_I = New Infragistics.Win.Misc.UltraButton
        Me.lbl_A_Periode_L3L4 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_A_IndemInval_Integre = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_A_IntegreOui = New Infragistics.Win.Misc.UltraLabel
        Me.txt_A_L3_Inval = New System.Windows.Forms.TextBox
        Me.lbl_A_AssVie_L3L4 = New Infragistics.Win.Misc.UltraLabel
        Me.txt_A_L2_Inval = New System.Windows.Forms.TextBox
        Me.cmdHlp_A_Inval_N = New Infragistics.Win.Misc.UltraButton
        Me.lbl_A_Periode_L1L2 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_A_Carence_L1L2 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_A_IndemInval_NonIntegre = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_A_IntegreNon = New Infragistics.Win.Misc.UltraLabel
        Me.txt_A_L1_Inval = New System.Windows.Forms.TextBox
        Me.lbl_A_AssVie_L1L2 = New Infragistics.Win.Misc.UltraLabel
        Me.chk_A_PrestationImposable = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_PrimeStruct = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_A_MaxIndem = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cbo_A_Paire_Rdp = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmdHlp_A_DMA = New Infragistics.Win.Misc.UltraButton
        Me.cmdHlp_A_VIH = New Infragistics.Win.Misc.UltraButton
        Me.cmdHlp_A_MalComp = New Infragistics.Win.Misc.UltraButton
        Me.cmdHlp_A_IndemRetro = New Infragistics.Win.Misc.UltraButton
        Me.cmdHlp_A_Index = New Infragistics.Win.Misc.UltraButton
        Me.cmdHlp_A_Remb10 = New Infragistics.Win.Misc.UltraButton
        Me.cmdHlp_A_InvalResid = New Infragistics.Win.Misc.UltraButton
        Me.cmdHlp_A_ProfHab = New Infragistics.Win.Misc.UltraButton
        Me.cbo_A_DMA = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_Inval_Partiel = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_A_Prof_Hab = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.chk_A_Gar_AssM_Comp = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_A_Gar_IndemRetro = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_A_Gar_DMA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_A_Gar_Index = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_A_Gar_Rdp = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_A_Gar_VIH_Prof = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_A_Gar_Prof_Hab = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_A_Gar_InvalResid = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_A_InvalPartielle = New Infragistics.Win.Misc.UltraButton
        Me.chk_A_Gar_InvalPart = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ProgBar_A_Print = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.SousAssVie_PairA = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel3 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.txt_DMA_CapAss_PairA = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss3_PairA = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss2_PairA = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss1_PairA = New LS_dotNetControls.MoneyTextBox
        Me.lbl_Avenants_T10T20_PairA = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_DMA_CapAss_PairA = New Infragistics.Win.Misc.UltraLabel
        Me.chk_DMA_PairA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_exo_primes_PairA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.gbox_T10T20_Complete_PairA = New Infragistics.Win.Misc.UltraGroupBox
        Me.txt_CapAssT20_PairA = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAssT10_PairA = New LS_dotNetControls.MoneyTextBox
        Me.lbl_CapAssT20_PairA = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_CapAssT10_PairA = New Infragistics.Win.Misc.UltraLabel
        Me.chk_T10_PairA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_T20_PairA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_T10T20_Complete_PairA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_CapAss_PairA = New Infragistics.Win.Misc.UltraLabel
        Me.chk_T10T20_Abregee_PairA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmd_Print_A = New Infragistics.Win.Misc.UltraButton
        Me.cmd_Print_Cancel_A = New Infragistics.Win.Misc.UltraButton
        Me.GBox_A_Print = New Infragistics.Win.Misc.UltraGroupBox
        Me.chk_A_Prt_AltTableau = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_A_Prt_DescComplet = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_A_Prt_ResumeProtect = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_A_Prt_SomaireTaux = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_A_Prt_Couv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chk_B_PrestationImposable = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txt_B_Inval = New System.Windows.Forms.TextBox
        Me.lbl_B_Periode_NbMois = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_B_Carence_NbJours = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_B_Periode = New Infragistics.Win.Misc.UltraLabel
        Me.cmdHlp_B_Inval = New Infragistics.Win.Misc.UltraButton
        Me.lbl_B_Carence = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_B_TitreInval = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_B_MaxMin = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_B_IndemMens = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GBox_B_Print = New Infragistics.Win.Misc.UltraGroupBox
        Me.chk_B_Prt_DescComplete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmd_Print_B = New Infragistics.Win.Misc.UltraButton
        Me.chk_B_Prt_SomaireTaux = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_B_Prt_Couv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cbo_C_FGE_PeriodeIndemn = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.chk_C_RestoCD = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_C_Max_Classe = New Infragistics.Win.Misc.UltraLabel
        Me.cbo_C_FGE_Carence = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_C_StrPrime = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmdHlp_C_StrPrime = New Infragistics.Win.Misc.UltraButton
        Me.lbl_C_Periode_FGE = New Infragistics.Win.Misc.UltraLabel
        Me.cmdHlp_C_FGE = New Infragistics.Win.Misc.UltraButton
        Me.lbl_C_FGE = New Infragistics.Win.Misc.UltraLabel
        Me.GBox_C_Avenant = New Infragistics.Win.Misc.UltraGroupBox
        Me.lbl_C_GA_Tranche = New System.Windows.Forms.Label
        Me.cbo_C_GarAssurabil = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_C_Inval_Partiel = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lbl_C_NoteInvisible = New System.Windows.Forms.Label
        Me.cmdHlp_C_VIH = New Infragistics.Win.Misc.UltraButton
        Me.cmdHlp_C_GA = New Infragistics.Win.Misc.UltraButton
        Me.lbl_C_Avenant_Per = New Infragistics.Win.Misc.UltraLabel
        Me.chk_C_Gar_VIH_Prof = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_C_GarAssurabilite = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_C_InvalPartielle = New Infragistics.Win.Misc.UltraButton
        Me.chk_C_Gar_InvalPart = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_C_Carence = New Infragistics.Win.Misc.UltraLabel
        Me.txt_C_FGE = New System.Windows.Forms.TextBox
        Me.lbl_C_Indem_FGE = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_C_StructPrime = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.SousAssVie_PairC = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel4 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.txt_DMA_CapAss_PairC = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss3_PairC = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss2_PairC = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss1_PairC = New LS_dotNetControls.MoneyTextBox
        Me.lbl_Avenants_T10T20_PairC = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_DMA_CapAss_PairC = New Infragistics.Win.Misc.UltraLabel
        Me.chk_DMA_PairC = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_exo_primes_PairC = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.gbox_T10T20_Complete_PairC = New Infragistics.Win.Misc.UltraGroupBox
        Me.txt_CapAssT20_PairC = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAssT10_PairC = New LS_dotNetControls.MoneyTextBox
        Me.lbl_CapAssT20_PairC = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_CapAssT10_PairC = New Infragistics.Win.Misc.UltraLabel
        Me.chk_T10_PairC = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_T20_PairC = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_T10T20_Complete_PairC = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_CapAss_PairC = New Infragistics.Win.Misc.UltraLabel
        Me.chk_T10T20_Abregee_PairC = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.GBox_C_Print = New Infragistics.Win.Misc.UltraGroupBox
        Me.chk_C_Prt_AltTableau = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_C_Prt_DescComplet = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_C_Prt_ResumeProtect = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_C_Prt_SomaireTaux = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_C_Prt_Couv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmd_Print_C = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cmdHlp_A_TravDomicil = New Infragistics.Win.Misc.UltraButton
        Me.cmd_CategEmploi = New System.Windows.Forms.Button
        Me.cbo_Classe = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmd_Surclasse = New System.Windows.Forms.Button
        Me.txt_Titulaire = New System.Windows.Forms.TextBox
        Me.Expand_GBox_Classe = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.lbl_ClasseChoisie = New Infragistics.Win.Misc.UltraLabel
        Me.cmd_ClasseCancel = New System.Windows.Forms.Button
        Me.cmd_ClasseOK = New System.Windows.Forms.Button
        Me.lbl_cboProfession = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_Titulaire = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_Classe = New Infragistics.Win.Misc.UltraLabel
        Me.chk_TravDomicil = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txt_SalaireAnn = New System.Windows.Forms.TextBox
        Me.lbl_SalaireAnn = New Infragistics.Win.Misc.UltraLabel
        Me.Expand_GBox_Rabais = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel2 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.cmdHlp_RIG = New Infragistics.Win.Misc.UltraButton
        Me.chk_RIG = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txt_Rabais_Groupe = New System.Windows.Forms.TextBox
        Me.txt_Rabais_PCent = New System.Windows.Forms.TextBox
        Me.txt_SurpAssVie_PCent = New System.Windows.Forms.TextBox
        Me.txt_SurpAssInval_PCent = New System.Windows.Forms.TextBox
        Me.lbl_RabaisGroupe = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_RabaisPourCent = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_RabaisTitre = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_SurP_AssVie = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_SurP_AssInval = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_Surprime = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.tab_A_Paire = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.tab_B_Acc = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.tab_C_Frais = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.lbl_Client_InfoBase = New Infragistics.Win.Misc.UltraLabel
        Me.SplitCont_Paire = New System.Windows.Forms.SplitContainer
        Me.tab_Paire = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.grd_Primes = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.rtb_CalcPrimes = New System.Windows.Forms.RichTextBox
        Me.UltraToolTip_Mgr = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.TStrip_Paire = New System.Windows.Forms.ToolStrip
        Me.tbarLblPaire = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tbarBtnModifer = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tbarBtnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tbarBtnCancel = New System.Windows.Forms.ToolStripButton
        Me.tbarLbl_SpacerBlancs = New System.Windows.Forms.ToolStripLabel
        Me.tBar_Help = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tbarBtnHideForm = New System.Windows.Forms.ToolStripButton
        Me.tbarProgrBar = New System.Windows.Forms.ToolStripProgressBar
        Me.OleDbCnn_CL_Paire = New System.Data.OleDb.OleDbConnection
        Me.ErrProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DSet_Cl_Paire_C1 = New IxnoDex.DSet_Cl_Paire_C
        Me.C1R_Paire = New C1.C1Report.C1Report
        Me.C1R_T10T20 = New C1.C1Report.C1Report
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.da_CL_Paire = New System.Data.OleDb.OleDbDataAdapter
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cbo_A_GarAssurabil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_StrPrime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gBox_A_Indemnite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gBox_A_Indemnite.SuspendLayout()
        CType(Me.cbo_A_L4_AssVie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_L3_AssVie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_L2_AssVie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_L4_Periode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_L3_Periode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_L2_Periode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_L4_Carence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_L2_Carence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_L3_Carence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_L1_AssVie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_L1_Periode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_L1_Carence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.cbo_A_Paire_Rdp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_DMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_Inval_Partiel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_A_Prof_Hab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.SousAssVie_PairA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SousAssVie_PairA.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel3.SuspendLayout()
        CType(Me.gbox_T10T20_Complete_PairA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_T10T20_Complete_PairA.SuspendLayout()
        CType(Me.GBox_A_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_A_Print.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        CType(Me.GBox_B_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_B_Print.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        CType(Me.cbo_C_FGE_PeriodeIndemn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_C_FGE_Carence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_C_StrPrime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GBox_C_Avenant, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_C_Avenant.SuspendLayout()
        CType(Me.cbo_C_GarAssurabil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_C_Inval_Partiel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl13.SuspendLayout()
        CType(Me.SousAssVie_PairC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SousAssVie_PairC.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel4.SuspendLayout()
        CType(Me.gbox_T10T20_Complete_PairC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_T10T20_Complete_PairC.SuspendLayout()
        CType(Me.GBox_C_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_C_Print.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.cbo_Classe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expand_GBox_Classe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expand_GBox_Classe.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.Expand_GBox_Rabais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expand_GBox_Rabais.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel2.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.tab_A_Paire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_A_Paire.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.tab_B_Acc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_B_Acc.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.tab_C_Frais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_C_Frais.SuspendLayout()
        Me.SplitCont_Paire.Panel1.SuspendLayout()
        Me.SplitCont_Paire.Panel2.SuspendLayout()
        Me.SplitCont_Paire.SuspendLayout()
        CType(Me.tab_Paire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_Paire.SuspendLayout()
        CType(Me.grd_Primes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TStrip_Paire.SuspendLayout()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSet_Cl_Paire_C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1R_Paire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1R_T10T20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.AutoScroll = True
        Me.UltraTabPageControl5.Controls.Add(Me.cmdHlp_A_StrPrime)
        Me.UltraTabPageControl5.Controls.Add(Me.lbl_A_GA_Tranche)
        Me.UltraTabPageControl5.Controls.Add(Me.cbo_A_GarAssurabil)
        Me.UltraTabPageControl5.Controls.Add(Me.cbo_A_StrPrime)
        Me.UltraTabPageControl5.Controls.Add(Me.cmdHlp_A_GA)
        Me.UltraTabPageControl5.Controls.Add(Me.chk_A_GarAssurabilite)
        Me.UltraTabPageControl5.Controls.Add(Me.gBox_A_Indemnite)
        Me.UltraTabPageControl5.Controls.Add(Me.chk_A_PrestationImposable)
        Me.UltraTabPageControl5.Controls.Add(Me.lbl_PrimeStruct)
        Me.UltraTabPageControl5.Controls.Add(Me.lbl_A_MaxIndem)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(582, 628)
        '
        'cmdHlp_A_StrPrime
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.cmdHlp_A_StrPrime.Appearance = Appearance1
        Me.cmdHlp_A_StrPrime.HotTracking = True
        Me.cmdHlp_A_StrPrime.Location = New System.Drawing.Point(14, 11)
        Me.cmdHlp_A_StrPrime.Name = "cmdHlp_A_StrPrime"
        Me.cmdHlp_A_StrPrime.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_A_StrPrime.TabIndex = 57
        '
        'lbl_A_GA_Tranche
        '
        Me.lbl_A_GA_Tranche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_A_GA_Tranche.Location = New System.Drawing.Point(290, 349)
        Me.lbl_A_GA_Tranche.Name = "lbl_A_GA_Tranche"
        Me.lbl_A_GA_Tranche.Size = New System.Drawing.Size(121, 20)
        Me.lbl_A_GA_Tranche.TabIndex = 4
        Me.lbl_A_GA_Tranche.Text = "lbl_A_GA_Tranche"
        '
        'cbo_A_GarAssurabil
        '
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.cbo_A_GarAssurabil.Appearance = Appearance2
        Me.cbo_A_GarAssurabil.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_A_GarAssurabil.DisplayLayout.Appearance = Appearance3
        Me.cbo_A_GarAssurabil.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_A_GarAssurabil.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_GarAssurabil.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_GarAssurabil.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.cbo_A_GarAssurabil.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_GarAssurabil.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.cbo_A_GarAssurabil.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_A_GarAssurabil.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.CellAppearance = Appearance10
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.CellPadding = 0
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.RowAppearance = Appearance13
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_A_GarAssurabil.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.cbo_A_GarAssurabil.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cbo_A_GarAssurabil.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_A_GarAssurabil.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_A_GarAssurabil.DisplayMember = ""
        Me.cbo_A_GarAssurabil.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_A_GarAssurabil.Location = New System.Drawing.Point(180, 346)
        Me.cbo_A_GarAssurabil.Name = "cbo_A_GarAssurabil"
        Me.cbo_A_GarAssurabil.Size = New System.Drawing.Size(97, 22)
        Me.cbo_A_GarAssurabil.TabIndex = 3
        Me.cbo_A_GarAssurabil.ValueMember = ""
        '
        'cbo_A_StrPrime
        '
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbo_A_StrPrime.Appearance = Appearance15
        Me.cbo_A_StrPrime.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_A_StrPrime.DisplayLayout.Appearance = Appearance16
        UltraGridColumn1.Header.Caption = "Code"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn2.Header.Caption = "Description"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.cbo_A_StrPrime.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cbo_A_StrPrime.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_A_StrPrime.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_StrPrime.DisplayLayout.GroupByBox.Appearance = Appearance17
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_StrPrime.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance18
        Me.cbo_A_StrPrime.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance19.BackColor2 = System.Drawing.SystemColors.Control
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_StrPrime.DisplayLayout.GroupByBox.PromptAppearance = Appearance19
        Me.cbo_A_StrPrime.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_A_StrPrime.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_A_StrPrime.DisplayLayout.Override.ActiveCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Highlight
        Appearance21.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_A_StrPrime.DisplayLayout.Override.ActiveRowAppearance = Appearance21
        Me.cbo_A_StrPrime.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_A_StrPrime.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_A_StrPrime.DisplayLayout.Override.CardAreaAppearance = Appearance22
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Appearance23.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_A_StrPrime.DisplayLayout.Override.CellAppearance = Appearance23
        Me.cbo_A_StrPrime.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_A_StrPrime.DisplayLayout.Override.CellPadding = 0
        Appearance24.BackColor = System.Drawing.SystemColors.Control
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_StrPrime.DisplayLayout.Override.GroupByRowAppearance = Appearance24
        Appearance25.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_A_StrPrime.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.cbo_A_StrPrime.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_A_StrPrime.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.cbo_A_StrPrime.DisplayLayout.Override.RowAppearance = Appearance26
        Me.cbo_A_StrPrime.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_A_StrPrime.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27
        Me.cbo_A_StrPrime.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cbo_A_StrPrime.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_A_StrPrime.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_A_StrPrime.DisplayMember = ""
        Me.cbo_A_StrPrime.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_A_StrPrime.Location = New System.Drawing.Point(152, 11)
        Me.cbo_A_StrPrime.Name = "cbo_A_StrPrime"
        Me.cbo_A_StrPrime.Size = New System.Drawing.Size(98, 22)
        Me.cbo_A_StrPrime.TabIndex = 0
        Me.cbo_A_StrPrime.ValueMember = ""
        '
        'cmdHlp_A_GA
        '
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Me.cmdHlp_A_GA.Appearance = Appearance28
        Me.cmdHlp_A_GA.HotTracking = True
        Me.cmdHlp_A_GA.Location = New System.Drawing.Point(14, 344)
        Me.cmdHlp_A_GA.Name = "cmdHlp_A_GA"
        Me.cmdHlp_A_GA.Size = New System.Drawing.Size(22, 23)
        Me.cmdHlp_A_GA.TabIndex = 4
        '
        'chk_A_GarAssurabilite
        '
        Appearance29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_A_GarAssurabilite.Appearance = Appearance29
        Me.chk_A_GarAssurabilite.Location = New System.Drawing.Point(47, 345)
        Me.chk_A_GarAssurabilite.Name = "chk_A_GarAssurabilite"
        Me.chk_A_GarAssurabilite.Size = New System.Drawing.Size(134, 23)
        Me.chk_A_GarAssurabilite.TabIndex = 2
        Me.chk_A_GarAssurabilite.Text = "Garantie d'assurabilité"
        '
        'gBox_A_Indemnite
        '
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.FontData.ItalicAsString = "False"
        Appearance30.FontData.Name = "Arial"
        Appearance30.FontData.SizeInPoints = 8.0!
        Me.gBox_A_Indemnite.Appearance = Appearance30
        Me.gBox_A_Indemnite.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.gBox_A_Indemnite.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.gBox_A_Indemnite.Controls.Add(Me.cmdHlp_A_AssVie)
        Me.gBox_A_Indemnite.Controls.Add(Me.lbl_A_Carence_L3L4)
        Me.gBox_A_Indemnite.Controls.Add(Me.cbo_A_L4_AssVie)
        Me.gBox_A_Indemnite.Controls.Add(Me.cbo_A_L3_AssVie)
        Me.gBox_A_Indemnite.Controls.Add(Me.cbo_A_L2_AssVie)
        Me.gBox_A_Indemnite.Controls.Add(Me.cbo_A_L4_Periode)
        Me.gBox_A_Indemnite.Controls.Add(Me.cbo_A_L3_Periode)
        Me.gBox_A_Indemnite.Controls.Add(Me.cbo_A_L2_Periode)
        Me.gBox_A_Indemnite.Controls.Add(Me.cbo_A_L4_Carence)
        Me.gBox_A_Indemnite.Controls.Add(Me.cbo_A_L2_Carence)
        Me.gBox_A_Indemnite.Controls.Add(Me.cbo_A_L3_Carence)
        Me.gBox_A_Indemnite.Controls.Add(Me.cbo_A_L1_AssVie)
        Me.gBox_A_Indemnite.Controls.Add(Me.cbo_A_L1_Periode)
        Me.gBox_A_Indemnite.Controls.Add(Me.cbo_A_L1_Carence)
        Me.gBox_A_Indemnite.Controls.Add(Me.txt_A_L4_Inval)
        Me.gBox_A_Indemnite.Controls.Add(Me.cmdHlp_A_Inval_I)
        Me.gBox_A_Indemnite.Controls.Add(Me.lbl_A_Periode_L3L4)
        Me.gBox_A_Indemnite.Controls.Add(Me.lbl_A_IndemInval_Integre)
        Me.gBox_A_Indemnite.Controls.Add(Me.lbl_A_IntegreOui)
        Me.gBox_A_Indemnite.Controls.Add(Me.txt_A_L3_Inval)
        Me.gBox_A_Indemnite.Controls.Add(Me.lbl_A_AssVie_L3L4)
        Me.gBox_A_Indemnite.Controls.Add(Me.txt_A_L2_Inval)
        Me.gBox_A_Indemnite.Controls.Add(Me.cmdHlp_A_Inval_N)
        Me.gBox_A_Indemnite.Controls.Add(Me.lbl_A_Periode_L1L2)
        Me.gBox_A_Indemnite.Controls.Add(Me.lbl_A_Carence_L1L2)
        Me.gBox_A_Indemnite.Controls.Add(Me.lbl_A_IndemInval_NonIntegre)
        Me.gBox_A_Indemnite.Controls.Add(Me.lbl_A_IntegreNon)
        Me.gBox_A_Indemnite.Controls.Add(Me.txt_A_L1_Inval)
        Me.gBox_A_Indemnite.Controls.Add(Me.lbl_A_AssVie_L1L2)
        Appearance31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gBox_A_Indemnite.HeaderAppearance = Appearance31
        Me.gBox_A_Indemnite.Location = New System.Drawing.Point(3, 48)
        Me.gBox_A_Indemnite.Name = "gBox_A_Indemnite"
        Me.gBox_A_Indemnite.Size = New System.Drawing.Size(433, 291)
        Me.gBox_A_Indemnite.SupportThemes = False
        Me.gBox_A_Indemnite.TabIndex = 13
        Me.gBox_A_Indemnite.Text = "Indemnité maximum : 2 000 $ / Solde disponible: 1 200 $"
        '
        'cmdHlp_A_AssVie
        '
        Appearance32.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Me.cmdHlp_A_AssVie.Appearance = Appearance32
        Me.cmdHlp_A_AssVie.HotTracking = True
        Me.cmdHlp_A_AssVie.Location = New System.Drawing.Point(310, 79)
        Me.cmdHlp_A_AssVie.Name = "cmdHlp_A_AssVie"
        Me.cmdHlp_A_AssVie.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_A_AssVie.TabIndex = 17
        '
        'lbl_A_Carence_L3L4
        '
        Appearance33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_A_Carence_L3L4.Appearance = Appearance33
        Me.lbl_A_Carence_L3L4.Location = New System.Drawing.Point(116, 153)
        Me.lbl_A_Carence_L3L4.Name = "lbl_A_Carence_L3L4"
        Me.lbl_A_Carence_L3L4.Size = New System.Drawing.Size(99, 44)
        Me.lbl_A_Carence_L3L4.TabIndex = 55
        Me.lbl_A_Carence_L3L4.Text = "Délai de carence  Accident/Maladie" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(en jours)"
        '
        'cbo_A_L4_AssVie
        '
        Appearance34.ForeColor = System.Drawing.Color.Blue
        Me.cbo_A_L4_AssVie.Appearance = Appearance34
        Me.cbo_A_L4_AssVie.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_A_L4_AssVie.DisplayLayout.Appearance = Appearance35
        Me.cbo_A_L4_AssVie.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_A_L4_AssVie.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L4_AssVie.DisplayLayout.GroupByBox.Appearance = Appearance36
        Appearance37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_L4_AssVie.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance37
        Me.cbo_A_L4_AssVie.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
    End Sub
End Class
