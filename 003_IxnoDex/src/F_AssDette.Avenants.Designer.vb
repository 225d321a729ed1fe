Partial Class F_AssDette
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_AssDette))
        Dim UltraToolTipInfo33 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[True])
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance189 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance219 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance262 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo32 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'lbl_IndemInval_65
        '
        Me.lbl_IndemInval_65.Name = "lbl_IndemInval_65"
        Me.lbl_IndemInval_65.Size = New System.Drawing.Size(115, 29)
        Me.lbl_IndemInval_65.TabIndex = 0
        Me.lbl_IndemInval_65.Text = "Indemnité mensuelle d'invalidité totale"
        '
        'txt_L1_Inval
        '
        Me.ErrProvider.SetError(Me.txt_L1_Inval, """Error""")
        Me.txt_L1_Inval.ForeColor = System.Drawing.Color.Blue
        Me.txt_L1_Inval.Location = New System.Drawing.Point(37, 87)
        Me.txt_L1_Inval.Name = "txt_L1_Inval"
        Me.txt_L1_Inval.Size = New System.Drawing.Size(51, 20)
        Me.txt_L1_Inval.TabIndex = 1
        UltraToolTipInfo33.Enabled = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolTip_Mgr.SetUltraToolTip(Me.txt_L1_Inval, UltraToolTipInfo33)
        '
        'lbl_AssVie_65
        '
        Appearance83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance83.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_AssVie_65.Appearance = Appearance83
        Me.lbl_AssVie_65.Location = New System.Drawing.Point(324, 21)
        Me.lbl_AssVie_65.Name = "lbl_AssVie_65"
        Me.lbl_AssVie_65.Size = New System.Drawing.Size(104, 58)
        Me.lbl_AssVie_65.TabIndex = 3
        Me.lbl_AssVie_65.Text = "Indemnité mensuelle assurance vie"
        '
        'lbl_A_MaxIndem
        '
        Appearance84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_A_MaxIndem.Appearance = Appearance84
        Me.lbl_A_MaxIndem.Location = New System.Drawing.Point(3, 52)
        Me.lbl_A_MaxIndem.Name = "lbl_A_MaxIndem"
        Me.lbl_A_MaxIndem.Size = New System.Drawing.Size(0, 0)
        Me.lbl_A_MaxIndem.TabIndex = 3
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.AutoScroll = True
        Me.UltraTabPageControl6.Controls.Add(Me.cbo_A_AD_Rdp)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_ProlongInv)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_VIH)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_IndemRetro)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_Remb15)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_ProfHab)
        Me.UltraTabPageControl6.Controls.Add(Me.cbo_Inval_Partiel)
        Me.UltraTabPageControl6.Controls.Add(Me.cbo_Prof_Hab)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_Gar_IndemRetro)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_Gar_ProlongInv)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_Gar_Remb15)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_Gar_VIH_Prof)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_Gar_Prof_Hab)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_InvalPartielle)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_Gar_InvalPart)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(582, 602)
        '
        'cbo_A_AD_Rdp
        '
        Me.cbo_A_AD_Rdp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_A_AD_Rdp.DisplayLayout.Appearance = Appearance85
        Me.cbo_A_AD_Rdp.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_A_AD_Rdp.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance86.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance86.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance86.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_AD_Rdp.DisplayLayout.GroupByBox.Appearance = Appearance86
        Appearance87.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_AD_Rdp.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance87
        Me.cbo_A_AD_Rdp.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance88.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance88.BackColor2 = System.Drawing.SystemColors.Control
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance88.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_AD_Rdp.DisplayLayout.GroupByBox.PromptAppearance = Appearance88
        Me.cbo_A_AD_Rdp.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_A_AD_Rdp.DisplayLayout.MaxRowScrollRegions = 1
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.ActiveCellAppearance = Appearance89
        Appearance90.BackColor = System.Drawing.SystemColors.Highlight
        Appearance90.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.ActiveRowAppearance = Appearance90
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.CardAreaAppearance = Appearance91
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Appearance92.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.CellAppearance = Appearance92
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.CellPadding = 0
        Appearance93.BackColor = System.Drawing.SystemColors.Control
        Appearance93.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance93.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance93.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.GroupByRowAppearance = Appearance93
        Appearance94.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.HeaderAppearance = Appearance94
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance95.BackColor = System.Drawing.SystemColors.Window
        Appearance95.BorderColor = System.Drawing.Color.Silver
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.RowAppearance = Appearance95
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance96.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_A_AD_Rdp.DisplayLayout.Override.TemplateAddRowAppearance = Appearance96
        Me.cbo_A_AD_Rdp.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_A_AD_Rdp.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_A_AD_Rdp.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_A_AD_Rdp.DisplayMember = ""
        Me.cbo_A_AD_Rdp.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_A_AD_Rdp.Location = New System.Drawing.Point(269, 110)
        Me.cbo_A_AD_Rdp.Name = "cbo_A_AD_Rdp"
        Me.cbo_A_AD_Rdp.Size = New System.Drawing.Size(92, 22)
        Me.cbo_A_AD_Rdp.TabIndex = 22
        Me.cbo_A_AD_Rdp.ValueMember = ""
        '
        'cmdHlp_ProlongInv
        '
        Appearance185.Image = CType(resources.GetObject("Appearance185.Image"), Object)
        Me.cmdHlp_ProlongInv.Appearance = Appearance185
        Me.cmdHlp_ProlongInv.HotTracking = True
        Me.cmdHlp_ProlongInv.Location = New System.Drawing.Point(14, 227)
        Me.cmdHlp_ProlongInv.Name = "cmdHlp_ProlongInv"
        Me.cmdHlp_ProlongInv.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_ProlongInv.TabIndex = 20
        '
        'cmdHlp_VIH
        '
        Appearance186.Image = CType(resources.GetObject("Appearance186.Image"), Object)
        Me.cmdHlp_VIH.Appearance = Appearance186
        Me.cmdHlp_VIH.HotTracking = True
        Me.cmdHlp_VIH.Location = New System.Drawing.Point(14, 189)
        Me.cmdHlp_VIH.Name = "cmdHlp_VIH"
        Me.cmdHlp_VIH.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_VIH.TabIndex = 19
        '
        'cmdHlp_IndemRetro
        '
        Appearance187.Image = CType(resources.GetObject("Appearance187.Image"), Object)
        Me.cmdHlp_IndemRetro.Appearance = Appearance187
        Me.cmdHlp_IndemRetro.HotTracking = True
        Me.cmdHlp_IndemRetro.Location = New System.Drawing.Point(14, 151)
        Me.cmdHlp_IndemRetro.Name = "cmdHlp_IndemRetro"
        Me.cmdHlp_IndemRetro.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_IndemRetro.TabIndex = 17
        '
        'cmdHlp_Remb15
        '
        Appearance188.Image = CType(resources.GetObject("Appearance188.Image"), Object)
        Me.cmdHlp_Remb15.Appearance = Appearance188
        Me.cmdHlp_Remb15.HotTracking = True
        Me.cmdHlp_Remb15.Location = New System.Drawing.Point(14, 111)
        Me.cmdHlp_Remb15.Name = "cmdHlp_Remb15"
        Me.cmdHlp_Remb15.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_Remb15.TabIndex = 15
        '
        'cmdHlp_ProfHab
        '
        Appearance189.Image = CType(resources.GetObject("Appearance189.Image"), Object)
        Me.cmdHlp_ProfHab.Appearance = Appearance189
        Me.cmdHlp_ProfHab.HotTracking = True
        Me.cmdHlp_ProfHab.Location = New System.Drawing.Point(14, 30)
        Me.cmdHlp_ProfHab.Name = "cmdHlp_ProfHab"
        Me.cmdHlp_ProfHab.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_ProfHab.TabIndex = 12
        '
        'cbo_Inval_Partiel
        '
        Me.cbo_Inval_Partiel.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Appearance102.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_Inval_Partiel.DisplayLayout.Appearance = Appearance102
        Me.cbo_Inval_Partiel.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Inval_Partiel.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance103.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance103.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance103.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_Inval_Partiel.DisplayLayout.GroupByBox.Appearance = Appearance103
        Appearance104.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_Inval_Partiel.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance104
        Me.cbo_Inval_Partiel.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance105.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance105.BackColor2 = System.Drawing.SystemColors.Control
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance105.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_Inval_Partiel.DisplayLayout.GroupByBox.PromptAppearance = Appearance105
        Me.cbo_Inval_Partiel.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_Inval_Partiel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance106.BackColor = System.Drawing.SystemColors.Window
        Appearance106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_Inval_Partiel.DisplayLayout.Override.ActiveCellAppearance = Appearance106
        Appearance107.BackColor = System.Drawing.SystemColors.Highlight
        Appearance107.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_Inval_Partiel.DisplayLayout.Override.ActiveRowAppearance = Appearance107
        Me.cbo_Inval_Partiel.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_Inval_Partiel.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance108.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Inval_Partiel.DisplayLayout.Override.CardAreaAppearance = Appearance108
        Appearance109.BorderColor = System.Drawing.Color.Silver
        Appearance109.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_Inval_Partiel.DisplayLayout.Override.CellAppearance = Appearance109
        Me.cbo_Inval_Partiel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_Inval_Partiel.DisplayLayout.Override.CellPadding = 0
        Appearance110.BackColor = System.Drawing.SystemColors.Control
        Appearance110.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance110.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance110.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance110.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_Inval_Partiel.DisplayLayout.Override.GroupByRowAppearance = Appearance110
        Appearance111.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_Inval_Partiel.DisplayLayout.Override.HeaderAppearance = Appearance111
        Me.cbo_Inval_Partiel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_Inval_Partiel.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance112.BackColor = System.Drawing.SystemColors.Window
        Appearance112.BorderColor = System.Drawing.Color.Silver
        Me.cbo_Inval_Partiel.DisplayLayout.Override.RowAppearance = Appearance112
        Me.cbo_Inval_Partiel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance113.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_Inval_Partiel.DisplayLayout.Override.TemplateAddRowAppearance = Appearance113
        Me.cbo_Inval_Partiel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_Inval_Partiel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_Inval_Partiel.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_Inval_Partiel.DisplayMember = ""
        Me.cbo_Inval_Partiel.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_Inval_Partiel.Location = New System.Drawing.Point(269, 68)
        Me.cbo_Inval_Partiel.Margin = New System.Windows.Forms.Padding(2)
        Me.cbo_Inval_Partiel.Name = "cbo_Inval_Partiel"
        Me.cbo_Inval_Partiel.Size = New System.Drawing.Size(92, 22)
        Me.cbo_Inval_Partiel.TabIndex = 3
        Me.cbo_Inval_Partiel.ValueMember = ""
        '
        'cbo_Prof_Hab
        '
        Me.cbo_Prof_Hab.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance114.BackColor = System.Drawing.SystemColors.Window
        Appearance114.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_Prof_Hab.DisplayLayout.Appearance = Appearance114
        Me.cbo_Prof_Hab.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Prof_Hab.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance115.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance115.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance115.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance115.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_Prof_Hab.DisplayLayout.GroupByBox.Appearance = Appearance115
        Appearance116.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_Prof_Hab.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance116
        Me.cbo_Prof_Hab.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance117.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance117.BackColor2 = System.Drawing.SystemColors.Control
        Appearance117.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance117.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_Prof_Hab.DisplayLayout.GroupByBox.PromptAppearance = Appearance117
        Me.cbo_Prof_Hab.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_Prof_Hab.DisplayLayout.MaxRowScrollRegions = 1
        Appearance118.BackColor = System.Drawing.SystemColors.Window
        Appearance118.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_Prof_Hab.DisplayLayout.Override.ActiveCellAppearance = Appearance118
        Appearance122.BackColor = System.Drawing.SystemColors.Highlight
        Appearance122.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_Prof_Hab.DisplayLayout.Override.ActiveRowAppearance = Appearance122
        Me.cbo_Prof_Hab.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_Prof_Hab.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance123.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Prof_Hab.DisplayLayout.Override.CardAreaAppearance = Appearance123
        Appearance124.BorderColor = System.Drawing.Color.Silver
        Appearance124.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_Prof_Hab.DisplayLayout.Override.CellAppearance = Appearance124
        Me.cbo_Prof_Hab.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_Prof_Hab.DisplayLayout.Override.CellPadding = 0
        Appearance125.BackColor = System.Drawing.SystemColors.Control
        Appearance125.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance125.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance125.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance125.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_Prof_Hab.DisplayLayout.Override.GroupByRowAppearance = Appearance125
        Appearance126.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_Prof_Hab.DisplayLayout.Override.HeaderAppearance = Appearance126
        Me.cbo_Prof_Hab.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_Prof_Hab.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance127.BackColor = System.Drawing.SystemColors.Window
        Appearance127.BorderColor = System.Drawing.Color.Silver
        Me.cbo_Prof_Hab.DisplayLayout.Override.RowAppearance = Appearance127
        Me.cbo_Prof_Hab.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance128.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_Prof_Hab.DisplayLayout.Override.TemplateAddRowAppearance = Appearance128
        Me.cbo_Prof_Hab.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_Prof_Hab.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_Prof_Hab.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_Prof_Hab.DisplayMember = ""
        Me.cbo_Prof_Hab.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_Prof_Hab.Location = New System.Drawing.Point(269, 30)
        Me.cbo_Prof_Hab.Margin = New System.Windows.Forms.Padding(2)
        Me.cbo_Prof_Hab.Name = "cbo_Prof_Hab"
        Me.cbo_Prof_Hab.Size = New System.Drawing.Size(93, 22)
        Me.cbo_Prof_Hab.TabIndex = 1
        Me.cbo_Prof_Hab.ValueMember = ""
        '
        'chk_Gar_IndemRetro
        '
        Appearance129.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_Gar_IndemRetro.Appearance = Appearance129
        Me.chk_Gar_IndemRetro.Location = New System.Drawing.Point(51, 151)
        Me.chk_Gar_IndemRetro.Name = "chk_Gar_IndemRetro"
        Me.chk_Gar_IndemRetro.Size = New System.Drawing.Size(250, 21)
        Me.chk_Gar_IndemRetro.TabIndex = 5
        Me.chk_Gar_IndemRetro.Text = "Indemnité rétroactive"
        '
        'chk_Gar_ProlongInv
        '
        Appearance131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance131.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.chk_Gar_ProlongInv.Appearance = Appearance131
        Me.chk_Gar_ProlongInv.Location = New System.Drawing.Point(51, 227)
        Me.chk_Gar_ProlongInv.Name = "chk_Gar_ProlongInv"
        Me.chk_Gar_ProlongInv.Size = New System.Drawing.Size(250, 21)
        Me.chk_Gar_ProlongInv.TabIndex = 7
        Me.chk_Gar_ProlongInv.Text = "Droit de transformation de l'invalidité totale"
        '
        'chk_Gar_Remb15
        '
        Appearance133.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_Gar_Remb15.Appearance = Appearance133
        Me.chk_Gar_Remb15.Location = New System.Drawing.Point(51, 111)
        Me.chk_Gar_Remb15.Name = "chk_Gar_Remb15"
        Me.chk_Gar_Remb15.Size = New System.Drawing.Size(212, 21)
        Me.chk_Gar_Remb15.TabIndex = 4
        Me.chk_Gar_Remb15.Text = "Remboursement de primes"
        '
        'chk_Gar_VIH_Prof
        '
        Appearance135.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_Gar_VIH_Prof.Appearance = Appearance135
        Me.chk_Gar_VIH_Prof.Location = New System.Drawing.Point(51, 189)
        Me.chk_Gar_VIH_Prof.Name = "chk_Gar_VIH_Prof"
        Me.chk_Gar_VIH_Prof.Size = New System.Drawing.Size(250, 21)
        Me.chk_Gar_VIH_Prof.TabIndex = 6
        Me.chk_Gar_VIH_Prof.Text = "VIH professionnel"
        '
        'chk_Gar_Prof_Hab
        '
        Appearance137.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_Gar_Prof_Hab.Appearance = Appearance137
        Me.chk_Gar_Prof_Hab.Location = New System.Drawing.Point(51, 30)
        Me.chk_Gar_Prof_Hab.Name = "chk_Gar_Prof_Hab"
        Me.chk_Gar_Prof_Hab.Size = New System.Drawing.Size(213, 21)
        Me.chk_Gar_Prof_Hab.TabIndex = 0
        Me.chk_Gar_Prof_Hab.Text = "Profession habituelle"
        '
        'cmdHlp_InvalPartielle
        '
        Appearance219.Image = CType(resources.GetObject("Appearance219.Image"), Object)
        Me.cmdHlp_InvalPartielle.Appearance = Appearance219
        Me.cmdHlp_InvalPartielle.HotTracking = True
        Me.cmdHlp_InvalPartielle.Location = New System.Drawing.Point(14, 69)
        Me.cmdHlp_InvalPartielle.Name = "cmdHlp_InvalPartielle"
        Me.cmdHlp_InvalPartielle.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_InvalPartielle.TabIndex = 13
        '
        'chk_Gar_InvalPart
        '
        Appearance139.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_Gar_InvalPart.Appearance = Appearance139
        Me.chk_Gar_InvalPart.Location = New System.Drawing.Point(51, 69)
        Me.chk_Gar_InvalPart.Name = "chk_Gar_InvalPart"
        Me.chk_Gar_InvalPart.Size = New System.Drawing.Size(213, 21)
        Me.chk_Gar_InvalPart.TabIndex = 2
        Me.chk_Gar_InvalPart.Text = "Invalidité partielle "
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.AutoScroll = True
        Me.UltraTabPageControl7.Controls.Add(Me.cmd_Print_Cancel_A)
        Me.UltraTabPageControl7.Controls.Add(Me.cmd_Print_A)
        Me.UltraTabPageControl7.Controls.Add(Me.ProgBar_Print)
        Me.UltraTabPageControl7.Controls.Add(Me.SousAssVie)
        Me.UltraTabPageControl7.Controls.Add(Me.GBox_Print)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(582, 602)
        '
        'cmd_Print_Cancel_A
        '
        Appearance195.ForeColor = System.Drawing.Color.Blue
        Me.cmd_Print_Cancel_A.Appearance = Appearance195
        Me.cmd_Print_Cancel_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Print_Cancel_A.HotTracking = True
        Me.cmd_Print_Cancel_A.Location = New System.Drawing.Point(354, 267)
        Me.cmd_Print_Cancel_A.Margin = New System.Windows.Forms.Padding(2)
        Me.cmd_Print_Cancel_A.Name = "cmd_Print_Cancel_A"
        Me.cmd_Print_Cancel_A.Size = New System.Drawing.Size(124, 27)
        Me.cmd_Print_Cancel_A.TabIndex = 13
        Me.cmd_Print_Cancel_A.Text = "Annuler l'impression"
        Me.cmd_Print_Cancel_A.Visible = False
        '
        'cmd_Print_A
        '
        Appearance262.ForeColor = System.Drawing.Color.Blue
        Me.cmd_Print_A.Appearance = Appearance262
        Me.cmd_Print_A.HotTracking = True
        Me.cmd_Print_A.Location = New System.Drawing.Point(16, 267)
        Me.cmd_Print_A.Margin = New System.Windows.Forms.Padding(2)
        Me.cmd_Print_A.Name = "cmd_Print_A"
        Me.cmd_Print_A.Size = New System.Drawing.Size(94, 27)
        Me.cmd_Print_A.TabIndex = 12
        Me.cmd_Print_A.Text = "Imprimer ..."
        '
        'ProgBar_Print
        '
        Me.ProgBar_Print.Location = New System.Drawing.Point(16, 298)
        Me.ProgBar_Print.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgBar_Print.Name = "ProgBar_Print"
        Me.ProgBar_Print.Size = New System.Drawing.Size(465, 20)
        Me.ProgBar_Print.TabIndex = 11
        Me.ProgBar_Print.Text = "[Formatted]"
        Me.ProgBar_Print.TextVisible = False
        Me.ProgBar_Print.Value = 1
        Me.ProgBar_Print.Visible = False
        '
        'SousAssVie
        '
        Appearance58.AlphaLevel = CType(255, Short)
        Appearance58.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance58.BackColor2 = System.Drawing.SystemColors.Control
        Me.SousAssVie.Appearance = Appearance58
        Appearance59.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SousAssVie.ContentAreaAppearance = Appearance59
        Me.SousAssVie.Controls.Add(Me.UltraExpandableGroupBoxPanel3)
        Me.SousAssVie.Expanded = False
        Me.SousAssVie.ExpandedSize = New System.Drawing.Size(468, 268)
        Appearance64.FontData.SizeInPoints = 9.0!
        Appearance64.ForeColor = System.Drawing.Color.Blue
        Me.SousAssVie.HeaderAppearance = Appearance64
        Me.SousAssVie.HotTracking = True
        Me.SousAssVie.Location = New System.Drawing.Point(16, 331)
        Me.SousAssVie.Name = "SousAssVie"
        Me.SousAssVie.Size = New System.Drawing.Size(468, 21)
        Me.SousAssVie.SupportThemes = False
        Me.SousAssVie.TabIndex = 10
        Me.SousAssVie.Text = " Soumission Assurance vie"
        Me.SousAssVie.Visible = False
        '
        'UltraExpandableGroupBoxPanel3
        '
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txt_DMA_CapAss)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txt_CapAss3)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txt_CapAss2)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txt_CapAss1)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lbl_Avenants_T10T20)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lbl_DMA_CapAss)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.chk_DMA)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.chk_exo_primes)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.gbox_T10T20_Complete)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.chk_T10T20_Complete)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lbl_CapAss)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.chk_T10T20_Abregee)
        Me.UltraExpandableGroupBoxPanel3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExpandableGroupBoxPanel3.Name = "UltraExpandableGroupBoxPanel3"
        Me.UltraExpandableGroupBoxPanel3.Size = New System.Drawing.Size(462, 246)
        Me.UltraExpandableGroupBoxPanel3.TabIndex = 0
        Appearance60.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        UltraToolTipInfo32.Appearance = Appearance60
        Me.UltraToolTip_Mgr.SetUltraToolTip(Me.UltraExpandableGroupBoxPanel3, UltraToolTipInfo32)
        Me.UltraExpandableGroupBoxPanel3.Visible = False
        '
        'txt_DMA_CapAss
        '
        Me.txt_DMA_CapAss.AllowLeavingOfBlankControl = True
        Me.txt_DMA_CapAss.Language = BelneLin.MoneyTextBox.eLanguage.Français
        Me.txt_DMA_CapAss.Location = New System.Drawing.Point(348, 190)
        Me.txt_DMA_CapAss.MaxRange = 2000000
        Me.txt_DMA_CapAss.MinRange = 50000
        Me.txt_DMA_CapAss.Name = "txt_DMA_CapAss"
        Me.txt_DMA_CapAss.OnGroupError = False
        Me.txt_DMA_CapAss.Precision = 1000
        Me.txt_DMA_CapAss.Size = New System.Drawing.Size(71, 20)
        Me.txt_DMA_CapAss.TabIndex = 76
        Me.txt_DMA_CapAss.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_DMA_CapAss.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_DMA_CapAss.Visible = False
        '
        'txt_CapAss3
        '
        Me.txt_CapAss3.AllowLeavingOfBlankControl = True
        Me.txt_CapAss3.Language = BelneLin.MoneyTextBox.eLanguage.Français
        Me.txt_CapAss3.Location = New System.Drawing.Point(251, 33)
        Me.txt_CapAss3.MaxRange = 2000000
        Me.txt_CapAss3.MinRange = 50000
        Me.txt_CapAss3.Name = "txt_CapAss3"
        Me.txt_CapAss3.OnGroupError = False
        Me.txt_CapAss3.Precision = 1000
        Me.txt_CapAss3.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss3.TabIndex = 75
        Me.txt_CapAss3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAss3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAss3.Visible = False
        '
        'txt_CapAss2
        '
        Me.txt_CapAss2.AllowLeavingOfBlankControl = True
        Me.txt_CapAss2.Language = BelneLin.MoneyTextBox.eLanguage.Français
        Me.txt_CapAss2.Location = New System.Drawing.Point(174, 33)
        Me.txt_CapAss2.MaxRange = 2000000
        Me.txt_CapAss2.MinRange = 50000
        Me.txt_CapAss2.Name = "txt_CapAss2"
        Me.txt_CapAss2.OnGroupError = False
        Me.txt_CapAss2.Precision = 1000
        Me.txt_CapAss2.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss2.TabIndex = 74
        Me.txt_CapAss2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAss2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAss2.Visible = False
        '
        'txt_CapAss1
        '
        Me.txt_CapAss1.AllowLeavingOfBlankControl = True
        Me.txt_CapAss1.Language = BelneLin.MoneyTextBox.eLanguage.Français
        Me.txt_CapAss1.Location = New System.Drawing.Point(97, 33)
        Me.txt_CapAss1.MaxRange = 2000000
        Me.txt_CapAss1.MinRange = 50000
        Me.txt_CapAss1.Name = "txt_CapAss1"
        Me.txt_CapAss1.OnGroupError = False
        Me.txt_CapAss1.Precision = 1000
        Me.txt_CapAss1.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss1.TabIndex = 73
        Me.txt_CapAss1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAss1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAss1.Visible = False
        '
        'lbl_Avenants_T10T20
        '
        Appearance130.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance130.TextHAlign = Infragistics.Win.HAlign.Left
        Appearance130.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Avenants_T10T20.Appearance = Appearance130
        Me.lbl_Avenants_T10T20.Location = New System.Drawing.Point(14, 146)
        Me.lbl_Avenants_T10T20.Name = "lbl_Avenants_T10T20"
        Me.lbl_Avenants_T10T20.Size = New System.Drawing.Size(96, 18)
        Me.lbl_Avenants_T10T20.TabIndex = 72
        Me.lbl_Avenants_T10T20.Text = "Avenants :"
        Me.lbl_Avenants_T10T20.Visible = False
        '
        'lbl_DMA_CapAss
        '
        Appearance132.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance132.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance132.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_DMA_CapAss.Appearance = Appearance132
        Me.lbl_DMA_CapAss.Location = New System.Drawing.Point(246, 191)
        Me.lbl_DMA_CapAss.Name = "lbl_DMA_CapAss"
        Me.lbl_DMA_CapAss.Size = New System.Drawing.Size(96, 18)
        Me.lbl_DMA_CapAss.TabIndex = 71
        Me.lbl_DMA_CapAss.Text = "Capital assuré :"
        Me.lbl_DMA_CapAss.Visible = False
    End Sub

End Class
