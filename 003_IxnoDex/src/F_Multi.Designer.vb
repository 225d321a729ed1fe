Partial Class F_Multi
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Multi))
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.SplitCont_Config = New System.Windows.Forms.SplitContainer()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.SplitCont_Summary = New System.Windows.Forms.SplitContainer()
        Me.TStrip_Summary = New System.Windows.Forms.ToolStrip()
        Me.TStrip_ImpAll = New System.Windows.Forms.ToolStripButton()
        Me.TStrip_ImpSummary = New System.Windows.Forms.ToolStripButton()
        Me.TStrip_Multi = New System.Windows.Forms.ToolStrip()
        Me.tbarLblMulti = New System.Windows.Forms.ToolStripLabel()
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
        Me.tab_Multi = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.DsClient1 = New IxnoDex.dsClient()
        Me.OleDbDAClient = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCntClient = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.C1R_Multi = New C1.C1Report.C1Report()
        Me.C1R_Temporary = New C1.C1Report.C1Report()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.SplitCont_Config.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.SplitCont_Summary.SuspendLayout()
        Me.TStrip_Summary.SuspendLayout()
        Me.TStrip_Multi.SuspendLayout()
        CType(Me.tab_Multi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_Multi.SuspendLayout()
        CType(Me.DsClient1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1R_Multi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1R_Temporary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.SplitCont_Config)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(989, 612)
        '
        'SplitCont_Config
        '
        Me.SplitCont_Config.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitCont_Config.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitCont_Config.IsSplitterFixed = True
        Me.SplitCont_Config.Location = New System.Drawing.Point(0, 0)
        Me.SplitCont_Config.Name = "SplitCont_Config"
        '
        'SplitCont_Config.Panel1
        '
        Me.SplitCont_Config.Panel1.AutoScroll = True
        '
        'SplitCont_Config.Panel2
        '
        Me.SplitCont_Config.Panel2.AutoScroll = True
        Me.SplitCont_Config.Size = New System.Drawing.Size(989, 612)
        Me.SplitCont_Config.SplitterDistance = 490
        Me.SplitCont_Config.TabIndex = 0
        Me.SplitCont_Config.TabStop = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.AutoScroll = True
        Me.UltraTabPageControl2.Controls.Add(Me.SplitCont_Summary)
        Me.UltraTabPageControl2.Controls.Add(Me.TStrip_Summary)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(989, 612)
        '
        'SplitCont_Summary
        '
        Me.SplitCont_Summary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitCont_Summary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitCont_Summary.IsSplitterFixed = True
        Me.SplitCont_Summary.Location = New System.Drawing.Point(0, 25)
        Me.SplitCont_Summary.Name = "SplitCont_Summary"
        '
        'SplitCont_Summary.Panel1
        '
        Me.SplitCont_Summary.Panel1.AutoScroll = True
        '
        'SplitCont_Summary.Panel2
        '
        Me.SplitCont_Summary.Panel2.AutoScroll = True
        Me.SplitCont_Summary.Size = New System.Drawing.Size(989, 587)
        Me.SplitCont_Summary.SplitterDistance = 490
        Me.SplitCont_Summary.TabIndex = 2
        Me.SplitCont_Summary.TabStop = False
        '
        'TStrip_Summary
        '
        Me.TStrip_Summary.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TStrip_Summary.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TStrip_ImpAll, Me.TStrip_ImpSummary})
        Me.TStrip_Summary.Location = New System.Drawing.Point(0, 0)
        Me.TStrip_Summary.Name = "TStrip_Summary"
        Me.TStrip_Summary.Size = New System.Drawing.Size(989, 25)
        Me.TStrip_Summary.TabIndex = 0
        '
        'TStrip_ImpAll
        '
        Me.TStrip_ImpAll.AccessibleName = ""
        Me.TStrip_ImpAll.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TStrip_ImpAll.Image = CType(resources.GetObject("TStrip_ImpAll.Image"), System.Drawing.Image)
        Me.TStrip_ImpAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStrip_ImpAll.Name = "TStrip_ImpAll"
        Me.TStrip_ImpAll.Size = New System.Drawing.Size(132, 22)
        Me.TStrip_ImpAll.Text = "Soumissions détaillées"
        '
        'TStrip_ImpSummary
        '
        Me.TStrip_ImpSummary.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TStrip_ImpSummary.Image = CType(resources.GetObject("TStrip_ImpSummary.Image"), System.Drawing.Image)
        Me.TStrip_ImpSummary.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStrip_ImpSummary.Name = "TStrip_ImpSummary"
        Me.TStrip_ImpSummary.Size = New System.Drawing.Size(73, 22)
        Me.TStrip_ImpSummary.Text = "Sommaire"
        '
        'TStrip_Multi
        '
        Me.TStrip_Multi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbarLblMulti, Me.ToolStripSeparator5, Me.tbarBtnModifer, Me.ToolStripSeparator3, Me.tbarBtnSave, Me.ToolStripSeparator1, Me.ToolStripSeparator4, Me.ToolStripSeparator2, Me.tbarBtnCancel, Me.tbarLbl_SpacerBlancs, Me.tBar_Help, Me.ToolStripSeparator6, Me.ToolStripSeparator7, Me.tbarBtnHideForm, Me.tbarProgrBar})
        Me.TStrip_Multi.Location = New System.Drawing.Point(0, 0)
        Me.TStrip_Multi.Name = "TStrip_Multi"
        Me.TStrip_Multi.Size = New System.Drawing.Size(993, 25)
        Me.TStrip_Multi.TabIndex = 0
        Me.TStrip_Multi.Text = "ToolStrip1"
        '
        'tbarLblMulti
        '
        Me.tbarLblMulti.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbarLblMulti.ForeColor = System.Drawing.Color.Navy
        Me.tbarLblMulti.Name = "tbarLblMulti"
        Me.tbarLblMulti.Size = New System.Drawing.Size(129, 22)
        Me.tbarLblMulti.Text = "Soumission multiple"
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
        Me.tbarBtnHideForm.ToolTipText = "Fermer la forme"
        '
        'tbarProgrBar
        '
        Me.tbarProgrBar.Name = "tbarProgrBar"
        Me.tbarProgrBar.Size = New System.Drawing.Size(225, 22)
        Me.tbarProgrBar.Step = 1
        Me.tbarProgrBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tbarProgrBar.Value = 2
        Me.tbarProgrBar.Visible = False
        '
        'tab_Multi
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tab_Multi.Appearance = Appearance15
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tab_Multi.ClientAreaAppearance = Appearance16
        Me.tab_Multi.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tab_Multi.Controls.Add(Me.UltraTabPageControl1)
        Me.tab_Multi.Controls.Add(Me.UltraTabPageControl2)
        Me.tab_Multi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_Multi.HotTrack = True
        Me.tab_Multi.Location = New System.Drawing.Point(0, 25)
        Me.tab_Multi.Name = "tab_Multi"
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.Red
        Me.tab_Multi.SelectedTabAppearance = Appearance9
        Me.tab_Multi.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tab_Multi.Size = New System.Drawing.Size(993, 638)
        Me.tab_Multi.TabIndex = 0
        UltraTab7.Key = "K_Client"
        UltraTab7.TabPage = Me.UltraTabPageControl1
        UltraTab7.Text = "Configuration"
        UltraTab8.Key = "K_sommaire"
        UltraTab8.TabPage = Me.UltraTabPageControl2
        UltraTab8.Text = "Sommaire"
        Me.tab_Multi.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab8})
        Me.tab_Multi.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(989, 612)
        '
        'DsClient1
        '
        Me.DsClient1.DataSetName = "dsClient"
        Me.DsClient1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbDAClient
        '
        Me.OleDbDAClient.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDAClient.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDAClient.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDAClient.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "t_Client", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Cl_NoClient", "Cl_NoClient"), New System.Data.Common.DataColumnMapping("Cl_Nom", "Cl_Nom"), New System.Data.Common.DataColumnMapping("Cl_Prenom", "Cl_Prenom"), New System.Data.Common.DataColumnMapping("Cl_Adresse", "Cl_Adresse"), New System.Data.Common.DataColumnMapping("Cl_Ville", "Cl_Ville"), New System.Data.Common.DataColumnMapping("Cl_Province", "Cl_Province"), New System.Data.Common.DataColumnMapping("Cl_CdPostal", "Cl_CdPostal"), New System.Data.Common.DataColumnMapping("Cl_Notel", "Cl_Notel"), New System.Data.Common.DataColumnMapping("Cl_NoRep", "Cl_NoRep"), New System.Data.Common.DataColumnMapping("Cl_DtNais", "Cl_DtNais"), New System.Data.Common.DataColumnMapping("Cl_Sexe", "Cl_Sexe"), New System.Data.Common.DataColumnMapping("Cl_Fumeur", "Cl_Fumeur"), New System.Data.Common.DataColumnMapping("Cl_NbProduits", "Cl_NbProduits"), New System.Data.Common.DataColumnMapping("Cl_DtCree", "Cl_DtCree"), New System.Data.Common.DataColumnMapping("Cl_DtDerniereMaj", "Cl_DtDerniereMaj"), New System.Data.Common.DataColumnMapping("Cl_Notes", "Cl_Notes")})})
        Me.OleDbDAClient.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbCntClient
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Cl_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NoClient", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Nom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Nom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Nom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Nom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Prenom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Prenom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Prenom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Prenom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Adresse", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Adresse", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Adresse", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Adresse", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Ville", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Ville", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Ville", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Ville", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Province", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Province", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Province", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Province", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_CdPostal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_CdPostal", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_CdPostal", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_CdPostal", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Notel", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Notel", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Notel", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Notel", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_NoRep", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NoRep", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtNais", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtNais", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtNais", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtNais", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Sexe", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Sexe", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Sexe", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Fumeur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Fumeur", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Fumeur", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_NbProduits", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_NbProduits", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_NbProduits", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NbProduits", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtCree", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtCree", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtCree", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtCree", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtDerniereMaj", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtDerniereMaj", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Notes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Notes", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Notes", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Notes", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCntClient
        '
        Me.OleDbCntClient.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=""LS_CLIENT_2_0.mdb"";Persist Securit" & _
            "y Info=True"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbCntClient
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Cl_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "Cl_NoClient"), New System.Data.OleDb.OleDbParameter("Cl_Nom", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Nom"), New System.Data.OleDb.OleDbParameter("Cl_Prenom", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Prenom"), New System.Data.OleDb.OleDbParameter("Cl_Adresse", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Adresse"), New System.Data.OleDb.OleDbParameter("Cl_Ville", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Ville"), New System.Data.OleDb.OleDbParameter("Cl_Province", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Province"), New System.Data.OleDb.OleDbParameter("Cl_CdPostal", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_CdPostal"), New System.Data.OleDb.OleDbParameter("Cl_Notel", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Notel"), New System.Data.OleDb.OleDbParameter("Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, "Cl_NoRep"), New System.Data.OleDb.OleDbParameter("Cl_DtNais", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtNais"), New System.Data.OleDb.OleDbParameter("Cl_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Sexe"), New System.Data.OleDb.OleDbParameter("Cl_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Fumeur"), New System.Data.OleDb.OleDbParameter("Cl_NbProduits", System.Data.OleDb.OleDbType.SmallInt, 0, "Cl_NbProduits"), New System.Data.OleDb.OleDbParameter("Cl_DtCree", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtCree"), New System.Data.OleDb.OleDbParameter("Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtDerniereMaj"), New System.Data.OleDb.OleDbParameter("Cl_Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Notes")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbCntClient
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbCntClient
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Cl_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "Cl_NoClient"), New System.Data.OleDb.OleDbParameter("Cl_Nom", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Nom"), New System.Data.OleDb.OleDbParameter("Cl_Prenom", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Prenom"), New System.Data.OleDb.OleDbParameter("Cl_Adresse", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Adresse"), New System.Data.OleDb.OleDbParameter("Cl_Ville", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Ville"), New System.Data.OleDb.OleDbParameter("Cl_Province", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Province"), New System.Data.OleDb.OleDbParameter("Cl_CdPostal", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_CdPostal"), New System.Data.OleDb.OleDbParameter("Cl_Notel", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Notel"), New System.Data.OleDb.OleDbParameter("Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, "Cl_NoRep"), New System.Data.OleDb.OleDbParameter("Cl_DtNais", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtNais"), New System.Data.OleDb.OleDbParameter("Cl_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Sexe"), New System.Data.OleDb.OleDbParameter("Cl_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Fumeur"), New System.Data.OleDb.OleDbParameter("Cl_NbProduits", System.Data.OleDb.OleDbType.SmallInt, 0, "Cl_NbProduits"), New System.Data.OleDb.OleDbParameter("Cl_DtCree", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtCree"), New System.Data.OleDb.OleDbParameter("Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtDerniereMaj"), New System.Data.OleDb.OleDbParameter("Cl_Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Notes"), New System.Data.OleDb.OleDbParameter("Original_Cl_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NoClient", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Nom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Nom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Nom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Nom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Prenom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Prenom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Prenom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Prenom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Adresse", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Adresse", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Adresse", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Adresse", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Ville", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Ville", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Ville", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Ville", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Province", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Province", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Province", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Province", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_CdPostal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_CdPostal", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_CdPostal", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_CdPostal", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Notel", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Notel", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Notel", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Notel", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_NoRep", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NoRep", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtNais", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtNais", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtNais", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtNais", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Sexe", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Sexe", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Sexe", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Fumeur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Fumeur", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Fumeur", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_NbProduits", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_NbProduits", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_NbProduits", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NbProduits", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtCree", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtCree", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtCree", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtCree", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtDerniereMaj", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtDerniereMaj", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Notes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Notes", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Notes", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Notes", System.Data.DataRowVersion.Original, Nothing)})
        '
        'C1R_Multi
        '
        Me.C1R_Multi.ReportDefinition = resources.GetString("C1R_Multi.ReportDefinition")
        Me.C1R_Multi.ReportName = "rap_Multi_Main"
        '
        'C1R_Temporary
        '
        Me.C1R_Temporary.ReportDefinition = resources.GetString("C1R_Temporary.ReportDefinition")
        Me.C1R_Temporary.ReportName = ""
        '
        'F_Multi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 663)
        Me.Controls.Add(Me.tab_Multi)
        Me.Controls.Add(Me.TStrip_Multi)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_Multi"
        Me.Text = "Velretro Assurance - Soumission multiple"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.SplitCont_Config.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.SplitCont_Summary.ResumeLayout(False)
        Me.TStrip_Summary.ResumeLayout(False)
        Me.TStrip_Summary.PerformLayout()
        Me.TStrip_Multi.ResumeLayout(False)
        Me.TStrip_Multi.PerformLayout()
        CType(Me.tab_Multi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_Multi.ResumeLayout(False)
        CType(Me.DsClient1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1R_Multi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1R_Temporary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
