Partial Class F_PAGE
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_PAGE))
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance189 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'cbo_HOS_Fracture_Protec
        '
        Appearance139.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance139
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance140.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance140.BackColor2 = System.Drawing.SystemColors.Control
        Appearance140.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance140.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.GroupByBox.PromptAppearance = Appearance140
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.MaxRowScrollRegions = 1
        Appearance141.BackColor = System.Drawing.SystemColors.Window
        Appearance141.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.ActiveCellAppearance = Appearance141
        Appearance142.BackColor = System.Drawing.SystemColors.Highlight
        Appearance142.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.ActiveRowAppearance = Appearance142
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance143.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.CardAreaAppearance = Appearance143
        Appearance132.BorderColor = System.Drawing.Color.Silver
        Appearance132.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.CellAppearance = Appearance132
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.CellPadding = 0
        Appearance133.BackColor = System.Drawing.SystemColors.Control
        Appearance133.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance133.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance133.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance133.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.GroupByRowAppearance = Appearance133
        Appearance134.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.HeaderAppearance = Appearance134
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance135.BackColor = System.Drawing.SystemColors.Window
        Appearance135.BorderColor = System.Drawing.Color.Silver
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.RowAppearance = Appearance135
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance136.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.Override.TemplateAddRowAppearance = Appearance136
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_HOS_Fracture_Protec.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_HOS_Fracture_Protec.DisplayMember = ""
        Me.cbo_HOS_Fracture_Protec.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_HOS_Fracture_Protec.Location = New System.Drawing.Point(323, 160)
        Me.cbo_HOS_Fracture_Protec.Name = "cbo_HOS_Fracture_Protec"
        Me.cbo_HOS_Fracture_Protec.Size = New System.Drawing.Size(99, 22)
        Me.cbo_HOS_Fracture_Protec.TabIndex = 10
        Me.cbo_HOS_Fracture_Protec.ValueMember = ""
        '
        'cbo_HOS_Fracture_Indem
        '
        Appearance137.ForeColor = System.Drawing.Color.Blue
        Me.cbo_HOS_Fracture_Indem.Appearance = Appearance137
        Me.cbo_HOS_Fracture_Indem.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance138.BackColor = System.Drawing.SystemColors.Window
        Appearance138.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Appearance = Appearance138
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance159.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance159.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance159.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.GroupByBox.Appearance = Appearance159
        Appearance157.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance157
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance158.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance158.BackColor2 = System.Drawing.SystemColors.Control
        Appearance158.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance158.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.GroupByBox.PromptAppearance = Appearance158
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.MaxRowScrollRegions = 1
        Appearance152.BackColor = System.Drawing.SystemColors.Window
        Appearance152.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.ActiveCellAppearance = Appearance152
        Appearance153.BackColor = System.Drawing.SystemColors.Highlight
        Appearance153.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.ActiveRowAppearance = Appearance153
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance154.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.CardAreaAppearance = Appearance154
        Appearance150.BorderColor = System.Drawing.Color.Silver
        Appearance150.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.CellAppearance = Appearance150
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.CellPadding = 0
        Appearance145.BackColor = System.Drawing.SystemColors.Control
        Appearance145.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance145.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance145.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance145.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.GroupByRowAppearance = Appearance145
        Appearance146.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.HeaderAppearance = Appearance146
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance147.BackColor = System.Drawing.SystemColors.Window
        Appearance147.BorderColor = System.Drawing.Color.Silver
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.RowAppearance = Appearance147
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance148.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.Override.TemplateAddRowAppearance = Appearance148
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_HOS_Fracture_Indem.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_HOS_Fracture_Indem.DisplayMember = ""
        Me.cbo_HOS_Fracture_Indem.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_HOS_Fracture_Indem.Location = New System.Drawing.Point(220, 160)
        Me.cbo_HOS_Fracture_Indem.Name = "cbo_HOS_Fracture_Indem"
        Me.cbo_HOS_Fracture_Indem.Size = New System.Drawing.Size(89, 22)
        Me.cbo_HOS_Fracture_Indem.TabIndex = 9
        Me.cbo_HOS_Fracture_Indem.ValueMember = ""
        '
        'cmdHlp_HOS_Fracture
        '
        Appearance149.Image = CType(resources.GetObject("Appearance246.Image"), Object)
        Me.cmdHlp_HOS_Fracture.Appearance = Appearance149
        Me.cmdHlp_HOS_Fracture.HotTracking = True
        Me.cmdHlp_HOS_Fracture.Location = New System.Drawing.Point(4, 159)
        Me.cmdHlp_HOS_Fracture.Name = "cmdHlp_HOS_Fracture"
        Me.cmdHlp_HOS_Fracture.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_HOS_Fracture.TabIndex = 7
        '
        'chk_HOS_Fracture
        '
        Appearance144.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_HOS_Fracture.Appearance = Appearance144
        Me.chk_HOS_Fracture.Location = New System.Drawing.Point(32, 155)
        Me.chk_HOS_Fracture.Name = "chk_HOS_Fracture"
        Me.chk_HOS_Fracture.Size = New System.Drawing.Size(182, 29)
        Me.chk_HOS_Fracture.TabIndex = 8
        Me.chk_HOS_Fracture.Text = "Indemnité en cas de fracture jusqu'à"
        '
        'cbo_HOS_Ass_Vie_Indem
        '
        Appearance155.ForeColor = System.Drawing.Color.Blue
        Me.cbo_HOS_Ass_Vie_Indem.Appearance = Appearance155
        Me.cbo_HOS_Ass_Vie_Indem.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance156.BackColor = System.Drawing.SystemColors.Window
        Appearance156.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Appearance = Appearance156
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance169.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance169.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance169.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance169.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.GroupByBox.Appearance = Appearance169
        Appearance170.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance170
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance171.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance171.BackColor2 = System.Drawing.SystemColors.Control
        Appearance171.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance171.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.GroupByBox.PromptAppearance = Appearance171
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.MaxRowScrollRegions = 1
        Appearance160.BackColor = System.Drawing.SystemColors.Window
        Appearance160.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.ActiveCellAppearance = Appearance160
        Appearance161.BackColor = System.Drawing.SystemColors.Highlight
        Appearance161.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.ActiveRowAppearance = Appearance161
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance162.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.CardAreaAppearance = Appearance162
        Appearance163.BorderColor = System.Drawing.Color.Silver
        Appearance163.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.CellAppearance = Appearance163
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.CellPadding = 0
        Appearance164.BackColor = System.Drawing.SystemColors.Control
        Appearance164.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance164.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance164.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance164.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.GroupByRowAppearance = Appearance164
        Appearance165.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.HeaderAppearance = Appearance165
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance166.BackColor = System.Drawing.SystemColors.Window
        Appearance166.BorderColor = System.Drawing.Color.Silver
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.RowAppearance = Appearance166
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance167.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.Override.TemplateAddRowAppearance = Appearance167
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_HOS_Ass_Vie_Indem.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_HOS_Ass_Vie_Indem.DisplayMember = ""
        Me.cbo_HOS_Ass_Vie_Indem.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_HOS_Ass_Vie_Indem.Location = New System.Drawing.Point(220, 125)
        Me.cbo_HOS_Ass_Vie_Indem.Name = "cbo_HOS_Ass_Vie_Indem"
        Me.cbo_HOS_Ass_Vie_Indem.Size = New System.Drawing.Size(89, 22)
        Me.cbo_HOS_Ass_Vie_Indem.TabIndex = 6
        Me.cbo_HOS_Ass_Vie_Indem.ValueMember = ""
        '
        'cmdHlp_HOS_Ass_Vie
        '
        Appearance168.Image = CType(resources.GetObject("Appearance261.Image"), Object)
        Me.cmdHlp_HOS_Ass_Vie.Appearance = Appearance168
        Me.cmdHlp_HOS_Ass_Vie.HotTracking = True
        Me.cmdHlp_HOS_Ass_Vie.Location = New System.Drawing.Point(4, 124)
        Me.cmdHlp_HOS_Ass_Vie.Name = "cmdHlp_HOS_Ass_Vie"
        Me.cmdHlp_HOS_Ass_Vie.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_HOS_Ass_Vie.TabIndex = 4
        '
        'chk_HOS_Ass_Vie
        '
        Appearance110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_HOS_Ass_Vie.Appearance = Appearance110
        Me.chk_HOS_Ass_Vie.Location = New System.Drawing.Point(32, 120)
        Me.chk_HOS_Ass_Vie.Name = "chk_HOS_Ass_Vie"
        Me.chk_HOS_Ass_Vie.Size = New System.Drawing.Size(130, 29)
        Me.chk_HOS_Ass_Vie.TabIndex = 5
        Me.chk_HOS_Ass_Vie.Text = "Assurance vie"
        '
        'lbl_HOS_Mutil
        '
        Appearance111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance111.TextHAlign = Infragistics.Win.HAlign.Left
        Appearance111.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_HOS_Mutil.Appearance = Appearance111
        Me.lbl_HOS_Mutil.Location = New System.Drawing.Point(107, 82)
        Me.lbl_HOS_Mutil.Name = "lbl_HOS_Mutil"
        Me.lbl_HOS_Mutil.Size = New System.Drawing.Size(106, 20)
        Me.lbl_HOS_Mutil.TabIndex = 66
        Me.lbl_HOS_Mutil.Text = "Mutilation:"
        '
        'cbo_HOS_Mutil_Indem
        '
        Appearance112.ForeColor = System.Drawing.Color.Blue
        Me.cbo_HOS_Mutil_Indem.Appearance = Appearance112
        Me.cbo_HOS_Mutil_Indem.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance113.BackColor = System.Drawing.SystemColors.Window
        Appearance113.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Appearance = Appearance113
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance114.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance114.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance114.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.GroupByBox.Appearance = Appearance114
        Appearance115.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance115
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance116.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance116.BackColor2 = System.Drawing.SystemColors.Control
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance116.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.GroupByBox.PromptAppearance = Appearance116
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.MaxRowScrollRegions = 1
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Appearance117.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.ActiveCellAppearance = Appearance117
        Appearance118.BackColor = System.Drawing.SystemColors.Highlight
        Appearance118.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.ActiveRowAppearance = Appearance118
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance119.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.CardAreaAppearance = Appearance119
        Appearance120.BorderColor = System.Drawing.Color.Silver
        Appearance120.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.CellAppearance = Appearance120
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.CellPadding = 0
        Appearance121.BackColor = System.Drawing.SystemColors.Control
        Appearance121.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance121.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance121.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance121.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.GroupByRowAppearance = Appearance121
        Appearance122.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.HeaderAppearance = Appearance122
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance123.BackColor = System.Drawing.SystemColors.Window
        Appearance123.BorderColor = System.Drawing.Color.Silver
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.RowAppearance = Appearance123
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance124.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.Override.TemplateAddRowAppearance = Appearance124
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_HOS_Mutil_Indem.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_HOS_Mutil_Indem.DisplayMember = ""
        Me.cbo_HOS_Mutil_Indem.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_HOS_Mutil_Indem.Location = New System.Drawing.Point(220, 82)
        Me.cbo_HOS_Mutil_Indem.Name = "cbo_HOS_Mutil_Indem"
        Me.cbo_HOS_Mutil_Indem.Size = New System.Drawing.Size(89, 22)
        Me.cbo_HOS_Mutil_Indem.TabIndex = 3
        Me.cbo_HOS_Mutil_Indem.ValueMember = ""
        '
        'lbl_HOS_Deces
        '
        Appearance125.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance125.TextHAlign = Infragistics.Win.HAlign.Left
        Appearance125.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_HOS_Deces.Appearance = Appearance125
        Me.lbl_HOS_Deces.Location = New System.Drawing.Point(107, 55)
        Me.lbl_HOS_Deces.Name = "lbl_HOS_Deces"
        Me.lbl_HOS_Deces.Size = New System.Drawing.Size(106, 20)
        Me.lbl_HOS_Deces.TabIndex = 64
        Me.lbl_HOS_Deces.Text = "Décès:"
        '
        'cbo_HOS_Deces_Indem
        '
        Appearance126.ForeColor = System.Drawing.Color.Blue
        Me.cbo_HOS_Deces_Indem.Appearance = Appearance126
        Me.cbo_HOS_Deces_Indem.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance127.BackColor = System.Drawing.SystemColors.Window
        Appearance127.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Appearance = Appearance127
        Me.cbo_HOS_Deces_Indem.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_HOS_Deces_Indem.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance128.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance128.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance128.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance128.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Deces_Indem.DisplayLayout.GroupByBox.Appearance = Appearance128
        Appearance129.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_HOS_Deces_Indem.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance129
        Me.cbo_HOS_Deces_Indem.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance130.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance130.BackColor2 = System.Drawing.SystemColors.Control
        Appearance130.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance130.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_HOS_Deces_Indem.DisplayLayout.GroupByBox.PromptAppearance = Appearance130
        Me.cbo_HOS_Deces_Indem.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_HOS_Deces_Indem.DisplayLayout.MaxRowScrollRegions = 1
        Appearance131.BackColor = System.Drawing.SystemColors.Window
        Appearance131.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.ActiveCellAppearance = Appearance131
        Appearance151.BackColor = System.Drawing.SystemColors.Highlight
        Appearance151.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.ActiveRowAppearance = Appearance151
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance172.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.CardAreaAppearance = Appearance172
        Appearance173.BorderColor = System.Drawing.Color.Silver
        Appearance173.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.CellAppearance = Appearance173
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.CellPadding = 0
        Appearance174.BackColor = System.Drawing.SystemColors.Control
        Appearance174.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance174.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance174.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance174.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.GroupByRowAppearance = Appearance174
        Appearance175.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.HeaderAppearance = Appearance175
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance176.BackColor = System.Drawing.SystemColors.Window
        Appearance176.BorderColor = System.Drawing.Color.Silver
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.RowAppearance = Appearance176
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance177.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_HOS_Deces_Indem.DisplayLayout.Override.TemplateAddRowAppearance = Appearance177
        Me.cbo_HOS_Deces_Indem.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_HOS_Deces_Indem.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_HOS_Deces_Indem.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_HOS_Deces_Indem.DisplayMember = ""
        Me.cbo_HOS_Deces_Indem.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_HOS_Deces_Indem.Location = New System.Drawing.Point(220, 55)
        Me.cbo_HOS_Deces_Indem.Name = "cbo_HOS_Deces_Indem"
        Me.cbo_HOS_Deces_Indem.Size = New System.Drawing.Size(89, 22)
        Me.cbo_HOS_Deces_Indem.TabIndex = 2
        Me.cbo_HOS_Deces_Indem.ValueMember = ""
        '
        'cmdHlp_HOS_Deces
        '
        Appearance178.Image = CType(resources.GetObject("Appearance291.Image"), Object)
        Me.cmdHlp_HOS_Deces.Appearance = Appearance178
        Me.cmdHlp_HOS_Deces.HotTracking = True
        Me.cmdHlp_HOS_Deces.Location = New System.Drawing.Point(4, 20)
        Me.cmdHlp_HOS_Deces.Name = "cmdHlp_HOS_Deces"
        Me.cmdHlp_HOS_Deces.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_HOS_Deces.TabIndex = 0
        '
        'chk_HOS_Deces_Mutil
        '
        Appearance179.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_HOS_Deces_Mutil.Appearance = Appearance179
        Me.chk_HOS_Deces_Mutil.Location = New System.Drawing.Point(32, 5)
        Me.chk_HOS_Deces_Mutil.Name = "chk_HOS_Deces_Mutil"
        Me.chk_HOS_Deces_Mutil.Size = New System.Drawing.Size(200, 52)
        Me.chk_HOS_Deces_Mutil.TabIndex = 1
        Me.chk_HOS_Deces_Mutil.Text = "Décès - Mutilation / Perte usage"
        '
        'GBox_HOS_Remb_F
        '
        Appearance180.ForeColor = System.Drawing.Color.Blue
        Me.GBox_HOS_Remb_F.Appearance = Appearance180
        Me.GBox_HOS_Remb_F.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Me.GBox_HOS_Remb_F.Controls.Add(Me.lbl_HOS_Remb_F_Protec)
        Me.GBox_HOS_Remb_F.Controls.Add(Me.cbo_HOS_Remb_F_Protec)
        Me.GBox_HOS_Remb_F.Controls.Add(Me.chk_HOS_Remb_F_Accident)
        Me.GBox_HOS_Remb_F.Controls.Add(Me.cmdHlp_HOS_Remb_F)
        Me.GBox_HOS_Remb_F.Controls.Add(Me.chk_HOS_Remb_F_Acc_Mal)
        Appearance181.FontData.SizeInPoints = 9.0!
        Appearance181.ForeColor = System.Drawing.Color.Blue
        Me.GBox_HOS_Remb_F.HeaderAppearance = Appearance181
        Me.GBox_HOS_Remb_F.Location = New System.Drawing.Point(3, 102)
        Me.GBox_HOS_Remb_F.Name = "GBox_HOS_Remb_F"
        Me.GBox_HOS_Remb_F.Size = New System.Drawing.Size(435, 72)
        Me.GBox_HOS_Remb_F.SupportThemes = False
        Me.GBox_HOS_Remb_F.TabIndex = 59
        Me.GBox_HOS_Remb_F.Text = " Remboursement de frais "
        '
        'lbl_HOS_Remb_F_Protec
        '
        Appearance182.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance182.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance182.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_HOS_Remb_F_Protec.Appearance = Appearance182
        Me.lbl_HOS_Remb_F_Protec.Location = New System.Drawing.Point(322, 12)
        Me.lbl_HOS_Remb_F_Protec.Name = "lbl_HOS_Remb_F_Protec"
        Me.lbl_HOS_Remb_F_Protec.Size = New System.Drawing.Size(98, 17)
        Me.lbl_HOS_Remb_F_Protec.TabIndex = 64
        Me.lbl_HOS_Remb_F_Protec.Text = "Protection"
        '
        'cbo_HOS_Remb_F_Protec
        '
        Appearance183.ForeColor = System.Drawing.Color.Blue
        Me.cbo_HOS_Remb_F_Protec.Appearance = Appearance183
        Me.cbo_HOS_Remb_F_Protec.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance184.BackColor = System.Drawing.SystemColors.Window
        Appearance184.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Appearance = Appearance184
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance185.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance185.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance185.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance185.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.GroupByBox.Appearance = Appearance185
        Appearance186.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance186
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance187.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance187.BackColor2 = System.Drawing.SystemColors.Control
        Appearance187.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance187.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.GroupByBox.PromptAppearance = Appearance187
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.MaxRowScrollRegions = 1
        Appearance188.BackColor = System.Drawing.SystemColors.Window
        Appearance188.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.ActiveCellAppearance = Appearance188
        Appearance189.BackColor = System.Drawing.SystemColors.Highlight
        Appearance189.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.ActiveRowAppearance = Appearance189
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance190.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.CardAreaAppearance = Appearance190
        Appearance191.BorderColor = System.Drawing.Color.Silver
        Appearance191.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.CellAppearance = Appearance191
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_HOS_Remb_F_Protec.DisplayLayout.Override.CellPadding = 0
    End Sub

End Class
