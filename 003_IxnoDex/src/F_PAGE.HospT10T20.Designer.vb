Partial Class F_PAGE
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_PAGE))
		Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance257 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance323 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		'
		'cbo_HOS_Remb_F_Protec
		'
		Appearance16.BackColor = System.Drawing.SystemColors.Control
		Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance16.BorderColor = System.Drawing.SystemColors.Window
		Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.GroupByRowAppearance = Appearance16
		Appearance17.TextHAlign = Infragistics.Win.HAlign.Left
		Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.HeaderAppearance = Appearance17
		Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
		Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance18.BackColor = System.Drawing.SystemColors.Window
		Appearance18.BorderColor = System.Drawing.Color.Silver
		Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.RowAppearance = Appearance18
		Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
		Appearance19.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.TemplateAddRowAppearance = Appearance19
		Me.cbo_HOS_Remb_F_Protec.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.cbo_HOS_Remb_F_Protec.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.cbo_HOS_Remb_F_Protec.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.cbo_HOS_Remb_F_Protec.DisplayMember = ""
		Me.cbo_HOS_Remb_F_Protec.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
		Me.cbo_HOS_Remb_F_Protec.Location = New System.Drawing.Point(322, 31)
		Me.cbo_HOS_Remb_F_Protec.Name = "cbo_HOS_Remb_F_Protec"
		Me.cbo_HOS_Remb_F_Protec.Size = New System.Drawing.Size(99, 22)
		Me.cbo_HOS_Remb_F_Protec.TabIndex = 3
		Me.cbo_HOS_Remb_F_Protec.ValueMember = ""
		'
		'chk_HOS_Remb_F_Accident
		'
		Appearance24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chk_HOS_Remb_F_Accident.Appearance = Appearance24
		Me.chk_HOS_Remb_F_Accident.Location = New System.Drawing.Point(179, 20)
		Me.chk_HOS_Remb_F_Accident.Name = "chk_HOS_Remb_F_Accident"
		Me.chk_HOS_Remb_F_Accident.Size = New System.Drawing.Size(146, 46)
		Me.chk_HOS_Remb_F_Accident.TabIndex = 2
		Me.chk_HOS_Remb_F_Accident.Text = "à la suite d'un accident"
		'
		'cmdHlp_HOS_Remb_F
		'
		Appearance25.Image = CType(resources.GetObject("Appearance310.Image"), Object)
		Me.cmdHlp_HOS_Remb_F.Appearance = Appearance25
		Me.cmdHlp_HOS_Remb_F.HotTracking = True
		Me.cmdHlp_HOS_Remb_F.Location = New System.Drawing.Point(3, 31)
		Me.cmdHlp_HOS_Remb_F.Name = "cmdHlp_HOS_Remb_F"
		Me.cmdHlp_HOS_Remb_F.Size = New System.Drawing.Size(22, 21)
		Me.cmdHlp_HOS_Remb_F.TabIndex = 0
		'
		'chk_HOS_Remb_F_Acc_Mal
		'
		Appearance30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chk_HOS_Remb_F_Acc_Mal.Appearance = Appearance30
		Me.chk_HOS_Remb_F_Acc_Mal.Location = New System.Drawing.Point(31, 20)
		Me.chk_HOS_Remb_F_Acc_Mal.Name = "chk_HOS_Remb_F_Acc_Mal"
		Me.chk_HOS_Remb_F_Acc_Mal.Size = New System.Drawing.Size(144, 46)
		Me.chk_HOS_Remb_F_Acc_Mal.TabIndex = 1
		Me.chk_HOS_Remb_F_Acc_Mal.Text = "à la suite d'un accident ou d'une maladie"
		'
		'GBox_HOS_Hosp
		'
		Appearance26.ForeColor = System.Drawing.Color.Blue
		Me.GBox_HOS_Hosp.Appearance = Appearance26
		Me.GBox_HOS_Hosp.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
		Me.GBox_HOS_Hosp.Controls.Add(Me.lbl_HOS_Hosp_Indem_Journ)
		Me.GBox_HOS_Hosp.Controls.Add(Me.cbo_HOS_Hos_IndemJr)
		Me.GBox_HOS_Hosp.Controls.Add(Me.chk_HOS_Hos_Accident)
		Me.GBox_HOS_Hosp.Controls.Add(Me.cmdHlp_HOS_Hosp)
		Me.GBox_HOS_Hosp.Controls.Add(Me.chk_HOS_Hos_Acc_Mal)
		Me.GBox_HOS_Hosp.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Appearance32.FontData.SizeInPoints = 9.0!
		Appearance32.ForeColor = System.Drawing.Color.Blue
		Me.GBox_HOS_Hosp.HeaderAppearance = Appearance32
		Me.GBox_HOS_Hosp.Location = New System.Drawing.Point(2, 12)
		Me.GBox_HOS_Hosp.Name = "GBox_HOS_Hosp"
		Me.GBox_HOS_Hosp.Size = New System.Drawing.Size(435, 73)
		Me.GBox_HOS_Hosp.SupportThemes = False
		Me.GBox_HOS_Hosp.TabIndex = 58
		Me.GBox_HOS_Hosp.Text = " Hospitalisation ou convalescence "
		'
		'lbl_HOS_Hosp_Indem_Journ
		'
		Appearance33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance33.TextHAlign = Infragistics.Win.HAlign.Center
		Appearance33.TextVAlign = Infragistics.Win.VAlign.Middle
		Me.lbl_HOS_Hosp_Indem_Journ.Appearance = Appearance33
		Me.lbl_HOS_Hosp_Indem_Journ.Location = New System.Drawing.Point(324, 14)
		Me.lbl_HOS_Hosp_Indem_Journ.Name = "lbl_HOS_Hosp_Indem_Journ"
		Me.lbl_HOS_Hosp_Indem_Journ.Size = New System.Drawing.Size(108, 20)
		Me.lbl_HOS_Hosp_Indem_Journ.TabIndex = 63
		Me.lbl_HOS_Hosp_Indem_Journ.Text = "Indemnité journalière"
		'
		'cbo_HOS_Hos_IndemJr
		'
		Appearance23.ForeColor = System.Drawing.Color.Blue
		Me.cbo_HOS_Hos_IndemJr.Appearance = Appearance23
		Me.cbo_HOS_Hos_IndemJr.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Appearance21.BackColor = System.Drawing.SystemColors.Window
		Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Appearance = Appearance21
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
		Appearance44.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance44.BorderColor = System.Drawing.SystemColors.Window
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.GroupByBox.Appearance = Appearance44
		Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance45
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance41.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance41.BackColor2 = System.Drawing.SystemColors.Control
		Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.GroupByBox.PromptAppearance = Appearance41
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.MaxColScrollRegions = 1
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.MaxRowScrollRegions = 1
		Appearance42.BackColor = System.Drawing.SystemColors.Window
		Appearance42.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.ActiveCellAppearance = Appearance42
		Appearance43.BackColor = System.Drawing.SystemColors.Highlight
		Appearance43.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.ActiveRowAppearance = Appearance43
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance46.BackColor = System.Drawing.SystemColors.Window
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.CardAreaAppearance = Appearance46
		Appearance47.BorderColor = System.Drawing.Color.Silver
		Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.CellAppearance = Appearance47
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.CellPadding = 0
		Appearance48.BackColor = System.Drawing.SystemColors.Control
		Appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance48.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance48.BorderColor = System.Drawing.SystemColors.Window
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.GroupByRowAppearance = Appearance48
		Appearance49.TextHAlign = Infragistics.Win.HAlign.Left
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.HeaderAppearance = Appearance49
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance50.BackColor = System.Drawing.SystemColors.Window
		Appearance50.BorderColor = System.Drawing.Color.Silver
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.RowAppearance = Appearance50
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
		Appearance51.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.Override.TemplateAddRowAppearance = Appearance51
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.cbo_HOS_Hos_IndemJr.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.cbo_HOS_Hos_IndemJr.DisplayMember = ""
		Me.cbo_HOS_Hos_IndemJr.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
		Me.cbo_HOS_Hos_IndemJr.Location = New System.Drawing.Point(334, 37)
		Me.cbo_HOS_Hos_IndemJr.Name = "cbo_HOS_Hos_IndemJr"
		Me.cbo_HOS_Hos_IndemJr.Size = New System.Drawing.Size(89, 22)
		Me.cbo_HOS_Hos_IndemJr.TabIndex = 3
		Me.cbo_HOS_Hos_IndemJr.ValueMember = ""
		'
		'chk_HOS_Hos_Accident
		'
		Appearance55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chk_HOS_Hos_Accident.Appearance = Appearance55
		Me.chk_HOS_Hos_Accident.Location = New System.Drawing.Point(181, 20)
		Me.chk_HOS_Hos_Accident.Name = "chk_HOS_Hos_Accident"
		Me.chk_HOS_Hos_Accident.Size = New System.Drawing.Size(146, 43)
		Me.chk_HOS_Hos_Accident.TabIndex = 2
		Me.chk_HOS_Hos_Accident.Text = "à la suite d'un accident"
		'
		'cmdHlp_HOS_Hosp
		'
		Appearance56.Image = CType(resources.GetObject("Appearance329.Image"), Object)
		Me.cmdHlp_HOS_Hosp.Appearance = Appearance56
		Me.cmdHlp_HOS_Hosp.HotTracking = True
		Me.cmdHlp_HOS_Hosp.Location = New System.Drawing.Point(4, 28)
		Me.cmdHlp_HOS_Hosp.Name = "cmdHlp_HOS_Hosp"
		Me.cmdHlp_HOS_Hosp.Size = New System.Drawing.Size(22, 21)
		Me.cmdHlp_HOS_Hosp.TabIndex = 0
		'
		'chk_HOS_Hos_Acc_Mal
		'
		Appearance257.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chk_HOS_Hos_Acc_Mal.Appearance = Appearance257
		Me.chk_HOS_Hos_Acc_Mal.Location = New System.Drawing.Point(32, 20)
		Me.chk_HOS_Hos_Acc_Mal.Name = "chk_HOS_Hos_Acc_Mal"
		Me.chk_HOS_Hos_Acc_Mal.Size = New System.Drawing.Size(144, 43)
		Me.chk_HOS_Hos_Acc_Mal.TabIndex = 1
		Me.chk_HOS_Hos_Acc_Mal.Text = "à la suite d'un accident ou d'une maladie"
		'
		'UltraTabPageControl3
		'
		Me.UltraTabPageControl3.AutoScroll = True
		Me.UltraTabPageControl3.Controls.Add(Me.GBox_RET_Retour)
		Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl3.Margin = New System.Windows.Forms.Padding(2)
		Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
		Me.UltraTabPageControl3.Size = New System.Drawing.Size(592, 757)
		'
		'GBox_RET_Retour
		'
		Appearance13.ForeColor = System.Drawing.Color.Blue
		Me.GBox_RET_Retour.Appearance = Appearance13
		Me.GBox_RET_Retour.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
		Me.GBox_RET_Retour.Controls.Add(Me.cmdHlp_RET_RetPrime65)
		Me.GBox_RET_Retour.Controls.Add(Me.chk_RET_RetPrime65)
		Me.GBox_RET_Retour.Controls.Add(Me.cmdHlp_RET_RetPrime)
		Me.GBox_RET_Retour.Controls.Add(Me.chk_RET_RetPrime)
		Appearance15.FontData.SizeInPoints = 9.0!
		Appearance15.ForeColor = System.Drawing.Color.Blue
		Me.GBox_RET_Retour.HeaderAppearance = Appearance15
		Me.GBox_RET_Retour.Location = New System.Drawing.Point(2, 12)
		Me.GBox_RET_Retour.Name = "GBox_RET_Retour"
		Me.GBox_RET_Retour.Size = New System.Drawing.Size(435, 106)
		Me.GBox_RET_Retour.SupportThemes = False
		Me.GBox_RET_Retour.TabIndex = 80
		Me.GBox_RET_Retour.Text = "  Remboursement des primes "
		'
		'cmdHlp_RET_RetPrime65
		'
		Appearance34.Image = CType(resources.GetObject("Appearance333.Image"), Object)
		Me.cmdHlp_RET_RetPrime65.Appearance = Appearance34
		Me.cmdHlp_RET_RetPrime65.HotTracking = True
		Me.cmdHlp_RET_RetPrime65.Location = New System.Drawing.Point(14, 68)
		Me.cmdHlp_RET_RetPrime65.Name = "cmdHlp_RET_RetPrime65"
		Me.cmdHlp_RET_RetPrime65.Size = New System.Drawing.Size(22, 21)
		Me.cmdHlp_RET_RetPrime65.TabIndex = 2
		'
		'chk_RET_RetPrime65
		'
		Appearance36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chk_RET_RetPrime65.Appearance = Appearance36
		Me.chk_RET_RetPrime65.Location = New System.Drawing.Point(42, 68)
		Me.chk_RET_RetPrime65.Name = "chk_RET_RetPrime65"
		Me.chk_RET_RetPrime65.Size = New System.Drawing.Size(291, 21)
		Me.chk_RET_RetPrime65.TabIndex = 3
		Me.chk_RET_RetPrime65.Text = "Remboursement de primes à 65 ans"
		'
		'cmdHlp_RET_RetPrime
		'
		Appearance35.Image = CType(resources.GetObject("Appearance335.Image"), Object)
		Me.cmdHlp_RET_RetPrime.Appearance = Appearance35
		Me.cmdHlp_RET_RetPrime.HotTracking = True
		Me.cmdHlp_RET_RetPrime.Location = New System.Drawing.Point(14, 30)
		Me.cmdHlp_RET_RetPrime.Name = "cmdHlp_RET_RetPrime"
		Me.cmdHlp_RET_RetPrime.Size = New System.Drawing.Size(22, 21)
		Me.cmdHlp_RET_RetPrime.TabIndex = 0
		'
		'chk_RET_RetPrime
		'
		Appearance37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chk_RET_RetPrime.Appearance = Appearance37
		Me.chk_RET_RetPrime.Location = New System.Drawing.Point(42, 30)
		Me.chk_RET_RetPrime.Name = "chk_RET_RetPrime"
		Me.chk_RET_RetPrime.Size = New System.Drawing.Size(291, 21)
		Me.chk_RET_RetPrime.TabIndex = 1
		Me.chk_RET_RetPrime.Text = "Remboursement de primes aux 15 ans"
		'
		'UltraTabPageControl13
		'
		Me.UltraTabPageControl13.AutoScroll = True
		Me.UltraTabPageControl13.Controls.Add(Me.SousAssVie)
		Me.UltraTabPageControl13.Controls.Add(Me.GBox_Titulaire)
		Me.UltraTabPageControl13.Controls.Add(Me.GBox_Surprime)
		Me.UltraTabPageControl13.Controls.Add(Me.cmd_Print)
		Me.UltraTabPageControl13.Controls.Add(Me.cmd_Print_Cancel)
		Me.UltraTabPageControl13.Controls.Add(Me.GBox_Print)
		Me.UltraTabPageControl13.Location = New System.Drawing.Point(2, 24)
		Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
		Me.UltraTabPageControl13.Size = New System.Drawing.Size(592, 757)
		'
		'SousAssVie
		'
		Appearance20.BackColor = System.Drawing.Color.Gainsboro
		Me.SousAssVie.ContentAreaAppearance = Appearance20
		Me.SousAssVie.Controls.Add(Me.UltraExpandableGroupBoxPanel3)
		Me.SousAssVie.Expanded = False
		Me.SousAssVie.ExpandedSize = New System.Drawing.Size(468, 268)
		Appearance38.ForeColor = System.Drawing.Color.Blue
		Me.SousAssVie.HeaderAppearance = Appearance38
		Me.SousAssVie.HotTracking = True
		Me.SousAssVie.Location = New System.Drawing.Point(17, 206)
		Me.SousAssVie.Name = "SousAssVie"
		Me.SousAssVie.Size = New System.Drawing.Size(468, 23)
		Me.SousAssVie.SupportThemes = False
		Me.SousAssVie.TabIndex = 11
		Me.SousAssVie.Text = " Soumission Assurance vie"
		Me.SousAssVie.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
		Me.SousAssVie.Visible = False
		'
		'UltraExpandableGroupBoxPanel3
		'
		Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txt_DMA_CapAss)
		Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txt_CapAss3)
		Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txt_CapAss2)
		Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txt_CapAss1)
		Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lbl_DMA_CapAss)
		Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.chk_DMA)
		Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.chk_exo_primes)
		Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.gbox_T10T20_Complete)
		Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.chk_T10T20_Complete)
		Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lbl_CapAss)
		Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.chk_T10T20_Abregee)
		Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lbl_Avenants_T10T20)
		Me.UltraExpandableGroupBoxPanel3.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraExpandableGroupBoxPanel3.Name = "UltraExpandableGroupBoxPanel3"
		Me.UltraExpandableGroupBoxPanel3.Size = New System.Drawing.Size(462, 246)
		Me.UltraExpandableGroupBoxPanel3.TabIndex = 0
		Me.UltraExpandableGroupBoxPanel3.Visible = False
		'
		'txt_DMA_CapAss
		'
		Me.txt_DMA_CapAss.AllowLeavingOfBlankControl = True
		Me.txt_DMA_CapAss.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Français
		Me.txt_DMA_CapAss.Location = New System.Drawing.Point(346, 210)
		Me.txt_DMA_CapAss.MaxRange = CType(2000000, Long)
		Me.txt_DMA_CapAss.MinRange = CType(50000, Long)
		Me.txt_DMA_CapAss.Name = "txt_DMA_CapAss"
		Me.txt_DMA_CapAss.OnGroupError = False
		Me.txt_DMA_CapAss.Precision = CType(1000, Long)
		Me.txt_DMA_CapAss.Size = New System.Drawing.Size(71, 20)
		Me.txt_DMA_CapAss.TabIndex = 76
		Me.txt_DMA_CapAss.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txt_DMA_CapAss.Value = New Decimal(New Integer() {0, 0, 0, 0})
		Me.txt_DMA_CapAss.Visible = False
		'
		'txt_CapAss3
		'
		Me.txt_CapAss3.AllowLeavingOfBlankControl = True
		Me.txt_CapAss3.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Français
		Me.txt_CapAss3.Location = New System.Drawing.Point(249, 23)
		Me.txt_CapAss3.MaxRange = CType(2000000, Long)
		Me.txt_CapAss3.MinRange = CType(50000, Long)
		Me.txt_CapAss3.Name = "txt_CapAss3"
		Me.txt_CapAss3.OnGroupError = False
		Me.txt_CapAss3.Precision = CType(1000, Long)
		Me.txt_CapAss3.Size = New System.Drawing.Size(71, 20)
		Me.txt_CapAss3.TabIndex = 75
		Me.txt_CapAss3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txt_CapAss3.Value = New Decimal(New Integer() {0, 0, 0, 0})
		Me.txt_CapAss3.Visible = False
		'
		'txt_CapAss2
		'
		Me.txt_CapAss2.AllowLeavingOfBlankControl = True
		Me.txt_CapAss2.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Français
		Me.txt_CapAss2.Location = New System.Drawing.Point(172, 23)
		Me.txt_CapAss2.MaxRange = CType(2000000, Long)
		Me.txt_CapAss2.MinRange = CType(50000, Long)
		Me.txt_CapAss2.Name = "txt_CapAss2"
		Me.txt_CapAss2.OnGroupError = False
		Me.txt_CapAss2.Precision = CType(1000, Long)
		Me.txt_CapAss2.Size = New System.Drawing.Size(71, 20)
		Me.txt_CapAss2.TabIndex = 74
		Me.txt_CapAss2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txt_CapAss2.Value = New Decimal(New Integer() {0, 0, 0, 0})
		Me.txt_CapAss2.Visible = False
		'
		'txt_CapAss1
		'
		Me.txt_CapAss1.AllowLeavingOfBlankControl = True
		Me.txt_CapAss1.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Français
		Me.txt_CapAss1.Location = New System.Drawing.Point(95, 23)
		Me.txt_CapAss1.MaxRange = CType(2000000, Long)
		Me.txt_CapAss1.MinRange = CType(50000, Long)
		Me.txt_CapAss1.Name = "txt_CapAss1"
		Me.txt_CapAss1.OnGroupError = False
		Me.txt_CapAss1.Precision = CType(1000, Long)
		Me.txt_CapAss1.Size = New System.Drawing.Size(71, 20)
		Me.txt_CapAss1.TabIndex = 73
		Me.txt_CapAss1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txt_CapAss1.Value = New Decimal(New Integer() {0, 0, 0, 0})
		Me.txt_CapAss1.Visible = False
		'
		'lbl_DMA_CapAss
		'
		Appearance39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance39.TextHAlign = Infragistics.Win.HAlign.Center
		Appearance39.TextVAlign = Infragistics.Win.VAlign.Middle
		Me.lbl_DMA_CapAss.Appearance = Appearance39
		Me.lbl_DMA_CapAss.BackColor = System.Drawing.Color.Gainsboro
		Me.lbl_DMA_CapAss.Location = New System.Drawing.Point(244, 203)
		Me.lbl_DMA_CapAss.Name = "lbl_DMA_CapAss"
		Me.lbl_DMA_CapAss.Size = New System.Drawing.Size(96, 33)
		Me.lbl_DMA_CapAss.TabIndex = 71
		Me.lbl_DMA_CapAss.Text = "Capital assuré :"
		Me.lbl_DMA_CapAss.Visible = False
		'
		'chk_DMA
		'
		Appearance31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chk_DMA.Appearance = Appearance31
		Me.chk_DMA.BackColor = System.Drawing.Color.Gainsboro
		Me.chk_DMA.Location = New System.Drawing.Point(25, 202)
		Me.chk_DMA.Name = "chk_DMA"
		Me.chk_DMA.Size = New System.Drawing.Size(213, 36)
		Me.chk_DMA.TabIndex = 69
		Me.chk_DMA.Text = "DMA (décès mutilation accidentel)"
		Me.chk_DMA.Visible = False
		'
		'chk_exo_primes
		'
		Appearance29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chk_exo_primes.Appearance = Appearance29
		Me.chk_exo_primes.BackColor = System.Drawing.Color.Gainsboro
		Me.chk_exo_primes.Location = New System.Drawing.Point(25, 175)
		Me.chk_exo_primes.Name = "chk_exo_primes"
		Me.chk_exo_primes.Size = New System.Drawing.Size(213, 36)
		Me.chk_exo_primes.TabIndex = 68
		Me.chk_exo_primes.Text = "Exonération des primes"
		Me.chk_exo_primes.Visible = False
		'
		'gbox_T10T20_Complete
		'
		Me.gbox_T10T20_Complete.BackColor = System.Drawing.Color.Gainsboro
		Me.gbox_T10T20_Complete.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
		Me.gbox_T10T20_Complete.Controls.Add(Me.txt_CapAssT20)
		Me.gbox_T10T20_Complete.Controls.Add(Me.txt_CapAssT10)
		Me.gbox_T10T20_Complete.Controls.Add(Me.lbl_CapAssT20)
		Me.gbox_T10T20_Complete.Controls.Add(Me.lbl_CapAssT10)
		Me.gbox_T10T20_Complete.Controls.Add(Me.chk_T10)
		Me.gbox_T10T20_Complete.Controls.Add(Me.chk_T20)
		Me.gbox_T10T20_Complete.Location = New System.Drawing.Point(13, 72)
		Me.gbox_T10T20_Complete.Name = "gbox_T10T20_Complete"
		Me.gbox_T10T20_Complete.Size = New System.Drawing.Size(449, 76)
		Me.gbox_T10T20_Complete.SupportThemes = False
		Me.gbox_T10T20_Complete.TabIndex = 67
		Me.gbox_T10T20_Complete.Visible = False
		'
		'txt_CapAssT20
		'
		Me.txt_CapAssT20.AllowLeavingOfBlankControl = True
		Me.txt_CapAssT20.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Français
		Me.txt_CapAssT20.Location = New System.Drawing.Point(348, 34)
		Me.txt_CapAssT20.MaxRange = CType(2000000, Long)
		Me.txt_CapAssT20.MinRange = CType(50000, Long)
		Me.txt_CapAssT20.Name = "txt_CapAssT20"
		Me.txt_CapAssT20.OnGroupError = False
		Me.txt_CapAssT20.Precision = CType(1000, Long)
		Me.txt_CapAssT20.Size = New System.Drawing.Size(71, 20)
		Me.txt_CapAssT20.TabIndex = 75
		Me.txt_CapAssT20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txt_CapAssT20.Value = New Decimal(New Integer() {0, 0, 0, 0})
		Me.txt_CapAssT20.Visible = False
		'
		'txt_CapAssT10
		'
		Me.txt_CapAssT10.AllowLeavingOfBlankControl = True
		Me.txt_CapAssT10.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Français
		Me.txt_CapAssT10.Location = New System.Drawing.Point(348, 8)
		Me.txt_CapAssT10.MaxRange = CType(2000000, Long)
		Me.txt_CapAssT10.MinRange = CType(50000, Long)
		Me.txt_CapAssT10.Name = "txt_CapAssT10"
		Me.txt_CapAssT10.OnGroupError = False
		Me.txt_CapAssT10.Precision = CType(1000, Long)
		Me.txt_CapAssT10.Size = New System.Drawing.Size(71, 20)
		Me.txt_CapAssT10.TabIndex = 74
		Me.txt_CapAssT10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txt_CapAssT10.Value = New Decimal(New Integer() {0, 0, 0, 0})
		Me.txt_CapAssT10.Visible = False
		'
		'lbl_CapAssT20
		'
		Appearance40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance40.TextHAlign = Infragistics.Win.HAlign.Center
		Appearance40.TextVAlign = Infragistics.Win.VAlign.Middle
		Me.lbl_CapAssT20.Appearance = Appearance40
		Me.lbl_CapAssT20.Location = New System.Drawing.Point(244, 35)
		Me.lbl_CapAssT20.Name = "lbl_CapAssT20"
		Me.lbl_CapAssT20.Size = New System.Drawing.Size(96, 18)
		Me.lbl_CapAssT20.TabIndex = 47
		Me.lbl_CapAssT20.Text = "Capital assuré :"
		Me.lbl_CapAssT20.Visible = False
		'
		'lbl_CapAssT10
		'
		Appearance323.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance323.TextHAlign = Infragistics.Win.HAlign.Center
		Appearance323.TextVAlign = Infragistics.Win.VAlign.Middle
		Me.lbl_CapAssT10.Appearance = Appearance323
		Me.lbl_CapAssT10.Location = New System.Drawing.Point(244, 7)
		Me.lbl_CapAssT10.Name = "lbl_CapAssT10"
		Me.lbl_CapAssT10.Size = New System.Drawing.Size(96, 18)
		Me.lbl_CapAssT10.TabIndex = 45
		Me.lbl_CapAssT10.Text = "Capital assuré :"
		Me.lbl_CapAssT10.Visible = False
		'
		'chk_T10
		'
		Appearance27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chk_T10.Appearance = Appearance27
		Me.chk_T10.Location = New System.Drawing.Point(47, 7)
		Me.chk_T10.Name = "chk_T10"
		Me.chk_T10.Size = New System.Drawing.Size(213, 21)
		Me.chk_T10.TabIndex = 2
		Me.chk_T10.Text = "Temporaire 10 ans"
		'
		'chk_T20
		'
		Appearance28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.chk_T20.Appearance = Appearance28
		Me.chk_T20.Location = New System.Drawing.Point(47, 33)
		Me.chk_T20.Name = "chk_T20"
		Me.chk_T20.Size = New System.Drawing.Size(213, 23)
		Me.chk_T20.TabIndex = 6
		Me.chk_T20.Text = "Temporaire 20 ans"
		'
		'chk_T10T20_Complete
		'
		Appearance22.FontData.SizeInPoints = 10.0!
		Appearance22.ForeColor = System.Drawing.Color.Blue
		Me.chk_T10T20_Complete.Appearance = Appearance22
		Me.chk_T10T20_Complete.BackColor = System.Drawing.Color.Gainsboro
		Me.chk_T10T20_Complete.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
		Me.chk_T10T20_Complete.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chk_T10T20_Complete.Location = New System.Drawing.Point(13, 47)
		Me.chk_T10T20_Complete.Margin = New System.Windows.Forms.Padding(2)
		Me.chk_T10T20_Complete.Name = "chk_T10T20_Complete"
		Me.chk_T10T20_Complete.Size = New System.Drawing.Size(325, 35)
		Me.chk_T10T20_Complete.TabIndex = 66
		Me.chk_T10T20_Complete.Text = "Soumission complète"
		'
		'lbl_CapAss
		'
		Appearance52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.lbl_CapAss.Appearance = Appearance52
		Me.lbl_CapAss.BackColor = System.Drawing.Color.Gainsboro
		Me.lbl_CapAss.Location = New System.Drawing.Point(13, 23)
		Me.lbl_CapAss.Name = "lbl_CapAss"
		Me.lbl_CapAss.Size = New System.Drawing.Size(115, 31)
		Me.lbl_CapAss.TabIndex = 62
		Me.lbl_CapAss.Text = "Capital assuré  :"
		Me.lbl_CapAss.Visible = False
		'
		'chk_T10T20_Abregee
		'
		Appearance53.FontData.SizeInPoints = 10.0!
		Appearance53.ForeColor = System.Drawing.Color.Blue
		Me.chk_T10T20_Abregee.Appearance = Appearance53
		Me.chk_T10T20_Abregee.BackColor = System.Drawing.Color.Gainsboro
		Me.chk_T10T20_Abregee.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
		Me.chk_T10T20_Abregee.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chk_T10T20_Abregee.Checked = True
		Me.chk_T10T20_Abregee.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chk_T10T20_Abregee.Location = New System.Drawing.Point(12, -2)
		Me.chk_T10T20_Abregee.Margin = New System.Windows.Forms.Padding(2)
		Me.chk_T10T20_Abregee.Name = "chk_T10T20_Abregee"
		Me.chk_T10T20_Abregee.Size = New System.Drawing.Size(326, 35)
		Me.chk_T10T20_Abregee.TabIndex = 61
		Me.chk_T10T20_Abregee.Text = "Soumission abrégée"
		'
		'lbl_Avenants_T10T20
		'
		Appearance54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance54.TextHAlign = Infragistics.Win.HAlign.Left
		Appearance54.TextVAlign = Infragistics.Win.VAlign.Middle
		Me.lbl_Avenants_T10T20.Appearance = Appearance54
		Me.lbl_Avenants_T10T20.BackColor = System.Drawing.Color.Gainsboro
		Me.lbl_Avenants_T10T20.Location = New System.Drawing.Point(12, 154)
		Me.lbl_Avenants_T10T20.Name = "lbl_Avenants_T10T20"
		Me.lbl_Avenants_T10T20.Size = New System.Drawing.Size(96, 33)
		Me.lbl_Avenants_T10T20.TabIndex = 72
		Me.lbl_Avenants_T10T20.Text = "Avenants :"
		Me.lbl_Avenants_T10T20.Visible = False
		'
		'GBox_Titulaire
		'
		Appearance14.BackColor = System.Drawing.Color.Gainsboro
		Me.GBox_Titulaire.ContentAreaAppearance = Appearance14
		Me.GBox_Titulaire.Controls.Add(Me.GBox_Titulaire_Panel)
		Me.GBox_Titulaire.Expanded = False
		Me.GBox_Titulaire.ExpandedSize = New System.Drawing.Size(468, 61)
		Appearance11.ForeColor = System.Drawing.Color.Blue
		Me.GBox_Titulaire.HeaderAppearance = Appearance11
		Me.GBox_Titulaire.HotTracking = True
		Me.GBox_Titulaire.Location = New System.Drawing.Point(17, 484)
		Me.GBox_Titulaire.Name = "GBox_Titulaire"
		Me.GBox_Titulaire.Size = New System.Drawing.Size(468, 23)
		Me.GBox_Titulaire.SupportThemes = False
		Me.GBox_Titulaire.TabIndex = 0
		Me.GBox_Titulaire.Text = " Titulaire "
		Me.GBox_Titulaire.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
		'
		'GBox_Titulaire_Panel
		'
		Me.GBox_Titulaire_Panel.Controls.Add(Me.txt_Titulaire_Nom)
		Me.GBox_Titulaire_Panel.Controls.Add(Me.lbl_Titulaire_Nom)
	End Sub
#End Region
End Class
