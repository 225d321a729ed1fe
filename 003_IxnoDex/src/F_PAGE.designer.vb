Partial Class F_PAGE
    Inherits System.Windows.Forms.Form
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_PAGE))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cmd_MG_Annuler = New Infragistics.Win.Misc.UltraButton
        Me.lbl_MG_Somme_Couv_ERR = New Infragistics.Win.Misc.UltraLabel
        Me.cmdHlp_MAL_Frais_Pol_Fam = New Infragistics.Win.Misc.UltraButton
        Me.chk_MAL_Frais_Pol_Fam = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.GBox_MAL_2 = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.GBox_MAL_2_Panel = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.lbl_MAL_2_Prime_RPD_T20 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_MAL_2_Prime_RPD_T10 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_MAL_2_Prime_VIE_T20 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_MAL_2_Prime_VIE_T10 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_MAL_2_Prime_REG_T20 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_MAL_2_Prime_REG_T10 = New Infragistics.Win.Misc.UltraLabel
        Me.chk_MAL_2_MalGrave_RetP_T20 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_2_MalGrave_Vie_T20 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_2_Mal_Grave_T20 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_2_MalGrave_RetP_T10 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_2_MalGrave_Vie_T10 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_2_Mal_Grave_T10 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_MAL_2_T20 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_MAL_2_T10 = New Infragistics.Win.Misc.UltraLabel
        Me.txt_MAL_2_MalGrave_Mt = New System.Windows.Forms.TextBox
        Me.cmdHlp_MAL_2_MalGrave_RetP = New Infragistics.Win.Misc.UltraButton
        Me.cmdHlp_MAL_2_MalGrave_Vie = New Infragistics.Win.Misc.UltraButton
        Me.lbl_MAL_2_MalGrave_Mt = New Infragistics.Win.Misc.UltraLabel
        Me.chk_MAL_2_MalGrave_RetP = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_2_MalGrave_Vie = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_MAL_2_Mal_Grave = New Infragistics.Win.Misc.UltraButton
        Me.chk_MAL_2_Mal_Grave = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_25_Mal = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_MAL_4_25_Mal = New Infragistics.Win.Misc.UltraButton
        Me.chk_MAL_4_Mal = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.GBox_MAL_1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lbl_MAL_1_Prime_RPD_T20 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_MAL_1_Prime_RPD_T10 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_MAL_1_Prime_VIE_T20 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_MAL_1_Prime_VIE_T10 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_MAL_1_Prime_REG_T20 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_MAL_1_Prime_REG_T10 = New Infragistics.Win.Misc.UltraLabel
        Me.chk_MAL_1_MalGrave_RetP_T20 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_1_MalGrave_Vie_T20 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_1_Mal_Grave_T20 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_1_MalGrave_RetP_T10 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_1_MalGrave_Vie_T10 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_1_Mal_Grave_T10 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_MAL_1_T20 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_MAL_1_T10 = New Infragistics.Win.Misc.UltraLabel
        Me.txt_MAL_1_MalGrave_Mt = New System.Windows.Forms.TextBox
        Me.cmdHlp_MAL_1_MalGrave_RetP = New Infragistics.Win.Misc.UltraButton
        Me.cmdHlp_MAL_1_MalGrave_Vie = New Infragistics.Win.Misc.UltraButton
        Me.lbl_MAL_1_MalGrave_Mt = New Infragistics.Win.Misc.UltraLabel
        Me.chk_MAL_1_MalGrave_RetP = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_MAL_1_MalGrave_Vie = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_MAL_1_Mal_Grave = New Infragistics.Win.Misc.UltraButton
        Me.chk_MAL_1_Mal_Grave = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GBox_INV_InvalPart = New Infragistics.Win.Misc.UltraGroupBox
        Me.lbl_INV_InvalPart_Dure_1 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_INV_InvalPart_Dure_2 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_INV_InvalPart_Car_2 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_INV_InvalPart_Car_1 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdHlp_INV_InvPart = New Infragistics.Win.Misc.UltraButton
        Me.chk_INV_InvalPart = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_INV_Duree = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_INV_Carence = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_INV_Indem_Mens = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_INV_ExoPrimes = New Infragistics.Win.Misc.UltraLabel
        Me.GBox_INV_Maladie = New Infragistics.Win.Misc.UltraGroupBox
        Me.cbo_INV_Mal_Duree_O_Integ = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_INV_Mal_Carence_O_Integ = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_INV_Mal_Duree_N_Integ = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_INV_Mal_Carence_N_Integ = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txt_INV_Mal_Indem_O_Integ = New System.Windows.Forms.TextBox
        Me.txt_INV_Mal_Indem_N_Integ = New System.Windows.Forms.TextBox
        Me.cmdHlp_INV_Mal_O_Integ = New Infragistics.Win.Misc.UltraButton
        Me.chk_INV_Mal_O_Integ = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_INV_Mal_N_Integ = New Infragistics.Win.Misc.UltraButton
        Me.chk_INV_Mal_N_Integ = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_INV_ImpotSource = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_INV_40_SemAnn = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txt_INV_SalaireAnn = New System.Windows.Forms.TextBox
        Me.lbl_INV_SalaireAnn = New Infragistics.Win.Misc.UltraLabel
        Me.opt_INV_EmploiRem = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.lbl_INV_EmploiRem = New Infragistics.Win.Misc.UltraLabel
        Me.GBox_INV_Accident = New Infragistics.Win.Misc.UltraGroupBox
        Me.cbo_INV_Acc_Duree_60_P = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_INV_Acc_Carence_60_P = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_INV_Acc_Duree_O_Integ = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_INV_Acc_Carence_O_Integ = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_INV_Acc_Duree_N_Integ = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_INV_Acc_Carence_N_Integ = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txt_INV_Acc_60_P = New System.Windows.Forms.TextBox
        Me.txt_INV_Acc_Indem_O_Integ = New System.Windows.Forms.TextBox
        Me.txt_INV_Acc_Indem_N_Integ = New System.Windows.Forms.TextBox
        Me.cmdHlp_INV_Acc_60_P = New Infragistics.Win.Misc.UltraButton
        Me.cmdHlp_INV_Acc_O_Integ = New Infragistics.Win.Misc.UltraButton
        Me.chk_INV_Acc_60_P = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_INV_Acc_O_Integ = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_INV_Acc_N_Integ = New Infragistics.Win.Misc.UltraButton
        Me.chk_INV_Acc_N_Integ = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lbl_HOS_ExoPrimes = New Infragistics.Win.Misc.UltraLabel
        Me.GBox_HOS_Autre_3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lbl_HOS_Deces_Indem_2 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_HOS_Deces_Indem_1 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdHlp_HOS_Exo_Prime = New Infragistics.Win.Misc.UltraButton
        Me.chk_HOS_Exo_Prime = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_HOS_Autre_Protec = New Infragistics.Win.Misc.UltraLabel
        Me.cbo_HOS_Fracture_Protec = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbo_HOS_Fracture_Indem = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmdHlp_HOS_Fracture = New Infragistics.Win.Misc.UltraButton
        Me.chk_HOS_Fracture = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cbo_HOS_Ass_Vie_Indem = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmdHlp_HOS_Ass_Vie = New Infragistics.Win.Misc.UltraButton
        Me.chk_HOS_Ass_Vie = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_HOS_Mutil = New Infragistics.Win.Misc.UltraLabel
        Me.cbo_HOS_Mutil_Indem = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lbl_HOS_Deces = New Infragistics.Win.Misc.UltraLabel
        Me.cbo_HOS_Deces_Indem = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmdHlp_HOS_Deces = New Infragistics.Win.Misc.UltraButton
        Me.chk_HOS_Deces_Mutil = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.GBox_HOS_Remb_F = New Infragistics.Win.Misc.UltraGroupBox
        Me.lbl_HOS_Remb_F_Protec = New Infragistics.Win.Misc.UltraLabel
        Me.cbo_HOS_Remb_F_Protec = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.chk_HOS_Remb_F_Accident = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_HOS_Remb_F = New Infragistics.Win.Misc.UltraButton
        Me.chk_HOS_Remb_F_Acc_Mal = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.GBox_HOS_Hosp = New Infragistics.Win.Misc.UltraGroupBox
        Me.lbl_HOS_Hosp_Indem_Journ = New Infragistics.Win.Misc.UltraLabel
        Me.cbo_HOS_Hos_IndemJr = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.chk_HOS_Hos_Accident = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_HOS_Hosp = New Infragistics.Win.Misc.UltraButton
        Me.chk_HOS_Hos_Acc_Mal = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GBox_RET_Retour = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdHlp_RET_RetPrime65 = New Infragistics.Win.Misc.UltraButton
        Me.chk_RET_RetPrime65 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_RET_RetPrime = New Infragistics.Win.Misc.UltraButton
        Me.chk_RET_RetPrime = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.SousAssVie = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel3 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.txt_DMA_CapAss = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss3 = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss2 = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss1 = New LS_dotNetControls.MoneyTextBox
        Me.lbl_DMA_CapAss = New Infragistics.Win.Misc.UltraLabel
        Me.chk_DMA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_exo_primes = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.gbox_T10T20_Complete = New Infragistics.Win.Misc.UltraGroupBox
        Me.txt_CapAssT20 = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAssT10 = New LS_dotNetControls.MoneyTextBox
        Me.lbl_CapAssT20 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_CapAssT10 = New Infragistics.Win.Misc.UltraLabel
        Me.chk_T10 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_T20 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_T10T20_Complete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_CapAss = New Infragistics.Win.Misc.UltraLabel
        Me.chk_T10T20_Abregee = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_Avenants_T10T20 = New Infragistics.Win.Misc.UltraLabel
        Me.GBox_Titulaire = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.GBox_Titulaire_Panel = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.txt_Titulaire_Nom = New System.Windows.Forms.TextBox
        Me.lbl_Titulaire_Nom = New Infragistics.Win.Misc.UltraLabel
        Me.GBox_Surprime = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.GBox_Surprime_Panel = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.txt_SurpM_HospRemb_PC = New System.Windows.Forms.TextBox
        Me.lbl_SurpM_HospRemb = New Infragistics.Win.Misc.UltraLabel
        Me.txt_SurpM_Inval_Mal_PC = New System.Windows.Forms.TextBox
        Me.lbl_SurpM_Inval_Mal = New Infragistics.Win.Misc.UltraLabel
        Me.txt_SurP_Fix_M_G = New System.Windows.Forms.TextBox
        Me.lbl_SurP_Fix_M_G = New Infragistics.Win.Misc.UltraLabel
        Me.txt_SurP_Fix_Vie = New System.Windows.Forms.TextBox
        Me.lbl_SurP_Fix_Vie = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_SurP_Fixe_T_1000 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_SurP_Fixe = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_SurP_MultPCent = New Infragistics.Win.Misc.UltraLabel
        Me.txt_SurpM_Exo_PC = New System.Windows.Forms.TextBox
        Me.lbl_SurpM_Exo = New Infragistics.Win.Misc.UltraLabel
        Me.txt_SurpM_M_G_PC = New System.Windows.Forms.TextBox
        Me.lbl_SurpM_M_G = New Infragistics.Win.Misc.UltraLabel
        Me.txt_SurpM_Vie_PC = New System.Windows.Forms.TextBox
        Me.txt_SurpM_Inval_PC = New System.Windows.Forms.TextBox
        Me.lbl_SurpM_Vie = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_SurpM_Inval = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_SurP_Multiple = New Infragistics.Win.Misc.UltraLabel
        Me.cmd_Print = New Infragistics.Win.Misc.UltraButton
        Me.cmd_Print_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.GBox_Print = New Infragistics.Win.Misc.UltraGroupBox
        Me.txt_Rap_MG_2_CompareMt = New System.Windows.Forms.TextBox
        Me.txt_Rap_MG_1_CompareMt = New System.Windows.Forms.TextBox
        Me.lbl_Imp_MG_MtCompares = New Infragistics.Win.Misc.UltraLabel
        Me.chk_Prt_AltTableau = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_Prt_DescComplet = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_Prt_ResumeProtect = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_Prt_SomaireTaux = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_Prt_Couv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.TStrip_Page = New System.Windows.Forms.ToolStrip
        Me.tbarLblPage = New System.Windows.Forms.ToolStripLabel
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
        Me.lbl_Client_InfoBase = New Infragistics.Win.Misc.UltraLabel
        Me.SplitCont_Page = New System.Windows.Forms.SplitContainer
        Me.tab_PAGE = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.grd_Primes = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.rtb_CalcPrimes = New System.Windows.Forms.RichTextBox
        Me.Err_Provider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Help_Provider = New System.Windows.Forms.HelpProvider
        Me.OleDbCnn_CL_PAGE = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DA_CL_Page = New System.Data.OleDb.OleDbDataAdapter
        Me.DSet_CL_Page_C1 = New IxnoDex.DSet_CL_Page_C
        Me.C1R_Page = New C1.C1Report.C1Report
        Me.C1R_T10T20 = New C1.C1Report.C1Report
        Me.UltraTabPageControl11.SuspendLayout()
        CType(Me.GBox_MAL_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_MAL_2.SuspendLayout()
        Me.GBox_MAL_2_Panel.SuspendLayout()
        CType(Me.GBox_MAL_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_MAL_1.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.GBox_INV_InvalPart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_INV_InvalPart.SuspendLayout()
        CType(Me.GBox_INV_Maladie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_INV_Maladie.SuspendLayout()
        CType(Me.cbo_INV_Mal_Duree_O_Integ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_INV_Mal_Carence_O_Integ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_INV_Mal_Duree_N_Integ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_INV_Mal_Carence_N_Integ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opt_INV_EmploiRem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GBox_INV_Accident, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_INV_Accident.SuspendLayout()
        CType(Me.cbo_INV_Acc_Duree_60_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_INV_Acc_Carence_60_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_INV_Acc_Duree_O_Integ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_INV_Acc_Carence_O_Integ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_INV_Acc_Duree_N_Integ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_INV_Acc_Carence_N_Integ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.GBox_HOS_Autre_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_HOS_Autre_3.SuspendLayout()
        CType(Me.cbo_HOS_Fracture_Protec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_HOS_Fracture_Indem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_HOS_Ass_Vie_Indem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_HOS_Mutil_Indem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_HOS_Deces_Indem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GBox_HOS_Remb_F, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_HOS_Remb_F.SuspendLayout()
        CType(Me.cbo_HOS_Remb_F_Protec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GBox_HOS_Hosp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_HOS_Hosp.SuspendLayout()
        CType(Me.cbo_HOS_Hos_IndemJr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.GBox_RET_Retour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_RET_Retour.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        CType(Me.SousAssVie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SousAssVie.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel3.SuspendLayout()
        CType(Me.gbox_T10T20_Complete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_T10T20_Complete.SuspendLayout()
        CType(Me.GBox_Titulaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_Titulaire.SuspendLayout()
        Me.GBox_Titulaire_Panel.SuspendLayout()
        CType(Me.GBox_Surprime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_Surprime.SuspendLayout()
        Me.GBox_Surprime_Panel.SuspendLayout()
        CType(Me.GBox_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_Print.SuspendLayout()
        Me.TStrip_Page.SuspendLayout()
        Me.SplitCont_Page.Panel1.SuspendLayout()
        Me.SplitCont_Page.Panel2.SuspendLayout()
        Me.SplitCont_Page.SuspendLayout()
        CType(Me.tab_PAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_PAGE.SuspendLayout()
        CType(Me.grd_Primes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err_Provider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSet_CL_Page_C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1R_Page, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1R_T10T20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.AutoScroll = True
        Me.UltraTabPageControl11.Controls.Add(Me.cmd_MG_Annuler)
        Me.UltraTabPageControl11.Controls.Add(Me.lbl_MG_Somme_Couv_ERR)
        Me.UltraTabPageControl11.Controls.Add(Me.cmdHlp_MAL_Frais_Pol_Fam)
        Me.UltraTabPageControl11.Controls.Add(Me.chk_MAL_Frais_Pol_Fam)
        Me.UltraTabPageControl11.Controls.Add(Me.GBox_MAL_2)
        Me.UltraTabPageControl11.Controls.Add(Me.chk_MAL_25_Mal)
        Me.UltraTabPageControl11.Controls.Add(Me.cmdHlp_MAL_4_25_Mal)
        Me.UltraTabPageControl11.Controls.Add(Me.chk_MAL_4_Mal)
        Me.UltraTabPageControl11.Controls.Add(Me.GBox_MAL_1)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(592, 757)
        '
        'cmd_MG_Annuler
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.cmd_MG_Annuler.Appearance = Appearance1
        Me.cmd_MG_Annuler.ButtonStyle = CType(16, Infragistics.Win.UIElementButtonStyle)
        Me.cmd_MG_Annuler.HotTracking = True
        Me.cmd_MG_Annuler.Location = New System.Drawing.Point(271, 11)
        Me.cmd_MG_Annuler.Name = "cmd_MG_Annuler"
        Me.cmd_MG_Annuler.Size = New System.Drawing.Size(178, 22)
        Me.cmd_MG_Annuler.TabIndex = 79
        Me.cmd_MG_Annuler.TabStop = False
        Me.cmd_MG_Annuler.Text = "Annuler maladies graves"
        '
        'lbl_MG_Somme_Couv_ERR
        '
        Appearance2.ForeColor = System.Drawing.Color.Red
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance2.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MG_Somme_Couv_ERR.Appearance = Appearance2
        Me.lbl_MG_Somme_Couv_ERR.Location = New System.Drawing.Point(2, 40)
        Me.lbl_MG_Somme_Couv_ERR.Name = "lbl_MG_Somme_Couv_ERR"
        Me.lbl_MG_Somme_Couv_ERR.Size = New System.Drawing.Size(444, 22)
        Me.lbl_MG_Somme_Couv_ERR.TabIndex = 78
        Me.lbl_MG_Somme_Couv_ERR.Text = "La somme des couvertures dépasse 1 000 000 $ "
        Me.lbl_MG_Somme_Couv_ERR.Visible = False
        '
        'cmdHlp_MAL_Frais_Pol_Fam
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.cmdHlp_MAL_Frais_Pol_Fam.Appearance = Appearance3
        Me.cmdHlp_MAL_Frais_Pol_Fam.HotTracking = True
        Me.cmdHlp_MAL_Frais_Pol_Fam.Location = New System.Drawing.Point(15, 368)
        Me.cmdHlp_MAL_Frais_Pol_Fam.Name = "cmdHlp_MAL_Frais_Pol_Fam"
        Me.cmdHlp_MAL_Frais_Pol_Fam.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_MAL_Frais_Pol_Fam.TabIndex = 4
        '
        'chk_MAL_Frais_Pol_Fam
        '
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_Frais_Pol_Fam.Appearance = Appearance4
        Me.chk_MAL_Frais_Pol_Fam.Location = New System.Drawing.Point(52, 368)
        Me.chk_MAL_Frais_Pol_Fam.Name = "chk_MAL_Frais_Pol_Fam"
        Me.chk_MAL_Frais_Pol_Fam.Size = New System.Drawing.Size(176, 21)
        Me.chk_MAL_Frais_Pol_Fam.TabIndex = 5
        Me.chk_MAL_Frais_Pol_Fam.Text = "Frais de police réduit"
        '
        'GBox_MAL_2
        '
        Appearance32.BackColor = System.Drawing.SystemColors.Control
        Me.GBox_MAL_2.ContentAreaAppearance = Appearance32
        Me.GBox_MAL_2.Controls.Add(Me.GBox_MAL_2_Panel)
        Me.GBox_MAL_2.ExpandedSize = New System.Drawing.Size(448, 161)
        Appearance33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GBox_MAL_2.HeaderAppearance = Appearance33
        Me.GBox_MAL_2.HotTracking = True
        Me.GBox_MAL_2.Location = New System.Drawing.Point(3, 201)
        Me.GBox_MAL_2.Name = "GBox_MAL_2"
        Me.GBox_MAL_2.Size = New System.Drawing.Size(448, 161)
        Me.GBox_MAL_2.SupportThemes = False
        Me.GBox_MAL_2.TabIndex = 3
        Me.GBox_MAL_2.Text = "Protections additionnelles"
        Me.GBox_MAL_2.ViewStyle = CType(1, Infragistics.Win.Misc.GroupBoxViewStyle)
        '
        'GBox_MAL_2_Panel
        '
        Me.GBox_MAL_2_Panel.Controls.Add(Me.lbl_MAL_2_Prime_RPD_T20)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.lbl_MAL_2_Prime_RPD_T10)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.lbl_MAL_2_Prime_VIE_T20)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.lbl_MAL_2_Prime_VIE_T10)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.lbl_MAL_2_Prime_REG_T20)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.lbl_MAL_2_Prime_REG_T10)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.chk_MAL_2_MalGrave_RetP_T20)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.chk_MAL_2_MalGrave_Vie_T20)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.chk_MAL_2_Mal_Grave_T20)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.chk_MAL_2_MalGrave_RetP_T10)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.chk_MAL_2_MalGrave_Vie_T10)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.chk_MAL_2_Mal_Grave_T10)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.lbl_MAL_2_T20)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.lbl_MAL_2_T10)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.txt_MAL_2_MalGrave_Mt)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.cmdHlp_MAL_2_MalGrave_RetP)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.cmdHlp_MAL_2_MalGrave_Vie)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.lbl_MAL_2_MalGrave_Mt)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.chk_MAL_2_MalGrave_RetP)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.chk_MAL_2_MalGrave_Vie)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.cmdHlp_MAL_2_Mal_Grave)
        Me.GBox_MAL_2_Panel.Controls.Add(Me.chk_MAL_2_Mal_Grave)
        Me.GBox_MAL_2_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBox_MAL_2_Panel.Location = New System.Drawing.Point(3, 19)
        Me.GBox_MAL_2_Panel.Name = "GBox_MAL_2_Panel"
        Me.GBox_MAL_2_Panel.Size = New System.Drawing.Size(442, 139)
        Me.GBox_MAL_2_Panel.TabIndex = 0
        '
        'lbl_MAL_2_Prime_RPD_T20
        '
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance5.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_2_Prime_RPD_T20.Appearance = Appearance5
        Me.lbl_MAL_2_Prime_RPD_T20.Location = New System.Drawing.Point(380, 114)
        Me.lbl_MAL_2_Prime_RPD_T20.Name = "lbl_MAL_2_Prime_RPD_T20"
        Me.lbl_MAL_2_Prime_RPD_T20.Size = New System.Drawing.Size(50, 13)
        Me.lbl_MAL_2_Prime_RPD_T20.TabIndex = 83
        Me.lbl_MAL_2_Prime_RPD_T20.Text = "999,99 $"
        '
        'lbl_MAL_2_Prime_RPD_T10
        '
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance6.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_2_Prime_RPD_T10.Appearance = Appearance6
        Me.lbl_MAL_2_Prime_RPD_T10.Location = New System.Drawing.Point(300, 114)
        Me.lbl_MAL_2_Prime_RPD_T10.Name = "lbl_MAL_2_Prime_RPD_T10"
        Me.lbl_MAL_2_Prime_RPD_T10.Size = New System.Drawing.Size(50, 13)
        Me.lbl_MAL_2_Prime_RPD_T10.TabIndex = 82
        Me.lbl_MAL_2_Prime_RPD_T10.Text = "999,99 $"
        '
        'lbl_MAL_2_Prime_VIE_T20
        '
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance7.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_2_Prime_VIE_T20.Appearance = Appearance7
        Me.lbl_MAL_2_Prime_VIE_T20.Location = New System.Drawing.Point(380, 85)
        Me.lbl_MAL_2_Prime_VIE_T20.Name = "lbl_MAL_2_Prime_VIE_T20"
        Me.lbl_MAL_2_Prime_VIE_T20.Size = New System.Drawing.Size(50, 13)
        Me.lbl_MAL_2_Prime_VIE_T20.TabIndex = 81
        Me.lbl_MAL_2_Prime_VIE_T20.Text = "999,99 $"
        '
        'lbl_MAL_2_Prime_VIE_T10
        '
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance8.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_2_Prime_VIE_T10.Appearance = Appearance8
        Me.lbl_MAL_2_Prime_VIE_T10.Location = New System.Drawing.Point(300, 85)
        Me.lbl_MAL_2_Prime_VIE_T10.Name = "lbl_MAL_2_Prime_VIE_T10"
        Me.lbl_MAL_2_Prime_VIE_T10.Size = New System.Drawing.Size(50, 13)
        Me.lbl_MAL_2_Prime_VIE_T10.TabIndex = 80
        Me.lbl_MAL_2_Prime_VIE_T10.Text = "999,99 $"
        '
        'lbl_MAL_2_Prime_REG_T20
        '
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance9.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_2_Prime_REG_T20.Appearance = Appearance9
        Me.lbl_MAL_2_Prime_REG_T20.Location = New System.Drawing.Point(380, 57)
        Me.lbl_MAL_2_Prime_REG_T20.Name = "lbl_MAL_2_Prime_REG_T20"
        Me.lbl_MAL_2_Prime_REG_T20.Size = New System.Drawing.Size(50, 13)
        Me.lbl_MAL_2_Prime_REG_T20.TabIndex = 79
        Me.lbl_MAL_2_Prime_REG_T20.Text = "999,99 $"
        '
        'lbl_MAL_2_Prime_REG_T10
        '
        Appearance10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance10.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_2_Prime_REG_T10.Appearance = Appearance10
        Me.lbl_MAL_2_Prime_REG_T10.Location = New System.Drawing.Point(300, 57)
        Me.lbl_MAL_2_Prime_REG_T10.Name = "lbl_MAL_2_Prime_REG_T10"
        Me.lbl_MAL_2_Prime_REG_T10.Size = New System.Drawing.Size(50, 13)
        Me.lbl_MAL_2_Prime_REG_T10.TabIndex = 78
        Me.lbl_MAL_2_Prime_REG_T10.Text = "999,99 $"
        '
        'chk_MAL_2_MalGrave_RetP_T20
        '
        Appearance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_2_MalGrave_RetP_T20.Appearance = Appearance11
        Me.chk_MAL_2_MalGrave_RetP_T20.BackColor = System.Drawing.SystemColors.Control
        Me.chk_MAL_2_MalGrave_RetP_T20.Location = New System.Drawing.Point(362, 110)
        Me.chk_MAL_2_MalGrave_RetP_T20.Name = "chk_MAL_2_MalGrave_RetP_T20"
        Me.chk_MAL_2_MalGrave_RetP_T20.Size = New System.Drawing.Size(19, 21)
        Me.chk_MAL_2_MalGrave_RetP_T20.TabIndex = 12
        '
        'chk_MAL_2_MalGrave_Vie_T20
        '
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_2_MalGrave_Vie_T20.Appearance = Appearance12
        Me.chk_MAL_2_MalGrave_Vie_T20.BackColor = System.Drawing.SystemColors.Control
        Me.chk_MAL_2_MalGrave_Vie_T20.Location = New System.Drawing.Point(362, 83)
        Me.chk_MAL_2_MalGrave_Vie_T20.Name = "chk_MAL_2_MalGrave_Vie_T20"
        Me.chk_MAL_2_MalGrave_Vie_T20.Size = New System.Drawing.Size(19, 21)
        Me.chk_MAL_2_MalGrave_Vie_T20.TabIndex = 8
        '
        'chk_MAL_2_Mal_Grave_T20
        '
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_2_Mal_Grave_T20.Appearance = Appearance13
        Me.chk_MAL_2_Mal_Grave_T20.BackColor = System.Drawing.SystemColors.Control
        Me.chk_MAL_2_Mal_Grave_T20.Location = New System.Drawing.Point(362, 54)
        Me.chk_MAL_2_Mal_Grave_T20.Name = "chk_MAL_2_Mal_Grave_T20"
        Me.chk_MAL_2_Mal_Grave_T20.Size = New System.Drawing.Size(19, 21)
        Me.chk_MAL_2_Mal_Grave_T20.TabIndex = 4
        '
        'chk_MAL_2_MalGrave_RetP_T10
        '
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_2_MalGrave_RetP_T10.Appearance = Appearance14
        Me.chk_MAL_2_MalGrave_RetP_T10.BackColor = System.Drawing.SystemColors.Control
        Me.chk_MAL_2_MalGrave_RetP_T10.Location = New System.Drawing.Point(286, 110)
        Me.chk_MAL_2_MalGrave_RetP_T10.Name = "chk_MAL_2_MalGrave_RetP_T10"
        Me.chk_MAL_2_MalGrave_RetP_T10.Size = New System.Drawing.Size(19, 21)
        Me.chk_MAL_2_MalGrave_RetP_T10.TabIndex = 11
        '
        'chk_MAL_2_MalGrave_Vie_T10
        '
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_2_MalGrave_Vie_T10.Appearance = Appearance15
        Me.chk_MAL_2_MalGrave_Vie_T10.BackColor = System.Drawing.SystemColors.Control
        Me.chk_MAL_2_MalGrave_Vie_T10.Location = New System.Drawing.Point(286, 83)
        Me.chk_MAL_2_MalGrave_Vie_T10.Name = "chk_MAL_2_MalGrave_Vie_T10"
        Me.chk_MAL_2_MalGrave_Vie_T10.Size = New System.Drawing.Size(19, 21)
        Me.chk_MAL_2_MalGrave_Vie_T10.TabIndex = 7
        '
        'chk_MAL_2_Mal_Grave_T10
        '
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_2_Mal_Grave_T10.Appearance = Appearance16
        Me.chk_MAL_2_Mal_Grave_T10.BackColor = System.Drawing.SystemColors.Control
        Me.chk_MAL_2_Mal_Grave_T10.Location = New System.Drawing.Point(286, 54)
        Me.chk_MAL_2_Mal_Grave_T10.Name = "chk_MAL_2_Mal_Grave_T10"
        Me.chk_MAL_2_Mal_Grave_T10.Size = New System.Drawing.Size(19, 21)
        Me.chk_MAL_2_Mal_Grave_T10.TabIndex = 3
        '
        'lbl_MAL_2_T20
        '
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance17.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance17.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_2_T20.Appearance = Appearance17
        Me.lbl_MAL_2_T20.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_MAL_2_T20.Location = New System.Drawing.Point(340, 23)
        Me.lbl_MAL_2_T20.Name = "lbl_MAL_2_T20"
        Me.lbl_MAL_2_T20.Size = New System.Drawing.Size(53, 13)
        Me.lbl_MAL_2_T20.TabIndex = 70
        Me.lbl_MAL_2_T20.Text = "T 20"
        '
        'lbl_MAL_2_T10
        '
        Appearance18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance18.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_2_T10.Appearance = Appearance18
        Me.lbl_MAL_2_T10.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_MAL_2_T10.Location = New System.Drawing.Point(266, 23)
        Me.lbl_MAL_2_T10.Name = "lbl_MAL_2_T10"
        Me.lbl_MAL_2_T10.Size = New System.Drawing.Size(45, 13)
        Me.lbl_MAL_2_T10.TabIndex = 69
        Me.lbl_MAL_2_T10.Text = "T 10"
        '
        'txt_MAL_2_MalGrave_Mt
        '
        Me.txt_MAL_2_MalGrave_Mt.AcceptsReturn = True
        Me.txt_MAL_2_MalGrave_Mt.Location = New System.Drawing.Point(105, 20)
        Me.txt_MAL_2_MalGrave_Mt.Multiline = True
        Me.txt_MAL_2_MalGrave_Mt.Name = "txt_MAL_2_MalGrave_Mt"
        Me.txt_MAL_2_MalGrave_Mt.Size = New System.Drawing.Size(71, 19)
        Me.txt_MAL_2_MalGrave_Mt.TabIndex = 0
        '
        'cmdHlp_MAL_2_MalGrave_RetP
        '
        Appearance19.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Me.cmdHlp_MAL_2_MalGrave_RetP.Appearance = Appearance19
        Me.cmdHlp_MAL_2_MalGrave_RetP.HotTracking = True
        Me.cmdHlp_MAL_2_MalGrave_RetP.Location = New System.Drawing.Point(10, 110)
        Me.cmdHlp_MAL_2_MalGrave_RetP.Name = "cmdHlp_MAL_2_MalGrave_RetP"
        Me.cmdHlp_MAL_2_MalGrave_RetP.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_MAL_2_MalGrave_RetP.TabIndex = 9
        '
        'cmdHlp_MAL_2_MalGrave_Vie
        '
        Appearance20.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Me.cmdHlp_MAL_2_MalGrave_Vie.Appearance = Appearance20
        Me.cmdHlp_MAL_2_MalGrave_Vie.HotTracking = True
        Me.cmdHlp_MAL_2_MalGrave_Vie.Location = New System.Drawing.Point(10, 81)
        Me.cmdHlp_MAL_2_MalGrave_Vie.Name = "cmdHlp_MAL_2_MalGrave_Vie"
        Me.cmdHlp_MAL_2_MalGrave_Vie.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_MAL_2_MalGrave_Vie.TabIndex = 5
        '
        'lbl_MAL_2_MalGrave_Mt
        '
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance21.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance21.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_2_MalGrave_Mt.Appearance = Appearance21
        Me.lbl_MAL_2_MalGrave_Mt.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_MAL_2_MalGrave_Mt.Location = New System.Drawing.Point(10, 20)
        Me.lbl_MAL_2_MalGrave_Mt.Name = "lbl_MAL_2_MalGrave_Mt"
        Me.lbl_MAL_2_MalGrave_Mt.Size = New System.Drawing.Size(89, 18)
        Me.lbl_MAL_2_MalGrave_Mt.TabIndex = 65
        Me.lbl_MAL_2_MalGrave_Mt.Text = "Benefit amount"
        '
        'chk_MAL_2_MalGrave_RetP
        '
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_2_MalGrave_RetP.Appearance = Appearance22
        Me.chk_MAL_2_MalGrave_RetP.BackColor = System.Drawing.SystemColors.Control
        Me.chk_MAL_2_MalGrave_RetP.Location = New System.Drawing.Point(46, 110)
        Me.chk_MAL_2_MalGrave_RetP.Name = "chk_MAL_2_MalGrave_RetP"
        Me.chk_MAL_2_MalGrave_RetP.Size = New System.Drawing.Size(239, 21)
        Me.chk_MAL_2_MalGrave_RetP.TabIndex = 10
        Me.chk_MAL_2_MalGrave_RetP.Text = "Maladies graves - retour de primes au décès"
        '
        'chk_MAL_2_MalGrave_Vie
        '
        Appearance23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_2_MalGrave_Vie.Appearance = Appearance23
        Me.chk_MAL_2_MalGrave_Vie.BackColor = System.Drawing.SystemColors.Control
        Me.chk_MAL_2_MalGrave_Vie.Location = New System.Drawing.Point(46, 81)
        Me.chk_MAL_2_MalGrave_Vie.Name = "chk_MAL_2_MalGrave_Vie"
        Me.chk_MAL_2_MalGrave_Vie.Size = New System.Drawing.Size(213, 23)
        Me.chk_MAL_2_MalGrave_Vie.TabIndex = 6
        Me.chk_MAL_2_MalGrave_Vie.Text = "Maladies graves - assurance vie"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()

    End Sub
End Class
