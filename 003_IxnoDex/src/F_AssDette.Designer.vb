Option Compare Text

Partial Class F_AssDette
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_AssDette))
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
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdHlp_GCC = New Infragistics.Win.Misc.UltraButton()
        Me.chk_GarCreanceConjointe = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmdHlp_StrPrime = New Infragistics.Win.Misc.UltraButton()
        Me.cbo_StrPrime = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.gBox_Inval_100ans = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdHlp_Trans100 = New Infragistics.Win.Misc.UltraButton()
        Me.chk_DroitTransform = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lbl_L3_Periode = New System.Windows.Forms.Label()
        Me.lbl_L3_Carence = New System.Windows.Forms.Label()
        Me.lbl_Carence_100 = New Infragistics.Win.Misc.UltraLabel()
        Me.cbo_L3_AssVie = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmdHlp_Inval100 = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_Periode_100 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_IndemInval_100 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_L3_Inval = New System.Windows.Forms.TextBox()
        Me.lbl_AssVie_100 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_PrimeStruct = New Infragistics.Win.Misc.UltraLabel()
        Me.cbo_GarAssurabil = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmdHlp_GA = New Infragistics.Win.Misc.UltraButton()
        Me.chk_GarAssurabilite = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.gBox_Inval_65ans = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdHlp_AssVie = New Infragistics.Win.Misc.UltraButton()
        Me.cbo_L2_AssVie = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cbo_L2_Periode = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cbo_L2_Carence = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cbo_L1_AssVie = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cbo_L1_Periode = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cbo_L1_Carence = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txt_L2_Inval = New System.Windows.Forms.TextBox()
        Me.cmdHlp_Inval65 = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_Periode_65 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_Carence_65 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_IndemInval_65 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_L1_Inval = New System.Windows.Forms.TextBox()
        Me.lbl_AssVie_65 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_A_MaxIndem = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cbo_A_AD_Rdp = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmdHlp_ProlongInv = New Infragistics.Win.Misc.UltraButton()
        Me.cmdHlp_VIH = New Infragistics.Win.Misc.UltraButton()
        Me.cmdHlp_IndemRetro = New Infragistics.Win.Misc.UltraButton()
        Me.cmdHlp_Remb15 = New Infragistics.Win.Misc.UltraButton()
        Me.cmdHlp_ProfHab = New Infragistics.Win.Misc.UltraButton()
        Me.cbo_Inval_Partiel = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cbo_Prof_Hab = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.chk_Gar_IndemRetro = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_Gar_ProlongInv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_Gar_Remb15 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_Gar_VIH_Prof = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_Gar_Prof_Hab = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmdHlp_InvalPartielle = New Infragistics.Win.Misc.UltraButton()
        Me.chk_Gar_InvalPart = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmd_Print_Cancel_A = New Infragistics.Win.Misc.UltraButton()
        Me.cmd_Print_A = New Infragistics.Win.Misc.UltraButton()
        Me.ProgBar_Print = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.SousAssVie = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.UltraExpandableGroupBoxPanel3 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.txt_DMA_CapAss = New LS_dotNetControls.MoneyTextBox()
        Me.txt_CapAss3 = New LS_dotNetControls.MoneyTextBox()
        Me.txt_CapAss2 = New LS_dotNetControls.MoneyTextBox()
        Me.txt_CapAss1 = New LS_dotNetControls.MoneyTextBox()
        Me.lbl_Avenants_T10T20 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_DMA_CapAss = New Infragistics.Win.Misc.UltraLabel()
        Me.chk_DMA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_exo_primes = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.gbox_T10T20_Complete = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txt_CapAssT20 = New LS_dotNetControls.MoneyTextBox()
        Me.txt_CapAssT10 = New LS_dotNetControls.MoneyTextBox()
        Me.lbl_CapAssT20 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_CapAssT10 = New Infragistics.Win.Misc.UltraLabel()
        Me.chk_T10 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_T20 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_T10T20_Complete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lbl_CapAss = New Infragistics.Win.Misc.UltraLabel()
        Me.chk_T10T20_Abregee = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.GBox_Print = New Infragistics.Win.Misc.UltraGroupBox()
        Me.chk_Prt_AltTableau = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_Prt_DescComplet = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_Prt_ResumeProtect = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_Prt_SomaireTaux = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_Prt_Couv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdHlp_Surclasse = New Infragistics.Win.Misc.UltraButton()
        Me.cmdHlp_Salaire = New Infragistics.Win.Misc.UltraButton()
        Me.gbox_TypeProtection = New System.Windows.Forms.GroupBox()
        Me.chk_ProtMultiLogement = New System.Windows.Forms.CheckBox()
        Me.chk_ProtCommercial = New System.Windows.Forms.CheckBox()
        Me.chk_ProtPersonnel = New System.Windows.Forms.CheckBox()
        Me.cmdHlp_TravDomicil = New Infragistics.Win.Misc.UltraButton()
        Me.cmd_CategEmploi = New System.Windows.Forms.Button()
        Me.cbo_ClasseAD = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txt_Titulaire = New System.Windows.Forms.TextBox()
        Me.Expand_GBox_Classe = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.lbl_ClasseChoisie = New Infragistics.Win.Misc.UltraLabel()
        Me.cmd_ClasseCancel = New System.Windows.Forms.Button()
        Me.cmd_ClasseOK = New System.Windows.Forms.Button()
        Me.lbl_cboProfession = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_Titulaire = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_Classe = New Infragistics.Win.Misc.UltraLabel()
        Me.chk_TravDomicil = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txt_SalaireAnn = New System.Windows.Forms.TextBox()
        Me.lbl_SalaireAnn = New Infragistics.Win.Misc.UltraLabel()
        Me.Expand_GBox_Rabais = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.UltraExpandableGroupBoxPanel2 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.chk_ProtMedecin = New System.Windows.Forms.CheckBox()
        Me.txt_SurpAssVie_PCent = New System.Windows.Forms.TextBox()
        Me.txt_SurpAssInval_PCent = New System.Windows.Forms.TextBox()
        Me.lbl_SurP_AssVie = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_SurP_AssInval = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_Surprime = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tab_Prod_AssDet = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.lbl_Client_InfoBase = New Infragistics.Win.Misc.UltraLabel()
        Me.SplitCont_AssDette = New System.Windows.Forms.SplitContainer()
        Me.tab_AssDette = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.grd_Primes = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.rtb_CalcPrimes = New System.Windows.Forms.RichTextBox()
        Me.UltraToolTip_Mgr = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.TStrip_AssDette = New System.Windows.Forms.ToolStrip()
        Me.tbarLblAssDette = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbarBtnModifer = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbarBtnSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbarBtnCancel = New System.Windows.Forms.ToolStripButton()
        Me.tbarLbl_SpacerBlancs = New System.Windows.Forms.ToolStripLabel()
        Me.tBar_Help = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbarBtnHideForm = New System.Windows.Forms.ToolStripButton()
        Me.tbarProgrBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.OleDbCnn_CL_AssDette = New System.Data.OleDb.OleDbConnection()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.da_CL_AssDette = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand()
        Me.ErrProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DSet_Cl_AssDette_C1 = New IxnoDex.DSet_Cl_AssDette_C()
        Me.C1R_AssDette = New C1.C1Report.C1Report()
        Me.C1R_T10T20 = New C1.C1Report.C1Report()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cbo_StrPrime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gBox_Inval_100ans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gBox_Inval_100ans.SuspendLayout()
        CType(Me.cbo_L3_AssVie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_GarAssurabil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gBox_Inval_65ans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gBox_Inval_65ans.SuspendLayout()
        CType(Me.cbo_L2_AssVie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_L2_Periode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_L2_Carence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_L1_AssVie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_L1_Periode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_L1_Carence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.cbo_A_AD_Rdp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Inval_Partiel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Prof_Hab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.SousAssVie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SousAssVie.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel3.SuspendLayout()
        CType(Me.gbox_T10T20_Complete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_T10T20_Complete.SuspendLayout()
        CType(Me.GBox_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_Print.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.gbox_TypeProtection.SuspendLayout()
        CType(Me.cbo_ClasseAD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expand_GBox_Classe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expand_GBox_Classe.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.Expand_GBox_Rabais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expand_GBox_Rabais.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel2.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.tab_Prod_AssDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_Prod_AssDet.SuspendLayout()
        Me.SplitCont_AssDette.Panel1.SuspendLayout()
        Me.SplitCont_AssDette.Panel2.SuspendLayout()
        Me.SplitCont_AssDette.SuspendLayout()
        CType(Me.tab_AssDette, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_AssDette.SuspendLayout()
        CType(Me.grd_Primes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TStrip_AssDette.SuspendLayout()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSet_Cl_AssDette_C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1R_AssDette, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1R_T10T20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.AutoScroll = True
        Me.UltraTabPageControl5.Controls.Add(Me.cmdHlp_GCC)
        Me.UltraTabPageControl5.Controls.Add(Me.chk_GarCreanceConjointe)
        Me.UltraTabPageControl5.Controls.Add(Me.cmdHlp_StrPrime)
        Me.UltraTabPageControl5.Controls.Add(Me.cbo_StrPrime)
        Me.UltraTabPageControl5.Controls.Add(Me.gBox_Inval_100ans)
        Me.UltraTabPageControl5.Controls.Add(Me.lbl_PrimeStruct)
        Me.UltraTabPageControl5.Controls.Add(Me.cbo_GarAssurabil)
        Me.UltraTabPageControl5.Controls.Add(Me.cmdHlp_GA)
        Me.UltraTabPageControl5.Controls.Add(Me.chk_GarAssurabilite)
        Me.UltraTabPageControl5.Controls.Add(Me.gBox_Inval_65ans)
        Me.UltraTabPageControl5.Controls.Add(Me.lbl_A_MaxIndem)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(582, 602)
        '
        'cmdHlp_GCC
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.cmdHlp_GCC.Appearance = Appearance1
        Me.cmdHlp_GCC.HotTracking = True
        Me.cmdHlp_GCC.Location = New System.Drawing.Point(12, 396)
        Me.cmdHlp_GCC.Name = "cmdHlp_GCC"
        Me.cmdHlp_GCC.Size = New System.Drawing.Size(22, 23)
        Me.cmdHlp_GCC.TabIndex = 62
        '
        'chk_GarCreanceConjointe
        '
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_GarCreanceConjointe.Appearance = Appearance2
        Me.chk_GarCreanceConjointe.Location = New System.Drawing.Point(40, 397)
        Me.chk_GarCreanceConjointe.Name = "chk_GarCreanceConjointe"
        Me.chk_GarCreanceConjointe.Size = New System.Drawing.Size(379, 23)
        Me.chk_GarCreanceConjointe.TabIndex = 14
        Me.chk_GarCreanceConjointe.Text = "Garantie de paiement à 100% sur créance personnelle conjointe"
        '
        'cmdHlp_StrPrime
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.cmdHlp_StrPrime.Appearance = Appearance3
        Me.cmdHlp_StrPrime.HotTracking = True
        Me.cmdHlp_StrPrime.Location = New System.Drawing.Point(12, 13)
        Me.cmdHlp_StrPrime.Name = "cmdHlp_StrPrime"
        Me.cmdHlp_StrPrime.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_StrPrime.TabIndex = 60
        '
        'cbo_StrPrime
        '
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbo_StrPrime.Appearance = Appearance4
        Me.cbo_StrPrime.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_StrPrime.DisplayLayout.Appearance = Appearance5
        Me.cbo_StrPrime.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_StrPrime.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_StrPrime.DisplayLayout.GroupByBox.Appearance = Appearance6
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_StrPrime.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.cbo_StrPrime.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance8.BackColor2 = System.Drawing.SystemColors.Control
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_StrPrime.DisplayLayout.GroupByBox.PromptAppearance = Appearance8
        Me.cbo_StrPrime.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_StrPrime.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_StrPrime.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Highlight
        Appearance10.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_StrPrime.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.cbo_StrPrime.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_StrPrime.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_StrPrime.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_StrPrime.DisplayLayout.Override.CellAppearance = Appearance12
        Me.cbo_StrPrime.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_StrPrime.DisplayLayout.Override.CellPadding = 0
        Appearance13.BackColor = System.Drawing.SystemColors.Control
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_StrPrime.DisplayLayout.Override.GroupByRowAppearance = Appearance13
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_StrPrime.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.cbo_StrPrime.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_StrPrime.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.cbo_StrPrime.DisplayLayout.Override.RowAppearance = Appearance15
        Me.cbo_StrPrime.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_StrPrime.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Me.cbo_StrPrime.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_StrPrime.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_StrPrime.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_StrPrime.DisplayMember = ""
        Me.cbo_StrPrime.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_StrPrime.Location = New System.Drawing.Point(152, 13)
        Me.cbo_StrPrime.Name = "cbo_StrPrime"
        Me.cbo_StrPrime.Size = New System.Drawing.Size(98, 22)
        Me.cbo_StrPrime.TabIndex = 0
        Me.cbo_StrPrime.ValueMember = ""
        '
        'gBox_Inval_100ans
        '
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.ItalicAsString = "False"
        Appearance17.FontData.Name = "Arial"
        Appearance17.FontData.SizeInPoints = 8
        Me.gBox_Inval_100ans.Appearance = Appearance17
        Me.gBox_Inval_100ans.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.BoldSoftEtched
        Me.gBox_Inval_100ans.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.gBox_Inval_100ans.Controls.Add(Me.cmdHlp_Trans100)
        Me.gBox_Inval_100ans.Controls.Add(Me.chk_DroitTransform)
        Me.gBox_Inval_100ans.Controls.Add(Me.lbl_L3_Periode)
        Me.gBox_Inval_100ans.Controls.Add(Me.lbl_L3_Carence)
        Me.gBox_Inval_100ans.Controls.Add(Me.lbl_Carence_100)
        Me.gBox_Inval_100ans.Controls.Add(Me.cbo_L3_AssVie)
        Me.gBox_Inval_100ans.Controls.Add(Me.cmdHlp_Inval100)
        Me.gBox_Inval_100ans.Controls.Add(Me.lbl_Periode_100)
        Me.gBox_Inval_100ans.Controls.Add(Me.lbl_IndemInval_100)
        Me.gBox_Inval_100ans.Controls.Add(Me.txt_L3_Inval)
        Me.gBox_Inval_100ans.Controls.Add(Me.lbl_AssVie_100)
        Me.gBox_Inval_100ans.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gBox_Inval_100ans.HeaderAppearance = Appearance18
        Me.gBox_Inval_100ans.Location = New System.Drawing.Point(3, 195)
        Me.gBox_Inval_100ans.Name = "gBox_Inval_100ans"
        Me.gBox_Inval_100ans.Size = New System.Drawing.Size(475, 155)
        Me.gBox_Inval_100ans.SupportThemes = False
        Me.gBox_Inval_100ans.TabIndex = 1
        Me.gBox_Inval_100ans.Text = " Garantie d'invalidité accident 100 ans - maladie 75 ans "
        '
        'cmdHlp_Trans100
        '
        Appearance19.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Me.cmdHlp_Trans100.Appearance = Appearance19
        Me.cmdHlp_Trans100.CausesValidation = False
        Me.cmdHlp_Trans100.HotTracking = True
        Me.cmdHlp_Trans100.Location = New System.Drawing.Point(9, 122)
        Me.cmdHlp_Trans100.Name = "cmdHlp_Trans100"
        Me.cmdHlp_Trans100.Size = New System.Drawing.Size(22, 23)
        Me.cmdHlp_Trans100.TabIndex = 64
        '
        'chk_DroitTransform
        '
        Appearance20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_DroitTransform.Appearance = Appearance20
        Me.chk_DroitTransform.CausesValidation = False
        Me.chk_DroitTransform.Location = New System.Drawing.Point(37, 123)
        Me.chk_DroitTransform.Name = "chk_DroitTransform"
        Me.chk_DroitTransform.Size = New System.Drawing.Size(197, 23)
        Me.chk_DroitTransform.TabIndex = 11
        Me.chk_DroitTransform.Text = "Transformation de l’invalidité totale"
        '
        'lbl_L3_Periode
        '
        Me.lbl_L3_Periode.AutoSize = True
        Me.lbl_L3_Periode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_L3_Periode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_L3_Periode.Location = New System.Drawing.Point(231, 94)
        Me.lbl_L3_Periode.Name = "lbl_L3_Periode"
        Me.lbl_L3_Periode.Size = New System.Drawing.Size(43, 13)
        Me.lbl_L3_Periode.TabIndex = 2
        Me.lbl_L3_Periode.Text = "24 mois"
        '
        'lbl_L3_Carence
        '
        Me.lbl_L3_Carence.AutoSize = True
        Me.lbl_L3_Carence.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_L3_Carence.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_L3_Carence.Location = New System.Drawing.Point(134, 94)
        Me.lbl_L3_Carence.Name = "lbl_L3_Carence"
        Me.lbl_L3_Carence.Size = New System.Drawing.Size(36, 13)
        Me.lbl_L3_Carence.TabIndex = 1
        Me.lbl_L3_Carence.Text = "90/90"
        '
        'lbl_Carence_100
        '
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Carence_100.Appearance = Appearance21
        Me.lbl_Carence_100.Location = New System.Drawing.Point(116, 33)
        Me.lbl_Carence_100.Name = "lbl_Carence_100"
        Me.lbl_Carence_100.Size = New System.Drawing.Size(99, 44)
        Me.lbl_Carence_100.TabIndex = 55
        Me.lbl_Carence_100.Text = "Délai de carence  Accident/Maladie" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(en jours)"
        '
        'cbo_L3_AssVie
        '
        Appearance22.ForeColor = System.Drawing.Color.Blue
        Me.cbo_L3_AssVie.Appearance = Appearance22
        Me.cbo_L3_AssVie.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_L3_AssVie.DisplayLayout.Appearance = Appearance23
        Me.cbo_L3_AssVie.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_L3_AssVie.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L3_AssVie.DisplayLayout.GroupByBox.Appearance = Appearance24
        Appearance25.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L3_AssVie.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance25
        Me.cbo_L3_AssVie.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance26.BackColor2 = System.Drawing.SystemColors.Control
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L3_AssVie.DisplayLayout.GroupByBox.PromptAppearance = Appearance26
        Me.cbo_L3_AssVie.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_L3_AssVie.DisplayLayout.MaxRowScrollRegions = 1
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_L3_AssVie.DisplayLayout.Override.ActiveCellAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.Highlight
        Appearance28.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_L3_AssVie.DisplayLayout.Override.ActiveRowAppearance = Appearance28
        Me.cbo_L3_AssVie.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_L3_AssVie.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_L3_AssVie.DisplayLayout.Override.CardAreaAppearance = Appearance29
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Appearance30.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_L3_AssVie.DisplayLayout.Override.CellAppearance = Appearance30
        Me.cbo_L3_AssVie.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_L3_AssVie.DisplayLayout.Override.CellPadding = 0
        Appearance31.BackColor = System.Drawing.SystemColors.Control
        Appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance31.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L3_AssVie.DisplayLayout.Override.GroupByRowAppearance = Appearance31
        Appearance32.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_L3_AssVie.DisplayLayout.Override.HeaderAppearance = Appearance32
        Me.cbo_L3_AssVie.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_L3_AssVie.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Me.cbo_L3_AssVie.DisplayLayout.Override.RowAppearance = Appearance33
        Me.cbo_L3_AssVie.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_L3_AssVie.DisplayLayout.Override.TemplateAddRowAppearance = Appearance34
        Me.cbo_L3_AssVie.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_L3_AssVie.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_L3_AssVie.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_L3_AssVie.DisplayMember = ""
        Me.cbo_L3_AssVie.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_L3_AssVie.Location = New System.Drawing.Point(337, 88)
        Me.cbo_L3_AssVie.Name = "cbo_L3_AssVie"
        Me.cbo_L3_AssVie.Size = New System.Drawing.Size(79, 22)
        Me.cbo_L3_AssVie.TabIndex = 10
        Me.cbo_L3_AssVie.ValueMember = ""
        '
        'cmdHlp_Inval100
        '
        Appearance35.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        Me.cmdHlp_Inval100.Appearance = Appearance35
        Me.cmdHlp_Inval100.HotTracking = True
        Me.cmdHlp_Inval100.Location = New System.Drawing.Point(9, 89)
        Me.cmdHlp_Inval100.Name = "cmdHlp_Inval100"
        Me.cmdHlp_Inval100.Size = New System.Drawing.Size(22, 23)
        Me.cmdHlp_Inval100.TabIndex = 18
        '
        'lbl_Periode_100
        '
        Appearance36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Periode_100.Appearance = Appearance36
        Me.lbl_Periode_100.Location = New System.Drawing.Point(224, 33)
        Me.lbl_Periode_100.Name = "lbl_Periode_100"
        Me.lbl_Periode_100.Size = New System.Drawing.Size(86, 29)
        Me.lbl_Periode_100.TabIndex = 54
        Me.lbl_Periode_100.Text = "Période d'indemnisation"
        '
        'lbl_IndemInval_100
        '
        Appearance37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_IndemInval_100.Appearance = Appearance37
        Me.lbl_IndemInval_100.Location = New System.Drawing.Point(9, 33)
        Me.lbl_IndemInval_100.Name = "lbl_IndemInval_100"
        Me.lbl_IndemInval_100.Size = New System.Drawing.Size(115, 29)
        Me.lbl_IndemInval_100.TabIndex = 52
        Me.lbl_IndemInval_100.Text = "Indemnité mensuelle d'invalidité totale"
        '
        'txt_L3_Inval
        '
        Me.txt_L3_Inval.ForeColor = System.Drawing.Color.Blue
        Me.txt_L3_Inval.Location = New System.Drawing.Point(37, 90)
        Me.txt_L3_Inval.Name = "txt_L3_Inval"
        Me.txt_L3_Inval.Size = New System.Drawing.Size(51, 20)
        Me.txt_L3_Inval.TabIndex = 9
        '
        'lbl_AssVie_100
        '
        Appearance38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance38.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_AssVie_100.Appearance = Appearance38
        Me.lbl_AssVie_100.Location = New System.Drawing.Point(324, 24)
        Me.lbl_AssVie_100.Name = "lbl_AssVie_100"
        Me.lbl_AssVie_100.Size = New System.Drawing.Size(104, 52)
        Me.lbl_AssVie_100.TabIndex = 49
        Me.lbl_AssVie_100.Text = "Indemnité mensuelle assurance vie"
        '
        'lbl_PrimeStruct
        '
        Appearance39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance39.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_PrimeStruct.Appearance = Appearance39
        Me.lbl_PrimeStruct.Location = New System.Drawing.Point(40, 13)
        Me.lbl_PrimeStruct.Name = "lbl_PrimeStruct"
        Me.lbl_PrimeStruct.Size = New System.Drawing.Size(106, 22)
        Me.lbl_PrimeStruct.TabIndex = 59
        Me.lbl_PrimeStruct.Text = "Structure de primes :"
        '
        'cbo_GarAssurabil
        '
        Appearance53.ForeColor = System.Drawing.Color.Blue
        Me.cbo_GarAssurabil.Appearance = Appearance53
        Me.cbo_GarAssurabil.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_GarAssurabil.DisplayLayout.Appearance = Appearance52
        Me.cbo_GarAssurabil.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_GarAssurabil.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_GarAssurabil.DisplayLayout.GroupByBox.Appearance = Appearance51
        Appearance50.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_GarAssurabil.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance50
        Me.cbo_GarAssurabil.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance49.BackColor2 = System.Drawing.SystemColors.Control
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance49.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_GarAssurabil.DisplayLayout.GroupByBox.PromptAppearance = Appearance49
        Me.cbo_GarAssurabil.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_GarAssurabil.DisplayLayout.MaxRowScrollRegions = 1
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Appearance48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_GarAssurabil.DisplayLayout.Override.ActiveCellAppearance = Appearance48
        Appearance40.BackColor = System.Drawing.SystemColors.Highlight
        Appearance40.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_GarAssurabil.DisplayLayout.Override.ActiveRowAppearance = Appearance40
        Me.cbo_GarAssurabil.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_GarAssurabil.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_GarAssurabil.DisplayLayout.Override.CardAreaAppearance = Appearance41
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_GarAssurabil.DisplayLayout.Override.CellAppearance = Appearance42
        Me.cbo_GarAssurabil.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_GarAssurabil.DisplayLayout.Override.CellPadding = 0
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_GarAssurabil.DisplayLayout.Override.GroupByRowAppearance = Appearance43
        Appearance44.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_GarAssurabil.DisplayLayout.Override.HeaderAppearance = Appearance44
        Me.cbo_GarAssurabil.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_GarAssurabil.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Me.cbo_GarAssurabil.DisplayLayout.Override.RowAppearance = Appearance45
        Me.cbo_GarAssurabil.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_GarAssurabil.DisplayLayout.Override.TemplateAddRowAppearance = Appearance46
        Me.cbo_GarAssurabil.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_GarAssurabil.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_GarAssurabil.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_GarAssurabil.DisplayMember = ""
        Me.cbo_GarAssurabil.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_GarAssurabil.Location = New System.Drawing.Point(250, 362)
        Me.cbo_GarAssurabil.Name = "cbo_GarAssurabil"
        Me.cbo_GarAssurabil.Size = New System.Drawing.Size(97, 22)
        Me.cbo_GarAssurabil.TabIndex = 13
        Me.cbo_GarAssurabil.ValueMember = ""
        '
        'cmdHlp_GA
        '
        Appearance47.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        Me.cmdHlp_GA.Appearance = Appearance47
        Me.cmdHlp_GA.HotTracking = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        End Sub
    End Class
