Option Compare Text

Partial Class F_MultiConfig
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_MultiConfig))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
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
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_L1_Carence.DisplayLayout.Override.ActiveCellAppearance = Appearance1
        Appearance2.BackColor = System.Drawing.SystemColors.Highlight
        Appearance2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_L1_Carence.DisplayLayout.Override.ActiveRowAppearance = Appearance2
        Me.cbo_L1_Carence.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_L1_Carence.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_Carence.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_L1_Carence.DisplayLayout.Override.CellAppearance = Appearance4
        Me.cbo_L1_Carence.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_L1_Carence.DisplayLayout.Override.CellPadding = 0
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_Carence.DisplayLayout.Override.GroupByRowAppearance = Appearance5
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_L1_Carence.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.cbo_L1_Carence.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_L1_Carence.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.cbo_L1_Carence.DisplayLayout.Override.RowAppearance = Appearance7
        Me.cbo_L1_Carence.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_L1_Carence.DisplayLayout.Override.TemplateAddRowAppearance = Appearance8
        Me.cbo_L1_Carence.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_L1_Carence.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_L1_Carence.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_L1_Carence.DisplayMember = ""
        Me.cbo_L1_Carence.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_L1_Carence.Location = New System.Drawing.Point(139, 150)
        Me.cbo_L1_Carence.Name = "cbo_L1_Carence"
        Me.cbo_L1_Carence.Size = New System.Drawing.Size(100, 22)
        Me.cbo_L1_Carence.TabIndex = 4
        Me.cbo_L1_Carence.ValueMember = ""
        '
        'lbl_Periode_65
        '
        Appearance9.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.lbl_Periode_65.Appearance = Appearance9
        Me.lbl_Periode_65.Location = New System.Drawing.Point(260, 102)
        Me.lbl_Periode_65.Name = "lbl_Periode_65"
        Me.lbl_Periode_65.Size = New System.Drawing.Size(86, 29)
        Me.lbl_Periode_65.TabIndex = 5
        Me.lbl_Periode_65.Text = "Période d'indemnisation"
        '
        'lbl_Carence_65
        '
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.lbl_Carence_65.Appearance = Appearance10
        Me.lbl_Carence_65.Location = New System.Drawing.Point(143, 102)
        Me.lbl_Carence_65.Name = "lbl_Carence_65"
        Me.lbl_Carence_65.Size = New System.Drawing.Size(99, 44)
        Me.lbl_Carence_65.TabIndex = 4
        Me.lbl_Carence_65.Text = "Délai de carence  Accident/Maladie " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(en jours)"
        '
        'lbl_IndemInval_65
        '
        Appearance11.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.lbl_IndemInval_65.Appearance = Appearance11
        Me.lbl_IndemInval_65.Location = New System.Drawing.Point(10, 102)
        Me.lbl_IndemInval_65.Name = "lbl_IndemInval_65"
        Me.lbl_IndemInval_65.Size = New System.Drawing.Size(115, 29)
        Me.lbl_IndemInval_65.TabIndex = 3
        Me.lbl_IndemInval_65.Text = "Indemnité mensuelle d'invalidité totale"
        '
        'chk_AssurDette
        '
        Appearance12.FontData.UnderlineAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Appearance12.TextVAlign = Infragistics.Win.VAlign.Top
        Me.chk_AssurDette.Appearance = Appearance12
        Me.chk_AssurDette.Location = New System.Drawing.Point(10, 12)
        Me.chk_AssurDette.Name = "chk_AssurDette"
        Me.chk_AssurDette.Size = New System.Drawing.Size(100, 20)
        Me.chk_AssurDette.TabIndex = 0
        Me.chk_AssurDette.Text = "Assur-Dette"
        '
        'gbox_MaladieGrave
        '
        Appearance13.BorderColor3DBase = System.Drawing.Color.Black
        Me.gbox_MaladieGrave.Appearance = Appearance13
        Me.gbox_MaladieGrave.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance14.BorderColor = System.Drawing.Color.Black
        Me.gbox_MaladieGrave.ContentAreaAppearance = Appearance14
        Me.gbox_MaladieGrave.Controls.Add(Me.cmdHlp_MgExo)
        Me.gbox_MaladieGrave.Controls.Add(Me.chk_DMA_Mg)
        Me.gbox_MaladieGrave.Controls.Add(Me.chk_ExoPrimes_Mg)
        Me.gbox_MaladieGrave.Controls.Add(Me.cmdHlp_MG)
        Me.gbox_MaladieGrave.Controls.Add(Me.cboRdpMg)
        Me.gbox_MaladieGrave.Controls.Add(Me.lbl_Rdp_Mg)
        Me.gbox_MaladieGrave.Controls.Add(Me.cbo_CoverageType)
        Me.gbox_MaladieGrave.Controls.Add(Me.lbl_TypeCouvertures)
        Me.gbox_MaladieGrave.Controls.Add(Me.opt_Conditions)
        Me.gbox_MaladieGrave.Controls.Add(Me.lbl_Conditions)
        Me.gbox_MaladieGrave.Controls.Add(Me.chk_MaladieGrave)
        Me.gbox_MaladieGrave.Controls.Add(Me.txt_MgCapAss2)
        Me.gbox_MaladieGrave.Controls.Add(Me.txt_MgCapAss1)
        Me.gbox_MaladieGrave.Controls.Add(Me.lbl_MgCapAss)
        Me.gbox_MaladieGrave.Location = New System.Drawing.Point(12, 306)
        Me.gbox_MaladieGrave.Name = "gbox_MaladieGrave"
        Me.gbox_MaladieGrave.Size = New System.Drawing.Size(444, 135)
        Me.gbox_MaladieGrave.SupportThemes = False
        Me.gbox_MaladieGrave.TabIndex = 3
        '
        'cmdHlp_MgExo
        '
        Appearance15.Image = CType(resources.GetObject("Appearance81.Image"), Object)
        Me.cmdHlp_MgExo.Appearance = Appearance15
        Me.cmdHlp_MgExo.HotTracking = True
        Me.cmdHlp_MgExo.Location = New System.Drawing.Point(197, 77)
        Me.cmdHlp_MgExo.Name = "cmdHlp_MgExo"
        Me.cmdHlp_MgExo.Size = New System.Drawing.Size(25, 25)
        Me.cmdHlp_MgExo.TabIndex = 62
        '
        'chk_DMA_Mg
        '
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Appearance16.TextHAlign = Infragistics.Win.HAlign.Right
        Me.chk_DMA_Mg.Appearance = Appearance16
        Me.chk_DMA_Mg.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_DMA_Mg.Location = New System.Drawing.Point(215, 54)
        Me.chk_DMA_Mg.Name = "chk_DMA_Mg"
        Me.chk_DMA_Mg.Size = New System.Drawing.Size(209, 21)
        Me.chk_DMA_Mg.TabIndex = 5
        Me.chk_DMA_Mg.Text = "DMA (décès mutilation accidentel)"
        '
        'chk_ExoPrimes_Mg
        '
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Appearance17.TextHAlign = Infragistics.Win.HAlign.Right
        Me.chk_ExoPrimes_Mg.Appearance = Appearance17
        Me.chk_ExoPrimes_Mg.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_ExoPrimes_Mg.Location = New System.Drawing.Point(247, 81)
        Me.chk_ExoPrimes_Mg.Name = "chk_ExoPrimes_Mg"
        Me.chk_ExoPrimes_Mg.Size = New System.Drawing.Size(177, 21)
        Me.chk_ExoPrimes_Mg.TabIndex = 6
        Me.chk_ExoPrimes_Mg.Text = "Exonération des primes"
        '
        'cmdHlp_MG
        '
        Appearance18.Image = CType(resources.GetObject("Appearance84.Image"), Object)
        Me.cmdHlp_MG.Appearance = Appearance18
        Me.cmdHlp_MG.HotTracking = True
        Me.cmdHlp_MG.Location = New System.Drawing.Point(134, 27)
        Me.cmdHlp_MG.Name = "cmdHlp_MG"
        Me.cmdHlp_MG.Size = New System.Drawing.Size(25, 25)
        Me.cmdHlp_MG.TabIndex = 8
        '
        'cboRdpMg
        '
        Me.cboRdpMg.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboRdpMg.DisplayLayout.Appearance = Appearance19
        Me.cboRdpMg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRdpMg.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance20.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.cboRdpMg.DisplayLayout.GroupByBox.Appearance = Appearance20
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboRdpMg.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance21
        Me.cboRdpMg.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance22.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance22.BackColor2 = System.Drawing.SystemColors.Control
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboRdpMg.DisplayLayout.GroupByBox.PromptAppearance = Appearance22
        Me.cboRdpMg.DisplayLayout.MaxColScrollRegions = 1
        Me.cboRdpMg.DisplayLayout.MaxRowScrollRegions = 1
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboRdpMg.DisplayLayout.Override.ActiveCellAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.SystemColors.Highlight
        Appearance24.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboRdpMg.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.cboRdpMg.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboRdpMg.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Me.cboRdpMg.DisplayLayout.Override.CardAreaAppearance = Appearance25
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Appearance26.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboRdpMg.DisplayLayout.Override.CellAppearance = Appearance26
        Me.cboRdpMg.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboRdpMg.DisplayLayout.Override.CellPadding = 0
        Appearance27.BackColor = System.Drawing.SystemColors.Control
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.cboRdpMg.DisplayLayout.Override.GroupByRowAppearance = Appearance27
        Appearance28.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cboRdpMg.DisplayLayout.Override.HeaderAppearance = Appearance28
        Me.cboRdpMg.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboRdpMg.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.cboRdpMg.DisplayLayout.Override.RowAppearance = Appearance29
        Me.cboRdpMg.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboRdpMg.DisplayLayout.Override.TemplateAddRowAppearance = Appearance30
        Me.cboRdpMg.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboRdpMg.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboRdpMg.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboRdpMg.DisplayMember = ""
        Me.cboRdpMg.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboRdpMg.Location = New System.Drawing.Point(336, 108)
        Me.cboRdpMg.Margin = New System.Windows.Forms.Padding(2)
        Me.cboRdpMg.Name = "cboRdpMg"
        Me.cboRdpMg.Size = New System.Drawing.Size(88, 22)
        Me.cboRdpMg.TabIndex = 7
        Me.cboRdpMg.ValueMember = ""
        '
        'lbl_Rdp_Mg
        '
        Appearance31.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Appearance31.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Rdp_Mg.Appearance = Appearance31
        Me.lbl_Rdp_Mg.Location = New System.Drawing.Point(223, 108)
        Me.lbl_Rdp_Mg.Name = "lbl_Rdp_Mg"
        Me.lbl_Rdp_Mg.Size = New System.Drawing.Size(111, 20)
        Me.lbl_Rdp_Mg.TabIndex = 61
        Me.lbl_Rdp_Mg.Text = "Retour de primes :"
        '
        'cbo_CoverageType
        '
        Appearance32.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.cbo_CoverageType.Appearance = Appearance32
        Me.cbo_CoverageType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_CoverageType.DisplayLayout.Appearance = Appearance33
        Me.cbo_CoverageType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CoverageType.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_CoverageType.DisplayLayout.GroupByBox.Appearance = Appearance34
        Appearance35.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_CoverageType.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance35
        Me.cbo_CoverageType.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance36.BackColor2 = System.Drawing.SystemColors.Control
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance36.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_CoverageType.DisplayLayout.GroupByBox.PromptAppearance = Appearance36
        Me.cbo_CoverageType.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_CoverageType.DisplayLayout.MaxRowScrollRegions = 1
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_CoverageType.DisplayLayout.Override.ActiveCellAppearance = Appearance37
        Appearance38.BackColor = System.Drawing.SystemColors.Highlight
        Appearance38.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_CoverageType.DisplayLayout.Override.ActiveRowAppearance = Appearance38
        Me.cbo_CoverageType.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_CoverageType.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_CoverageType.DisplayLayout.Override.CardAreaAppearance = Appearance39
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Appearance40.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_CoverageType.DisplayLayout.Override.CellAppearance = Appearance40
        Me.cbo_CoverageType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_CoverageType.DisplayLayout.Override.CellPadding = 0
        Appearance41.BackColor = System.Drawing.SystemColors.Control
        Appearance41.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance41.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance41.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_CoverageType.DisplayLayout.Override.GroupByRowAppearance = Appearance41
        Appearance42.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_CoverageType.DisplayLayout.Override.HeaderAppearance = Appearance42
        Me.cbo_CoverageType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_CoverageType.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.cbo_CoverageType.DisplayLayout.Override.RowAppearance = Appearance43
        Me.cbo_CoverageType.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_CoverageType.DisplayLayout.Override.TemplateAddRowAppearance = Appearance44
        Me.cbo_CoverageType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_CoverageType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_CoverageType.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_CoverageType.DisplayMember = ""
        Me.cbo_CoverageType.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_CoverageType.Location = New System.Drawing.Point(247, 26)
        Me.cbo_CoverageType.Name = "cbo_CoverageType"
        Me.cbo_CoverageType.Size = New System.Drawing.Size(177, 22)
        Me.cbo_CoverageType.TabIndex = 4
        Me.cbo_CoverageType.ValueMember = ""
        '
        'lbl_TypeCouvertures
        '
        Appearance45.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Appearance45.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance45.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_TypeCouvertures.Appearance = Appearance45
        Me.lbl_TypeCouvertures.Location = New System.Drawing.Point(247, 5)
        Me.lbl_TypeCouvertures.Name = "lbl_TypeCouvertures"
        Me.lbl_TypeCouvertures.Size = New System.Drawing.Size(177, 20)
        Me.lbl_TypeCouvertures.TabIndex = 3
        Me.lbl_TypeCouvertures.Text = "Type de couverture"
        '
        'opt_Conditions
        '
        Appearance46.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.opt_Conditions.Appearance = Appearance46
        Me.opt_Conditions.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance47.TextHAlign = Infragistics.Win.HAlign.Center
        Me.opt_Conditions.ItemAppearance = Appearance47
        Me.opt_Conditions.ItemOrigin = New System.Drawing.Point(2, 0)
        ValueListItem1.DataValue = True
        ValueListItem1.DisplayText = "4"
        ValueListItem2.DataValue = False
        ValueListItem2.DisplayText = "25"
        Me.opt_Conditions.Items.Add(ValueListItem1)
        Me.opt_Conditions.Items.Add(ValueListItem2)
        Me.opt_Conditions.ItemSpacingHorizontal = 10
        Me.opt_Conditions.ItemSpacingVertical = 4
        Me.opt_Conditions.Location = New System.Drawing.Point(165, 30)
        Me.opt_Conditions.Name = "opt_Conditions"
        Me.opt_Conditions.Size = New System.Drawing.Size(75, 18)
        Me.opt_Conditions.TabIndex = 3
        '
        'lbl_Conditions
        '
        Appearance48.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Appearance48.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance48.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Conditions.Appearance = Appearance48
        Me.lbl_Conditions.Location = New System.Drawing.Point(165, 5)
        Me.lbl_Conditions.Name = "lbl_Conditions"
        Me.lbl_Conditions.Size = New System.Drawing.Size(75, 20)
        Me.lbl_Conditions.TabIndex = 2
        Me.lbl_Conditions.Text = "Conditions"
        '
        'chk_MaladieGrave
        '
        Appearance49.FontData.UnderlineAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.chk_MaladieGrave.Appearance = Appearance49
        Me.chk_MaladieGrave.Location = New System.Drawing.Point(10, 12)
        Me.chk_MaladieGrave.Name = "chk_MaladieGrave"
        Me.chk_MaladieGrave.Size = New System.Drawing.Size(110, 20)
        Me.chk_MaladieGrave.TabIndex = 0
        Me.chk_MaladieGrave.Text = "Maladies graves"
        '
        'txt_MgCapAss2
        '
        Me.txt_MgCapAss2.AllowLeavingOfBlankControl = True
        Me.txt_MgCapAss2.Language = LS_dotNetControls.MoneyTextBox.eLanguage.French
        Me.txt_MgCapAss2.Location = New System.Drawing.Point(10, 92)
        Me.txt_MgCapAss2.MaxRange = 1000000
        Me.txt_MgCapAss2.MinRange = 25000
        Me.txt_MgCapAss2.Name = "txt_MgCapAss2"
        Me.txt_MgCapAss2.OnGroupError = False
        Me.txt_MgCapAss2.Precision = 1000
        Me.txt_MgCapAss2.Size = New System.Drawing.Size(90, 20)
        Me.txt_MgCapAss2.TabIndex = 2
        Me.txt_MgCapAss2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_MgCapAss2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txt_MgCapAss1
        '
        Me.txt_MgCapAss1.AllowLeavingOfBlankControl = True
        Me.txt_MgCapAss1.Language = LS_dotNetControls.MoneyTextBox.eLanguage.French
        Me.txt_MgCapAss1.Location = New System.Drawing.Point(10, 66)
        Me.txt_MgCapAss1.MaxRange = 1000000
        Me.txt_MgCapAss1.MinRange = 25000
        Me.txt_MgCapAss1.Name = "txt_MgCapAss1"
        Me.txt_MgCapAss1.OnGroupError = False
        Me.txt_MgCapAss1.Precision = 1000
        Me.txt_MgCapAss1.Size = New System.Drawing.Size(90, 20)
        Me.txt_MgCapAss1.TabIndex = 1
        Me.txt_MgCapAss1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_MgCapAss1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl_MgCapAss
        '
        Appearance50.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Appearance50.TextHAlign = Infragistics.Win.HAlign.Center
        Me.lbl_MgCapAss.Appearance = Appearance50
        Me.lbl_MgCapAss.Location = New System.Drawing.Point(10, 45)
        Me.lbl_MgCapAss.Name = "lbl_MgCapAss"
        Me.lbl_MgCapAss.Size = New System.Drawing.Size(90, 20)
        Me.lbl_MgCapAss.TabIndex = 2
        Me.lbl_MgCapAss.Text = "Capital assuré"
        '
        'gbox_Vie
        '
        Appearance51.BorderColor3DBase = System.Drawing.Color.Black
        Me.gbox_Vie.Appearance = Appearance51
        Me.gbox_Vie.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance52.BorderColor = System.Drawing.Color.Black
        Me.gbox_Vie.ContentAreaAppearance = Appearance52
        Me.gbox_Vie.Controls.Add(Me.cboRdpVie)
        Me.gbox_Vie.Controls.Add(Me.lbl_Rdp_Vie)
        Me.gbox_Vie.Controls.Add(Me.chk_DMA_Vie)
        Me.gbox_Vie.Controls.Add(Me.chk_ExoPrimes_Vie)
        Me.gbox_Vie.Controls.Add(Me.cmdHlp_Vie)
        Me.gbox_Vie.Controls.Add(Me.chk_Vie)
        Me.gbox_Vie.Controls.Add(Me.txt_VieCapAss2)
        Me.gbox_Vie.Controls.Add(Me.txt_VieCapAss1)
        Me.gbox_Vie.Controls.Add(Me.lbl_VieCapAss)
        Me.gbox_Vie.Location = New System.Drawing.Point(12, 190)
        Me.gbox_Vie.Name = "gbox_Vie"
        Me.gbox_Vie.Size = New System.Drawing.Size(444, 113)
        Me.gbox_Vie.SupportThemes = False
        Me.gbox_Vie.TabIndex = 2
        '
        'cboRdpVie
        '
        Me.cboRdpVie.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboRdpVie.DisplayLayout.Appearance = Appearance53
        Me.cboRdpVie.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRdpVie.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance54.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.cboRdpVie.DisplayLayout.GroupByBox.Appearance = Appearance54
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboRdpVie.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance55
        Me.cboRdpVie.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance56.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance56.BackColor2 = System.Drawing.SystemColors.Control
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance56.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboRdpVie.DisplayLayout.GroupByBox.PromptAppearance = Appearance56
        Me.cboRdpVie.DisplayLayout.MaxColScrollRegions = 1
        Me.cboRdpVie.DisplayLayout.MaxRowScrollRegions = 1
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboRdpVie.DisplayLayout.Override.ActiveCellAppearance = Appearance57
        Appearance58.BackColor = System.Drawing.SystemColors.Highlight
        Appearance58.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboRdpVie.DisplayLayout.Override.ActiveRowAppearance = Appearance58
        Me.cboRdpVie.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboRdpVie.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Me.cboRdpVie.DisplayLayout.Override.CardAreaAppearance = Appearance59
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Appearance60.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboRdpVie.DisplayLayout.Override.CellAppearance = Appearance60
        Me.cboRdpVie.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboRdpVie.DisplayLayout.Override.CellPadding = 0
        Appearance61.BackColor = System.Drawing.SystemColors.Control
        Appearance61.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance61.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance61.BorderColor = System.Drawing.SystemColors.Window
        Me.cboRdpVie.DisplayLayout.Override.GroupByRowAppearance = Appearance61
        Appearance62.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cboRdpVie.DisplayLayout.Override.HeaderAppearance = Appearance62
        Me.cboRdpVie.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboRdpVie.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.cboRdpVie.DisplayLayout.Override.RowAppearance = Appearance63
        Me.cboRdpVie.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance64.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboRdpVie.DisplayLayout.Override.TemplateAddRowAppearance = Appearance64
        Me.cboRdpVie.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboRdpVie.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboRdpVie.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboRdpVie.DisplayMember = ""
        Me.cboRdpVie.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboRdpVie.Location = New System.Drawing.Point(336, 86)
        Me.cboRdpVie.Margin = New System.Windows.Forms.Padding(2)
        Me.cboRdpVie.Name = "cboRdpVie"
        Me.cboRdpVie.Size = New System.Drawing.Size(88, 22)
        Me.cboRdpVie.TabIndex = 5
        Me.cboRdpVie.ValueMember = ""
        Me.cboRdpVie.Visible = False
        '
        'lbl_Rdp_Vie
        '
        Appearance65.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Appearance65.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Rdp_Vie.Appearance = Appearance65
        Me.lbl_Rdp_Vie.Location = New System.Drawing.Point(222, 86)
        Me.lbl_Rdp_Vie.Name = "lbl_Rdp_Vie"
        Me.lbl_Rdp_Vie.Size = New System.Drawing.Size(111, 20)
        Me.lbl_Rdp_Vie.TabIndex = 59
        Me.lbl_Rdp_Vie.Text = "Retour de primes :"
        Me.lbl_Rdp_Vie.Visible = False
        '
        'chk_DMA_Vie
        '
        Appearance66.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Appearance66.TextHAlign = Infragistics.Win.HAlign.Right
        Me.chk_DMA_Vie.Appearance = Appearance66
        Me.chk_DMA_Vie.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_DMA_Vie.Location = New System.Drawing.Point(215, 32)
        Me.chk_DMA_Vie.Name = "chk_DMA_Vie"
        Me.chk_DMA_Vie.Size = New System.Drawing.Size(209, 21)
        Me.chk_DMA_Vie.TabIndex = 3
        Me.chk_DMA_Vie.Text = "DMA (décès mutilation accidentel)"
        '
        'chk_ExoPrimes_Vie
        '
        Appearance67.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Appearance67.TextHAlign = Infragistics.Win.HAlign.Right
        Me.chk_ExoPrimes_Vie.Appearance = Appearance67
        Me.chk_ExoPrimes_Vie.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_ExoPrimes_Vie.Location = New System.Drawing.Point(247, 59)
        Me.chk_ExoPrimes_Vie.Name = "chk_ExoPrimes_Vie"
        Me.chk_ExoPrimes_Vie.Size = New System.Drawing.Size(177, 21)
        Me.chk_ExoPrimes_Vie.TabIndex = 4
        Me.chk_ExoPrimes_Vie.Text = "Exonération des primes"
        '
        'cmdHlp_Vie
        '
        Appearance68.Image = CType(resources.GetObject("Appearance134.Image"), Object)
        Me.cmdHlp_Vie.Appearance = Appearance68
        Me.cmdHlp_Vie.HotTracking = True
        Me.cmdHlp_Vie.Location = New System.Drawing.Point(197, 55)
        Me.cmdHlp_Vie.Name = "cmdHlp_Vie"
        Me.cmdHlp_Vie.Size = New System.Drawing.Size(25, 25)
        Me.cmdHlp_Vie.TabIndex = 6
        '
        'chk_Vie
        '
        Appearance69.FontData.UnderlineAsString = "True"
        Appearance69.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.chk_Vie.Appearance = Appearance69
        Me.chk_Vie.Location = New System.Drawing.Point(10, 12)
        Me.chk_Vie.Name = "chk_Vie"
        Me.chk_Vie.Size = New System.Drawing.Size(90, 20)
        Me.chk_Vie.TabIndex = 0
        Me.chk_Vie.Text = "Vie"
        '
        'txt_VieCapAss2
        '
        Me.txt_VieCapAss2.AllowLeavingOfBlankControl = True
        Me.txt_VieCapAss2.Language = LS_dotNetControls.MoneyTextBox.eLanguage.French
        Me.txt_VieCapAss2.Location = New System.Drawing.Point(10, 86)
        Me.txt_VieCapAss2.MaxRange = 2000000
        Me.txt_VieCapAss2.MinRange = 50000
        Me.txt_VieCapAss2.Name = "txt_VieCapAss2"
        Me.txt_VieCapAss2.OnGroupError = False
        Me.txt_VieCapAss2.Precision = 1000
        Me.txt_VieCapAss2.Size = New System.Drawing.Size(90, 20)
        Me.txt_VieCapAss2.TabIndex = 2
        Me.txt_VieCapAss2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_VieCapAss2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txt_VieCapAss1
        '
        Me.txt_VieCapAss1.AllowLeavingOfBlankControl = True
        Me.txt_VieCapAss1.Language = LS_dotNetControls.MoneyTextBox.eLanguage.French
        Me.txt_VieCapAss1.Location = New System.Drawing.Point(10, 60)
        Me.txt_VieCapAss1.MaxRange = 2000000
        Me.txt_VieCapAss1.MinRange = 50000
        Me.txt_VieCapAss1.Name = "txt_VieCapAss1"
        Me.txt_VieCapAss1.OnGroupError = False
        Me.txt_VieCapAss1.Precision = 1000
        Me.txt_VieCapAss1.Size = New System.Drawing.Size(90, 20)
        Me.txt_VieCapAss1.TabIndex = 1
    End Sub

End Class
