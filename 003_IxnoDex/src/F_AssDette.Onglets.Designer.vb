Partial Class F_AssDette
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_AssDette))
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        '
        'lbl_SurP_AssInval
        '
        Me.lbl_SurP_AssInval.Size = New System.Drawing.Size(76, 16)
        Me.lbl_SurP_AssInval.TabIndex = 2
        Me.lbl_SurP_AssInval.Text = "Invalidité :"
        '
        'lbl_Surprime
        '
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Surprime.Appearance = Appearance15
        Me.lbl_Surprime.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Surprime.Location = New System.Drawing.Point(10, 15)
        Me.lbl_Surprime.Name = "lbl_Surprime"
        Me.lbl_Surprime.Size = New System.Drawing.Size(192, 16)
        Me.lbl_Surprime.TabIndex = 1
        Me.lbl_Surprime.Text = "Surprime (en pourcentage)"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.AutoScroll = True
        Me.UltraTabPageControl2.Controls.Add(Me.tab_Prod_AssDet)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(592, 645)
        '
        'tab_Prod_AssDet
        '
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.ForeColor = System.Drawing.Color.Blue
        Me.tab_Prod_AssDet.ActiveTabAppearance = Appearance16
        Me.tab_Prod_AssDet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.ForeColor = System.Drawing.Color.Blue
        Me.tab_Prod_AssDet.Appearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tab_Prod_AssDet.ClientAreaAppearance = Appearance18
        Me.tab_Prod_AssDet.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tab_Prod_AssDet.Controls.Add(Me.UltraTabPageControl5)
        Me.tab_Prod_AssDet.Controls.Add(Me.UltraTabPageControl6)
        Me.tab_Prod_AssDet.Controls.Add(Me.UltraTabPageControl7)
        Me.tab_Prod_AssDet.HotTrack = True
        Me.tab_Prod_AssDet.Location = New System.Drawing.Point(3, 10)
        Me.tab_Prod_AssDet.Name = "tab_Prod_AssDet"
        Me.tab_Prod_AssDet.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tab_Prod_AssDet.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tab_Prod_AssDet.Size = New System.Drawing.Size(586, 628)
        Me.tab_Prod_AssDet.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Flat
        Me.tab_Prod_AssDet.TabIndex = 0
        UltraTab5.Key = "K_P_A_Protection"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Protection - Assur-Dette"
        UltraTab6.Key = "K_P_A_Avenants"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Avenants"
        UltraTab7.Key = "K_P_A_Impression"
        UltraTab7.TabPage = Me.UltraTabPageControl7
        UltraTab7.Text = "Impression"
        Me.tab_Prod_AssDet.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6, UltraTab7})
        Me.tab_Prod_AssDet.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(582, 602)
        '
        'lbl_Client_InfoBase
        '
        Me.lbl_Client_InfoBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Client_InfoBase.Appearance = Appearance1
        Me.lbl_Client_InfoBase.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Client_InfoBase.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lbl_Client_InfoBase.HotTracking = True
        Me.lbl_Client_InfoBase.Location = New System.Drawing.Point(4, 28)
        Me.lbl_Client_InfoBase.Name = "lbl_Client_InfoBase"
        Me.lbl_Client_InfoBase.Size = New System.Drawing.Size(890, 21)
        Me.lbl_Client_InfoBase.TabIndex = 0
        Me.lbl_Client_InfoBase.Text = "CLIENT: Nom Prénom Age sexe fumeur ..."
        '
        'SplitCont_AssDette
        '
        Me.SplitCont_AssDette.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitCont_AssDette.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitCont_AssDette.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitCont_AssDette.Location = New System.Drawing.Point(4, 50)
        Me.SplitCont_AssDette.Name = "SplitCont_AssDette"
        '
        'SplitCont_AssDette.Panel1
        '
        Me.SplitCont_AssDette.Panel1.Controls.Add(Me.tab_AssDette)
        '
        'SplitCont_AssDette.Panel2
        '
        Me.SplitCont_AssDette.Panel2.Controls.Add(Me.grd_Primes)
        Me.SplitCont_AssDette.Panel2.Controls.Add(Me.rtb_CalcPrimes)
        Me.SplitCont_AssDette.Size = New System.Drawing.Size(1000, 675)
        Me.SplitCont_AssDette.SplitterDistance = 600
        Me.SplitCont_AssDette.TabIndex = 2
        '
        'tab_AssDette
        '
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tab_AssDette.Appearance = Appearance2
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tab_AssDette.ClientAreaAppearance = Appearance3
        Me.tab_AssDette.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tab_AssDette.Controls.Add(Me.UltraTabPageControl1)
        Me.tab_AssDette.Controls.Add(Me.UltraTabPageControl2)
        Me.tab_AssDette.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_AssDette.HotTrack = True
        Me.tab_AssDette.Location = New System.Drawing.Point(0, 0)
        Me.tab_AssDette.Name = "tab_AssDette"
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.Red
        Me.tab_AssDette.SelectedTabAppearance = Appearance22
        Me.tab_AssDette.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tab_AssDette.Size = New System.Drawing.Size(596, 671)
        Me.tab_AssDette.TabIndex = 0
        UltraTab1.Key = "K_Client"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Client - Titulaire"
        UltraTab2.Key = "K_prog_A"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "ASSUR-DETTE"
        Me.tab_AssDette.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tab_AssDette.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(592, 645)
        '
        'grd_Primes
        '
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grd_Primes.DisplayLayout.Appearance = Appearance4
        Me.grd_Primes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd_Primes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.grd_Primes.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grd_Primes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.grd_Primes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BackColor2 = System.Drawing.SystemColors.Control
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grd_Primes.DisplayLayout.GroupByBox.PromptAppearance = Appearance10
        Me.grd_Primes.DisplayLayout.MaxColScrollRegions = 1
        Me.grd_Primes.DisplayLayout.MaxRowScrollRegions = 1
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grd_Primes.DisplayLayout.Override.ActiveCellAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grd_Primes.DisplayLayout.Override.ActiveRowAppearance = Appearance12
        Me.grd_Primes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grd_Primes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Me.grd_Primes.DisplayLayout.Override.CardAreaAppearance = Appearance13
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.ForeColor = System.Drawing.Color.Blue
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grd_Primes.DisplayLayout.Override.CellAppearance = Appearance14
        Me.grd_Primes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grd_Primes.DisplayLayout.Override.CellPadding = 0
        Appearance7.BackColor = System.Drawing.SystemColors.Control
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.grd_Primes.DisplayLayout.Override.GroupByRowAppearance = Appearance7
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Left
        Me.grd_Primes.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.grd_Primes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grd_Primes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.grd_Primes.DisplayLayout.Override.RowAppearance = Appearance5
        Me.grd_Primes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grd_Primes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance19
        Me.grd_Primes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grd_Primes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grd_Primes.Location = New System.Drawing.Point(1, 416)
        Me.grd_Primes.Margin = New System.Windows.Forms.Padding(2)
        Me.grd_Primes.Name = "grd_Primes"
        Me.grd_Primes.Size = New System.Drawing.Size(150, 60)
        Me.grd_Primes.TabIndex = 1
        Me.grd_Primes.TabStop = False
        Me.grd_Primes.Text = "UltraGrid1"
        '
        'rtb_CalcPrimes
        '
        Me.rtb_CalcPrimes.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtb_CalcPrimes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rtb_CalcPrimes.Location = New System.Drawing.Point(3, 3)
        Me.rtb_CalcPrimes.Name = "rtb_CalcPrimes"
        Me.rtb_CalcPrimes.Size = New System.Drawing.Size(132, 387)
        Me.rtb_CalcPrimes.TabIndex = 0
        Me.rtb_CalcPrimes.Text = ""
        Me.rtb_CalcPrimes.WordWrap = False
        '
        'UltraToolTip_Mgr
        '
        Me.UltraToolTip_Mgr.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Default
        '
        'TStrip_AssDette
        '
        Me.TStrip_AssDette.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbarLblAssDette, Me.ToolStripSeparator5, Me.tbarBtnModifer, Me.ToolStripSeparator3, Me.tbarBtnSave, Me.ToolStripSeparator1, Me.ToolStripSeparator4, Me.ToolStripSeparator2, Me.tbarBtnCancel, Me.tbarLbl_SpacerBlancs, Me.tBar_Help, Me.ToolStripSeparator6, Me.ToolStripSeparator7, Me.tbarBtnHideForm, Me.tbarProgrBar})
        Me.TStrip_AssDette.Location = New System.Drawing.Point(0, 0)
        Me.TStrip_AssDette.Name = "TStrip_AssDette"
        Me.TStrip_AssDette.Size = New System.Drawing.Size(892, 25)
        Me.TStrip_AssDette.TabIndex = 6
        Me.TStrip_AssDette.Text = "ToolStrip1"
        '
        'tbarLblAssDette
        '
        Me.tbarLblAssDette.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbarLblAssDette.ForeColor = System.Drawing.Color.Navy
        Me.tbarLblAssDette.Name = "tbarLblAssDette"
        Me.tbarLblAssDette.Size = New System.Drawing.Size(91, 22)
        Me.tbarLblAssDette.Text = "ASSUR-DETTE"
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
        Me.tbarProgrBar.Value = 2
        Me.tbarProgrBar.Visible = False
        '
        'OleDbCnn_CL_AssDette
        '
        Me.OleDbCnn_CL_AssDette.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\Databases\LS_CLIENT_" & _
            "2_0.mdb;Persist Security Info=True"
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbCnn_CL_AssDette
        Me.OleDbSelectCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ASDET_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "ASDET_NoClient")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbCnn_CL_AssDette
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ASDET_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "ASDET_NoClient"), New System.Data.OleDb.OleDbParameter("ASDET_bTitulaire", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bTitulaire"), New System.Data.OleDb.OleDbParameter("ASDET_TitulaireNom", System.Data.OleDb.OleDbType.[WChar], 100, "ASDET_TitulaireNom"), New System.Data.OleDb.OleDbParameter("ASDET_Age", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_Age"), New System.Data.OleDb.OleDbParameter("ASDET_Sexe", System.Data.OleDb.OleDbType.[WChar], 1, "ASDET_Sexe"), New System.Data.OleDb.OleDbParameter("ASDET_Fumeur", System.Data.OleDb.OleDbType.[WChar], 3, "ASDET_Fumeur"), New System.Data.OleDb.OleDbParameter("ASDET_Classe", System.Data.OleDb.OleDbType.[WChar], 2, "ASDET_Classe"), New System.Data.OleDb.OleDbParameter("ASDET_MtSalaireAnn", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "ASDET_MtSalaireAnn", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ASDET_bTravailDomicile", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bTravailDomicile"), New System.Data.OleDb.OleDbParameter("ASDET_SurprimAsInval_Pc", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_SurprimAsInval_Pc"), New System.Data.OleDb.OleDbParameter("ASDET_SurprimAsVie_Pc", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_SurprimAsVie_Pc"), New System.Data.OleDb.OleDbParameter("ASDET_StructPrime", System.Data.OleDb.OleDbType.[WChar], 3, "ASDET_StructPrime"), New System.Data.OleDb.OleDbParameter("ASDET_L1_MtInval", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "ASDET_L1_MtInval", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ASDET_L1_Carence", System.Data.OleDb.OleDbType.[WChar], 3, "ASDET_L1_Carence"), New System.Data.OleDb.OleDbParameter("ASDET_L1_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_L1_Car_Rang"), New System.Data.OleDb.OleDbParameter("ASDET_L1_Periode", System.Data.OleDb.OleDbType.[WChar], 2, "ASDET_L1_Periode"), New System.Data.OleDb.OleDbParameter("ASDET_L1_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_L1_Per_Rang"), New System.Data.OleDb.OleDbParameter("ASDET_L1_MtAss_Vie", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "ASDET_L1_MtAss_Vie", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ASDET_L2_MtInval", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "ASDET_L2_MtInval", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ASDET_L2_Carence", System.Data.OleDb.OleDbType.[WChar], 3, "ASDET_L2_Carence"), New System.Data.OleDb.OleDbParameter("ASDET_L2_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_L2_Car_Rang"), New System.Data.OleDb.OleDbParameter("ASDET_L2_Periode", System.Data.OleDb.OleDbType.[WChar], 2, "ASDET_L2_Periode"), New System.Data.OleDb.OleDbParameter("ASDET_L2_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_L2_Per_Rang"), New System.Data.OleDb.OleDbParameter("ASDET_L2_MtAss_Vie", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "ASDET_L2_MtAss_Vie", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ASDET_L3_MtInval", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "ASDET_L3_MtInval", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ASDET_L3_Carence", System.Data.OleDb.OleDbType.[WChar], 3, "ASDET_L3_Carence"), New System.Data.OleDb.OleDbParameter("ASDET_L3_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_L3_Car_Rang"), New System.Data.OleDb.OleDbParameter("ASDET_L3_Periode", System.Data.OleDb.OleDbType.[WChar], 2, "ASDET_L3_Periode"), New System.Data.OleDb.OleDbParameter("ASDET_L3_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_L3_Per_Rang"), New System.Data.OleDb.OleDbParameter("ASDET_L3_MtAss_Vie", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "ASDET_L3_MtAss_Vie", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ASDET_bGar_Assurabil", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bGar_Assurabil"), New System.Data.OleDb.OleDbParameter("ASDET_Mt_Gar_Assurabil", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "ASDET_Mt_Gar_Assurabil", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ASDET_bGar_ProfHabit", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bGar_ProfHabit"), New System.Data.OleDb.OleDbParameter("ASDET_Gar_ProfHabit_Periode", System.Data.OleDb.OleDbType.[WChar], 2, "ASDET_Gar_ProfHabit_Periode"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_InvalPartiel", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bGar_InvalPartiel"), New System.Data.OleDb.OleDbParameter("ASDET_Gar_InvalPartiel_Periode", System.Data.OleDb.OleDbType.[WChar], 3, "ASDET_Gar_InvalPartiel_Periode"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_Rdp_Chosen", System.Data.OleDb.OleDbType.[WChar], 3, "ASDET_bGar_Rdp_Chosen"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_IndemRetro", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bGar_IndemRetro"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_VIH_Prof", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bGar_VIH_Prof"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_ProlongInv", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bGar_ProlongInv"), New System.Data.OleDb.OleDbParameter("ASDET_Gar_ProlongInv_Mt", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "ASDET_Gar_ProlongInv_Mt", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ASDET_DtCree", System.Data.OleDb.OleDbType.[Date], 0, "ASDET_DtCree"), New System.Data.OleDb.OleDbParameter("ASDET_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, "ASDET_DtDerniereMaj"), New System.Data.OleDb.OleDbParameter("ASDET_bProtPerso", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bProtPerso"), New System.Data.OleDb.OleDbParameter("ASDET_bProtCom", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bProtCom"), New System.Data.OleDb.OleDbParameter("ASDET_bProtMulti", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bProtMulti"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_CreanceConj", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bGar_CreanceConj"), New System.Data.OleDb.OleDbParameter("ASDET_bDroit_Transform", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bDroit_Transform"), New System.Data.OleDb.OleDbParameter("ASDET_bProtMedecin", System.Data.OleDb.OleDbType.[Boolean], 2, "ASDET_bProtMedecin"), New System.Data.OleDb.OleDbParameter("Original_ASDET_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ASDET_NoClient", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM t_Client_AssDet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (ASDET_NoClient = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbCnn_CL_AssDette
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ASDET_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ASDET_NoClient", System.Data.DataRowVersion.Original, Nothing)})
        '
        'da_CL_AssDette
        '
        Me.da_CL_AssDette.DeleteCommand = Me.OleDbDeleteCommand1
        Me.da_CL_AssDette.InsertCommand = Me.OleDbInsertCommand
        Me.da_CL_AssDette.SelectCommand = Me.OleDbSelectCommand1

    End Sub


End Class
