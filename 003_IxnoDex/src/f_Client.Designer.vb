Option Strict Off
Option Explicit On
Partial Class f_Client
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Client))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Band1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("t_Client", -1)
        Dim Cl_NoClient As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_NoClient")
        Dim Cl_Nom As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_Nom", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Cl_Prenom As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_Prenom")
        Dim Cl_Adresse As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_Adresse")
        Dim Cl_Ville As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_Ville")
        Dim Cl_Province As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_Province")
        Dim Cl_CdPostal As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_CdPostal")
        Dim Cl_Notel As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_Notel")
        Dim Cl_NoRep As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_NoRep")
        Dim Cl_DtNais As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_DtNais")
        Dim Cl_Sexe As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_Sexe")
        Dim Cl_Fumeur As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_Fumeur")
        Dim Cl_NbProduits As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_NbProduits")
        Dim Cl_DtCree As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_DtCree")
        Dim Cl_DtDerniereMaj As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_DtDerniereMaj")
        Dim Cl_Notes As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cl_Notes")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TStrip_Client = New System.Windows.Forms.ToolStrip
        Me.tbarLblClient = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tbarBtnNewClient = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tbarLblChoixClient = New System.Windows.Forms.ToolStripLabel
        Me.tbarCboClient = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tbarBtnModifer = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tbarLbl_Blancs_2 = New System.Windows.Forms.ToolStripLabel
        Me.tbarBtnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tbarBtnCancel = New System.Windows.Forms.ToolStripButton
        Me.tbarLbl_Blancs_1 = New System.Windows.Forms.ToolStripLabel
        Me.lblTitre = New System.Windows.Forms.Label
        Me.tlpClient = New System.Windows.Forms.TableLayoutPanel
        Me.cbo_U_Fumeur = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lblNotes = New System.Windows.Forms.Label
        Me.lblNom = New System.Windows.Forms.Label
        Me.lblPrenom = New System.Windows.Forms.Label
        Me.txtNomClient = New System.Windows.Forms.TextBox
        Me.txtPrenomClient = New System.Windows.Forms.TextBox
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.lblDdN = New System.Windows.Forms.Label
        Me.txtDateNais = New System.Windows.Forms.MaskedTextBox
        Me.lblAge = New System.Windows.Forms.Label
        Me.txtAge = New System.Windows.Forms.TextBox
        Me.lblCodePostal = New System.Windows.Forms.Label
        Me.txtCodePostal = New System.Windows.Forms.MaskedTextBox
        Me.lblTel = New System.Windows.Forms.Label
        Me.txtTelephone = New System.Windows.Forms.MaskedTextBox
        Me.lblProvince = New System.Windows.Forms.Label
        Me.txtProvince = New System.Windows.Forms.TextBox
        Me.lblVille = New System.Windows.Forms.Label
        Me.txtVille = New System.Windows.Forms.TextBox
        Me.lblAdresse = New System.Windows.Forms.Label
        Me.txtAdresse = New System.Windows.Forms.TextBox
        Me.lblSexe = New System.Windows.Forms.Label
        Me.lblFumeur = New System.Windows.Forms.Label
        Me.lblFormatDate = New System.Windows.Forms.Label
        Me.txtNoClient = New System.Windows.Forms.TextBox
        Me.txtPos = New System.Windows.Forms.TextBox
        Me.cbo_U_Sexe = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.NomErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PrenomErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.OleDbCntClient = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDAClient = New System.Data.OleDb.OleDbDataAdapter
        Me.DsClient1 = New IxnoDex.dsClient
        Me.DateNaisErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grd_Cli_Del = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.txt_Cli_Del = New System.Windows.Forms.TextBox
        Me.cmd_Quit_Delete = New Infragistics.Win.Misc.UltraButton
        Me.cmd_Delete = New Infragistics.Win.Misc.UltraButton
        Me.TStrip_Client.SuspendLayout()
        Me.tlpClient.SuspendLayout()
        CType(Me.cbo_U_Fumeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_U_Sexe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NomErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrenomErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsClient1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateNaisErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd_Cli_Del, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TStrip_Client
        '
        Me.TStrip_Client.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbarLblClient, Me.ToolStripSeparator5, Me.tbarBtnNewClient, Me.ToolStripSeparator1, Me.tbarLblChoixClient, Me.tbarCboClient, Me.ToolStripSeparator2, Me.tbarBtnModifer, Me.ToolStripSeparator3, Me.tbarLbl_Blancs_2, Me.tbarBtnSave, Me.ToolStripSeparator4, Me.tbarBtnCancel, Me.tbarLbl_Blancs_1})
        Me.TStrip_Client.Location = New System.Drawing.Point(0, 0)
        Me.TStrip_Client.MinimumSize = New System.Drawing.Size(0, 40)
        Me.TStrip_Client.Name = "TStrip_Client"
        Me.TStrip_Client.Size = New System.Drawing.Size(542, 40)
        Me.TStrip_Client.TabIndex = 1
        Me.TStrip_Client.Text = "ToolStrip1"
        '
        'tbarLblClient
        '
        Me.tbarLblClient.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbarLblClient.ForeColor = System.Drawing.Color.Navy
        Me.tbarLblClient.Name = "tbarLblClient"
        Me.tbarLblClient.Size = New System.Drawing.Size(46, 37)
        Me.tbarLblClient.Text = " Client"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 40)
        '
        'tbarBtnNewClient
        '
        Me.tbarBtnNewClient.Image = CType(resources.GetObject("tbarBtnNewClient.Image"), System.Drawing.Image)
        Me.tbarBtnNewClient.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnNewClient.Name = "tbarBtnNewClient"
        Me.tbarBtnNewClient.Size = New System.Drawing.Size(61, 37)
        Me.tbarBtnNewClient.Text = "Nouveau"
        Me.tbarBtnNewClient.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbarBtnNewClient.ToolTipText = "Créer un client"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 40)
        '
        'tbarLblChoixClient
        '
        Me.tbarLblChoixClient.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbarLblChoixClient.ForeColor = System.Drawing.Color.Navy
        Me.tbarLblChoixClient.Name = "tbarLblChoixClient"
        Me.tbarLblChoixClient.Size = New System.Drawing.Size(72, 37)
        Me.tbarLblChoixClient.Text = "Choisir -->"
        '
        'tbarCboClient
        '
        Me.tbarCboClient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tbarCboClient.Name = "tbarCboClient"
        Me.tbarCboClient.Size = New System.Drawing.Size(180, 40)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 40)
        '
        'tbarBtnModifer
        '
        Me.tbarBtnModifer.Image = CType(resources.GetObject("tbarBtnModifer.Image"), System.Drawing.Image)
        Me.tbarBtnModifer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnModifer.Name = "tbarBtnModifer"
        Me.tbarBtnModifer.Size = New System.Drawing.Size(58, 37)
        Me.tbarBtnModifer.Text = "Modifier"
        Me.tbarBtnModifer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbarBtnModifer.ToolTipText = "Modifier client"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 40)
        '
        'tbarLbl_Blancs_2
        '
        Me.tbarLbl_Blancs_2.Name = "tbarLbl_Blancs_2"
        Me.tbarLbl_Blancs_2.Size = New System.Drawing.Size(32, 37)
        Me.tbarLbl_Blancs_2.Text = "      "
        '
        'tbarBtnSave
        '
        Me.tbarBtnSave.Image = CType(resources.GetObject("tbarBtnSave.Image"), System.Drawing.Image)
        Me.tbarBtnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnSave.Name = "tbarBtnSave"
        Me.tbarBtnSave.Size = New System.Drawing.Size(85, 36)
        Me.tbarBtnSave.Text = "Sauvegarder"
        Me.tbarBtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbarBtnSave.ToolTipText = "Sauvegarder"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 36)
        '
        'tbarBtnCancel
        '
        Me.tbarBtnCancel.Image = CType(resources.GetObject("tbarBtnCancel.Image"), System.Drawing.Image)
        Me.tbarBtnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnCancel.Name = "tbarBtnCancel"
        Me.tbarBtnCancel.Size = New System.Drawing.Size(56, 36)
        Me.tbarBtnCancel.Text = "Annuler"
        Me.tbarBtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbarBtnCancel.ToolTipText = "Annuler modifications"
        '
        'tbarLbl_Blancs_1
        '
        Me.tbarLbl_Blancs_1.Name = "tbarLbl_Blancs_1"
        Me.tbarLbl_Blancs_1.Size = New System.Drawing.Size(40, 16)
        Me.tbarLbl_Blancs_1.Text = "        "
        '
        'lblTitre
        '
        Me.lblTitre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitre.Location = New System.Drawing.Point(0, 35)
        Me.lblTitre.MinimumSize = New System.Drawing.Size(600, 2)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(600, 2)
        Me.lblTitre.TabIndex = 0
        '
        'tlpClient
        '
        Me.tlpClient.ColumnCount = 4
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpClient.Controls.Add(Me.cbo_U_Fumeur, 3, 4)
        Me.tlpClient.Controls.Add(Me.lblNotes, 0, 9)
        Me.tlpClient.Controls.Add(Me.lblNom, 0, 0)
        Me.tlpClient.Controls.Add(Me.lblPrenom, 0, 1)
        Me.tlpClient.Controls.Add(Me.txtNomClient, 1, 0)
        Me.tlpClient.Controls.Add(Me.txtPrenomClient, 1, 1)
        Me.tlpClient.Controls.Add(Me.txtNotes, 1, 9)
        Me.tlpClient.Controls.Add(Me.lblDdN, 0, 2)
        Me.tlpClient.Controls.Add(Me.txtDateNais, 1, 2)
        Me.tlpClient.Controls.Add(Me.lblAge, 2, 2)
        Me.tlpClient.Controls.Add(Me.txtAge, 3, 2)
        Me.tlpClient.Controls.Add(Me.lblCodePostal, 0, 8)
        Me.tlpClient.Controls.Add(Me.txtCodePostal, 1, 8)
        Me.tlpClient.Controls.Add(Me.lblTel, 2, 8)
        Me.tlpClient.Controls.Add(Me.txtTelephone, 3, 8)
        Me.tlpClient.Controls.Add(Me.lblProvince, 0, 7)
        Me.tlpClient.Controls.Add(Me.txtProvince, 1, 7)
        Me.tlpClient.Controls.Add(Me.lblVille, 0, 6)
        Me.tlpClient.Controls.Add(Me.txtVille, 1, 6)
        Me.tlpClient.Controls.Add(Me.lblAdresse, 0, 5)
        Me.tlpClient.Controls.Add(Me.txtAdresse, 1, 5)
        Me.tlpClient.Controls.Add(Me.lblSexe, 0, 4)
        Me.tlpClient.Controls.Add(Me.lblFumeur, 2, 4)
        Me.tlpClient.Controls.Add(Me.lblFormatDate, 1, 3)
        Me.tlpClient.Controls.Add(Me.txtNoClient, 3, 3)
        Me.tlpClient.Controls.Add(Me.txtPos, 2, 3)
        Me.tlpClient.Controls.Add(Me.cbo_U_Sexe, 1, 4)
        Me.tlpClient.Location = New System.Drawing.Point(0, 40)
        Me.tlpClient.Name = "tlpClient"
        Me.tlpClient.RowCount = 10
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.5!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.5!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.5!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.5!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.5!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.5!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.5!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.5!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.5!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.5!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpClient.Size = New System.Drawing.Size(464, 295)
        Me.tlpClient.TabIndex = 13
        '
        'cbo_U_Fumeur
        '
        Me.cbo_U_Fumeur.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_U_Fumeur.DisplayLayout.Appearance = Appearance2
        Me.cbo_U_Fumeur.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_U_Fumeur.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance9.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_U_Fumeur.DisplayLayout.GroupByBox.Appearance = Appearance9
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_U_Fumeur.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
        Me.cbo_U_Fumeur.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.BackColor2 = System.Drawing.SystemColors.Control
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_U_Fumeur.DisplayLayout.GroupByBox.PromptAppearance = Appearance11
        Me.cbo_U_Fumeur.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_U_Fumeur.DisplayLayout.MaxRowScrollRegions = 1
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_U_Fumeur.DisplayLayout.Override.ActiveCellAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.SystemColors.Highlight
        Appearance13.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_U_Fumeur.DisplayLayout.Override.ActiveRowAppearance = Appearance13
        Me.cbo_U_Fumeur.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_U_Fumeur.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_U_Fumeur.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_U_Fumeur.DisplayLayout.Override.CellAppearance = Appearance1
        Me.cbo_U_Fumeur.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_U_Fumeur.DisplayLayout.Override.CellPadding = 0
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_U_Fumeur.DisplayLayout.Override.GroupByRowAppearance = Appearance3
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_U_Fumeur.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.cbo_U_Fumeur.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_U_Fumeur.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.cbo_U_Fumeur.DisplayLayout.Override.RowAppearance = Appearance5
        Me.cbo_U_Fumeur.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_U_Fumeur.DisplayLayout.Override.TemplateAddRowAppearance = Appearance6
        Me.cbo_U_Fumeur.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_U_Fumeur.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_U_Fumeur.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_U_Fumeur.DisplayMember = ""
        Me.cbo_U_Fumeur.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_U_Fumeur.Location = New System.Drawing.Point(350, 114)
        Me.cbo_U_Fumeur.Margin = New System.Windows.Forms.Padding(2)
        Me.cbo_U_Fumeur.Name = "cbo_U_Fumeur"
        Me.cbo_U_Fumeur.Size = New System.Drawing.Size(88, 22)
        Me.cbo_U_Fumeur.TabIndex = 5
        Me.cbo_U_Fumeur.ValueMember = ""
        '
        'lblNotes
        '
        Me.lblNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNotes.AutoSize = True
        Me.lblNotes.Location = New System.Drawing.Point(3, 252)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(44, 43)
        Me.lblNotes.TabIndex = 0
        Me.lblNotes.Text = "Notes : "
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNom
        '
        Me.lblNom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNom.AutoSize = True
        Me.lblNom.Location = New System.Drawing.Point(3, 0)
        Me.lblNom.Name = "lblNom"
        Me.lblNom.Size = New System.Drawing.Size(38, 28)
        Me.lblNom.TabIndex = 0
        Me.lblNom.Text = "Nom : "
        Me.lblNom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPrenom
        '
        Me.lblPrenom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPrenom.AutoSize = True
        Me.lblPrenom.Location = New System.Drawing.Point(3, 28)
        Me.lblPrenom.Name = "lblPrenom"
        Me.lblPrenom.Size = New System.Drawing.Size(52, 28)
        Me.lblPrenom.TabIndex = 0
        Me.lblPrenom.Text = "Prénom : "
        Me.lblPrenom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNomClient
        '
        Me.tlpClient.SetColumnSpan(Me.txtNomClient, 3)
        Me.txtNomClient.Location = New System.Drawing.Point(119, 3)
        Me.txtNomClient.MaxLength = 50
        Me.txtNomClient.Name = "txtNomClient"
        Me.txtNomClient.Size = New System.Drawing.Size(320, 20)
        Me.txtNomClient.TabIndex = 0
        '
        'txtPrenomClient
        '
        Me.txtPrenomClient.AcceptsReturn = True
        Me.tlpClient.SetColumnSpan(Me.txtPrenomClient, 3)
        Me.txtPrenomClient.Location = New System.Drawing.Point(119, 31)
        Me.txtPrenomClient.MaxLength = 50
        Me.txtPrenomClient.Name = "txtPrenomClient"
        Me.txtPrenomClient.Size = New System.Drawing.Size(320, 20)
        Me.txtPrenomClient.TabIndex = 1
        '
        'txtNotes
        '
        Me.tlpClient.SetColumnSpan(Me.txtNotes, 3)
        Me.txtNotes.Location = New System.Drawing.Point(119, 255)
        Me.txtNotes.MaxLength = 100
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(320, 33)
        Me.txtNotes.TabIndex = 11
        '
        'lblDdN
        '
        Me.lblDdN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDdN.AutoSize = True
        Me.lblDdN.Location = New System.Drawing.Point(3, 56)
        Me.lblDdN.Name = "lblDdN"
        Me.lblDdN.Size = New System.Drawing.Size(81, 28)
        Me.lblDdN.TabIndex = 0
        Me.lblDdN.Text = "Date de Nais. : "
        Me.lblDdN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDateNais
        '
        Me.txtDateNais.Location = New System.Drawing.Point(119, 59)
        Me.txtDateNais.Mask = "00-00-0000"
        Me.txtDateNais.Name = "txtDateNais"
        Me.txtDateNais.Size = New System.Drawing.Size(89, 20)
        Me.txtDateNais.TabIndex = 2
        '
        'lblAge
        '
        Me.lblAge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAge.AutoSize = True
        Me.lblAge.Location = New System.Drawing.Point(235, 56)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(35, 28)
        Me.lblAge.TabIndex = 0
        Me.lblAge.Text = "Âge : "
        Me.lblAge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAge
        '
        Me.txtAge.Location = New System.Drawing.Point(351, 59)
        Me.txtAge.MaxLength = 3
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(89, 20)
        Me.txtAge.TabIndex = 3
        Me.txtAge.TabStop = False
        '
        'lblCodePostal
        '
        Me.lblCodePostal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCodePostal.AutoSize = True
        Me.lblCodePostal.Location = New System.Drawing.Point(3, 224)
        Me.lblCodePostal.Name = "lblCodePostal"
        Me.lblCodePostal.Size = New System.Drawing.Size(72, 28)
        Me.lblCodePostal.TabIndex = 0
        Me.lblCodePostal.Text = "Code postal : "
        Me.lblCodePostal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCodePostal
        '
        Me.txtCodePostal.Location = New System.Drawing.Point(119, 227)
        Me.txtCodePostal.Mask = ">L0L-0L0"
        Me.txtCodePostal.Name = "txtCodePostal"
        Me.txtCodePostal.Size = New System.Drawing.Size(89, 20)
        Me.txtCodePostal.TabIndex = 9
        '
        'lblTel
        '
        Me.lblTel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTel.AutoSize = True
        Me.lblTel.Location = New System.Drawing.Point(235, 224)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(67, 28)
        Me.lblTel.TabIndex = 0
        Me.lblTel.Text = "Téléphone : "
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(351, 227)
        Me.txtTelephone.Mask = "(000) 000-0000"
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(89, 20)
        Me.txtTelephone.TabIndex = 10
        '
        'lblProvince
        '
        Me.lblProvince.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProvince.AutoSize = True
        Me.lblProvince.Location = New System.Drawing.Point(3, 196)
        Me.lblProvince.Name = "lblProvince"
        Me.lblProvince.Size = New System.Drawing.Size(58, 28)
        Me.lblProvince.TabIndex = 0
        Me.lblProvince.Text = "Province : "
        Me.lblProvince.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtProvince
        '
        Me.tlpClient.SetColumnSpan(Me.txtProvince, 3)
        Me.txtProvince.Location = New System.Drawing.Point(119, 199)
        Me.txtProvince.MaxLength = 50
        Me.txtProvince.Name = "txtProvince"
        Me.txtProvince.Size = New System.Drawing.Size(320, 20)
        Me.txtProvince.TabIndex = 8
        '
        'lblVille
        '
        Me.lblVille.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVille.AutoSize = True
        Me.lblVille.Location = New System.Drawing.Point(3, 168)
        Me.lblVille.Name = "lblVille"
        Me.lblVille.Size = New System.Drawing.Size(35, 28)
        Me.lblVille.TabIndex = 0
        Me.lblVille.Text = "Ville : "
        Me.lblVille.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtVille
        '
        Me.tlpClient.SetColumnSpan(Me.txtVille, 3)
        Me.txtVille.Location = New System.Drawing.Point(119, 171)
        Me.txtVille.MaxLength = 50
        Me.txtVille.Name = "txtVille"
        Me.txtVille.Size = New System.Drawing.Size(320, 20)
        Me.txtVille.TabIndex = 7
        '
        'lblAdresse
        '
        Me.lblAdresse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAdresse.AutoSize = True
        Me.lblAdresse.Location = New System.Drawing.Point(3, 140)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(54, 28)
        Me.lblAdresse.TabIndex = 0
        Me.lblAdresse.Text = "Adresse : "
        Me.lblAdresse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAdresse
        '
        Me.tlpClient.SetColumnSpan(Me.txtAdresse, 3)
        Me.txtAdresse.Location = New System.Drawing.Point(119, 143)
        Me.txtAdresse.MaxLength = 50
        Me.txtAdresse.Name = "txtAdresse"
        Me.txtAdresse.Size = New System.Drawing.Size(320, 20)
        Me.txtAdresse.TabIndex = 6
        '
        'lblSexe
        '
        Me.lblSexe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSexe.AutoSize = True
        Me.lblSexe.Location = New System.Drawing.Point(3, 112)
        Me.lblSexe.Name = "lblSexe"
        Me.lblSexe.Size = New System.Drawing.Size(40, 28)
        Me.lblSexe.TabIndex = 0
        Me.lblSexe.Text = "Sexe : "
        Me.lblSexe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFumeur
        '
        Me.lblFumeur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFumeur.AutoSize = True
        Me.lblFumeur.Location = New System.Drawing.Point(235, 112)
        Me.lblFumeur.Name = "lblFumeur"
        Me.lblFumeur.Size = New System.Drawing.Size(51, 28)
        Me.lblFumeur.TabIndex = 0
        Me.lblFumeur.Text = "Fumeur : "
        Me.lblFumeur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFormatDate
        '
        Me.lblFormatDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFormatDate.AutoSize = True
        Me.lblFormatDate.Location = New System.Drawing.Point(119, 85)
        Me.lblFormatDate.Name = "lblFormatDate"
        Me.lblFormatDate.Size = New System.Drawing.Size(90, 26)
        Me.lblFormatDate.TabIndex = 0
        Me.lblFormatDate.Text = "Le 21 décembre, 1987"
        '
        'txtNoClient
        '
        Me.txtNoClient.Location = New System.Drawing.Point(351, 87)
        Me.txtNoClient.Name = "txtNoClient"
        Me.txtNoClient.ReadOnly = True
        Me.txtNoClient.Size = New System.Drawing.Size(100, 20)
        Me.txtNoClient.TabIndex = 0
        Me.txtNoClient.TabStop = False
        Me.txtNoClient.Text = "txtNoClient"
        Me.txtNoClient.Visible = False
        '
        'txtPos
        '
        Me.txtPos.Location = New System.Drawing.Point(235, 87)
        Me.txtPos.Name = "txtPos"
        Me.txtPos.ReadOnly = True
        Me.txtPos.Size = New System.Drawing.Size(100, 20)
        Me.txtPos.TabIndex = 0
        Me.txtPos.TabStop = False
        Me.txtPos.Text = "txtPos"
        Me.txtPos.Visible = False
        '
        'cbo_U_Sexe
        '
        Me.cbo_U_Sexe.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_U_Sexe.DisplayLayout.Appearance = Appearance15
        Me.cbo_U_Sexe.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_U_Sexe.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_U_Sexe.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_U_Sexe.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.cbo_U_Sexe.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance18.BackColor2 = System.Drawing.SystemColors.Control
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_U_Sexe.DisplayLayout.GroupByBox.PromptAppearance = Appearance18
        Me.cbo_U_Sexe.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_U_Sexe.DisplayLayout.MaxRowScrollRegions = 1
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_U_Sexe.DisplayLayout.Override.ActiveCellAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Highlight
        Appearance20.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_U_Sexe.DisplayLayout.Override.ActiveRowAppearance = Appearance20
        Me.cbo_U_Sexe.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_U_Sexe.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_U_Sexe.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_U_Sexe.DisplayLayout.Override.CellAppearance = Appearance22
        Me.cbo_U_Sexe.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_U_Sexe.DisplayLayout.Override.CellPadding = 0
        Appearance23.BackColor = System.Drawing.SystemColors.Control
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_U_Sexe.DisplayLayout.Override.GroupByRowAppearance = Appearance23
        Appearance24.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_U_Sexe.DisplayLayout.Override.HeaderAppearance = Appearance24
        Me.cbo_U_Sexe.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_U_Sexe.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.cbo_U_Sexe.DisplayLayout.Override.RowAppearance = Appearance25
        Me.cbo_U_Sexe.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_U_Sexe.DisplayLayout.Override.TemplateAddRowAppearance = Appearance26
        Me.cbo_U_Sexe.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_U_Sexe.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_U_Sexe.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_U_Sexe.DisplayMember = ""
        Me.cbo_U_Sexe.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_U_Sexe.Location = New System.Drawing.Point(118, 114)
        Me.cbo_U_Sexe.Margin = New System.Windows.Forms.Padding(2)
        Me.cbo_U_Sexe.Name = "cbo_U_Sexe"
        Me.cbo_U_Sexe.Size = New System.Drawing.Size(88, 22)
        Me.cbo_U_Sexe.TabIndex = 4
        Me.cbo_U_Sexe.ValueMember = ""
        '
        'NomErrorProvider
        '
        Me.NomErrorProvider.ContainerControl = Me
        '
        'PrenomErrorProvider
        '
        Me.PrenomErrorProvider.ContainerControl = Me
        '
        'OleDbCntClient
        '
        Me.OleDbCntClient.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=""LS_CLIENT_2_0.mdb"";Persist Security" & _
            " Info=True"
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbCntClient
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbCntClient
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Cl_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "Cl_NoClient"), New System.Data.OleDb.OleDbParameter("Cl_Nom", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Nom"), New System.Data.OleDb.OleDbParameter("Cl_Prenom", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Prenom"), New System.Data.OleDb.OleDbParameter("Cl_Adresse", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Adresse"), New System.Data.OleDb.OleDbParameter("Cl_Ville", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Ville"), New System.Data.OleDb.OleDbParameter("Cl_Province", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Province"), New System.Data.OleDb.OleDbParameter("Cl_CdPostal", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_CdPostal"), New System.Data.OleDb.OleDbParameter("Cl_Notel", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Notel"), New System.Data.OleDb.OleDbParameter("Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, "Cl_NoRep"), New System.Data.OleDb.OleDbParameter("Cl_DtNais", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtNais"), New System.Data.OleDb.OleDbParameter("Cl_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Sexe"), New System.Data.OleDb.OleDbParameter("Cl_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Fumeur"), New System.Data.OleDb.OleDbParameter("Cl_NbProduits", System.Data.OleDb.OleDbType.SmallInt, 0, "Cl_NbProduits"), New System.Data.OleDb.OleDbParameter("Cl_DtCree", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtCree"), New System.Data.OleDb.OleDbParameter("Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtDerniereMaj"), New System.Data.OleDb.OleDbParameter("Cl_Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Notes")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbCntClient
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Cl_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "Cl_NoClient"), New System.Data.OleDb.OleDbParameter("Cl_Nom", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Nom"), New System.Data.OleDb.OleDbParameter("Cl_Prenom", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Prenom"), New System.Data.OleDb.OleDbParameter("Cl_Adresse", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Adresse"), New System.Data.OleDb.OleDbParameter("Cl_Ville", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Ville"), New System.Data.OleDb.OleDbParameter("Cl_Province", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Province"), New System.Data.OleDb.OleDbParameter("Cl_CdPostal", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_CdPostal"), New System.Data.OleDb.OleDbParameter("Cl_Notel", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Notel"), New System.Data.OleDb.OleDbParameter("Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, "Cl_NoRep"), New System.Data.OleDb.OleDbParameter("Cl_DtNais", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtNais"), New System.Data.OleDb.OleDbParameter("Cl_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Sexe"), New System.Data.OleDb.OleDbParameter("Cl_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Fumeur"), New System.Data.OleDb.OleDbParameter("Cl_NbProduits", System.Data.OleDb.OleDbType.SmallInt, 0, "Cl_NbProduits"), New System.Data.OleDb.OleDbParameter("Cl_DtCree", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtCree"), New System.Data.OleDb.OleDbParameter("Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtDerniereMaj"), New System.Data.OleDb.OleDbParameter("Cl_Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Notes"), New System.Data.OleDb.OleDbParameter("Original_Cl_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NoClient", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Nom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Nom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Nom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Nom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Prenom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Prenom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Prenom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Prenom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Adresse", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Adresse", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Adresse", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Adresse", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Ville", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Ville", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Ville", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Ville", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Province", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Province", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Province", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Province", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_CdPostal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_CdPostal", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_CdPostal", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_CdPostal", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Notel", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Notel", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Notel", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Notel", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_NoRep", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NoRep", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtNais", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtNais", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtNais", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtNais", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Sexe", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Sexe", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Sexe", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Fumeur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Fumeur", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Fumeur", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_NbProduits", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_NbProduits", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_NbProduits", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NbProduits", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtCree", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtCree", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtCree", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtCree", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtDerniereMaj", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtDerniereMaj", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Notes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Notes", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Notes", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Notes", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbCntClient
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Cl_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NoClient", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Nom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Nom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Nom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Nom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Prenom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Prenom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Prenom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Prenom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Adresse", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Adresse", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Adresse", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Adresse", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Ville", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Ville", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Ville", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Ville", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Province", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Province", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Province", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Province", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_CdPostal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_CdPostal", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_CdPostal", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_CdPostal", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Notel", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Notel", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Notel", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Notel", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_NoRep", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NoRep", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtNais", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtNais", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtNais", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtNais", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Sexe", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Sexe", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Sexe", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Fumeur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Fumeur", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Fumeur", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_NbProduits", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_NbProduits", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_NbProduits", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NbProduits", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtCree", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtCree", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtCree", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtCree", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtDerniereMaj", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtDerniereMaj", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Notes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Notes", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Notes", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Notes", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDAClient
        '
        Me.OleDbDAClient.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDAClient.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDAClient.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDAClient.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "t_Client", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Cl_NoClient", "Cl_NoClient"), New System.Data.Common.DataColumnMapping("Cl_Nom", "Cl_Nom"), New System.Data.Common.DataColumnMapping("Cl_Prenom", "Cl_Prenom"), New System.Data.Common.DataColumnMapping("Cl_Adresse", "Cl_Adresse"), New System.Data.Common.DataColumnMapping("Cl_Ville", "Cl_Ville"), New System.Data.Common.DataColumnMapping("Cl_Province", "Cl_Province"), New System.Data.Common.DataColumnMapping("Cl_CdPostal", "Cl_CdPostal"), New System.Data.Common.DataColumnMapping("Cl_Notel", "Cl_Notel"), New System.Data.Common.DataColumnMapping("Cl_NoRep", "Cl_NoRep"), New System.Data.Common.DataColumnMapping("Cl_DtNais", "Cl_DtNais"), New System.Data.Common.DataColumnMapping("Cl_Sexe", "Cl_Sexe"), New System.Data.Common.DataColumnMapping("Cl_Fumeur", "Cl_Fumeur"), New System.Data.Common.DataColumnMapping("Cl_NbProduits", "Cl_NbProduits"), New System.Data.Common.DataColumnMapping("Cl_DtCree", "Cl_DtCree"), New System.Data.Common.DataColumnMapping("Cl_DtDerniereMaj", "Cl_DtDerniereMaj"), New System.Data.Common.DataColumnMapping("Cl_Notes", "Cl_Notes")})})
        Me.OleDbDAClient.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'DsClient1
        '
        Me.DsClient1.DataSetName = "dsClient"
        Me.DsClient1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DateNaisErrorProvider
        '
        Me.DateNaisErrorProvider.ContainerControl = Me
        '
        'grd_Cli_Del
        '
        Me.grd_Cli_Del.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grd_Cli_Del.DataSource = Me.DsClient1
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grd_Cli_Del.DisplayLayout.Appearance = Appearance27
        Cl_NoClient.Header.VisiblePosition = 13
        Cl_Nom.Header.VisiblePosition = 0
        Cl_Prenom.Header.VisiblePosition = 1
        Cl_Adresse.Header.VisiblePosition = 2
        Cl_Ville.Header.VisiblePosition = 3
        Cl_Province.Header.VisiblePosition = 4
        Cl_Province.Hidden = True
        Cl_CdPostal.Header.VisiblePosition = 5
        Cl_CdPostal.Hidden = True
        Cl_Notel.Header.VisiblePosition = 6
        Cl_Notel.Hidden = True
        Cl_NoRep.Header.VisiblePosition = 7
        Cl_NoRep.Hidden = True
        Cl_DtNais.Header.VisiblePosition = 8
        Cl_DtNais.Hidden = True
        Cl_Sexe.Header.VisiblePosition = 9
        Cl_Sexe.Hidden = True
        Cl_Fumeur.Header.VisiblePosition = 10
        Cl_Fumeur.Hidden = True
        Cl_NbProduits.Header.VisiblePosition = 11
        Cl_NbProduits.Hidden = True
        Cl_DtCree.Header.VisiblePosition = 12
        Cl_DtDerniereMaj.Header.VisiblePosition = 14
        Cl_DtDerniereMaj.Hidden = True
        Cl_Notes.Header.VisiblePosition = 15
        Cl_Notes.Hidden = True
        Band1.Columns.AddRange(New Object() {Cl_NoClient, Cl_Nom, Cl_Prenom, Cl_Adresse, Cl_Ville, Cl_Province, Cl_CdPostal, Cl_Notel, Cl_NoRep, Cl_DtNais, Cl_Sexe, Cl_Fumeur, Cl_NbProduits, Cl_DtCree, Cl_DtDerniereMaj, Cl_Notes})
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.FontData.Name = "Arial"
        Appearance73.FontData.SizeInPoints = 10.0!
        Appearance73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance73.TextHAlign = Infragistics.Win.HAlign.Left
        Band1.Header.Appearance = Appearance73
        Band1.Header.Caption = "Détruire client(s) sélectionné(s)"
        Band1.HeaderVisible = True
        Me.grd_Cli_Del.DisplayLayout.BandsSerializer.Add(Band1)
        Me.grd_Cli_Del.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd_Cli_Del.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance148.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance148.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance148.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance148.BorderColor = System.Drawing.SystemColors.Window
        Me.grd_Cli_Del.DisplayLayout.GroupByBox.Appearance = Appearance148
        Appearance88.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grd_Cli_Del.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance88
        Me.grd_Cli_Del.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd_Cli_Del.DisplayLayout.GroupByBox.Hidden = True
        Appearance89.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance89.BackColor2 = System.Drawing.SystemColors.Control
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance89.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grd_Cli_Del.DisplayLayout.GroupByBox.PromptAppearance = Appearance89
        Me.grd_Cli_Del.DisplayLayout.MaxColScrollRegions = 1
        Me.grd_Cli_Del.DisplayLayout.MaxRowScrollRegions = 1
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grd_Cli_Del.DisplayLayout.Override.ActiveCellAppearance = Appearance90
        Appearance91.BackColor = System.Drawing.Color.Blue
        Appearance91.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grd_Cli_Del.DisplayLayout.Override.ActiveRowAppearance = Appearance91
        Me.grd_Cli_Del.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grd_Cli_Del.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        Me.grd_Cli_Del.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.grd_Cli_Del.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grd_Cli_Del.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Me.grd_Cli_Del.DisplayLayout.Override.CardAreaAppearance = Appearance92
        Appearance93.BorderColor = System.Drawing.Color.Silver
        Appearance93.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grd_Cli_Del.DisplayLayout.Override.CellAppearance = Appearance93
        Me.grd_Cli_Del.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grd_Cli_Del.DisplayLayout.Override.CellPadding = 0
        Appearance94.BackColor = System.Drawing.SystemColors.Control
        Appearance94.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance94.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance94.BorderColor = System.Drawing.SystemColors.Window
        Me.grd_Cli_Del.DisplayLayout.Override.GroupByRowAppearance = Appearance94
        Appearance95.TextHAlign = Infragistics.Win.HAlign.Left
        Me.grd_Cli_Del.DisplayLayout.Override.HeaderAppearance = Appearance95
        Me.grd_Cli_Del.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.grd_Cli_Del.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Appearance96.BorderColor = System.Drawing.Color.Silver
        Me.grd_Cli_Del.DisplayLayout.Override.RowAppearance = Appearance96
        Me.grd_Cli_Del.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
        Me.grd_Cli_Del.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Me.grd_Cli_Del.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grd_Cli_Del.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grd_Cli_Del.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.grd_Cli_Del.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.None
        Appearance97.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grd_Cli_Del.DisplayLayout.Override.TemplateAddRowAppearance = Appearance97
        Me.grd_Cli_Del.DisplayLayout.Override.TipStyleScroll = Infragistics.Win.UltraWinGrid.TipStyle.Hide
        Me.grd_Cli_Del.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grd_Cli_Del.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grd_Cli_Del.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Cli_Del.Location = New System.Drawing.Point(16, 24)
        Me.grd_Cli_Del.Margin = New System.Windows.Forms.Padding(2)
        Me.grd_Cli_Del.Name = "grd_Cli_Del"
        Me.grd_Cli_Del.Size = New System.Drawing.Size(482, 297)
        Me.grd_Cli_Del.TabIndex = 17
        Me.grd_Cli_Del.Visible = False
        '
        'txt_Cli_Del
        '
        Me.txt_Cli_Del.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Cli_Del.BackColor = System.Drawing.Color.Moccasin
        Me.txt_Cli_Del.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Cli_Del.ForeColor = System.Drawing.Color.Blue
        Me.txt_Cli_Del.Location = New System.Drawing.Point(16, 326)
        Me.txt_Cli_Del.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_Cli_Del.Multiline = True
        Me.txt_Cli_Del.Name = "txt_Cli_Del"
        Me.txt_Cli_Del.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Cli_Del.Size = New System.Drawing.Size(483, 42)
        Me.txt_Cli_Del.TabIndex = 20
        Me.txt_Cli_Del.Visible = False
        '
        'cmd_Quit_Delete
        '
        Me.cmd_Quit_Delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance28.FontData.Name = "Arial"
        Appearance28.FontData.SizeInPoints = 9.0!
        Appearance28.ForeColor = System.Drawing.Color.Blue
        Me.cmd_Quit_Delete.Appearance = Appearance28
        Me.cmd_Quit_Delete.Enabled = False
        Me.cmd_Quit_Delete.HotTracking = True
        Me.cmd_Quit_Delete.Location = New System.Drawing.Point(251, 371)
        Me.cmd_Quit_Delete.Margin = New System.Windows.Forms.Padding(2)
        Me.cmd_Quit_Delete.Name = "cmd_Quit_Delete"
        Me.cmd_Quit_Delete.Size = New System.Drawing.Size(123, 28)
        Me.cmd_Quit_Delete.TabIndex = 22
        Me.cmd_Quit_Delete.Text = "Quitter destruction"
        Me.cmd_Quit_Delete.Visible = False
        '
        'cmd_Delete
        '
        Me.cmd_Delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance29.FontData.Name = "Arial"
        Appearance29.FontData.SizeInPoints = 9.0!
        Appearance29.ForeColor = System.Drawing.Color.Blue
        Me.cmd_Delete.Appearance = Appearance29
        Me.cmd_Delete.Enabled = False
        Me.cmd_Delete.HotTracking = True
        Me.cmd_Delete.Location = New System.Drawing.Point(14, 371)
        Me.cmd_Delete.Margin = New System.Windows.Forms.Padding(2)
        Me.cmd_Delete.Name = "cmd_Delete"
        Me.cmd_Delete.Size = New System.Drawing.Size(189, 28)
        Me.cmd_Delete.TabIndex = 21
        Me.cmd_Delete.Text = "Détruire  client(s) sélectionné(s)"
        Me.cmd_Delete.Visible = False
        '
        'f_Client
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 409)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmd_Quit_Delete)
        Me.Controls.Add(Me.cmd_Delete)
        Me.Controls.Add(Me.txt_Cli_Del)
        Me.Controls.Add(Me.tlpClient)
        Me.Controls.Add(Me.lblTitre)
        Me.Controls.Add(Me.TStrip_Client)
        Me.Controls.Add(Me.grd_Cli_Del)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_Client"
        Me.Text = "Client"
        Me.TStrip_Client.ResumeLayout(False)
        Me.TStrip_Client.PerformLayout()
        Me.tlpClient.ResumeLayout(False)
        Me.tlpClient.PerformLayout()
        CType(Me.cbo_U_Fumeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_U_Sexe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NomErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrenomErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsClient1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateNaisErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd_Cli_Del, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
