Partial Class F_MultiConfig
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_MultiConfig))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gbox_AssurDette = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmd_CategEmploi = New Infragistics.Win.Misc.UltraButton()
        Me.cmdHlp_Salaire = New Infragistics.Win.Misc.UltraButton()
        Me.txt_SalaireAnn = New LS_dotNetControls.MoneyTextBox()
        Me.cmdHlp_Surclasse = New Infragistics.Win.Misc.UltraButton()
        Me.cbo_Classe = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lbl_Classe = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_SalaireAnn = New Infragistics.Win.Misc.UltraLabel()
        Me.cmd_Avenants = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_Avenants_AD = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_L2_Inval = New LS_dotNetControls.MoneyTextBox()
        Me.txt_L1_Inval = New LS_dotNetControls.MoneyTextBox()
        Me.cbo_L2_Periode = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cbo_L2_Carence = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cbo_L1_Periode = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cbo_L1_Carence = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lbl_Periode_65 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_Carence_65 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_IndemInval_65 = New Infragistics.Win.Misc.UltraLabel()
        Me.chk_AssurDette = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.gbox_MaladieGrave = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdHlp_MgExo = New Infragistics.Win.Misc.UltraButton()
        Me.chk_DMA_Mg = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_ExoPrimes_Mg = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmdHlp_MG = New Infragistics.Win.Misc.UltraButton()
        Me.cboRdpMg = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lbl_Rdp_Mg = New Infragistics.Win.Misc.UltraLabel()
        Me.cbo_CoverageType = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lbl_TypeCouvertures = New Infragistics.Win.Misc.UltraLabel()
        Me.opt_Conditions = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.lbl_Conditions = New Infragistics.Win.Misc.UltraLabel()
        Me.chk_MaladieGrave = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txt_MgCapAss2 = New LS_dotNetControls.MoneyTextBox()
        Me.txt_MgCapAss1 = New LS_dotNetControls.MoneyTextBox()
        Me.lbl_MgCapAss = New Infragistics.Win.Misc.UltraLabel()
        Me.gbox_Vie = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cboRdpVie = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lbl_Rdp_Vie = New Infragistics.Win.Misc.UltraLabel()
        Me.chk_DMA_Vie = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_ExoPrimes_Vie = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmdHlp_Vie = New Infragistics.Win.Misc.UltraButton()
        Me.chk_Vie = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txt_VieCapAss2 = New LS_dotNetControls.MoneyTextBox()
        Me.txt_VieCapAss1 = New LS_dotNetControls.MoneyTextBox()
        Me.lbl_VieCapAss = New Infragistics.Win.Misc.UltraLabel()
        Me.btnAddress = New System.Windows.Forms.Button()
        Me.btnClearClient = New System.Windows.Forms.Button()
        Me.tlpClient = New System.Windows.Forms.TableLayoutPanel()
        Me.cbo_U_Fumeur = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lblNom = New System.Windows.Forms.Label()
        Me.lblPrenom = New System.Windows.Forms.Label()
        Me.txtPrenomClient = New System.Windows.Forms.TextBox()
        Me.lblDdN = New System.Windows.Forms.Label()
        Me.txtDateNais = New System.Windows.Forms.MaskedTextBox()
        Me.lblAge = New System.Windows.Forms.Label()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.lblSexe = New System.Windows.Forms.Label()
        Me.lblFumeur = New System.Windows.Forms.Label()
        Me.lblFormatDate = New System.Windows.Forms.Label()
        Me.txtNoClient = New System.Windows.Forms.TextBox()
        Me.txtPos = New System.Windows.Forms.TextBox()
        Me.cbo_U_Sexe = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txtNomClient = New System.Windows.Forms.TextBox()
        Me.lblClient = New System.Windows.Forms.Label()
        Me.cbo_Client = New System.Windows.Forms.ComboBox()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DsClient1 = New dsClient()
        Me.OleDbDAClient = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCntClient = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ttClearClient = New System.Windows.Forms.ToolTip(Me.components)
        Me.DSet_Cl_t_Multi_MG1 = New DSet_Cl_t_Multi_MG()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.da_CL_t_Multi_MG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.da_CL_t_Multi_Vie = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCntClientDev = New System.Data.OleDb.OleDbConnection()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.da_CL_t_Multi_AssDet = New System.Data.OleDb.OleDbDataAdapter()
        Me.UltraToolTipManager_AD = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.DSet_Cl_t_Multi_AssDet1 = New DSet_Cl_t_Multi_AssDet()
        Me.DSet_Cl_t_Multi_Vie1 = New DSet_Cl_t_Multi_Vie()
        CType(Me.gbox_AssurDette, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_AssurDette.SuspendLayout()
        CType(Me.cbo_Classe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_L2_Periode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_L2_Carence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_L1_Periode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_L1_Carence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbox_MaladieGrave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_MaladieGrave.SuspendLayout()
        CType(Me.cboRdpMg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CoverageType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opt_Conditions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbox_Vie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_Vie.SuspendLayout()
        CType(Me.cboRdpVie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpClient.SuspendLayout()
        CType(Me.cbo_U_Fumeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_U_Sexe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsClient1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSet_Cl_t_Multi_MG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSet_Cl_t_Multi_AssDet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSet_Cl_t_Multi_Vie1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbox_AssurDette
        '
        Appearance1.BorderColor3DBase = System.Drawing.Color.Black
        Me.gbox_AssurDette.Appearance = Appearance1
        Me.gbox_AssurDette.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ApplicationControlRaisedAlt
        Appearance2.BorderColor = System.Drawing.Color.Black
        Me.gbox_AssurDette.ContentAreaAppearance = Appearance2
        Me.gbox_AssurDette.Controls.Add(Me.cmd_CategEmploi)
        Me.gbox_AssurDette.Controls.Add(Me.cmdHlp_Salaire)
        Me.gbox_AssurDette.Controls.Add(Me.txt_SalaireAnn)
        Me.gbox_AssurDette.Controls.Add(Me.cmdHlp_Surclasse)
        Me.gbox_AssurDette.Controls.Add(Me.cbo_Classe)
        Me.gbox_AssurDette.Controls.Add(Me.lbl_Classe)
        Me.gbox_AssurDette.Controls.Add(Me.lbl_SalaireAnn)
        Me.gbox_AssurDette.Controls.Add(Me.cmd_Avenants)
        Me.gbox_AssurDette.Controls.Add(Me.lbl_Avenants_AD)
        Me.gbox_AssurDette.Controls.Add(Me.txt_L2_Inval)
        Me.gbox_AssurDette.Controls.Add(Me.txt_L1_Inval)
        Me.gbox_AssurDette.Controls.Add(Me.cbo_L2_Periode)
        Me.gbox_AssurDette.Controls.Add(Me.cbo_L2_Carence)
        Me.gbox_AssurDette.Controls.Add(Me.cbo_L1_Periode)
        Me.gbox_AssurDette.Controls.Add(Me.cbo_L1_Carence)
        Me.gbox_AssurDette.Controls.Add(Me.lbl_Periode_65)
        Me.gbox_AssurDette.Controls.Add(Me.lbl_Carence_65)
        Me.gbox_AssurDette.Controls.Add(Me.lbl_IndemInval_65)
        Me.gbox_AssurDette.Controls.Add(Me.chk_AssurDette)
        Me.gbox_AssurDette.Location = New System.Drawing.Point(12, 444)
        Me.gbox_AssurDette.Name = "gbox_AssurDette"
        Me.gbox_AssurDette.Size = New System.Drawing.Size(444, 207)
        Me.gbox_AssurDette.SupportThemes = False
        Me.gbox_AssurDette.TabIndex = 4
        '
        'cmd_CategEmploi
        '
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmd_CategEmploi.Appearance = Appearance3
        Me.cmd_CategEmploi.Location = New System.Drawing.Point(257, 44)
        Me.cmd_CategEmploi.Name = "cmd_CategEmploi"
        Me.cmd_CategEmploi.Size = New System.Drawing.Size(180, 22)
        Me.cmd_CategEmploi.TabIndex = 11
        Me.cmd_CategEmploi.Text = "Rechercher la catégorie d'emploi"
        '
        'cmdHlp_Salaire
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.cmdHlp_Salaire.Appearance = Appearance4
        Me.cmdHlp_Salaire.HotTracking = True
        Me.cmdHlp_Salaire.Location = New System.Drawing.Point(3, 73)
        Me.cmdHlp_Salaire.Name = "cmdHlp_Salaire"
        Me.cmdHlp_Salaire.Size = New System.Drawing.Size(25, 25)
        Me.cmdHlp_Salaire.TabIndex = 10
        '
        'txt_SalaireAnn
        '
        Me.txt_SalaireAnn.AllowLeavingOfBlankControl = True
        Me.txt_SalaireAnn.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_SalaireAnn.Location = New System.Drawing.Point(116, 75)
        Me.txt_SalaireAnn.MaxRange = 999999999
        Me.txt_SalaireAnn.MinRange = 12000
        Me.txt_SalaireAnn.Name = "txt_SalaireAnn"
        Me.txt_SalaireAnn.OnGroupError = False
        Me.txt_SalaireAnn.Precision = CType(1000, Long)
        Me.txt_SalaireAnn.Size = New System.Drawing.Size(137, 20)
        Me.txt_SalaireAnn.TabIndex = 2
        Me.txt_SalaireAnn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_SalaireAnn.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmdHlp_Surclasse
        '
        Appearance5.ForeColor = System.Drawing.Color.Blue
        Me.cmdHlp_Surclasse.Appearance = Appearance5
        Me.cmdHlp_Surclasse.HotTracking = True
        Me.cmdHlp_Surclasse.ImageSize = New System.Drawing.Size(0, 0)
        Me.cmdHlp_Surclasse.Location = New System.Drawing.Point(257, 75)
        Me.cmdHlp_Surclasse.Name = "cmdHlp_Surclasse"
        Me.cmdHlp_Surclasse.Size = New System.Drawing.Size(180, 22)
        Me.cmdHlp_Surclasse.TabIndex = 12
        Me.cmdHlp_Surclasse.Text = "Reclassification"
        '
        'cbo_Classe
        '
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbo_Classe.Appearance = Appearance6
        Me.cbo_Classe.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_Classe.DisplayLayout.Appearance = Appearance7
        Me.cbo_Classe.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Classe.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_Classe.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_Classe.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.cbo_Classe.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BackColor2 = System.Drawing.SystemColors.Control
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_Classe.DisplayLayout.GroupByBox.PromptAppearance = Appearance10
        Me.cbo_Classe.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_Classe.DisplayLayout.MaxRowScrollRegions = 1
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_Classe.DisplayLayout.Override.ActiveCellAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_Classe.DisplayLayout.Override.ActiveRowAppearance = Appearance12
        Me.cbo_Classe.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_Classe.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Classe.DisplayLayout.Override.CardAreaAppearance = Appearance13
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_Classe.DisplayLayout.Override.CellAppearance = Appearance14
        Me.cbo_Classe.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_Classe.DisplayLayout.Override.CellPadding = 0
        Appearance15.BackColor = System.Drawing.SystemColors.Control
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_Classe.DisplayLayout.Override.GroupByRowAppearance = Appearance15
        Appearance16.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_Classe.DisplayLayout.Override.HeaderAppearance = Appearance16
        Me.cbo_Classe.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_Classe.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.cbo_Classe.DisplayLayout.Override.RowAppearance = Appearance17
        Me.cbo_Classe.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_Classe.DisplayLayout.Override.TemplateAddRowAppearance = Appearance18
        Me.cbo_Classe.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_Classe.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_Classe.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_Classe.DisplayMember = ""
        Me.cbo_Classe.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_Classe.Location = New System.Drawing.Point(116, 44)
        Me.cbo_Classe.Name = "cbo_Classe"
        Me.cbo_Classe.Size = New System.Drawing.Size(138, 22)
        Me.cbo_Classe.TabIndex = 1
        Me.cbo_Classe.ValueMember = ""
        '
        'lbl_Classe
        '
        Appearance19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance19.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Classe.Appearance = Appearance19
        Me.lbl_Classe.Location = New System.Drawing.Point(10, 42)
        Me.lbl_Classe.Name = "lbl_Classe"
        Me.lbl_Classe.Size = New System.Drawing.Size(110, 20)
        Me.lbl_Classe.TabIndex = 33
        Me.lbl_Classe.Text = "Catégorie d'emploi :"
        '
        'lbl_SalaireAnn
        '
        Appearance20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance20.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_SalaireAnn.Appearance = Appearance20
        Me.lbl_SalaireAnn.Location = New System.Drawing.Point(30, 76)
        Me.lbl_SalaireAnn.Name = "lbl_SalaireAnn"
        Me.lbl_SalaireAnn.Size = New System.Drawing.Size(90, 20)
        Me.lbl_SalaireAnn.TabIndex = 34
        Me.lbl_SalaireAnn.Text = "Salaire annuel :"
        '
        'cmd_Avenants
        '
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Me.cmd_Avenants.Appearance = Appearance21
        Me.cmd_Avenants.HotTracking = True
        Me.cmd_Avenants.Location = New System.Drawing.Point(197, 7)
        Me.cmd_Avenants.Name = "cmd_Avenants"
        Me.cmd_Avenants.Size = New System.Drawing.Size(25, 25)
        Me.cmd_Avenants.TabIndex = 9
        '
        'lbl_Avenants_AD
        '
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Avenants_AD.Appearance = Appearance22
        Me.lbl_Avenants_AD.Location = New System.Drawing.Point(128, 12)
        Me.lbl_Avenants_AD.Name = "lbl_Avenants_AD"
        Me.lbl_Avenants_AD.Size = New System.Drawing.Size(65, 18)
        Me.lbl_Avenants_AD.TabIndex = 1
        Me.lbl_Avenants_AD.Text = "Avenants :"
        '
        'txt_L2_Inval
        '
        Me.txt_L2_Inval.AllowLeavingOfBlankControl = True
        Me.txt_L2_Inval.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_L2_Inval.Location = New System.Drawing.Point(10, 177)
        Me.txt_L2_Inval.MaxRange = 2500
        Me.txt_L2_Inval.MinRange = 400
        Me.txt_L2_Inval.Name = "txt_L2_Inval"
        Me.txt_L2_Inval.OnGroupError = False
        Me.txt_L2_Inval.Precision = CType(100, Long)
        Me.txt_L2_Inval.Size = New System.Drawing.Size(100, 20)
        Me.txt_L2_Inval.TabIndex = 6
        Me.txt_L2_Inval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_L2_Inval.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txt_L1_Inval
        '
        Me.txt_L1_Inval.AllowLeavingOfBlankControl = True
        Me.txt_L1_Inval.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_L1_Inval.Location = New System.Drawing.Point(10, 150)
        Me.txt_L1_Inval.MaxRange = 2500
        Me.txt_L1_Inval.MinRange = 400
        Me.txt_L1_Inval.Name = "txt_L1_Inval"
        Me.txt_L1_Inval.OnGroupError = False
        Me.txt_L1_Inval.Precision = CType(100, Long)
        Me.txt_L1_Inval.Size = New System.Drawing.Size(100, 20)
        Me.txt_L1_Inval.TabIndex = 3
        Me.txt_L1_Inval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_L1_Inval.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cbo_L2_Periode
        '
        Appearance23.ForeColor = System.Drawing.Color.Blue
        Me.cbo_L2_Periode.Appearance = Appearance23
        Me.cbo_L2_Periode.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_L2_Periode.DisplayLayout.Appearance = Appearance24
        Me.cbo_L2_Periode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_L2_Periode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_Periode.DisplayLayout.GroupByBox.Appearance = Appearance25
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L2_Periode.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance26
        Me.cbo_L2_Periode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L2_Periode.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.cbo_L2_Periode.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_L2_Periode.DisplayLayout.MaxRowScrollRegions = 1
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_L2_Periode.DisplayLayout.Override.ActiveCellAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.Highlight
        Appearance29.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_L2_Periode.DisplayLayout.Override.ActiveRowAppearance = Appearance29
        Me.cbo_L2_Periode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_L2_Periode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_Periode.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_L2_Periode.DisplayLayout.Override.CellAppearance = Appearance31
        Me.cbo_L2_Periode.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_L2_Periode.DisplayLayout.Override.CellPadding = 0
        Appearance32.BackColor = System.Drawing.SystemColors.Control
        Appearance32.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance32.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_Periode.DisplayLayout.Override.GroupByRowAppearance = Appearance32
        Appearance33.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_L2_Periode.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.cbo_L2_Periode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_L2_Periode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.cbo_L2_Periode.DisplayLayout.Override.RowAppearance = Appearance34
        Me.cbo_L2_Periode.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_L2_Periode.DisplayLayout.Override.TemplateAddRowAppearance = Appearance35
        Me.cbo_L2_Periode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_L2_Periode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_L2_Periode.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_L2_Periode.DisplayMember = ""
        Me.cbo_L2_Periode.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_L2_Periode.Location = New System.Drawing.Point(260, 177)
        Me.cbo_L2_Periode.Name = "cbo_L2_Periode"
        Me.cbo_L2_Periode.Size = New System.Drawing.Size(100, 22)
        Me.cbo_L2_Periode.TabIndex = 8
        Me.cbo_L2_Periode.ValueMember = ""
        '
        'cbo_L2_Carence
        '
        Appearance36.ForeColor = System.Drawing.Color.Blue
        Me.cbo_L2_Carence.Appearance = Appearance36
        Me.cbo_L2_Carence.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_L2_Carence.DisplayLayout.Appearance = Appearance37
        Me.cbo_L2_Carence.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_L2_Carence.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_Carence.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L2_Carence.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.cbo_L2_Carence.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L2_Carence.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.cbo_L2_Carence.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_L2_Carence.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_L2_Carence.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_L2_Carence.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.cbo_L2_Carence.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_L2_Carence.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_Carence.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_L2_Carence.DisplayLayout.Override.CellAppearance = Appearance44
        Me.cbo_L2_Carence.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_L2_Carence.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_Carence.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_L2_Carence.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.cbo_L2_Carence.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_L2_Carence.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.cbo_L2_Carence.DisplayLayout.Override.RowAppearance = Appearance47
        Me.cbo_L2_Carence.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_L2_Carence.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.cbo_L2_Carence.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_L2_Carence.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_L2_Carence.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_L2_Carence.DisplayMember = ""
        Me.cbo_L2_Carence.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_L2_Carence.Location = New System.Drawing.Point(139, 177)
        Me.cbo_L2_Carence.Name = "cbo_L2_Carence"
        Me.cbo_L2_Carence.Size = New System.Drawing.Size(100, 22)
        Me.cbo_L2_Carence.TabIndex = 7
        Me.cbo_L2_Carence.ValueMember = ""
        '
        'cbo_L1_Periode
        '
        Appearance49.ForeColor = System.Drawing.Color.Blue
        Me.cbo_L1_Periode.Appearance = Appearance49
        Me.cbo_L1_Periode.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_L1_Periode.DisplayLayout.Appearance = Appearance50
        Me.cbo_L1_Periode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_L1_Periode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_Periode.DisplayLayout.GroupByBox.Appearance = Appearance51
        Appearance52.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L1_Periode.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance52
        Me.cbo_L1_Periode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance53.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance53.BackColor2 = System.Drawing.SystemColors.Control
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance53.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L1_Periode.DisplayLayout.GroupByBox.PromptAppearance = Appearance53
        Me.cbo_L1_Periode.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_L1_Periode.DisplayLayout.MaxRowScrollRegions = 1
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_L1_Periode.DisplayLayout.Override.ActiveCellAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.SystemColors.Highlight
        Appearance55.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_L1_Periode.DisplayLayout.Override.ActiveRowAppearance = Appearance55
        Me.cbo_L1_Periode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_L1_Periode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_Periode.DisplayLayout.Override.CardAreaAppearance = Appearance56
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Appearance57.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_L1_Periode.DisplayLayout.Override.CellAppearance = Appearance57
        Me.cbo_L1_Periode.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_L1_Periode.DisplayLayout.Override.CellPadding = 0
        Appearance58.BackColor = System.Drawing.SystemColors.Control
        Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance58.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance58.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_Periode.DisplayLayout.Override.GroupByRowAppearance = Appearance58
        Appearance59.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_L1_Periode.DisplayLayout.Override.HeaderAppearance = Appearance59
        Me.cbo_L1_Periode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_L1_Periode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.cbo_L1_Periode.DisplayLayout.Override.RowAppearance = Appearance60
        Me.cbo_L1_Periode.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance61.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_L1_Periode.DisplayLayout.Override.TemplateAddRowAppearance = Appearance61
        Me.cbo_L1_Periode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_L1_Periode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_L1_Periode.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_L1_Periode.DisplayMember = ""
        Me.cbo_L1_Periode.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_L1_Periode.Location = New System.Drawing.Point(260, 150)
        Me.cbo_L1_Periode.Name = "cbo_L1_Periode"
        Me.cbo_L1_Periode.Size = New System.Drawing.Size(100, 22)
        Me.cbo_L1_Periode.TabIndex = 5
        Me.cbo_L1_Periode.ValueMember = ""
        '
        'cbo_L1_Carence
        '
        Appearance62.ForeColor = System.Drawing.Color.Blue
        Me.cbo_L1_Carence.Appearance = Appearance62
        Me.cbo_L1_Carence.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_L1_Carence.DisplayLayout.Appearance = Appearance63
        Me.cbo_L1_Carence.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_L1_Carence.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance64.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance64.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance64.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_Carence.DisplayLayout.GroupByBox.Appearance = Appearance64
        Appearance65.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L1_Carence.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance65
        Me.cbo_L1_Carence.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance66.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance66.BackColor2 = System.Drawing.SystemColors.Control
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance66.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L1_Carence.DisplayLayout.GroupByBox.PromptAppearance = Appearance66
        Me.cbo_L1_Carence.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_L1_Carence.DisplayLayout.MaxRowScrollRegions = 1
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

#End Region

End Class
