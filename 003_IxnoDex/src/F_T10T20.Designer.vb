Partial Class F_T10T20
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_T10T20))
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txt_DMA_CapAss = New LS_dotNetControls.MoneyTextBox
        Me.lbl_DMA_CapAss = New Infragistics.Win.Misc.UltraLabel
        Me.chk_DMA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_ExoPrimes = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_Avenants_T10T20 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdHlp_T10T20 = New Infragistics.Win.Misc.UltraButton
        Me.GBox_MAL_1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txt_CapAssT80 = New LS_dotNetControls.MoneyTextBox
        Me.lbl_CapAssT80 = New Infragistics.Win.Misc.UltraLabel
        Me.chk_T80 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txt_CapAssT30 = New LS_dotNetControls.MoneyTextBox
        Me.lbl_CapAssT30 = New Infragistics.Win.Misc.UltraLabel
        Me.chk_T30 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txt_CapAssT25 = New LS_dotNetControls.MoneyTextBox
        Me.lbl_CapAssT25 = New Infragistics.Win.Misc.UltraLabel
        Me.chk_T25 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txt_CapAssT15 = New LS_dotNetControls.MoneyTextBox
        Me.lbl_CapAssT15 = New Infragistics.Win.Misc.UltraLabel
        Me.chk_T15 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txt_CapAssT10 = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAssT20 = New LS_dotNetControls.MoneyTextBox
        Me.lbl_CapAssT20 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_CapAssT10 = New Infragistics.Win.Misc.UltraLabel
        Me.chk_T20 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_T10 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GBox_Print = New Infragistics.Win.Misc.UltraGroupBox
        Me.chk_Comparatifs = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txt_CapAss3 = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss2 = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss1 = New LS_dotNetControls.MoneyTextBox
        Me.lbl_CapAss = New Infragistics.Win.Misc.UltraLabel
        Me.cmd_Print = New Infragistics.Win.Misc.UltraButton
        Me.chk_Prt_DescComplet = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_Prt_SommaireTaux = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_Prt_Couv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_Client_InfoBase = New Infragistics.Win.Misc.UltraLabel
        Me.SplitCont_Page = New System.Windows.Forms.SplitContainer
        Me.tab_T10T20 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.grd_Primes = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.rtb_CalcPrimes = New System.Windows.Forms.RichTextBox
        Me.Err_Provider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Help_Provider = New System.Windows.Forms.HelpProvider
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.chk_RET_RetPrime = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_RET_RetPrime = New Infragistics.Win.Misc.UltraButton
        Me.lbl_RET_Option = New Infragistics.Win.Misc.UltraLabel
        Me.chk_HOS_Hos_Acc_Mal = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_HOS_Hosp = New Infragistics.Win.Misc.UltraButton
        Me.chk_HOS_Hos_Accident = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_HOS_Hosp_Indem_Journ = New Infragistics.Win.Misc.UltraLabel
        Me.chk_HOS_Remb_F_Acc_Mal = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_HOS_Remb_F = New Infragistics.Win.Misc.UltraButton
        Me.chk_HOS_Remb_F_Accident = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_HOS_Remb_F_Protec = New Infragistics.Win.Misc.UltraLabel
        Me.chk_HOS_Deces_Mutil = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_HOS_Deces = New Infragistics.Win.Misc.UltraButton
        Me.lbl_HOS_Deces = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_HOS_Mutil = New Infragistics.Win.Misc.UltraLabel
        Me.chk_HOS_Ass_Vie = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_HOS_Ass_Vie = New Infragistics.Win.Misc.UltraButton
        Me.chk_HOS_Fracture = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_HOS_Fracture = New Infragistics.Win.Misc.UltraButton
        Me.lbl_HOS_Autre_Protec = New Infragistics.Win.Misc.UltraLabel
        Me.chk_HOS_Exo_Prime = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_HOS_Exo_Prime = New Infragistics.Win.Misc.UltraButton
        Me.lbl_HOS_Deces_Indem_1 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_HOS_Deces_Indem_2 = New Infragistics.Win.Misc.UltraLabel
        Me.chk_INV_Acc_N_Integ = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_INV_Acc_N_Integ = New Infragistics.Win.Misc.UltraButton
        Me.chk_INV_Acc_O_Integ = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chk_INV_Acc_60_P = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_INV_Acc_O_Integ = New Infragistics.Win.Misc.UltraButton
        Me.cmdHlp_INV_Acc_60_P = New Infragistics.Win.Misc.UltraButton
        Me.txt_INV_Acc_Indem_N_Integ = New System.Windows.Forms.TextBox
        Me.txt_INV_Acc_Indem_O_Integ = New System.Windows.Forms.TextBox
        Me.txt_INV_Acc_60_P = New System.Windows.Forms.TextBox
        Me.chk_INV_Mal_N_Integ = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_INV_Mal_N_Integ = New Infragistics.Win.Misc.UltraButton
        Me.chk_INV_Mal_O_Integ = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_INV_Mal_O_Integ = New Infragistics.Win.Misc.UltraButton
        Me.txt_INV_Mal_Indem_N_Integ = New System.Windows.Forms.TextBox
        Me.txt_INV_Mal_Indem_O_Integ = New System.Windows.Forms.TextBox
        Me.chk_INV_InvalPart = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdHlp_INV_InvPart = New Infragistics.Win.Misc.UltraButton
        Me.lbl_INV_InvalPart_Car_1 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_INV_InvalPart_Car_2 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_INV_InvalPart_Dure_2 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_INV_InvalPart_Dure_1 = New Infragistics.Win.Misc.UltraLabel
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
        Me.GBox_Titulaire_Panel = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.txt_Titulaire_Nom = New System.Windows.Forms.TextBox
        Me.lbl_Titulaire_Nom = New Infragistics.Win.Misc.UltraLabel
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
        Me.TStrip_T10T20 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.cmdClose = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.C1R_T10T20 = New C1.C1Report.C1Report
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCnn_CL_T10T20 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.da_CL_t_Client_T10T20 = New System.Data.OleDb.OleDbDataAdapter
        Me.DSet_Cl_t_Client_T10T20 = New IxnoDex.DSet_Cl_t_Client_T10T20
        Me.UltraTabPageControl11.SuspendLayout()
        CType(Me.GBox_MAL_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_MAL_1.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        CType(Me.GBox_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_Print.SuspendLayout()
        Me.SplitCont_Page.Panel1.SuspendLayout()
        Me.SplitCont_Page.Panel2.SuspendLayout()
        Me.SplitCont_Page.SuspendLayout()
        CType(Me.tab_T10T20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_T10T20.SuspendLayout()
        CType(Me.grd_Primes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err_Provider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_Surprime_Panel.SuspendLayout()
        Me.GBox_Titulaire_Panel.SuspendLayout()
        Me.TStrip_T10T20.SuspendLayout()
        CType(Me.C1R_T10T20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSet_Cl_t_Client_T10T20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.AutoScroll = True
        Me.UltraTabPageControl11.Controls.Add(Me.txt_DMA_CapAss)
        Me.UltraTabPageControl11.Controls.Add(Me.lbl_DMA_CapAss)
        Me.UltraTabPageControl11.Controls.Add(Me.chk_DMA)
        Me.UltraTabPageControl11.Controls.Add(Me.chk_ExoPrimes)
        Me.UltraTabPageControl11.Controls.Add(Me.lbl_Avenants_T10T20)
        Me.UltraTabPageControl11.Controls.Add(Me.cmdHlp_T10T20)
        Me.UltraTabPageControl11.Controls.Add(Me.GBox_MAL_1)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(592, 551)
        '
        'txt_DMA_CapAss
        '
        Me.txt_DMA_CapAss.AllowLeavingOfBlankControl = True
        Me.txt_DMA_CapAss.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_DMA_CapAss.Location = New System.Drawing.Point(356, 249)
        Me.txt_DMA_CapAss.MaxRange = 2000000
        Me.txt_DMA_CapAss.MinRange = 50000
        Me.txt_DMA_CapAss.Name = "txt_DMA_CapAss"
        Me.txt_DMA_CapAss.OnGroupError = False
        Me.txt_DMA_CapAss.Precision = 1000
        Me.txt_DMA_CapAss.Size = New System.Drawing.Size(71, 20)
        Me.txt_DMA_CapAss.TabIndex = 8
        Me.txt_DMA_CapAss.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_DMA_CapAss.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_DMA_CapAss.Visible = False
        '
        'lbl_DMA_CapAss
        '
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_DMA_CapAss.Appearance = Appearance1
        Me.lbl_DMA_CapAss.Location = New System.Drawing.Point(253, 249)
        Me.lbl_DMA_CapAss.Name = "lbl_DMA_CapAss"
        Me.lbl_DMA_CapAss.Size = New System.Drawing.Size(96, 18)
        Me.lbl_DMA_CapAss.TabIndex = 52
        Me.lbl_DMA_CapAss.Text = "Capital assuré :"
        Me.lbl_DMA_CapAss.Visible = False
        '
        'chk_DMA
        '
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_DMA.Appearance = Appearance2
        Me.chk_DMA.Location = New System.Drawing.Point(34, 248)
        Me.chk_DMA.Name = "chk_DMA"
        Me.chk_DMA.Size = New System.Drawing.Size(213, 21)
        Me.chk_DMA.TabIndex = 7
        Me.chk_DMA.Text = "DMA (décès mutilation accidentel)"
        '
        'chk_ExoPrimes
        '
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_ExoPrimes.Appearance = Appearance3
        Me.chk_ExoPrimes.Location = New System.Drawing.Point(34, 221)
        Me.chk_ExoPrimes.Name = "chk_ExoPrimes"
        Me.chk_ExoPrimes.Size = New System.Drawing.Size(213, 21)
        Me.chk_ExoPrimes.TabIndex = 6
        Me.chk_ExoPrimes.Text = "Exonération des primes"
        '
        'lbl_Avenants_T10T20
        '
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Left
        Appearance4.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Avenants_T10T20.Appearance = Appearance4
        Me.lbl_Avenants_T10T20.Location = New System.Drawing.Point(8, 197)
        Me.lbl_Avenants_T10T20.Name = "lbl_Avenants_T10T20"
        Me.lbl_Avenants_T10T20.Size = New System.Drawing.Size(96, 18)
        Me.lbl_Avenants_T10T20.TabIndex = 48
        Me.lbl_Avenants_T10T20.Text = "Avenants :"
        '
        'cmdHlp_T10T20
        '
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.cmdHlp_T10T20.Appearance = Appearance5
        Me.cmdHlp_T10T20.HotTracking = True
        Me.cmdHlp_T10T20.Location = New System.Drawing.Point(4, 221)
        Me.cmdHlp_T10T20.Name = "cmdHlp_T10T20"
        Me.cmdHlp_T10T20.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_T10T20.TabIndex = 1
        '
        'GBox_MAL_1
        '
        Me.GBox_MAL_1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.GBox_MAL_1.Controls.Add(Me.txt_CapAssT80)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_CapAssT80)
        Me.GBox_MAL_1.Controls.Add(Me.chk_T80)
        Me.GBox_MAL_1.Controls.Add(Me.txt_CapAssT30)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_CapAssT30)
        Me.GBox_MAL_1.Controls.Add(Me.chk_T30)
        Me.GBox_MAL_1.Controls.Add(Me.txt_CapAssT25)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_CapAssT25)
        Me.GBox_MAL_1.Controls.Add(Me.chk_T25)
        Me.GBox_MAL_1.Controls.Add(Me.txt_CapAssT15)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_CapAssT15)
        Me.GBox_MAL_1.Controls.Add(Me.chk_T15)
        Me.GBox_MAL_1.Controls.Add(Me.txt_CapAssT10)
        Me.GBox_MAL_1.Controls.Add(Me.txt_CapAssT20)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_CapAssT20)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_CapAssT10)
        Me.GBox_MAL_1.Controls.Add(Me.chk_T20)
        Me.GBox_MAL_1.Controls.Add(Me.chk_T10)
        Me.GBox_MAL_1.Location = New System.Drawing.Point(4, 4)
        Me.GBox_MAL_1.Name = "GBox_MAL_1"
        Me.GBox_MAL_1.Size = New System.Drawing.Size(448, 189)
        Me.GBox_MAL_1.SupportThemes = False
        Me.GBox_MAL_1.TabIndex = 1
        '
        'txt_CapAssT80
        '
        Me.txt_CapAssT80.AllowLeavingOfBlankControl = True
        Me.txt_CapAssT80.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_CapAssT80.Location = New System.Drawing.Point(348, 160)
        Me.txt_CapAssT80.MaxRange = 2000000
        Me.txt_CapAssT80.MinRange = 50000
        Me.txt_CapAssT80.Name = "txt_CapAssT80"
        Me.txt_CapAssT80.OnGroupError = False
        Me.txt_CapAssT80.Precision = 1000
        Me.txt_CapAssT80.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAssT80.TabIndex = 58
        Me.txt_CapAssT80.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAssT80.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAssT80.Visible = False
        '
        'lbl_CapAssT80
        '
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance6.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_CapAssT80.Appearance = Appearance6
        Me.lbl_CapAssT80.Location = New System.Drawing.Point(246, 162)
        Me.lbl_CapAssT80.Name = "lbl_CapAssT80"
        Me.lbl_CapAssT80.Size = New System.Drawing.Size(96, 18)
        Me.lbl_CapAssT80.TabIndex = 59
        Me.lbl_CapAssT80.Text = "Capital assuré :"
        Me.lbl_CapAssT80.Visible = False
        '
        'chk_T80
        '
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_T80.Appearance = Appearance7
        Me.chk_T80.Location = New System.Drawing.Point(48, 157)
        Me.chk_T80.Name = "chk_T80"
        Me.chk_T80.Size = New System.Drawing.Size(213, 23)
        Me.chk_T80.TabIndex = 57
        Me.chk_T80.Text = "Temporaire 80 ans"
        '
        'txt_CapAssT30
        '
        Me.txt_CapAssT30.AllowLeavingOfBlankControl = True
        Me.txt_CapAssT30.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_CapAssT30.Location = New System.Drawing.Point(348, 131)
        Me.txt_CapAssT30.MaxRange = 2000000
        Me.txt_CapAssT30.MinRange = 50000
        Me.txt_CapAssT30.Name = "txt_CapAssT30"
        Me.txt_CapAssT30.OnGroupError = False
        Me.txt_CapAssT30.Precision = 1000
        Me.txt_CapAssT30.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAssT30.TabIndex = 55
        Me.txt_CapAssT30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAssT30.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAssT30.Visible = False
        '
        'lbl_CapAssT30
        '
        Appearance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance8.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_CapAssT30.Appearance = Appearance8
        Me.lbl_CapAssT30.Location = New System.Drawing.Point(246, 133)
        Me.lbl_CapAssT30.Name = "lbl_CapAssT30"
        Me.lbl_CapAssT30.Size = New System.Drawing.Size(96, 18)
        Me.lbl_CapAssT30.TabIndex = 56
        Me.lbl_CapAssT30.Text = "Capital assuré :"
        Me.lbl_CapAssT30.Visible = False
        '
        'chk_T30
        '
        Appearance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_T30.Appearance = Appearance9
        Me.chk_T30.Location = New System.Drawing.Point(48, 128)
        Me.chk_T30.Name = "chk_T30"
        Me.chk_T30.Size = New System.Drawing.Size(213, 23)
        Me.chk_T30.TabIndex = 54
        Me.chk_T30.Text = "Temporaire 30 ans"
        '
        'txt_CapAssT25
        '
        Me.txt_CapAssT25.AllowLeavingOfBlankControl = True
        Me.txt_CapAssT25.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_CapAssT25.Location = New System.Drawing.Point(348, 102)
        Me.txt_CapAssT25.MaxRange = 2000000
        Me.txt_CapAssT25.MinRange = 50000
        Me.txt_CapAssT25.Name = "txt_CapAssT25"
        Me.txt_CapAssT25.OnGroupError = False
        Me.txt_CapAssT25.Precision = 1000
        Me.txt_CapAssT25.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAssT25.TabIndex = 52
        Me.txt_CapAssT25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAssT25.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAssT25.Visible = False
        '
        'lbl_CapAssT25
        '
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance10.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_CapAssT25.Appearance = Appearance10
        Me.lbl_CapAssT25.Location = New System.Drawing.Point(246, 104)
        Me.lbl_CapAssT25.Name = "lbl_CapAssT25"
        Me.lbl_CapAssT25.Size = New System.Drawing.Size(96, 18)
        Me.lbl_CapAssT25.TabIndex = 53
        Me.lbl_CapAssT25.Text = "Capital assuré :"
        Me.lbl_CapAssT25.Visible = False
        '
        'chk_T25
        '
        Appearance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_T25.Appearance = Appearance11
        Me.chk_T25.Location = New System.Drawing.Point(48, 99)
        Me.chk_T25.Name = "chk_T25"
        Me.chk_T25.Size = New System.Drawing.Size(213, 23)
        Me.chk_T25.TabIndex = 51
        Me.chk_T25.Text = "Temporaire 25 ans"
        '
        'txt_CapAssT15
        '
        Me.txt_CapAssT15.AllowLeavingOfBlankControl = True
        Me.txt_CapAssT15.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_CapAssT15.Location = New System.Drawing.Point(348, 44)
        Me.txt_CapAssT15.MaxRange = 2000000
        Me.txt_CapAssT15.MinRange = 50000
        Me.txt_CapAssT15.Name = "txt_CapAssT15"
        Me.txt_CapAssT15.OnGroupError = False
        Me.txt_CapAssT15.Precision = 1000
        Me.txt_CapAssT15.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAssT15.TabIndex = 49
        Me.txt_CapAssT15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAssT15.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAssT15.Visible = False
        '
        'lbl_CapAssT15
        '
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance12.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance12.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_CapAssT15.Appearance = Appearance12
        Me.lbl_CapAssT15.Location = New System.Drawing.Point(246, 46)
        Me.lbl_CapAssT15.Name = "lbl_CapAssT15"
        Me.lbl_CapAssT15.Size = New System.Drawing.Size(96, 18)
        Me.lbl_CapAssT15.TabIndex = 50
        Me.lbl_CapAssT15.Text = "Capital assuré :"
        Me.lbl_CapAssT15.Visible = False
        '
        'chk_T15
        '
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_T15.Appearance = Appearance13
        Me.chk_T15.Location = New System.Drawing.Point(48, 41)
        Me.chk_T15.Name = "chk_T15"
        Me.chk_T15.Size = New System.Drawing.Size(213, 23)
        Me.chk_T15.TabIndex = 48
        Me.chk_T15.Text = "Temporaire 15 ans"
        '
        'txt_CapAssT10
        '
        Me.txt_CapAssT10.AllowLeavingOfBlankControl = True
        Me.txt_CapAssT10.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_CapAssT10.Location = New System.Drawing.Point(348, 15)
        Me.txt_CapAssT10.MaxRange = 2000000
        Me.txt_CapAssT10.MinRange = 50000
        Me.txt_CapAssT10.Name = "txt_CapAssT10"
        Me.txt_CapAssT10.OnGroupError = False
        Me.txt_CapAssT10.Precision = 1000
        Me.txt_CapAssT10.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAssT10.TabIndex = 3
        Me.txt_CapAssT10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAssT10.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAssT10.Visible = False
        '
        'txt_CapAssT20
        '
        Me.txt_CapAssT20.AllowLeavingOfBlankControl = True
        Me.txt_CapAssT20.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_CapAssT20.Location = New System.Drawing.Point(348, 73)
        Me.txt_CapAssT20.MaxRange = 2000000
        Me.txt_CapAssT20.MinRange = 50000
        Me.txt_CapAssT20.Name = "txt_CapAssT20"
        Me.txt_CapAssT20.OnGroupError = False
        Me.txt_CapAssT20.Precision = 1000
        Me.txt_CapAssT20.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAssT20.TabIndex = 5
        Me.txt_CapAssT20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAssT20.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAssT20.Visible = False
        '
        'lbl_CapAssT20
        '
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance14.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_CapAssT20.Appearance = Appearance14
        Me.lbl_CapAssT20.Location = New System.Drawing.Point(246, 75)
        Me.lbl_CapAssT20.Name = "lbl_CapAssT20"
        Me.lbl_CapAssT20.Size = New System.Drawing.Size(96, 18)
        Me.lbl_CapAssT20.TabIndex = 47
        Me.lbl_CapAssT20.Text = "Capital assuré :"
        Me.lbl_CapAssT20.Visible = False
        '
        'lbl_CapAssT10
        '
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance15.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_CapAssT10.Appearance = Appearance15
        Me.lbl_CapAssT10.Location = New System.Drawing.Point(246, 17)
        Me.lbl_CapAssT10.Name = "lbl_CapAssT10"
        Me.lbl_CapAssT10.Size = New System.Drawing.Size(96, 18)
        Me.lbl_CapAssT10.TabIndex = 45
        Me.lbl_CapAssT10.Text = "Capital assuré :"
        Me.lbl_CapAssT10.Visible = False
        '
        'chk_T20
        '
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_T20.Appearance = Appearance16
        Me.chk_T20.Location = New System.Drawing.Point(48, 70)
        Me.chk_T20.Name = "chk_T20"
        Me.chk_T20.Size = New System.Drawing.Size(213, 23)
        Me.chk_T20.TabIndex = 4
        Me.chk_T20.Text = "Temporaire 20 ans"
        '
        'chk_T10
        '
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_T10.Appearance = Appearance17
        Me.chk_T10.Location = New System.Drawing.Point(48, 14)
        Me.chk_T10.Name = "chk_T10"
        Me.chk_T10.Size = New System.Drawing.Size(213, 21)
        Me.chk_T10.TabIndex = 2
        Me.chk_T10.Text = "Temporaire 10 ans"
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.AutoScroll = True
        Me.UltraTabPageControl13.Controls.Add(Me.GBox_Print)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(592, 551)
        '
        'GBox_Print
        '
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GBox_Print.Appearance = Appearance18
        Me.GBox_Print.Controls.Add(Me.chk_Comparatifs)
        Me.GBox_Print.Controls.Add(Me.txt_CapAss3)
        Me.GBox_Print.Controls.Add(Me.txt_CapAss2)
        Me.GBox_Print.Controls.Add(Me.txt_CapAss1)
        Me.GBox_Print.Controls.Add(Me.lbl_CapAss)
        Me.GBox_Print.Controls.Add(Me.cmd_Print)
        Me.GBox_Print.Controls.Add(Me.chk_Prt_DescComplet)
        Me.GBox_Print.Controls.Add(Me.chk_Prt_SommaireTaux)
        Me.GBox_Print.Controls.Add(Me.chk_Prt_Couv)
        Appearance19.FontData.SizeInPoints = 9.0!
        Appearance19.ForeColor = System.Drawing.Color.Blue
        Me.GBox_Print.HeaderAppearance = Appearance19
        Me.GBox_Print.Location = New System.Drawing.Point(17, 2)
        Me.GBox_Print.Margin = New System.Windows.Forms.Padding(2)
        Me.GBox_Print.Name = "GBox_Print"
        Me.GBox_Print.Size = New System.Drawing.Size(410, 188)
        Me.GBox_Print.SupportThemes = False
        Me.GBox_Print.TabIndex = 8
        Me.GBox_Print.Text = " Choix des sections à imprimer "
        '
        'chk_Comparatifs
        '
        Appearance20.FontData.SizeInPoints = 10.0!
        Appearance20.ForeColor = System.Drawing.Color.Blue
        Me.chk_Comparatifs.Appearance = Appearance20
        Me.chk_Comparatifs.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.chk_Comparatifs.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Comparatifs.Location = New System.Drawing.Point(26, 100)
        Me.chk_Comparatifs.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Comparatifs.Name = "chk_Comparatifs"
        Me.chk_Comparatifs.Size = New System.Drawing.Size(364, 16)
        Me.chk_Comparatifs.TabIndex = 80
        Me.chk_Comparatifs.Text = "Comparatifs"
        '
        'txt_CapAss3
        '
        Me.txt_CapAss3.AllowLeavingOfBlankControl = True
        Me.txt_CapAss3.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_CapAss3.Location = New System.Drawing.Point(319, 121)
        Me.txt_CapAss3.MaxRange = 2000000
        Me.txt_CapAss3.MinRange = 50000
        Me.txt_CapAss3.Name = "txt_CapAss3"
        Me.txt_CapAss3.OnGroupError = False
        Me.txt_CapAss3.Precision = 1000
        Me.txt_CapAss3.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss3.TabIndex = 79
        Me.txt_CapAss3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAss3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAss3.Visible = False
        '
        'txt_CapAss2
        '
        Me.txt_CapAss2.AllowLeavingOfBlankControl = True
        Me.txt_CapAss2.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_CapAss2.Location = New System.Drawing.Point(220, 121)
        Me.txt_CapAss2.MaxRange = 2000000
        Me.txt_CapAss2.MinRange = 50000
        Me.txt_CapAss2.Name = "txt_CapAss2"
        Me.txt_CapAss2.OnGroupError = False
        Me.txt_CapAss2.Precision = 1000
        Me.txt_CapAss2.Size = New System.Drawing.Size(70, 20)
        Me.txt_CapAss2.TabIndex = 78
        Me.txt_CapAss2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAss2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAss2.Visible = False
        '
        'txt_CapAss1
        '
        Me.txt_CapAss1.AllowLeavingOfBlankControl = True
        Me.txt_CapAss1.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_CapAss1.Location = New System.Drawing.Point(121, 121)
        Me.txt_CapAss1.MaxRange = 2000000
        Me.txt_CapAss1.MinRange = 50000
        Me.txt_CapAss1.Name = "txt_CapAss1"
        Me.txt_CapAss1.OnGroupError = False
        Me.txt_CapAss1.Precision = 1000
        Me.txt_CapAss1.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss1.TabIndex = 77
        Me.txt_CapAss1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAss1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAss1.Visible = False
        '
        'lbl_CapAss
        '
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_CapAss.Appearance = Appearance21
        Me.lbl_CapAss.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_CapAss.Location = New System.Drawing.Point(30, 121)
        Me.lbl_CapAss.Name = "lbl_CapAss"
        Me.lbl_CapAss.Size = New System.Drawing.Size(102, 20)
        Me.lbl_CapAss.TabIndex = 76
        Me.lbl_CapAss.Text = "Capital assuré  :"
        Me.lbl_CapAss.Visible = False
        '
        'cmd_Print
        '
        Appearance22.ForeColor = System.Drawing.Color.Blue
        Me.cmd_Print.Appearance = Appearance22
        Me.cmd_Print.HotTracking = True
        Me.cmd_Print.Location = New System.Drawing.Point(26, 159)
        Me.cmd_Print.Margin = New System.Windows.Forms.Padding(2)
        Me.cmd_Print.Name = "cmd_Print"
        Me.cmd_Print.Size = New System.Drawing.Size(94, 20)
        Me.cmd_Print.TabIndex = 7
        Me.cmd_Print.Text = "Imprimer ..."
        '
        'chk_Prt_DescComplet
        '
        Appearance23.FontData.SizeInPoints = 10.0!
        Appearance23.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_DescComplet.Appearance = Appearance23
        Me.chk_Prt_DescComplet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.chk_Prt_DescComplet.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_DescComplet.Location = New System.Drawing.Point(26, 66)
        Me.chk_Prt_DescComplet.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_DescComplet.Name = "chk_Prt_DescComplet"
        Me.chk_Prt_DescComplet.Size = New System.Drawing.Size(364, 17)
        Me.chk_Prt_DescComplet.TabIndex = 3
        Me.chk_Prt_DescComplet.Text = "Description complète de toutes les garanties "
        '
        'chk_Prt_SommaireTaux
        '
        Appearance24.FontData.SizeInPoints = 10.0!
        Appearance24.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_SommaireTaux.Appearance = Appearance24
        Me.chk_Prt_SommaireTaux.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.chk_Prt_SommaireTaux.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_SommaireTaux.Checked = True
        Me.chk_Prt_SommaireTaux.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Prt_SommaireTaux.Location = New System.Drawing.Point(26, 43)
        Me.chk_Prt_SommaireTaux.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_SommaireTaux.Name = "chk_Prt_SommaireTaux"
        Me.chk_Prt_SommaireTaux.Size = New System.Drawing.Size(364, 19)
        Me.chk_Prt_SommaireTaux.TabIndex = 1
        Me.chk_Prt_SommaireTaux.Text = "Sommaire de la soumission ( taux )"
        '
        'chk_Prt_Couv
        '
        Appearance25.FontData.SizeInPoints = 10.0!
        Appearance25.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_Couv.Appearance = Appearance25
        Me.chk_Prt_Couv.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.chk_Prt_Couv.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_Couv.Location = New System.Drawing.Point(26, 20)
        Me.chk_Prt_Couv.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_Couv.Name = "chk_Prt_Couv"
        Me.chk_Prt_Couv.Size = New System.Drawing.Size(364, 19)
        Me.chk_Prt_Couv.TabIndex = 0
        Me.chk_Prt_Couv.Text = "Page couverture"
        '
        'lbl_Client_InfoBase
        '
        Me.lbl_Client_InfoBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance26.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Client_InfoBase.Appearance = Appearance26
        Me.lbl_Client_InfoBase.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Client_InfoBase.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lbl_Client_InfoBase.HotTracking = True
        Me.lbl_Client_InfoBase.Location = New System.Drawing.Point(4, 24)
        Me.lbl_Client_InfoBase.Name = "lbl_Client_InfoBase"
        Me.lbl_Client_InfoBase.Size = New System.Drawing.Size(1017, 21)
        Me.lbl_Client_InfoBase.TabIndex = 8
        Me.lbl_Client_InfoBase.Text = "CLIENT: Nom Prénom Age sexe fumeur ..."
        '
        'SplitCont_Page
        '
        Me.SplitCont_Page.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitCont_Page.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitCont_Page.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitCont_Page.Location = New System.Drawing.Point(4, 51)
        Me.SplitCont_Page.Name = "SplitCont_Page"
        '
        'SplitCont_Page.Panel1
        '
        Me.SplitCont_Page.Panel1.AutoScroll = True
        Me.SplitCont_Page.Panel1.Controls.Add(Me.tab_T10T20)
        '
        'SplitCont_Page.Panel2
        '
        Me.SplitCont_Page.Panel2.Controls.Add(Me.grd_Primes)
        Me.SplitCont_Page.Panel2.Controls.Add(Me.rtb_CalcPrimes)
        Me.SplitCont_Page.Size = New System.Drawing.Size(1127, 581)
        Me.SplitCont_Page.SplitterDistance = 600
        Me.SplitCont_Page.TabIndex = 9
        '
        'tab_T10T20
        '
        Appearance27.FontData.BoldAsString = "True"
        Me.tab_T10T20.ActiveTabAppearance = Appearance27
        Appearance28.ForeColor = System.Drawing.Color.Blue
        Me.tab_T10T20.Appearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tab_T10T20.ClientAreaAppearance = Appearance29
        Me.tab_T10T20.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tab_T10T20.Controls.Add(Me.UltraTabPageControl11)
        Me.tab_T10T20.Controls.Add(Me.UltraTabPageControl13)
        Me.tab_T10T20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_T10T20.HotTrack = True
        Me.tab_T10T20.Location = New System.Drawing.Point(0, 0)
        Me.tab_T10T20.Name = "tab_T10T20"
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.ForeColor = System.Drawing.Color.Red
        Me.tab_T10T20.SelectedTabAppearance = Appearance30
        Me.tab_T10T20.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.tab_T10T20.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tab_T10T20.Size = New System.Drawing.Size(596, 577)
        Me.tab_T10T20.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005MainTabControl
        Me.tab_T10T20.TabIndex = 9
        UltraTab1.Key = "K_T10T20"
        UltraTab1.TabPage = Me.UltraTabPageControl11
        UltraTab1.Text = "Assurance temporaire 10 ans ou 20 ans"
        UltraTab2.Key = "K_Impression"
        UltraTab2.TabPage = Me.UltraTabPageControl13
        UltraTab2.Text = "Impression"
        Me.tab_T10T20.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tab_T10T20.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(592, 551)
        '
        'grd_Primes
        '
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grd_Primes.DisplayLayout.Appearance = Appearance31
        Me.grd_Primes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd_Primes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance32.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance32.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.BorderColor = System.Drawing.SystemColors.Window
        Me.grd_Primes.DisplayLayout.GroupByBox.Appearance = Appearance32
        Appearance33.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grd_Primes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance33
        Me.grd_Primes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance34.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance34.BackColor2 = System.Drawing.SystemColors.Control
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grd_Primes.DisplayLayout.GroupByBox.PromptAppearance = Appearance34
        Me.grd_Primes.DisplayLayout.MaxColScrollRegions = 1
        Me.grd_Primes.DisplayLayout.MaxRowScrollRegions = 1
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grd_Primes.DisplayLayout.Override.ActiveCellAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.SystemColors.Highlight
        Appearance36.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grd_Primes.DisplayLayout.Override.ActiveRowAppearance = Appearance36
        Me.grd_Primes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grd_Primes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Me.grd_Primes.DisplayLayout.Override.CardAreaAppearance = Appearance37
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Appearance38.ForeColor = System.Drawing.Color.Blue
        Appearance38.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grd_Primes.DisplayLayout.Override.CellAppearance = Appearance38
        Me.grd_Primes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grd_Primes.DisplayLayout.Override.CellPadding = 0
        Appearance39.BackColor = System.Drawing.SystemColors.Control
        Appearance39.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance39.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.BorderColor = System.Drawing.SystemColors.Window
        Me.grd_Primes.DisplayLayout.Override.GroupByRowAppearance = Appearance39
        Appearance40.TextHAlign = Infragistics.Win.HAlign.Left
        Me.grd_Primes.DisplayLayout.Override.HeaderAppearance = Appearance40
        Me.grd_Primes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grd_Primes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Me.grd_Primes.DisplayLayout.Override.RowAppearance = Appearance41
        Me.grd_Primes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grd_Primes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance42
        Me.grd_Primes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grd_Primes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grd_Primes.Location = New System.Drawing.Point(2, 418)
        Me.grd_Primes.Margin = New System.Windows.Forms.Padding(2)
        Me.grd_Primes.Name = "grd_Primes"
        Me.grd_Primes.Size = New System.Drawing.Size(150, 60)
        Me.grd_Primes.TabIndex = 2
        Me.grd_Primes.TabStop = False
        Me.grd_Primes.Text = "UltraGrid1"
        '
        'rtb_CalcPrimes
        '
        Me.rtb_CalcPrimes.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtb_CalcPrimes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rtb_CalcPrimes.Location = New System.Drawing.Point(3, 3)
        Me.rtb_CalcPrimes.Name = "rtb_CalcPrimes"
        Me.rtb_CalcPrimes.Size = New System.Drawing.Size(150, 387)
        Me.rtb_CalcPrimes.TabIndex = 1
        Me.rtb_CalcPrimes.TabStop = False
        Me.rtb_CalcPrimes.Text = " SPLITTER " & Global.Microsoft.VisualBasic.ChrW(10) & "Modifié" & Global.Microsoft.VisualBasic.ChrW(10) & " 2008-02-06"
        Me.rtb_CalcPrimes.WordWrap = False
        '
        'Err_Provider
        '
        Me.Err_Provider.ContainerControl = Me
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("P_NoClient", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "P_NoClient", System.Data.DataRowVersion.Current, "1015")})
        '
        'chk_RET_RetPrime
        '
        Appearance43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_RET_RetPrime.Appearance = Appearance43
        Me.chk_RET_RetPrime.Location = New System.Drawing.Point(42, 41)
        Me.chk_RET_RetPrime.Name = "chk_RET_RetPrime"
        Me.chk_RET_RetPrime.Size = New System.Drawing.Size(180, 21)
        Me.chk_RET_RetPrime.TabIndex = 1
        '
        'cmdHlp_RET_RetPrime
        '
        Me.cmdHlp_RET_RetPrime.HotTracking = True
        Me.cmdHlp_RET_RetPrime.Location = New System.Drawing.Point(14, 41)
        Me.cmdHlp_RET_RetPrime.Name = "cmdHlp_RET_RetPrime"
        Me.cmdHlp_RET_RetPrime.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_RET_RetPrime.TabIndex = 0
        '
        'lbl_RET_Option
        '
        Me.lbl_RET_Option.Location = New System.Drawing.Point(228, 14)
        Me.lbl_RET_Option.Name = "lbl_RET_Option"
        Me.lbl_RET_Option.Size = New System.Drawing.Size(179, 20)
        Me.lbl_RET_Option.TabIndex = 64
        '
        'chk_HOS_Hos_Acc_Mal
        '
        Appearance44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_HOS_Hos_Acc_Mal.Appearance = Appearance44
        Me.chk_HOS_Hos_Acc_Mal.Location = New System.Drawing.Point(32, 20)
        Me.chk_HOS_Hos_Acc_Mal.Name = "chk_HOS_Hos_Acc_Mal"
        Me.chk_HOS_Hos_Acc_Mal.Size = New System.Drawing.Size(144, 43)
        Me.chk_HOS_Hos_Acc_Mal.TabIndex = 1
        '
        'cmdHlp_HOS_Hosp
        '
        Me.cmdHlp_HOS_Hosp.HotTracking = True
        Me.cmdHlp_HOS_Hosp.Location = New System.Drawing.Point(4, 28)
        Me.cmdHlp_HOS_Hosp.Name = "cmdHlp_HOS_Hosp"
        Me.cmdHlp_HOS_Hosp.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_HOS_Hosp.TabIndex = 0
        '
        'chk_HOS_Hos_Accident
        '
        Appearance45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_HOS_Hos_Accident.Appearance = Appearance45
        Me.chk_HOS_Hos_Accident.Location = New System.Drawing.Point(181, 20)
        Me.chk_HOS_Hos_Accident.Name = "chk_HOS_Hos_Accident"
        Me.chk_HOS_Hos_Accident.Size = New System.Drawing.Size(146, 43)
        Me.chk_HOS_Hos_Accident.TabIndex = 2
        '
        'lbl_HOS_Hosp_Indem_Journ
        '
        Me.lbl_HOS_Hosp_Indem_Journ.Location = New System.Drawing.Point(324, 14)
        Me.lbl_HOS_Hosp_Indem_Journ.Name = "lbl_HOS_Hosp_Indem_Journ"
        Me.lbl_HOS_Hosp_Indem_Journ.Size = New System.Drawing.Size(108, 20)
        Me.lbl_HOS_Hosp_Indem_Journ.TabIndex = 63
        '
        'chk_HOS_Remb_F_Acc_Mal
        '
        Appearance46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_HOS_Remb_F_Acc_Mal.Appearance = Appearance46
        Me.chk_HOS_Remb_F_Acc_Mal.Location = New System.Drawing.Point(31, 20)
        Me.chk_HOS_Remb_F_Acc_Mal.Name = "chk_HOS_Remb_F_Acc_Mal"
        Me.chk_HOS_Remb_F_Acc_Mal.Size = New System.Drawing.Size(144, 46)
        Me.chk_HOS_Remb_F_Acc_Mal.TabIndex = 1
        '
        'cmdHlp_HOS_Remb_F
        '
        Me.cmdHlp_HOS_Remb_F.HotTracking = True
        Me.cmdHlp_HOS_Remb_F.Location = New System.Drawing.Point(3, 31)
        Me.cmdHlp_HOS_Remb_F.Name = "cmdHlp_HOS_Remb_F"
        Me.cmdHlp_HOS_Remb_F.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_HOS_Remb_F.TabIndex = 0
        '
        'chk_HOS_Remb_F_Accident
        '
        Appearance47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_HOS_Remb_F_Accident.Appearance = Appearance47
        Me.chk_HOS_Remb_F_Accident.Location = New System.Drawing.Point(179, 20)
        Me.chk_HOS_Remb_F_Accident.Name = "chk_HOS_Remb_F_Accident"
        Me.chk_HOS_Remb_F_Accident.Size = New System.Drawing.Size(146, 46)
        Me.chk_HOS_Remb_F_Accident.TabIndex = 2
        '
        'lbl_HOS_Remb_F_Protec
        '
        Me.lbl_HOS_Remb_F_Protec.Location = New System.Drawing.Point(322, 12)
        Me.lbl_HOS_Remb_F_Protec.Name = "lbl_HOS_Remb_F_Protec"
        Me.lbl_HOS_Remb_F_Protec.Size = New System.Drawing.Size(98, 17)
        Me.lbl_HOS_Remb_F_Protec.TabIndex = 64
        '
        'chk_HOS_Deces_Mutil
        '
        Appearance48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_HOS_Deces_Mutil.Appearance = Appearance48
        Me.chk_HOS_Deces_Mutil.Location = New System.Drawing.Point(32, 5)
        Me.chk_HOS_Deces_Mutil.Name = "chk_HOS_Deces_Mutil"
        Me.chk_HOS_Deces_Mutil.Size = New System.Drawing.Size(200, 52)
        Me.chk_HOS_Deces_Mutil.TabIndex = 1
        '
        'cmdHlp_HOS_Deces
        '
        Me.cmdHlp_HOS_Deces.HotTracking = True
        Me.cmdHlp_HOS_Deces.Location = New System.Drawing.Point(4, 20)
        Me.cmdHlp_HOS_Deces.Name = "cmdHlp_HOS_Deces"
        Me.cmdHlp_HOS_Deces.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_HOS_Deces.TabIndex = 0
        '
        'lbl_HOS_Deces
        '
        Me.lbl_HOS_Deces.Location = New System.Drawing.Point(107, 55)
        Me.lbl_HOS_Deces.Name = "lbl_HOS_Deces"
        Me.lbl_HOS_Deces.Size = New System.Drawing.Size(106, 20)
        Me.lbl_HOS_Deces.TabIndex = 64
        '
        'lbl_HOS_Mutil
        '
        Me.lbl_HOS_Mutil.Location = New System.Drawing.Point(107, 82)
        Me.lbl_HOS_Mutil.Name = "lbl_HOS_Mutil"
        Me.lbl_HOS_Mutil.Size = New System.Drawing.Size(106, 20)
        Me.lbl_HOS_Mutil.TabIndex = 66
        '
        'chk_HOS_Ass_Vie
        '
        Appearance49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_HOS_Ass_Vie.Appearance = Appearance49
        Me.chk_HOS_Ass_Vie.Location = New System.Drawing.Point(32, 120)
        Me.chk_HOS_Ass_Vie.Name = "chk_HOS_Ass_Vie"
        Me.chk_HOS_Ass_Vie.Size = New System.Drawing.Size(130, 29)
        Me.chk_HOS_Ass_Vie.TabIndex = 5
        '
        'cmdHlp_HOS_Ass_Vie
        '
        Me.cmdHlp_HOS_Ass_Vie.HotTracking = True
        Me.cmdHlp_HOS_Ass_Vie.Location = New System.Drawing.Point(4, 124)
        Me.cmdHlp_HOS_Ass_Vie.Name = "cmdHlp_HOS_Ass_Vie"
        Me.cmdHlp_HOS_Ass_Vie.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_HOS_Ass_Vie.TabIndex = 4
        '
        'chk_HOS_Fracture
        '
        Appearance50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_HOS_Fracture.Appearance = Appearance50
        Me.chk_HOS_Fracture.Location = New System.Drawing.Point(32, 155)
        Me.chk_HOS_Fracture.Name = "chk_HOS_Fracture"
        Me.chk_HOS_Fracture.Size = New System.Drawing.Size(182, 29)
        Me.chk_HOS_Fracture.TabIndex = 8
        '
        'cmdHlp_HOS_Fracture
        '
        Me.cmdHlp_HOS_Fracture.HotTracking = True
        Me.cmdHlp_HOS_Fracture.Location = New System.Drawing.Point(4, 159)
        Me.cmdHlp_HOS_Fracture.Name = "cmdHlp_HOS_Fracture"
        Me.cmdHlp_HOS_Fracture.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_HOS_Fracture.TabIndex = 7
        '
        'lbl_HOS_Autre_Protec
        '
        Me.lbl_HOS_Autre_Protec.Location = New System.Drawing.Point(323, 136)
        Me.lbl_HOS_Autre_Protec.Name = "lbl_HOS_Autre_Protec"
        Me.lbl_HOS_Autre_Protec.Size = New System.Drawing.Size(98, 18)
        Me.lbl_HOS_Autre_Protec.TabIndex = 78
        '
        'chk_HOS_Exo_Prime
        '
        Appearance51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_HOS_Exo_Prime.Appearance = Appearance51
        Me.chk_HOS_Exo_Prime.Location = New System.Drawing.Point(32, 187)
        Me.chk_HOS_Exo_Prime.Name = "chk_HOS_Exo_Prime"
        Me.chk_HOS_Exo_Prime.Size = New System.Drawing.Size(130, 29)
        Me.chk_HOS_Exo_Prime.TabIndex = 12
        '
        'cmdHlp_HOS_Exo_Prime
        '
        Me.cmdHlp_HOS_Exo_Prime.HotTracking = True
        Me.cmdHlp_HOS_Exo_Prime.Location = New System.Drawing.Point(4, 191)
        Me.cmdHlp_HOS_Exo_Prime.Name = "cmdHlp_HOS_Exo_Prime"
        Me.cmdHlp_HOS_Exo_Prime.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_HOS_Exo_Prime.TabIndex = 11
        '
        'lbl_HOS_Deces_Indem_1
        '
        Me.lbl_HOS_Deces_Indem_1.Location = New System.Drawing.Point(220, 20)
        Me.lbl_HOS_Deces_Indem_1.Name = "lbl_HOS_Deces_Indem_1"
        Me.lbl_HOS_Deces_Indem_1.Size = New System.Drawing.Size(88, 20)
        Me.lbl_HOS_Deces_Indem_1.TabIndex = 85
        '
        'lbl_HOS_Deces_Indem_2
        '
        Me.lbl_HOS_Deces_Indem_2.Location = New System.Drawing.Point(323, 5)
        Me.lbl_HOS_Deces_Indem_2.Name = "lbl_HOS_Deces_Indem_2"
        Me.lbl_HOS_Deces_Indem_2.Size = New System.Drawing.Size(88, 20)
        Me.lbl_HOS_Deces_Indem_2.TabIndex = 86
        Me.lbl_HOS_Deces_Indem_2.Visible = False
        '
        'chk_INV_Acc_N_Integ
        '
        Appearance52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_INV_Acc_N_Integ.Appearance = Appearance52
        Me.chk_INV_Acc_N_Integ.Location = New System.Drawing.Point(32, 27)
        Me.chk_INV_Acc_N_Integ.Name = "chk_INV_Acc_N_Integ"
        Me.chk_INV_Acc_N_Integ.Size = New System.Drawing.Size(174, 21)
        Me.chk_INV_Acc_N_Integ.TabIndex = 1
        '
        'cmdHlp_INV_Acc_N_Integ
        '
        Me.cmdHlp_INV_Acc_N_Integ.HotTracking = True
        Me.cmdHlp_INV_Acc_N_Integ.Location = New System.Drawing.Point(4, 27)
        Me.cmdHlp_INV_Acc_N_Integ.Name = "cmdHlp_INV_Acc_N_Integ"
        Me.cmdHlp_INV_Acc_N_Integ.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_INV_Acc_N_Integ.TabIndex = 0
        '
        'chk_INV_Acc_O_Integ
        '
        Appearance53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_INV_Acc_O_Integ.Appearance = Appearance53
        Me.chk_INV_Acc_O_Integ.Location = New System.Drawing.Point(32, 54)
        Me.chk_INV_Acc_O_Integ.Name = "chk_INV_Acc_O_Integ"
        Me.chk_INV_Acc_O_Integ.Size = New System.Drawing.Size(174, 23)
        Me.chk_INV_Acc_O_Integ.TabIndex = 6
        '
        'chk_INV_Acc_60_P
        '
        Appearance54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_INV_Acc_60_P.Appearance = Appearance54
        Me.chk_INV_Acc_60_P.Location = New System.Drawing.Point(32, 81)
        Me.chk_INV_Acc_60_P.Name = "chk_INV_Acc_60_P"
        Me.chk_INV_Acc_60_P.Size = New System.Drawing.Size(174, 50)
        Me.chk_INV_Acc_60_P.TabIndex = 11
        '
        'cmdHlp_INV_Acc_O_Integ
        '
        Me.cmdHlp_INV_Acc_O_Integ.HotTracking = True
        Me.cmdHlp_INV_Acc_O_Integ.Location = New System.Drawing.Point(4, 55)
        Me.cmdHlp_INV_Acc_O_Integ.Name = "cmdHlp_INV_Acc_O_Integ"
        Me.cmdHlp_INV_Acc_O_Integ.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_INV_Acc_O_Integ.TabIndex = 5
        '
        'cmdHlp_INV_Acc_60_P
        '
        Me.cmdHlp_INV_Acc_60_P.HotTracking = True
        Me.cmdHlp_INV_Acc_60_P.Location = New System.Drawing.Point(4, 93)
        Me.cmdHlp_INV_Acc_60_P.Name = "cmdHlp_INV_Acc_60_P"
        Me.cmdHlp_INV_Acc_60_P.Size = New System.Drawing.Size(22, 19)
        Me.cmdHlp_INV_Acc_60_P.TabIndex = 10
        '
        'txt_INV_Acc_Indem_N_Integ
        '
        Me.txt_INV_Acc_Indem_N_Integ.AcceptsReturn = True
        Me.txt_INV_Acc_Indem_N_Integ.Location = New System.Drawing.Point(212, 32)
        Me.txt_INV_Acc_Indem_N_Integ.Multiline = True
        Me.txt_INV_Acc_Indem_N_Integ.Name = "txt_INV_Acc_Indem_N_Integ"
        Me.txt_INV_Acc_Indem_N_Integ.Size = New System.Drawing.Size(50, 19)
        Me.txt_INV_Acc_Indem_N_Integ.TabIndex = 2
        '
        'txt_INV_Acc_Indem_O_Integ
        '
        Me.txt_INV_Acc_Indem_O_Integ.AcceptsReturn = True
        Me.txt_INV_Acc_Indem_O_Integ.Location = New System.Drawing.Point(212, 58)
        Me.txt_INV_Acc_Indem_O_Integ.Multiline = True
        Me.txt_INV_Acc_Indem_O_Integ.Name = "txt_INV_Acc_Indem_O_Integ"
        Me.txt_INV_Acc_Indem_O_Integ.Size = New System.Drawing.Size(50, 19)
        Me.txt_INV_Acc_Indem_O_Integ.TabIndex = 7
        '
        'txt_INV_Acc_60_P
        '
        Me.txt_INV_Acc_60_P.AcceptsReturn = True
        Me.txt_INV_Acc_60_P.Location = New System.Drawing.Point(212, 91)
        Me.txt_INV_Acc_60_P.Multiline = True
        Me.txt_INV_Acc_60_P.Name = "txt_INV_Acc_60_P"
        Me.txt_INV_Acc_60_P.Size = New System.Drawing.Size(50, 19)
        Me.txt_INV_Acc_60_P.TabIndex = 12
        '
        'chk_INV_Mal_N_Integ
        '
        Appearance55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_INV_Mal_N_Integ.Appearance = Appearance55
        Me.chk_INV_Mal_N_Integ.Location = New System.Drawing.Point(32, 28)
        Me.chk_INV_Mal_N_Integ.Name = "chk_INV_Mal_N_Integ"
        Me.chk_INV_Mal_N_Integ.Size = New System.Drawing.Size(174, 21)
        Me.chk_INV_Mal_N_Integ.TabIndex = 1
        '
        'cmdHlp_INV_Mal_N_Integ
        '
        Me.cmdHlp_INV_Mal_N_Integ.HotTracking = True
        Me.cmdHlp_INV_Mal_N_Integ.Location = New System.Drawing.Point(4, 28)
        Me.cmdHlp_INV_Mal_N_Integ.Name = "cmdHlp_INV_Mal_N_Integ"
        Me.cmdHlp_INV_Mal_N_Integ.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_INV_Mal_N_Integ.TabIndex = 0
        '
        'chk_INV_Mal_O_Integ
        '
        Appearance56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_INV_Mal_O_Integ.Appearance = Appearance56
        Me.chk_INV_Mal_O_Integ.Location = New System.Drawing.Point(32, 54)
        Me.chk_INV_Mal_O_Integ.Name = "chk_INV_Mal_O_Integ"
        Me.chk_INV_Mal_O_Integ.Size = New System.Drawing.Size(174, 23)
        Me.chk_INV_Mal_O_Integ.TabIndex = 6
        '
        'cmdHlp_INV_Mal_O_Integ
        '
        Me.cmdHlp_INV_Mal_O_Integ.HotTracking = True
        Me.cmdHlp_INV_Mal_O_Integ.Location = New System.Drawing.Point(4, 54)
        Me.cmdHlp_INV_Mal_O_Integ.Name = "cmdHlp_INV_Mal_O_Integ"
        Me.cmdHlp_INV_Mal_O_Integ.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_INV_Mal_O_Integ.TabIndex = 5
        '
        'txt_INV_Mal_Indem_N_Integ
        '
        Me.txt_INV_Mal_Indem_N_Integ.AcceptsReturn = True
        Me.txt_INV_Mal_Indem_N_Integ.Location = New System.Drawing.Point(212, 28)
        Me.txt_INV_Mal_Indem_N_Integ.Multiline = True
        Me.txt_INV_Mal_Indem_N_Integ.Name = "txt_INV_Mal_Indem_N_Integ"
        Me.txt_INV_Mal_Indem_N_Integ.Size = New System.Drawing.Size(50, 19)
        Me.txt_INV_Mal_Indem_N_Integ.TabIndex = 2
        '
        'txt_INV_Mal_Indem_O_Integ
        '
        Me.txt_INV_Mal_Indem_O_Integ.AcceptsReturn = True
        Me.txt_INV_Mal_Indem_O_Integ.Location = New System.Drawing.Point(212, 55)
        Me.txt_INV_Mal_Indem_O_Integ.Multiline = True
        Me.txt_INV_Mal_Indem_O_Integ.Name = "txt_INV_Mal_Indem_O_Integ"
        Me.txt_INV_Mal_Indem_O_Integ.Size = New System.Drawing.Size(50, 19)
        Me.txt_INV_Mal_Indem_O_Integ.TabIndex = 7
        '
        'chk_INV_InvalPart
        '
        Appearance57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_INV_InvalPart.Appearance = Appearance57
        Me.chk_INV_InvalPart.Location = New System.Drawing.Point(32, 42)
        Me.chk_INV_InvalPart.Name = "chk_INV_InvalPart"
        Me.chk_INV_InvalPart.Size = New System.Drawing.Size(130, 21)
        Me.chk_INV_InvalPart.TabIndex = 1
        '
        'cmdHlp_INV_InvPart
        '
        Me.cmdHlp_INV_InvPart.HotTracking = True
        Me.cmdHlp_INV_InvPart.Location = New System.Drawing.Point(4, 42)
        Me.cmdHlp_INV_InvPart.Name = "cmdHlp_INV_InvPart"
        Me.cmdHlp_INV_InvPart.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_INV_InvPart.TabIndex = 0
        '
        'lbl_INV_InvalPart_Car_1
        '
        Me.lbl_INV_InvalPart_Car_1.Location = New System.Drawing.Point(276, 11)
        Me.lbl_INV_InvalPart_Car_1.Name = "lbl_INV_InvalPart_Car_1"
        Me.lbl_INV_InvalPart_Car_1.Padding = New System.Drawing.Size(3, 0)
        Me.lbl_INV_InvalPart_Car_1.Size = New System.Drawing.Size(58, 28)
        Me.lbl_INV_InvalPart_Car_1.TabIndex = 54
        '
        'lbl_INV_InvalPart_Car_2
        '
        Me.lbl_INV_InvalPart_Car_2.Location = New System.Drawing.Point(266, 46)
        Me.lbl_INV_InvalPart_Car_2.Name = "lbl_INV_InvalPart_Car_2"
        Me.lbl_INV_InvalPart_Car_2.Padding = New System.Drawing.Size(3, 0)
        Me.lbl_INV_InvalPart_Car_2.Size = New System.Drawing.Size(82, 18)
        Me.lbl_INV_InvalPart_Car_2.TabIndex = 2
        '
        'lbl_INV_InvalPart_Dure_2
        '
        Me.lbl_INV_InvalPart_Dure_2.Location = New System.Drawing.Point(354, 45)
        Me.lbl_INV_InvalPart_Dure_2.Name = "lbl_INV_InvalPart_Dure_2"
        Me.lbl_INV_InvalPart_Dure_2.Padding = New System.Drawing.Size(3, 0)
        Me.lbl_INV_InvalPart_Dure_2.Size = New System.Drawing.Size(88, 19)
        Me.lbl_INV_InvalPart_Dure_2.TabIndex = 3
        '
        'lbl_INV_InvalPart_Dure_1
        '
        Me.lbl_INV_InvalPart_Dure_1.Location = New System.Drawing.Point(348, 11)
        Me.lbl_INV_InvalPart_Dure_1.Name = "lbl_INV_InvalPart_Dure_1"
        Me.lbl_INV_InvalPart_Dure_1.Size = New System.Drawing.Size(103, 29)
        Me.lbl_INV_InvalPart_Dure_1.TabIndex = 62
        '
        'GBox_Surprime_Panel
        '
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurpM_HospRemb_PC)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurpM_HospRemb)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurpM_Inval_Mal_PC)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurpM_Inval_Mal)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurP_Fix_M_G)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurP_Fix_M_G)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurP_Fix_Vie)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurP_Fix_Vie)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurP_Fixe_T_1000)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurP_Fixe)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurP_MultPCent)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurpM_Exo_PC)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurpM_Exo)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurpM_M_G_PC)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurpM_M_G)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurpM_Vie_PC)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurpM_Inval_PC)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurpM_Vie)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurpM_Inval)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurP_Multiple)
        Me.GBox_Surprime_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBox_Surprime_Panel.Location = New System.Drawing.Point(3, 19)
        Me.GBox_Surprime_Panel.Name = "GBox_Surprime_Panel"
        Me.GBox_Surprime_Panel.Size = New System.Drawing.Size(404, 193)
        Me.GBox_Surprime_Panel.TabIndex = 0
        '
        'txt_SurpM_HospRemb_PC
        '
        Me.txt_SurpM_HospRemb_PC.AcceptsReturn = True
        Me.txt_SurpM_HospRemb_PC.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpM_HospRemb_PC.Location = New System.Drawing.Point(150, 155)
        Me.txt_SurpM_HospRemb_PC.Multiline = True
        Me.txt_SurpM_HospRemb_PC.Name = "txt_SurpM_HospRemb_PC"
        Me.txt_SurpM_HospRemb_PC.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurpM_HospRemb_PC.TabIndex = 17
        '
        'lbl_SurpM_HospRemb
        '
        Appearance58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurpM_HospRemb.Appearance = Appearance58
        Me.lbl_SurpM_HospRemb.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurpM_HospRemb.Location = New System.Drawing.Point(24, 155)
        Me.lbl_SurpM_HospRemb.Name = "lbl_SurpM_HospRemb"
        Me.lbl_SurpM_HospRemb.Size = New System.Drawing.Size(115, 38)
        Me.lbl_SurpM_HospRemb.TabIndex = 18
        Me.lbl_SurpM_HospRemb.Text = "Hospitalisation / Remb. de frais :"
        '
        'txt_SurpM_Inval_Mal_PC
        '
        Me.txt_SurpM_Inval_Mal_PC.AcceptsReturn = True
        Me.txt_SurpM_Inval_Mal_PC.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpM_Inval_Mal_PC.Location = New System.Drawing.Point(150, 58)
        Me.txt_SurpM_Inval_Mal_PC.Multiline = True
        Me.txt_SurpM_Inval_Mal_PC.Name = "txt_SurpM_Inval_Mal_PC"
        Me.txt_SurpM_Inval_Mal_PC.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurpM_Inval_Mal_PC.TabIndex = 1
        '
        'lbl_SurpM_Inval_Mal
        '
        Appearance59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurpM_Inval_Mal.Appearance = Appearance59
        Me.lbl_SurpM_Inval_Mal.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurpM_Inval_Mal.Location = New System.Drawing.Point(24, 58)
        Me.lbl_SurpM_Inval_Mal.Name = "lbl_SurpM_Inval_Mal"
        Me.lbl_SurpM_Inval_Mal.Size = New System.Drawing.Size(126, 16)
        Me.lbl_SurpM_Inval_Mal.TabIndex = 16
        Me.lbl_SurpM_Inval_Mal.Text = "Disability - Sickness:"
        '
        'txt_SurP_Fix_M_G
        '
        Me.txt_SurP_Fix_M_G.AcceptsReturn = True
        Me.txt_SurP_Fix_M_G.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurP_Fix_M_G.Location = New System.Drawing.Point(314, 103)
        Me.txt_SurP_Fix_M_G.Multiline = True
        Me.txt_SurP_Fix_M_G.Name = "txt_SurP_Fix_M_G"
        Me.txt_SurP_Fix_M_G.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurP_Fix_M_G.TabIndex = 6
        '
        'lbl_SurP_Fix_M_G
        '
        Appearance60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurP_Fix_M_G.Appearance = Appearance60
        Me.lbl_SurP_Fix_M_G.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_Fix_M_G.Location = New System.Drawing.Point(223, 104)
        Me.lbl_SurP_Fix_M_G.Name = "lbl_SurP_Fix_M_G"
        Me.lbl_SurP_Fix_M_G.Size = New System.Drawing.Size(100, 16)
        Me.lbl_SurP_Fix_M_G.TabIndex = 14
        Me.lbl_SurP_Fix_M_G.Text = "Maladies graves :"
        '
        'txt_SurP_Fix_Vie
        '
        Me.txt_SurP_Fix_Vie.AcceptsReturn = True
        Me.txt_SurP_Fix_Vie.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurP_Fix_Vie.Location = New System.Drawing.Point(314, 82)
        Me.txt_SurP_Fix_Vie.Multiline = True
        Me.txt_SurP_Fix_Vie.Name = "txt_SurP_Fix_Vie"
        Me.txt_SurP_Fix_Vie.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurP_Fix_Vie.TabIndex = 5
        '
        'lbl_SurP_Fix_Vie
        '
        Appearance61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurP_Fix_Vie.Appearance = Appearance61
        Me.lbl_SurP_Fix_Vie.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_Fix_Vie.Location = New System.Drawing.Point(223, 84)
        Me.lbl_SurP_Fix_Vie.Name = "lbl_SurP_Fix_Vie"
        Me.lbl_SurP_Fix_Vie.Size = New System.Drawing.Size(55, 14)
        Me.lbl_SurP_Fix_Vie.TabIndex = 12
        Me.lbl_SurP_Fix_Vie.Text = "Vie :"
        '
        'lbl_SurP_Fixe_T_1000
        '
        Appearance62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance62.TextHAlign = Infragistics.Win.HAlign.Center
        Me.lbl_SurP_Fixe_T_1000.Appearance = Appearance62
        Me.lbl_SurP_Fixe_T_1000.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_Fixe_T_1000.Location = New System.Drawing.Point(267, 15)
        Me.lbl_SurP_Fixe_T_1000.Name = "lbl_SurP_Fixe_T_1000"
        Me.lbl_SurP_Fixe_T_1000.Size = New System.Drawing.Size(135, 16)
        Me.lbl_SurP_Fixe_T_1000.TabIndex = 10
        Me.lbl_SurP_Fixe_T_1000.Text = "( taux / 1 000 $)"
        '
        'lbl_SurP_Fixe
        '
        Appearance63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance63.TextHAlign = Infragistics.Win.HAlign.Center
        Me.lbl_SurP_Fixe.Appearance = Appearance63
        Me.lbl_SurP_Fixe.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_Fixe.Location = New System.Drawing.Point(267, 1)
        Me.lbl_SurP_Fixe.Name = "lbl_SurP_Fixe"
        Me.lbl_SurP_Fixe.Size = New System.Drawing.Size(145, 16)
        Me.lbl_SurP_Fixe.TabIndex = 9
        Me.lbl_SurP_Fixe.Text = "Surprime fixe"
        '
        'lbl_SurP_MultPCent
        '
        Appearance64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance64.TextHAlign = Infragistics.Win.HAlign.Center
        Me.lbl_SurP_MultPCent.Appearance = Appearance64
        Me.lbl_SurP_MultPCent.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_MultPCent.Location = New System.Drawing.Point(116, 15)
        Me.lbl_SurP_MultPCent.Name = "lbl_SurP_MultPCent"
        Me.lbl_SurP_MultPCent.Size = New System.Drawing.Size(133, 16)
        Me.lbl_SurP_MultPCent.TabIndex = 8
        Me.lbl_SurP_MultPCent.Text = "(en pourcentage)"
        '
        'txt_SurpM_Exo_PC
        '
        Me.txt_SurpM_Exo_PC.AcceptsReturn = True
        Me.txt_SurpM_Exo_PC.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpM_Exo_PC.Location = New System.Drawing.Point(150, 128)
        Me.txt_SurpM_Exo_PC.Multiline = True
        Me.txt_SurpM_Exo_PC.Name = "txt_SurpM_Exo_PC"
        Me.txt_SurpM_Exo_PC.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurpM_Exo_PC.TabIndex = 4
        '
        'lbl_SurpM_Exo
        '
        Appearance65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurpM_Exo.Appearance = Appearance65
        Me.lbl_SurpM_Exo.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurpM_Exo.Location = New System.Drawing.Point(24, 128)
        Me.lbl_SurpM_Exo.Name = "lbl_SurpM_Exo"
        Me.lbl_SurpM_Exo.Size = New System.Drawing.Size(115, 18)
        Me.lbl_SurpM_Exo.TabIndex = 7
        Me.lbl_SurpM_Exo.Text = "Premium Waiver :"
        '
        'txt_SurpM_M_G_PC
        '
        Me.txt_SurpM_M_G_PC.AcceptsReturn = True
        Me.txt_SurpM_M_G_PC.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpM_M_G_PC.Location = New System.Drawing.Point(150, 103)
        Me.txt_SurpM_M_G_PC.Multiline = True
        Me.txt_SurpM_M_G_PC.Name = "txt_SurpM_M_G_PC"
        Me.txt_SurpM_M_G_PC.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurpM_M_G_PC.TabIndex = 3
        '
        'lbl_SurpM_M_G
        '
        Appearance66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurpM_M_G.Appearance = Appearance66
        Me.lbl_SurpM_M_G.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurpM_M_G.Location = New System.Drawing.Point(24, 103)
        Me.lbl_SurpM_M_G.Name = "lbl_SurpM_M_G"
        Me.lbl_SurpM_M_G.Size = New System.Drawing.Size(115, 16)
        Me.lbl_SurpM_M_G.TabIndex = 5
        Me.lbl_SurpM_M_G.Text = "Maladies graves  :"
        '
        'txt_SurpM_Vie_PC
        '
        Me.txt_SurpM_Vie_PC.AcceptsReturn = True
        Me.txt_SurpM_Vie_PC.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpM_Vie_PC.Location = New System.Drawing.Point(150, 82)
        Me.txt_SurpM_Vie_PC.Multiline = True
        Me.txt_SurpM_Vie_PC.Name = "txt_SurpM_Vie_PC"
        Me.txt_SurpM_Vie_PC.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurpM_Vie_PC.TabIndex = 2
        '
        'txt_SurpM_Inval_PC
        '
        Me.txt_SurpM_Inval_PC.AcceptsReturn = True
        Me.txt_SurpM_Inval_PC.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpM_Inval_PC.Location = New System.Drawing.Point(150, 38)
        Me.txt_SurpM_Inval_PC.Multiline = True
        Me.txt_SurpM_Inval_PC.Name = "txt_SurpM_Inval_PC"
        Me.txt_SurpM_Inval_PC.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurpM_Inval_PC.TabIndex = 0
        '
        'lbl_SurpM_Vie
        '
        Appearance67.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurpM_Vie.Appearance = Appearance67
        Me.lbl_SurpM_Vie.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurpM_Vie.Location = New System.Drawing.Point(24, 83)
        Me.lbl_SurpM_Vie.Name = "lbl_SurpM_Vie"
        Me.lbl_SurpM_Vie.Size = New System.Drawing.Size(106, 14)
        Me.lbl_SurpM_Vie.TabIndex = 3
        Me.lbl_SurpM_Vie.Text = "Vie  :"
        '
        'lbl_SurpM_Inval
        '
        Appearance68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurpM_Inval.Appearance = Appearance68
        Me.lbl_SurpM_Inval.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurpM_Inval.Location = New System.Drawing.Point(24, 38)
        Me.lbl_SurpM_Inval.Name = "lbl_SurpM_Inval"
        Me.lbl_SurpM_Inval.Size = New System.Drawing.Size(126, 16)
        Me.lbl_SurpM_Inval.TabIndex = 2
        Me.lbl_SurpM_Inval.Text = "Invalidité  accident:"
        '
        'lbl_SurP_Multiple
        '
        Appearance69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance69.TextHAlign = Infragistics.Win.HAlign.Center
        Me.lbl_SurP_Multiple.Appearance = Appearance69
        Me.lbl_SurP_Multiple.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_Multiple.Location = New System.Drawing.Point(116, 1)
        Me.lbl_SurP_Multiple.Name = "lbl_SurP_Multiple"
        Me.lbl_SurP_Multiple.Size = New System.Drawing.Size(133, 16)
        Me.lbl_SurP_Multiple.TabIndex = 1
        Me.lbl_SurP_Multiple.Text = "Surprime multiple "
        '
        'GBox_Titulaire_Panel
        '
        Me.GBox_Titulaire_Panel.Controls.Add(Me.txt_Titulaire_Nom)
        Me.GBox_Titulaire_Panel.Controls.Add(Me.lbl_Titulaire_Nom)
        Me.GBox_Titulaire_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBox_Titulaire_Panel.Location = New System.Drawing.Point(3, 19)
        Me.GBox_Titulaire_Panel.Name = "GBox_Titulaire_Panel"
        Me.GBox_Titulaire_Panel.Size = New System.Drawing.Size(404, 39)
        Me.GBox_Titulaire_Panel.TabIndex = 0
        '
        'txt_Titulaire_Nom
        '
        Me.txt_Titulaire_Nom.AcceptsReturn = True
        Me.txt_Titulaire_Nom.ForeColor = System.Drawing.Color.Blue
        Me.txt_Titulaire_Nom.Location = New System.Drawing.Point(75, 0)
        Me.txt_Titulaire_Nom.MaxLength = 100
        Me.txt_Titulaire_Nom.Multiline = True
        Me.txt_Titulaire_Nom.Name = "txt_Titulaire_Nom"
        Me.txt_Titulaire_Nom.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Titulaire_Nom.Size = New System.Drawing.Size(318, 38)
        Me.txt_Titulaire_Nom.TabIndex = 0
        '
        'lbl_Titulaire_Nom
        '
        Appearance70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Titulaire_Nom.Appearance = Appearance70
        Me.lbl_Titulaire_Nom.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Titulaire_Nom.Location = New System.Drawing.Point(24, 3)
        Me.lbl_Titulaire_Nom.Name = "lbl_Titulaire_Nom"
        Me.lbl_Titulaire_Nom.Size = New System.Drawing.Size(52, 16)
        Me.lbl_Titulaire_Nom.TabIndex = 2
        Me.lbl_Titulaire_Nom.Text = "Nom:"
        '
        'tbarLblPaire
        '
        Me.tbarLblPaire.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbarLblPaire.ForeColor = System.Drawing.Color.Navy
        Me.tbarLblPaire.Name = "tbarLblPaire"
        Me.tbarLblPaire.Size = New System.Drawing.Size(61, 22)
        Me.tbarLblPaire.Text = "PAIRE    "
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'tbarBtnModifer
        '
        Me.tbarBtnModifer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbarBtnModifer.Image = CType(resources.GetObject("tbarBtnModifer.Image"), System.Drawing.Image)
        Me.tbarBtnModifer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnModifer.Name = "tbarBtnModifer"
        Me.tbarBtnModifer.Size = New System.Drawing.Size(23, 22)
        Me.tbarBtnModifer.ToolTipText = "Modifier client "
        Me.tbarBtnModifer.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tbarBtnSave
        '
        Me.tbarBtnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbarBtnSave.Image = CType(resources.GetObject("tbarBtnSave.Image"), System.Drawing.Image)
        Me.tbarBtnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnSave.Name = "tbarBtnSave"
        Me.tbarBtnSave.Size = New System.Drawing.Size(23, 22)
        Me.tbarBtnSave.Text = "ToolStripButton1"
        Me.tbarBtnSave.ToolTipText = "Sauvegarder"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tbarBtnCancel
        '
        Me.tbarBtnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbarBtnCancel.Image = CType(resources.GetObject("tbarBtnCancel.Image"), System.Drawing.Image)
        Me.tbarBtnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnCancel.Name = "tbarBtnCancel"
        Me.tbarBtnCancel.Size = New System.Drawing.Size(23, 22)
        Me.tbarBtnCancel.Text = "ToolStripButton1"
        Me.tbarBtnCancel.ToolTipText = "Annuler modifications"
        Me.tbarBtnCancel.Visible = False
        '
        'tbarLbl_SpacerBlancs
        '
        Me.tbarLbl_SpacerBlancs.Name = "tbarLbl_SpacerBlancs"
        Me.tbarLbl_SpacerBlancs.Size = New System.Drawing.Size(31, 22)
        Me.tbarLbl_SpacerBlancs.Text = "        "
        '
        'tBar_Help
        '
        Me.tBar_Help.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tBar_Help.Image = CType(resources.GetObject("tBar_Help.Image"), System.Drawing.Image)
        Me.tBar_Help.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tBar_Help.Name = "tBar_Help"
        Me.tBar_Help.Size = New System.Drawing.Size(23, 22)
        Me.tBar_Help.Text = "ToolStripButton1"
        Me.tBar_Help.ToolTipText = " Aide "
        Me.tBar_Help.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'tbarBtnHideForm
        '
        Me.tbarBtnHideForm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbarBtnHideForm.Image = CType(resources.GetObject("tbarBtnHideForm.Image"), System.Drawing.Image)
        Me.tbarBtnHideForm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnHideForm.Name = "tbarBtnHideForm"
        Me.tbarBtnHideForm.Size = New System.Drawing.Size(23, 22)
        Me.tbarBtnHideForm.Text = "Fermer"
        Me.tbarBtnHideForm.ToolTipText = "Fermer la forme"
        '
        'tbarProgrBar
        '
        Me.tbarProgrBar.Name = "tbarProgrBar"
        Me.tbarProgrBar.Size = New System.Drawing.Size(225, 22)
        Me.tbarProgrBar.Value = 2
        Me.tbarProgrBar.Visible = False
        '
        'TStrip_T10T20
        '
        Me.TStrip_T10T20.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripSeparator8, Me.ToolStripButton1, Me.ToolStripSeparator9, Me.cmdSave, Me.ToolStripSeparator10, Me.ToolStripSeparator11, Me.ToolStripSeparator12, Me.ToolStripButton3, Me.cmdClose, Me.ToolStripLabel2, Me.ToolStripButton4, Me.ToolStripSeparator13, Me.ToolStripSeparator14, Me.ToolStripProgressBar1})
        Me.TStrip_T10T20.Location = New System.Drawing.Point(0, 0)
        Me.TStrip_T10T20.Name = "TStrip_T10T20"
        Me.TStrip_T10T20.Size = New System.Drawing.Size(1019, 25)
        Me.TStrip_T10T20.TabIndex = 10
        Me.TStrip_T10T20.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(58, 22)
        Me.ToolStripLabel1.Text = "T10-T20"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.ToolTipText = "Modifier client "
        Me.ToolStripButton1.Visible = False
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'cmdSave
        '
        Me.cmdSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(23, 22)
        Me.cmdSave.Text = "ToolStripButton1"
        Me.cmdSave.ToolTipText = "Sauvegarder"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton1"
        Me.ToolStripButton3.ToolTipText = "Annuler modifications"
        Me.ToolStripButton3.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(23, 22)
        Me.cmdClose.Text = "Fermer"
        Me.cmdClose.ToolTipText = "Fermer la forme"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(31, 22)
        Me.ToolStripLabel2.Text = "        "
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "ToolStripButton1"
        Me.ToolStripButton4.ToolTipText = " Aide "
        Me.ToolStripButton4.Visible = False
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(225, 22)
        Me.ToolStripProgressBar1.Value = 2
        Me.ToolStripProgressBar1.Visible = False
        '
        'C1R_T10T20
        '
        Me.C1R_T10T20.ReportDefinition = resources.GetString("C1R_T10T20.ReportDefinition")
        Me.C1R_T10T20.ReportName = ""
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "select * from t_Client_T10T20"
        Me.OleDbSelectCommand2.Connection = Me.OleDbCnn_CL_T10T20
        '
        'OleDbCnn_CL_T10T20
        '
        Me.OleDbCnn_CL_T10T20.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\Databases\LS_CLIENT_" & _
            "2_0.mdb;Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbCnn_CL_T10T20
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("T10T20_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "T10T20_NoClient"), New System.Data.OleDb.OleDbParameter("T10T20_TitulaireNom", System.Data.OleDb.OleDbType.VarWChar, 0, "T10T20_TitulaireNom"), New System.Data.OleDb.OleDbParameter("T10T20_Age", System.Data.OleDb.OleDbType.SmallInt, 0, "T10T20_Age"), New System.Data.OleDb.OleDbParameter("T10T20_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, "T10T20_Sexe"), New System.Data.OleDb.OleDbParameter("T10T20_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, "T10T20_Fumeur"), New System.Data.OleDb.OleDbParameter("T10T20_T10", System.Data.OleDb.OleDbType.[Boolean], 0, "T10T20_T10"), New System.Data.OleDb.OleDbParameter("T10T20_T10_CapAss", System.Data.OleDb.OleDbType.Currency, 0, "T10T20_T10_CapAss"), New System.Data.OleDb.OleDbParameter("T10T20_T20", System.Data.OleDb.OleDbType.[Boolean], 0, "T10T20_T20"), New System.Data.OleDb.OleDbParameter("T10T20_T20_CapAss", System.Data.OleDb.OleDbType.Currency, 0, "T10T20_T20_CapAss"), New System.Data.OleDb.OleDbParameter("T10T20_ExoPrimes", System.Data.OleDb.OleDbType.[Boolean], 0, "T10T20_ExoPrimes"), New System.Data.OleDb.OleDbParameter("T10T20_DMA", System.Data.OleDb.OleDbType.[Boolean], 0, "T10T20_DMA"), New System.Data.OleDb.OleDbParameter("T10T20_DMA_CapAss", System.Data.OleDb.OleDbType.Currency, 0, "T10T20_DMA_CapAss"), New System.Data.OleDb.OleDbParameter("T10T20_CapAss1", System.Data.OleDb.OleDbType.Currency, 0, "T10T20_CapAss1"), New System.Data.OleDb.OleDbParameter("T10T20_CapAss2", System.Data.OleDb.OleDbType.Currency, 0, "T10T20_CapAss2"), New System.Data.OleDb.OleDbParameter("T10T20_CapAss3", System.Data.OleDb.OleDbType.Currency, 0, "T10T20_CapAss3")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbCnn_CL_T10T20
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("T10T20_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "T10T20_NoClient"), New System.Data.OleDb.OleDbParameter("T10T20_TitulaireNom", System.Data.OleDb.OleDbType.VarWChar, 0, "T10T20_TitulaireNom"), New System.Data.OleDb.OleDbParameter("T10T20_Age", System.Data.OleDb.OleDbType.SmallInt, 0, "T10T20_Age"), New System.Data.OleDb.OleDbParameter("T10T20_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, "T10T20_Sexe"), New System.Data.OleDb.OleDbParameter("T10T20_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, "T10T20_Fumeur"), New System.Data.OleDb.OleDbParameter("T10T20_T10", System.Data.OleDb.OleDbType.[Boolean], 0, "T10T20_T10"), New System.Data.OleDb.OleDbParameter("T10T20_T10_CapAss", System.Data.OleDb.OleDbType.Currency, 0, "T10T20_T10_CapAss"), New System.Data.OleDb.OleDbParameter("T10T20_T20", System.Data.OleDb.OleDbType.[Boolean], 0, "T10T20_T20"), New System.Data.OleDb.OleDbParameter("T10T20_T20_CapAss", System.Data.OleDb.OleDbType.Currency, 0, "T10T20_T20_CapAss"), New System.Data.OleDb.OleDbParameter("T10T20_ExoPrimes", System.Data.OleDb.OleDbType.[Boolean], 0, "T10T20_ExoPrimes"), New System.Data.OleDb.OleDbParameter("T10T20_DMA", System.Data.OleDb.OleDbType.[Boolean], 0, "T10T20_DMA"), New System.Data.OleDb.OleDbParameter("T10T20_DMA_CapAss", System.Data.OleDb.OleDbType.Currency, 0, "T10T20_DMA_CapAss"), New System.Data.OleDb.OleDbParameter("T10T20_CapAss1", System.Data.OleDb.OleDbType.Currency, 0, "T10T20_CapAss1"), New System.Data.OleDb.OleDbParameter("T10T20_CapAss2", System.Data.OleDb.OleDbType.Currency, 0, "T10T20_CapAss2"), New System.Data.OleDb.OleDbParameter("T10T20_CapAss3", System.Data.OleDb.OleDbType.Currency, 0, "T10T20_CapAss3"), New System.Data.OleDb.OleDbParameter("Original_T10T20_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_NoClient", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_TitulaireNom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_TitulaireNom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_TitulaireNom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_TitulaireNom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_Age", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_Age", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_Age", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_Age", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_Sexe", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_Sexe", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_Sexe", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_Fumeur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_Fumeur", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_Fumeur", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_T10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_T10", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_T10", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_T10", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_T10_CapAss", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_T10_CapAss", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_T10_CapAss", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_T10_CapAss", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_T20", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_T20", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_T20", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_T20", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_T20_CapAss", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_T20_CapAss", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_T20_CapAss", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_T20_CapAss", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_ExoPrimes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_ExoPrimes", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_ExoPrimes", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_ExoPrimes", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_DMA", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_DMA", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_DMA", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_DMA", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_DMA_CapAss", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_DMA_CapAss", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_DMA_CapAss", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_DMA_CapAss", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_CapAss1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_CapAss1", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_CapAss1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_CapAss1", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_CapAss2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_CapAss2", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_CapAss2", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_CapAss2", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_CapAss3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_CapAss3", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_CapAss3", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_CapAss3", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbCnn_CL_T10T20
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_T10T20_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_NoClient", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_TitulaireNom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_TitulaireNom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_TitulaireNom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_TitulaireNom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_Age", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_Age", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_Age", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_Age", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_Sexe", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_Sexe", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_Sexe", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_Fumeur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_Fumeur", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_Fumeur", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_T10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_T10", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_T10", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_T10", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_T10_CapAss", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_T10_CapAss", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_T10_CapAss", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_T10_CapAss", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_T20", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_T20", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_T20", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_T20", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_T20_CapAss", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_T20_CapAss", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_T20_CapAss", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_T20_CapAss", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_ExoPrimes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_ExoPrimes", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_ExoPrimes", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_ExoPrimes", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_DMA", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_DMA", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_DMA", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_DMA", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_DMA_CapAss", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_DMA_CapAss", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_DMA_CapAss", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_DMA_CapAss", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_CapAss1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_CapAss1", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_CapAss1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_CapAss1", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_CapAss2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_CapAss2", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_CapAss2", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_CapAss2", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_T10T20_CapAss3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "T10T20_CapAss3", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_T10T20_CapAss3", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "T10T20_CapAss3", System.Data.DataRowVersion.Original, Nothing)})
        '
        'da_CL_t_Client_T10T20
        '
        Me.da_CL_t_Client_T10T20.DeleteCommand = Me.OleDbDeleteCommand1
        Me.da_CL_t_Client_T10T20.InsertCommand = Me.OleDbInsertCommand1
        Me.da_CL_t_Client_T10T20.SelectCommand = Me.OleDbSelectCommand2
        Me.da_CL_t_Client_T10T20.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "t_Client_T10T20", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("T10T20_NoClient", "T10T20_NoClient"), New System.Data.Common.DataColumnMapping("T10T20_TitulaireNom", "T10T20_TitulaireNom"), New System.Data.Common.DataColumnMapping("T10T20_Age", "T10T20_Age"), New System.Data.Common.DataColumnMapping("T10T20_Sexe", "T10T20_Sexe"), New System.Data.Common.DataColumnMapping("T10T20_Fumeur", "T10T20_Fumeur"), New System.Data.Common.DataColumnMapping("T10T20_T10", "T10T20_T10"), New System.Data.Common.DataColumnMapping("T10T20_T10_CapAss", "T10T20_T10_CapAss"), New System.Data.Common.DataColumnMapping("T10T20_T20", "T10T20_T20"), New System.Data.Common.DataColumnMapping("T10T20_T20_CapAss", "T10T20_T20_CapAss"), New System.Data.Common.DataColumnMapping("T10T20_ExoPrimes", "T10T20_ExoPrimes"), New System.Data.Common.DataColumnMapping("T10T20_DMA", "T10T20_DMA"), New System.Data.Common.DataColumnMapping("T10T20_DMA_CapAss", "T10T20_DMA_CapAss"), New System.Data.Common.DataColumnMapping("T10T20_CapAss1", "T10T20_CapAss1"), New System.Data.Common.DataColumnMapping("T10T20_CapAss2", "T10T20_CapAss2"), New System.Data.Common.DataColumnMapping("T10T20_CapAss3", "T10T20_CapAss3")})})
        Me.da_CL_t_Client_T10T20.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'DSet_Cl_t_Client_T10T20
        '
        Me.DSet_Cl_t_Client_T10T20.DataSetName = "DSet_Cl_t_Client_T10T20"
        Me.DSet_Cl_t_Client_T10T20.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'F_T10T20
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1019, 637)
        Me.Controls.Add(Me.TStrip_T10T20)
        Me.Controls.Add(Me.SplitCont_Page)
        Me.Controls.Add(Me.lbl_Client_InfoBase)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "F_T10T20"
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl11.PerformLayout()
        CType(Me.GBox_MAL_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_MAL_1.ResumeLayout(False)
        Me.GBox_MAL_1.PerformLayout()
        Me.UltraTabPageControl13.ResumeLayout(False)
        CType(Me.GBox_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_Print.ResumeLayout(False)
        Me.GBox_Print.PerformLayout()
        Me.SplitCont_Page.Panel1.ResumeLayout(False)
        Me.SplitCont_Page.Panel2.ResumeLayout(False)
        Me.SplitCont_Page.ResumeLayout(False)
        CType(Me.tab_T10T20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_T10T20.ResumeLayout(False)
        CType(Me.grd_Primes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err_Provider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_Surprime_Panel.ResumeLayout(False)
        Me.GBox_Surprime_Panel.PerformLayout()
        Me.GBox_Titulaire_Panel.ResumeLayout(False)
        Me.GBox_Titulaire_Panel.PerformLayout()
        Me.TStrip_T10T20.ResumeLayout(False)
        Me.TStrip_T10T20.PerformLayout()
        CType(Me.C1R_T10T20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSet_Cl_t_Client_T10T20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
