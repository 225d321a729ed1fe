<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Representant
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Representant))
        Me.tlpRepresentant = New System.Windows.Forms.TableLayoutPanel()
        Me.txtCodeCourtier = New System.Windows.Forms.TextBox()
        Me.lblCodeCourtier = New System.Windows.Forms.Label()
        Me.txtTelephoneRep = New System.Windows.Forms.MaskedTextBox()
        Me.txtCodePostalRep = New System.Windows.Forms.MaskedTextBox()
        Me.lblNomRep = New System.Windows.Forms.Label()
        Me.lblPrenomRep = New System.Windows.Forms.Label()
        Me.lblAdresseRep = New System.Windows.Forms.Label()
        Me.lblVilleRep = New System.Windows.Forms.Label()
        Me.lblProvRep = New System.Windows.Forms.Label()
        Me.lblCodePostalRep = New System.Windows.Forms.Label()
        Me.lblTelephone = New System.Windows.Forms.Label()
        Me.txtNomRep = New System.Windows.Forms.TextBox()
        Me.txtPrenomRep = New System.Windows.Forms.TextBox()
        Me.txtAdresseRep = New System.Windows.Forms.TextBox()
        Me.txtVilleRep = New System.Windows.Forms.TextBox()
        Me.txtProvRep = New System.Windows.Forms.TextBox()
        Me.lblNotesRep = New System.Windows.Forms.Label()
        Me.txtNotesRep = New System.Windows.Forms.TextBox()
        Me.fRepresentant_Fill_Panel = New System.Windows.Forms.Panel()
        Me.txtNoRep = New System.Windows.Forms.TextBox()
        Me.TStrip_Rep = New System.Windows.Forms.ToolStrip()
        Me.tbarLblRepresentant = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbarBtnNewRep = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbarLblChoixRep = New System.Windows.Forms.ToolStripLabel()
        Me.tbarCboRepresentant = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbarBtnModifer = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbarLbl_Blancs_2 = New System.Windows.Forms.ToolStripLabel()
        Me.tbarBtnSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbarBtnCancel = New System.Windows.Forms.ToolStripButton()
        Me.tbarLbl_Blancs_1 = New System.Windows.Forms.ToolStripLabel()
        Me.tbarBtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.tbarBtnHideForm = New System.Windows.Forms.ToolStripButton()
        Me.lblTitre = New System.Windows.Forms.Label()
        Me.NomErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PrenomErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DsRepresentant1 = New IxnoDex.ds_LS_CLIENT()
        Me.T_RepresentantTableAdapter1 = New IxnoDex.ds_LS_CLIENTTableAdapters.t_RepresentantTableAdapter()
        Me.CodeErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tlpRepresentant.SuspendLayout()
        Me.fRepresentant_Fill_Panel.SuspendLayout()
        Me.TStrip_Rep.SuspendLayout()
        CType(Me.NomErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrenomErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRepresentant1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpRepresentant
        '
        Me.tlpRepresentant.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpRepresentant.ColumnCount = 2
        Me.tlpRepresentant.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tlpRepresentant.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpRepresentant.Controls.Add(Me.txtCodeCourtier, 0, 0)
        Me.tlpRepresentant.Controls.Add(Me.lblCodeCourtier, 0, 0)
        Me.tlpRepresentant.Controls.Add(Me.txtTelephoneRep, 1, 7)
        Me.tlpRepresentant.Controls.Add(Me.txtCodePostalRep, 1, 6)
        Me.tlpRepresentant.Controls.Add(Me.lblNomRep, 0, 1)
        Me.tlpRepresentant.Controls.Add(Me.lblPrenomRep, 0, 2)
        Me.tlpRepresentant.Controls.Add(Me.lblAdresseRep, 0, 3)
        Me.tlpRepresentant.Controls.Add(Me.lblVilleRep, 0, 4)
        Me.tlpRepresentant.Controls.Add(Me.lblProvRep, 0, 5)
        Me.tlpRepresentant.Controls.Add(Me.lblCodePostalRep, 0, 6)
        Me.tlpRepresentant.Controls.Add(Me.lblTelephone, 0, 7)
        Me.tlpRepresentant.Controls.Add(Me.txtNomRep, 1, 1)
        Me.tlpRepresentant.Controls.Add(Me.txtPrenomRep, 1, 2)
        Me.tlpRepresentant.Controls.Add(Me.txtAdresseRep, 1, 3)
        Me.tlpRepresentant.Controls.Add(Me.txtVilleRep, 1, 4)
        Me.tlpRepresentant.Controls.Add(Me.txtProvRep, 1, 5)
        Me.tlpRepresentant.Controls.Add(Me.lblNotesRep, 0, 8)
        Me.tlpRepresentant.Controls.Add(Me.txtNotesRep, 1, 8)
        Me.tlpRepresentant.Location = New System.Drawing.Point(0, 40)
        Me.tlpRepresentant.Name = "tlpRepresentant"
        Me.tlpRepresentant.RowCount = 9
        Me.tlpRepresentant.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpRepresentant.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpRepresentant.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpRepresentant.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpRepresentant.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpRepresentant.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpRepresentant.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpRepresentant.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpRepresentant.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpRepresentant.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRepresentant.Size = New System.Drawing.Size(999, 253)
        Me.tlpRepresentant.TabIndex = 0
        '
        'txtCodeCourtier
        '
        Me.txtCodeCourtier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodeCourtier.Location = New System.Drawing.Point(93, 3)
        Me.txtCodeCourtier.MaximumSize = New System.Drawing.Size(450, 20)
        Me.txtCodeCourtier.MaxLength = 6
        Me.txtCodeCourtier.Name = "txtCodeCourtier"
        Me.txtCodeCourtier.Size = New System.Drawing.Size(100, 20)
        Me.txtCodeCourtier.TabIndex = 0
        '
        'lblCodeCourtier
        '
        Me.lblCodeCourtier.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCodeCourtier.AutoSize = True
        Me.lblCodeCourtier.Location = New System.Drawing.Point(3, 6)
        Me.lblCodeCourtier.Name = "lblCodeCourtier"
        Me.lblCodeCourtier.Size = New System.Drawing.Size(38, 13)
        Me.lblCodeCourtier.TabIndex = 9
        Me.lblCodeCourtier.Text = "Code :"
        Me.lblCodeCourtier.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelephoneRep
        '
        Me.txtTelephoneRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTelephoneRep.Location = New System.Drawing.Point(93, 185)
        Me.txtTelephoneRep.Mask = "(000) 000-0000"
        Me.txtTelephoneRep.Name = "txtTelephoneRep"
        Me.txtTelephoneRep.Size = New System.Drawing.Size(100, 20)
        Me.txtTelephoneRep.TabIndex = 7
        '
        'txtCodePostalRep
        '
        Me.txtCodePostalRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodePostalRep.Location = New System.Drawing.Point(93, 159)
        Me.txtCodePostalRep.Mask = ">L0L-0L0"
        Me.txtCodePostalRep.Name = "txtCodePostalRep"
        Me.txtCodePostalRep.Size = New System.Drawing.Size(100, 20)
        Me.txtCodePostalRep.TabIndex = 6
        '
        'lblNomRep
        '
        Me.lblNomRep.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNomRep.AutoSize = True
        Me.lblNomRep.Location = New System.Drawing.Point(3, 32)
        Me.lblNomRep.Name = "lblNomRep"
        Me.lblNomRep.Size = New System.Drawing.Size(35, 13)
        Me.lblNomRep.TabIndex = 0
        Me.lblNomRep.Text = "Nom :"
        Me.lblNomRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPrenomRep
        '
        Me.lblPrenomRep.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPrenomRep.AutoSize = True
        Me.lblPrenomRep.Location = New System.Drawing.Point(3, 58)
        Me.lblPrenomRep.Name = "lblPrenomRep"
        Me.lblPrenomRep.Size = New System.Drawing.Size(49, 13)
        Me.lblPrenomRep.TabIndex = 0
        Me.lblPrenomRep.Text = "Prénom :"
        Me.lblPrenomRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdresseRep
        '
        Me.lblAdresseRep.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAdresseRep.AutoSize = True
        Me.lblAdresseRep.Location = New System.Drawing.Point(3, 84)
        Me.lblAdresseRep.Name = "lblAdresseRep"
        Me.lblAdresseRep.Size = New System.Drawing.Size(51, 13)
        Me.lblAdresseRep.TabIndex = 0
        Me.lblAdresseRep.Text = "Adresse :"
        Me.lblAdresseRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVilleRep
        '
        Me.lblVilleRep.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblVilleRep.AutoSize = True
        Me.lblVilleRep.Location = New System.Drawing.Point(3, 110)
        Me.lblVilleRep.Name = "lblVilleRep"
        Me.lblVilleRep.Size = New System.Drawing.Size(32, 13)
        Me.lblVilleRep.TabIndex = 0
        Me.lblVilleRep.Text = "Ville :"
        Me.lblVilleRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProvRep
        '
        Me.lblProvRep.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblProvRep.AutoSize = True
        Me.lblProvRep.Location = New System.Drawing.Point(3, 136)
        Me.lblProvRep.Name = "lblProvRep"
        Me.lblProvRep.Size = New System.Drawing.Size(55, 13)
        Me.lblProvRep.TabIndex = 0
        Me.lblProvRep.Text = "Province :"
        Me.lblProvRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodePostalRep
        '
        Me.lblCodePostalRep.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCodePostalRep.AutoSize = True
        Me.lblCodePostalRep.Location = New System.Drawing.Point(3, 162)
        Me.lblCodePostalRep.Name = "lblCodePostalRep"
        Me.lblCodePostalRep.Size = New System.Drawing.Size(69, 13)
        Me.lblCodePostalRep.TabIndex = 0
        Me.lblCodePostalRep.Text = "Code postal :"
        Me.lblCodePostalRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelephone
        '
        Me.lblTelephone.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTelephone.AutoSize = True
        Me.lblTelephone.Location = New System.Drawing.Point(3, 188)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(64, 13)
        Me.lblTelephone.TabIndex = 0
        Me.lblTelephone.Text = "Téléphone :"
        Me.lblTelephone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomRep
        '
        Me.txtNomRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomRep.Location = New System.Drawing.Point(93, 29)
        Me.txtNomRep.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.txtNomRep.MaximumSize = New System.Drawing.Size(450, 20)
        Me.txtNomRep.MaxLength = 50
        Me.txtNomRep.Name = "txtNomRep"
        Me.txtNomRep.Size = New System.Drawing.Size(325, 20)
        Me.txtNomRep.TabIndex = 1
        '
        'txtPrenomRep
        '
        Me.txtPrenomRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrenomRep.Location = New System.Drawing.Point(93, 55)
        Me.txtPrenomRep.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.txtPrenomRep.MaximumSize = New System.Drawing.Size(450, 20)
        Me.txtPrenomRep.MaxLength = 50
        Me.txtPrenomRep.Name = "txtPrenomRep"
        Me.txtPrenomRep.Size = New System.Drawing.Size(325, 20)
        Me.txtPrenomRep.TabIndex = 2
        '
        'txtAdresseRep
        '
        Me.txtAdresseRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAdresseRep.Location = New System.Drawing.Point(93, 81)
        Me.txtAdresseRep.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.txtAdresseRep.MaximumSize = New System.Drawing.Size(450, 20)
        Me.txtAdresseRep.MaxLength = 50
        Me.txtAdresseRep.Name = "txtAdresseRep"
        Me.txtAdresseRep.Size = New System.Drawing.Size(325, 20)
        Me.txtAdresseRep.TabIndex = 3
        '
        'txtVilleRep
        '
        Me.txtVilleRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVilleRep.Location = New System.Drawing.Point(93, 107)
        Me.txtVilleRep.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.txtVilleRep.MaximumSize = New System.Drawing.Size(450, 20)
        Me.txtVilleRep.MaxLength = 50
        Me.txtVilleRep.Name = "txtVilleRep"
        Me.txtVilleRep.Size = New System.Drawing.Size(325, 20)
        Me.txtVilleRep.TabIndex = 4
        '
        'txtProvRep
        '
        Me.txtProvRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProvRep.Location = New System.Drawing.Point(93, 133)
        Me.txtProvRep.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.txtProvRep.MaximumSize = New System.Drawing.Size(450, 20)
        Me.txtProvRep.MaxLength = 50
        Me.txtProvRep.Name = "txtProvRep"
        Me.txtProvRep.Size = New System.Drawing.Size(325, 20)
        Me.txtProvRep.TabIndex = 5
        '
        'lblNotesRep
        '
        Me.lblNotesRep.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNotesRep.AutoSize = True
        Me.lblNotesRep.Location = New System.Drawing.Point(3, 224)
        Me.lblNotesRep.Name = "lblNotesRep"
        Me.lblNotesRep.Size = New System.Drawing.Size(41, 13)
        Me.lblNotesRep.TabIndex = 0
        Me.lblNotesRep.Text = "Notes :"
        Me.lblNotesRep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotesRep
        '
        Me.txtNotesRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotesRep.Location = New System.Drawing.Point(93, 211)
        Me.txtNotesRep.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.txtNotesRep.MaximumSize = New System.Drawing.Size(450, 40)
        Me.txtNotesRep.MaxLength = 100
        Me.txtNotesRep.Multiline = True
        Me.txtNotesRep.Name = "txtNotesRep"
        Me.txtNotesRep.Size = New System.Drawing.Size(325, 37)
        Me.txtNotesRep.TabIndex = 8
        '
        'fRepresentant_Fill_Panel
        '
        Me.fRepresentant_Fill_Panel.AutoScroll = True
        Me.fRepresentant_Fill_Panel.Controls.Add(Me.txtNoRep)
        Me.fRepresentant_Fill_Panel.Controls.Add(Me.TStrip_Rep)
        Me.fRepresentant_Fill_Panel.Controls.Add(Me.lblTitre)
        Me.fRepresentant_Fill_Panel.Controls.Add(Me.tlpRepresentant)
        Me.fRepresentant_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.fRepresentant_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fRepresentant_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.fRepresentant_Fill_Panel.Name = "fRepresentant_Fill_Panel"
        Me.fRepresentant_Fill_Panel.Size = New System.Drawing.Size(542, 341)
        Me.fRepresentant_Fill_Panel.TabIndex = 0
        '
        'txtNoRep
        '
        Me.txtNoRep.Location = New System.Drawing.Point(93, 299)
        Me.txtNoRep.Name = "txtNoRep"
        Me.txtNoRep.ReadOnly = True
        Me.txtNoRep.Size = New System.Drawing.Size(100, 20)
        Me.txtNoRep.TabIndex = 0
        Me.txtNoRep.TabStop = False
        Me.txtNoRep.Text = "txtNoRep"
        Me.txtNoRep.Visible = False
        '
        'TStrip_Rep
        '
        Me.TStrip_Rep.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbarLblRepresentant, Me.ToolStripSeparator5, Me.tbarBtnNewRep, Me.ToolStripSeparator1, Me.tbarLblChoixRep, Me.tbarCboRepresentant, Me.ToolStripSeparator2, Me.tbarBtnModifer, Me.ToolStripSeparator3, Me.tbarLbl_Blancs_2, Me.tbarBtnSave, Me.ToolStripSeparator4, Me.tbarBtnCancel, Me.tbarLbl_Blancs_1, Me.tbarBtnDelete, Me.tbarBtnHideForm})
        Me.TStrip_Rep.Location = New System.Drawing.Point(0, 0)
        Me.TStrip_Rep.MinimumSize = New System.Drawing.Size(0, 40)
        Me.TStrip_Rep.Name = "TStrip_Rep"
        Me.TStrip_Rep.Size = New System.Drawing.Size(600, 40)
        Me.TStrip_Rep.TabIndex = 12
        Me.TStrip_Rep.Text = "ToolStrip1"
        '
        'tbarLblRepresentant
        '
        Me.tbarLblRepresentant.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbarLblRepresentant.ForeColor = System.Drawing.Color.Navy
        Me.tbarLblRepresentant.Name = "tbarLblRepresentant"
        Me.tbarLblRepresentant.Size = New System.Drawing.Size(99, 37)
        Me.tbarLblRepresentant.Text = " Représentant "
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 40)
        '
        'tbarBtnNewRep
        '
        Me.tbarBtnNewRep.Image = CType(resources.GetObject("tbarBtnNewRep.Image"), System.Drawing.Image)
        Me.tbarBtnNewRep.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnNewRep.Name = "tbarBtnNewRep"
        Me.tbarBtnNewRep.Size = New System.Drawing.Size(61, 37)
        Me.tbarBtnNewRep.Text = "Nouveau"
        Me.tbarBtnNewRep.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbarBtnNewRep.ToolTipText = "Créer un représentant"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 40)
        '
        'tbarLblChoixRep
        '
        Me.tbarLblChoixRep.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbarLblChoixRep.ForeColor = System.Drawing.Color.Navy
        Me.tbarLblChoixRep.Name = "tbarLblChoixRep"
        Me.tbarLblChoixRep.Size = New System.Drawing.Size(72, 37)
        Me.tbarLblChoixRep.Text = "Choisir -->"
        '
        'tbarCboRepresentant
        '
        Me.tbarCboRepresentant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tbarCboRepresentant.Name = "tbarCboRepresentant"
        Me.tbarCboRepresentant.Size = New System.Drawing.Size(180, 40)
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
        Me.tbarBtnModifer.ToolTipText = "Modifier représentant"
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
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 40)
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
        'tbarBtnDelete
        '
        Me.tbarBtnDelete.Image = CType(resources.GetObject("tbarBtnDelete.Image"), System.Drawing.Image)
        Me.tbarBtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnDelete.Name = "tbarBtnDelete"
        Me.tbarBtnDelete.Size = New System.Drawing.Size(72, 36)
        Me.tbarBtnDelete.Text = "Supprimer"
        Me.tbarBtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbarBtnHideForm
        '
        Me.tbarBtnHideForm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbarBtnHideForm.Image = CType(resources.GetObject("tbarBtnHideForm.Image"), System.Drawing.Image)
        Me.tbarBtnHideForm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnHideForm.Name = "tbarBtnHideForm"
        Me.tbarBtnHideForm.Size = New System.Drawing.Size(23, 20)
        Me.tbarBtnHideForm.Text = "Fermer"
        Me.tbarBtnHideForm.ToolTipText = "Fermer la forme"
        Me.tbarBtnHideForm.Visible = False
        '
        'lblTitre
        '
        Me.lblTitre.Location = New System.Drawing.Point(0, 40)
        Me.lblTitre.MinimumSize = New System.Drawing.Size(600, 2)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(600, 2)
        Me.lblTitre.TabIndex = 1
        '
        'NomErrorProvider
        '
        Me.NomErrorProvider.ContainerControl = Me
        '
        'PrenomErrorProvider
        '
        Me.PrenomErrorProvider.ContainerControl = Me
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Re_NoRep"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Re_NoRep"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Re_Nom"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Re_Nom"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Re_Prenom"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Re_Prenom"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Re_Adresse"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Re_Adresse"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Re_Ville"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Re_Ville"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Re_Province"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Re_Province"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Re_CdPostal"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Re_CdPostal"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Re_Notel"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Re_Notel"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Re_DtCree"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Re_DtCree"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Re_DtDerniereMaj"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Re_DtDerniereMaj"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Re_Notes"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Re_Notes"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DsRepresentant1
        '
        Me.DsRepresentant1.DataSetName = "dsRepresentant"
        Me.DsRepresentant1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'T_RepresentantTableAdapter1
        '
        Me.T_RepresentantTableAdapter1.ClearBeforeFill = True
        '
        'CodeErrorProvider
        '
        Me.CodeErrorProvider.ContainerControl = Me
        '
        'f_Representant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(542, 341)
        Me.ControlBox = False
        Me.Controls.Add(Me.fRepresentant_Fill_Panel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_Representant"
        Me.Text = " Représentant"
        Me.tlpRepresentant.ResumeLayout(False)
        Me.tlpRepresentant.PerformLayout()
        Me.fRepresentant_Fill_Panel.ResumeLayout(False)
        Me.fRepresentant_Fill_Panel.PerformLayout()
        Me.TStrip_Rep.ResumeLayout(False)
        Me.TStrip_Rep.PerformLayout()
        CType(Me.NomErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrenomErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRepresentant1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpRepresentant As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblNomRep As System.Windows.Forms.Label
    Friend WithEvents lblPrenomRep As System.Windows.Forms.Label
    Friend WithEvents lblAdresseRep As System.Windows.Forms.Label
    Friend WithEvents lblVilleRep As System.Windows.Forms.Label
    Friend WithEvents lblProvRep As System.Windows.Forms.Label
    Friend WithEvents lblCodePostalRep As System.Windows.Forms.Label
    Friend WithEvents lblTelephone As System.Windows.Forms.Label
    Friend WithEvents txtNomRep As System.Windows.Forms.TextBox
    Friend WithEvents txtPrenomRep As System.Windows.Forms.TextBox
    Friend WithEvents txtAdresseRep As System.Windows.Forms.TextBox
    Friend WithEvents txtVilleRep As System.Windows.Forms.TextBox
    Friend WithEvents txtProvRep As System.Windows.Forms.TextBox
    Friend WithEvents lblNotesRep As System.Windows.Forms.Label
    Friend WithEvents txtNotesRep As System.Windows.Forms.TextBox
    Friend WithEvents fRepresentant_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents lblTitre As System.Windows.Forms.Label
    Friend WithEvents NomErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents PrenomErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtCodePostalRep As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtTelephoneRep As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DsRepresentant1 As IxnoDex.ds_LS_CLIENT
    Friend WithEvents T_RepresentantTableAdapter1 As IxnoDex.ds_LS_CLIENTTableAdapters.t_RepresentantTableAdapter
    Friend WithEvents TStrip_Rep As System.Windows.Forms.ToolStrip
    Friend WithEvents tbarLblRepresentant As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnNewRep As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarLblChoixRep As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tbarCboRepresentant As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnModifer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarLbl_Blancs_2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tbarBtnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbarLbl_Blancs_1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tbarBtnHideForm As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtNoRep As System.Windows.Forms.TextBox
    Friend WithEvents tbarBtnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtCodeCourtier As System.Windows.Forms.TextBox
    Friend WithEvents lblCodeCourtier As System.Windows.Forms.Label
    Friend WithEvents CodeErrorProvider As System.Windows.Forms.ErrorProvider
End Class
