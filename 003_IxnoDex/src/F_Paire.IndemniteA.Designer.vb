Partial Class F_Paire
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Paire))
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[True])
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'cbo_A_L2_Carence
        '
        Me.cbo_A_L2_Carence.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance128.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance128.BackColor2 = System.Drawing.SystemColors.Control
        Appearance128.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance128.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_L2_Carence.DisplayLayout.GroupByBox.PromptAppearance = Appearance128
        Me.cbo_A_L2_Carence.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_A_L2_Carence.DisplayLayout.MaxRowScrollRegions = 1
        Appearance129.BackColor = System.Drawing.SystemColors.Window
        Appearance129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_A_L2_Carence.DisplayLayout.Override.ActiveCellAppearance = Appearance129
        Appearance130.BackColor = System.Drawing.SystemColors.Highlight
        Appearance130.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_A_L2_Carence.DisplayLayout.Override.ActiveRowAppearance = Appearance130
        Me.cbo_A_L2_Carence.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_A_L2_Carence.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance131.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L2_Carence.DisplayLayout.Override.CardAreaAppearance = Appearance131
        Appearance132.BorderColor = System.Drawing.Color.Silver
        Appearance132.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_A_L2_Carence.DisplayLayout.Override.CellAppearance = Appearance132
        Me.cbo_A_L2_Carence.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_A_L2_Carence.DisplayLayout.Override.CellPadding = 0
        Appearance133.BackColor = System.Drawing.SystemColors.Control
        Appearance133.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance133.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance133.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance133.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L2_Carence.DisplayLayout.Override.GroupByRowAppearance = Appearance133
        Appearance134.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_A_L2_Carence.DisplayLayout.Override.HeaderAppearance = Appearance134
        Me.cbo_A_L2_Carence.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_A_L2_Carence.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance135.BackColor = System.Drawing.SystemColors.Window
        Appearance135.BorderColor = System.Drawing.Color.Silver
        Me.cbo_A_L2_Carence.DisplayLayout.Override.RowAppearance = Appearance135
        Me.cbo_A_L2_Carence.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance136.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_A_L2_Carence.DisplayLayout.Override.TemplateAddRowAppearance = Appearance136
        Me.cbo_A_L2_Carence.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_A_L2_Carence.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_A_L2_Carence.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_A_L2_Carence.DisplayMember = ""
        Me.cbo_A_L2_Carence.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_A_L2_Carence.Location = New System.Drawing.Point(104, 106)
        Me.cbo_A_L2_Carence.Name = "cbo_A_L2_Carence"
        Me.cbo_A_L2_Carence.Size = New System.Drawing.Size(84, 22)
        Me.cbo_A_L2_Carence.TabIndex = 5
        Me.cbo_A_L2_Carence.ValueMember = ""
        '
        'cbo_A_L3_Carence
        '
        Appearance137.ForeColor = System.Drawing.Color.Blue
        Me.cbo_A_L3_Carence.Appearance = Appearance137
        Me.cbo_A_L3_Carence.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance138.BackColor = System.Drawing.SystemColors.Window
        Appearance138.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_A_L3_Carence.DisplayLayout.Appearance = Appearance138
        Me.cbo_A_L3_Carence.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_A_L3_Carence.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance139.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance139.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance139.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance139.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L3_Carence.DisplayLayout.GroupByBox.Appearance = Appearance139
        Appearance140.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_L3_Carence.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance140
        Me.cbo_A_L3_Carence.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance141.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance141.BackColor2 = System.Drawing.SystemColors.Control
        Appearance141.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance141.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_L3_Carence.DisplayLayout.GroupByBox.PromptAppearance = Appearance141
        Me.cbo_A_L3_Carence.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_A_L3_Carence.DisplayLayout.MaxRowScrollRegions = 1
        Appearance142.BackColor = System.Drawing.SystemColors.Window
        Appearance142.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_A_L3_Carence.DisplayLayout.Override.ActiveCellAppearance = Appearance142
        Appearance143.BackColor = System.Drawing.SystemColors.Highlight
        Appearance143.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_A_L3_Carence.DisplayLayout.Override.ActiveRowAppearance = Appearance143
        Me.cbo_A_L3_Carence.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_A_L3_Carence.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance144.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L3_Carence.DisplayLayout.Override.CardAreaAppearance = Appearance144
        Appearance145.BorderColor = System.Drawing.Color.Silver
        Appearance145.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_A_L3_Carence.DisplayLayout.Override.CellAppearance = Appearance145
        Me.cbo_A_L3_Carence.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_A_L3_Carence.DisplayLayout.Override.CellPadding = 0
        Appearance146.BackColor = System.Drawing.SystemColors.Control
        Appearance146.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance146.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance146.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance146.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L3_Carence.DisplayLayout.Override.GroupByRowAppearance = Appearance146
        Appearance147.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_A_L3_Carence.DisplayLayout.Override.HeaderAppearance = Appearance147
        Me.cbo_A_L3_Carence.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_A_L3_Carence.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance148.BackColor = System.Drawing.SystemColors.Window
        Appearance148.BorderColor = System.Drawing.Color.Silver
        Me.cbo_A_L3_Carence.DisplayLayout.Override.RowAppearance = Appearance148
        Me.cbo_A_L3_Carence.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance149.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_A_L3_Carence.DisplayLayout.Override.TemplateAddRowAppearance = Appearance149
        Me.cbo_A_L3_Carence.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_A_L3_Carence.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_A_L3_Carence.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_A_L3_Carence.DisplayMember = ""
        Me.cbo_A_L3_Carence.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_A_L3_Carence.Location = New System.Drawing.Point(104, 208)
        Me.cbo_A_L3_Carence.Name = "cbo_A_L3_Carence"
        Me.cbo_A_L3_Carence.Size = New System.Drawing.Size(84, 22)
        Me.cbo_A_L3_Carence.TabIndex = 9
        Me.cbo_A_L3_Carence.ValueMember = ""
        '
        'cbo_A_L1_AssVie
        '
        Appearance150.ForeColor = System.Drawing.Color.Blue
        Me.cbo_A_L1_AssVie.Appearance = Appearance150
        Me.cbo_A_L1_AssVie.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance151.BackColor = System.Drawing.SystemColors.Window
        Appearance151.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_A_L1_AssVie.DisplayLayout.Appearance = Appearance151
        Me.cbo_A_L1_AssVie.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_A_L1_AssVie.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance152.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance152.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance152.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance152.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L1_AssVie.DisplayLayout.GroupByBox.Appearance = Appearance152
        Appearance153.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_L1_AssVie.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance153
        Me.cbo_A_L1_AssVie.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance154.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance154.BackColor2 = System.Drawing.SystemColors.Control
        Appearance154.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance154.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_L1_AssVie.DisplayLayout.GroupByBox.PromptAppearance = Appearance154
        Me.cbo_A_L1_AssVie.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_A_L1_AssVie.DisplayLayout.MaxRowScrollRegions = 1
        Appearance155.BackColor = System.Drawing.SystemColors.Window
        Appearance155.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.ActiveCellAppearance = Appearance155
        Appearance156.BackColor = System.Drawing.SystemColors.Highlight
        Appearance156.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.ActiveRowAppearance = Appearance156
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance157.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.CardAreaAppearance = Appearance157
        Appearance158.BorderColor = System.Drawing.Color.Silver
        Appearance158.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.CellAppearance = Appearance158
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.CellPadding = 0
        Appearance159.BackColor = System.Drawing.SystemColors.Control
        Appearance159.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance159.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance159.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.GroupByRowAppearance = Appearance159
        Appearance160.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.HeaderAppearance = Appearance160
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance161.BackColor = System.Drawing.SystemColors.Window
        Appearance161.BorderColor = System.Drawing.Color.Silver
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.RowAppearance = Appearance161
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance162.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_A_L1_AssVie.DisplayLayout.Override.TemplateAddRowAppearance = Appearance162
        Me.cbo_A_L1_AssVie.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_A_L1_AssVie.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_A_L1_AssVie.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_A_L1_AssVie.DisplayMember = ""
        Me.cbo_A_L1_AssVie.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_A_L1_AssVie.Location = New System.Drawing.Point(337, 79)
        Me.cbo_A_L1_AssVie.Name = "cbo_A_L1_AssVie"
        Me.cbo_A_L1_AssVie.Size = New System.Drawing.Size(79, 22)
        Me.cbo_A_L1_AssVie.TabIndex = 3
        Me.cbo_A_L1_AssVie.ValueMember = ""
        '
        'cbo_A_L1_Periode
        '
        Appearance163.ForeColor = System.Drawing.Color.Blue
        Me.cbo_A_L1_Periode.Appearance = Appearance163
        Me.cbo_A_L1_Periode.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance164.BackColor = System.Drawing.SystemColors.Window
        Appearance164.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_A_L1_Periode.DisplayLayout.Appearance = Appearance164
        Me.cbo_A_L1_Periode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_A_L1_Periode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance165.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance165.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance165.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance165.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L1_Periode.DisplayLayout.GroupByBox.Appearance = Appearance165
        Appearance166.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_L1_Periode.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance166
        Me.cbo_A_L1_Periode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance167.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance167.BackColor2 = System.Drawing.SystemColors.Control
        Appearance167.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance167.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_L1_Periode.DisplayLayout.GroupByBox.PromptAppearance = Appearance167
        Me.cbo_A_L1_Periode.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_A_L1_Periode.DisplayLayout.MaxRowScrollRegions = 1
        Appearance168.BackColor = System.Drawing.SystemColors.Window
        Appearance168.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_A_L1_Periode.DisplayLayout.Override.ActiveCellAppearance = Appearance168
        Appearance169.BackColor = System.Drawing.SystemColors.Highlight
        Appearance169.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_A_L1_Periode.DisplayLayout.Override.ActiveRowAppearance = Appearance169
        Me.cbo_A_L1_Periode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_A_L1_Periode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance170.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L1_Periode.DisplayLayout.Override.CardAreaAppearance = Appearance170
        Appearance171.BorderColor = System.Drawing.Color.Silver
        Appearance171.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_A_L1_Periode.DisplayLayout.Override.CellAppearance = Appearance171
        Me.cbo_A_L1_Periode.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_A_L1_Periode.DisplayLayout.Override.CellPadding = 0
        Appearance172.BackColor = System.Drawing.SystemColors.Control
        Appearance172.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance172.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance172.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance172.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L1_Periode.DisplayLayout.Override.GroupByRowAppearance = Appearance172
        Appearance173.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_A_L1_Periode.DisplayLayout.Override.HeaderAppearance = Appearance173
        Me.cbo_A_L1_Periode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_A_L1_Periode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance174.BackColor = System.Drawing.SystemColors.Window
        Appearance174.BorderColor = System.Drawing.Color.Silver
        Me.cbo_A_L1_Periode.DisplayLayout.Override.RowAppearance = Appearance174
        Me.cbo_A_L1_Periode.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance175.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_A_L1_Periode.DisplayLayout.Override.TemplateAddRowAppearance = Appearance175
        Me.cbo_A_L1_Periode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_A_L1_Periode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_A_L1_Periode.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_A_L1_Periode.DisplayMember = ""
        Me.cbo_A_L1_Periode.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_A_L1_Periode.Location = New System.Drawing.Point(196, 79)
        Me.cbo_A_L1_Periode.Name = "cbo_A_L1_Periode"
        Me.cbo_A_L1_Periode.Size = New System.Drawing.Size(107, 22)
        Me.cbo_A_L1_Periode.TabIndex = 2
        Me.cbo_A_L1_Periode.ValueMember = ""
        '
        'cbo_A_L1_Carence
        '
        Appearance176.ForeColor = System.Drawing.Color.Blue
        Me.cbo_A_L1_Carence.Appearance = Appearance176
        Me.cbo_A_L1_Carence.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance177.BackColor = System.Drawing.SystemColors.Window
        Appearance177.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_A_L1_Carence.DisplayLayout.Appearance = Appearance177
        Me.cbo_A_L1_Carence.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_A_L1_Carence.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance178.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance178.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance178.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance178.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L1_Carence.DisplayLayout.GroupByBox.Appearance = Appearance178
        Appearance179.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_L1_Carence.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance179
        Me.cbo_A_L1_Carence.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance180.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance180.BackColor2 = System.Drawing.SystemColors.Control
        Appearance180.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance180.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_L1_Carence.DisplayLayout.GroupByBox.PromptAppearance = Appearance180
        Me.cbo_A_L1_Carence.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_A_L1_Carence.DisplayLayout.MaxRowScrollRegions = 1
        Appearance181.BackColor = System.Drawing.SystemColors.Window
        Appearance181.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_A_L1_Carence.DisplayLayout.Override.ActiveCellAppearance = Appearance181
        Appearance182.BackColor = System.Drawing.SystemColors.Highlight
        Appearance182.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_A_L1_Carence.DisplayLayout.Override.ActiveRowAppearance = Appearance182
        Me.cbo_A_L1_Carence.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_A_L1_Carence.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance183.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L1_Carence.DisplayLayout.Override.CardAreaAppearance = Appearance183
        Appearance184.BorderColor = System.Drawing.Color.Silver
        Appearance184.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_A_L1_Carence.DisplayLayout.Override.CellAppearance = Appearance184
        Me.cbo_A_L1_Carence.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_A_L1_Carence.DisplayLayout.Override.CellPadding = 0
        Appearance185.BackColor = System.Drawing.SystemColors.Control
        Appearance185.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance185.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance185.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance185.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_L1_Carence.DisplayLayout.Override.GroupByRowAppearance = Appearance185
        Appearance186.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_A_L1_Carence.DisplayLayout.Override.HeaderAppearance = Appearance186
        Me.cbo_A_L1_Carence.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_A_L1_Carence.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance187.BackColor = System.Drawing.SystemColors.Window
        Appearance187.BorderColor = System.Drawing.Color.Silver
        Me.cbo_A_L1_Carence.DisplayLayout.Override.RowAppearance = Appearance187
        Me.cbo_A_L1_Carence.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance188.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_A_L1_Carence.DisplayLayout.Override.TemplateAddRowAppearance = Appearance188
        Me.cbo_A_L1_Carence.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_A_L1_Carence.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_A_L1_Carence.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_A_L1_Carence.DisplayMember = ""
        Me.cbo_A_L1_Carence.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_A_L1_Carence.Location = New System.Drawing.Point(104, 79)
        Me.cbo_A_L1_Carence.Name = "cbo_A_L1_Carence"
        Me.cbo_A_L1_Carence.Size = New System.Drawing.Size(84, 22)
        Me.cbo_A_L1_Carence.TabIndex = 1
        Me.cbo_A_L1_Carence.ValueMember = ""
        '
        'txt_A_L4_Inval
        '
        Me.txt_A_L4_Inval.ForeColor = System.Drawing.Color.Blue
        Me.txt_A_L4_Inval.Location = New System.Drawing.Point(37, 236)
        Me.txt_A_L4_Inval.Name = "txt_A_L4_Inval"
        Me.txt_A_L4_Inval.Size = New System.Drawing.Size(51, 20)
        Me.txt_A_L4_Inval.TabIndex = 12
        Me.txt_A_L4_Inval.Text = "800 $"
        '
        'cmdHlp_A_Inval_I
        '
        Appearance189.Image = CType(resources.GetObject("Appearance189.Image"), Object)
        Me.cmdHlp_A_Inval_I.Appearance = Appearance189
        Me.cmdHlp_A_Inval_I.HotTracking = True
        Me.cmdHlp_A_Inval_I.Location = New System.Drawing.Point(9, 209)
        Me.cmdHlp_A_Inval_I.Name = "cmdHlp_A_Inval_I"
        Me.cmdHlp_A_Inval_I.Size = New System.Drawing.Size(22, 47)
        Me.cmdHlp_A_Inval_I.TabIndex = 18
        '
        'lbl_A_Periode_L3L4
        '
        Appearance190.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_A_Periode_L3L4.Appearance = Appearance190
        Me.lbl_A_Periode_L3L4.Location = New System.Drawing.Point(224, 153)
        Me.lbl_A_Periode_L3L4.Name = "lbl_A_Periode_L3L4"
        Me.lbl_A_Periode_L3L4.Size = New System.Drawing.Size(86, 29)
        Me.lbl_A_Periode_L3L4.TabIndex = 54
        Me.lbl_A_Periode_L3L4.Text = "Période d'indemnisation"
        '
        'lbl_A_IndemInval_Integre
        '
        Appearance191.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_A_IndemInval_Integre.Appearance = Appearance191
        Me.lbl_A_IndemInval_Integre.Location = New System.Drawing.Point(9, 153)
        Me.lbl_A_IndemInval_Integre.Name = "lbl_A_IndemInval_Integre"
        Me.lbl_A_IndemInval_Integre.Size = New System.Drawing.Size(115, 29)
        Me.lbl_A_IndemInval_Integre.TabIndex = 52
        Me.lbl_A_IndemInval_Integre.Text = "Indemnité mensuelle d'invalidité totale"
        '
        'lbl_A_IntegreOui
        '
        Appearance192.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance192.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_A_IntegreOui.Appearance = Appearance192
        Me.lbl_A_IntegreOui.Location = New System.Drawing.Point(9, 179)
        Me.lbl_A_IntegreOui.Name = "lbl_A_IntegreOui"
        Me.lbl_A_IntegreOui.Size = New System.Drawing.Size(96, 18)
        Me.lbl_A_IntegreOui.TabIndex = 51
        Me.lbl_A_IntegreOui.Text = "intégrée"
        '
        'txt_A_L3_Inval
        '
        Me.txt_A_L3_Inval.ForeColor = System.Drawing.Color.Blue
        Me.txt_A_L3_Inval.Location = New System.Drawing.Point(37, 210)
        Me.txt_A_L3_Inval.Name = "txt_A_L3_Inval"
        Me.txt_A_L3_Inval.Size = New System.Drawing.Size(51, 20)
        Me.txt_A_L3_Inval.TabIndex = 8
        Me.txt_A_L3_Inval.Text = "800 $"
        '
        'lbl_A_AssVie_L3L4
        '
        Appearance193.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance193.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_A_AssVie_L3L4.Appearance = Appearance193
        Me.lbl_A_AssVie_L3L4.Location = New System.Drawing.Point(324, 144)
        Me.lbl_A_AssVie_L3L4.Name = "lbl_A_AssVie_L3L4"
        Me.lbl_A_AssVie_L3L4.Size = New System.Drawing.Size(104, 52)
        Me.lbl_A_AssVie_L3L4.TabIndex = 49
        Me.lbl_A_AssVie_L3L4.Text = "Indemnité mensuelle assurance vie"
        '
        'txt_A_L2_Inval
        '
        Me.txt_A_L2_Inval.ForeColor = System.Drawing.Color.Blue
        Me.txt_A_L2_Inval.Location = New System.Drawing.Point(37, 107)
        Me.txt_A_L2_Inval.Name = "txt_A_L2_Inval"
        Me.txt_A_L2_Inval.Size = New System.Drawing.Size(51, 20)
        Me.txt_A_L2_Inval.TabIndex = 4
        Me.txt_A_L2_Inval.Text = "800 $"
        '
        'cmdHlp_A_Inval_N
        '
        Appearance194.Image = CType(resources.GetObject("Appearance194.Image"), Object)
        Me.cmdHlp_A_Inval_N.Appearance = Appearance194
        Me.cmdHlp_A_Inval_N.HotTracking = True
        Me.cmdHlp_A_Inval_N.Location = New System.Drawing.Point(9, 80)
        Me.cmdHlp_A_Inval_N.Name = "cmdHlp_A_Inval_N"
        Me.cmdHlp_A_Inval_N.Size = New System.Drawing.Size(22, 47)
        Me.cmdHlp_A_Inval_N.TabIndex = 16
        '
        'lbl_A_Periode_L1L2
        '
        Appearance195.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_A_Periode_L1L2.Appearance = Appearance195
        Me.lbl_A_Periode_L1L2.Location = New System.Drawing.Point(224, 29)
        Me.lbl_A_Periode_L1L2.Name = "lbl_A_Periode_L1L2"
        Me.lbl_A_Periode_L1L2.Size = New System.Drawing.Size(86, 29)
        Me.lbl_A_Periode_L1L2.TabIndex = 2
        Me.lbl_A_Periode_L1L2.Text = "Période d'indemnisation"
        '
        'lbl_A_Carence_L1L2
        '
        Appearance196.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_A_Carence_L1L2.Appearance = Appearance196
        Me.lbl_A_Carence_L1L2.Location = New System.Drawing.Point(117, 29)
        Me.lbl_A_Carence_L1L2.Name = "lbl_A_Carence_L1L2"
        Me.lbl_A_Carence_L1L2.Size = New System.Drawing.Size(99, 44)
        Me.lbl_A_Carence_L1L2.TabIndex = 1
        Me.lbl_A_Carence_L1L2.Text = "Délai de carence  Accident/Maladie " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(en jours)"
        '
        'lbl_A_IndemInval_NonIntegre
        '
        Appearance197.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_A_IndemInval_NonIntegre.Appearance = Appearance197
        Me.lbl_A_IndemInval_NonIntegre.Location = New System.Drawing.Point(9, 29)
        Me.lbl_A_IndemInval_NonIntegre.Name = "lbl_A_IndemInval_NonIntegre"
        Me.lbl_A_IndemInval_NonIntegre.Size = New System.Drawing.Size(115, 29)
        Me.lbl_A_IndemInval_NonIntegre.TabIndex = 0
        Me.lbl_A_IndemInval_NonIntegre.Text = "Indemnité mensuelle d'invalidité totale"
        '
        'lbl_A_IntegreNon
        '
        Appearance198.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance198.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_A_IntegreNon.Appearance = Appearance198
        Me.lbl_A_IntegreNon.Location = New System.Drawing.Point(9, 54)
        Me.lbl_A_IntegreNon.Name = "lbl_A_IntegreNon"
        Me.lbl_A_IntegreNon.Size = New System.Drawing.Size(96, 18)
        Me.lbl_A_IntegreNon.TabIndex = 22
        Me.lbl_A_IntegreNon.Text = "non-intégrée"
        '
        'txt_A_L1_Inval
        '
        Me.ErrProvider.SetError(Me.txt_A_L1_Inval, """Error""")
        Me.txt_A_L1_Inval.ForeColor = System.Drawing.Color.Blue
        Me.txt_A_L1_Inval.Location = New System.Drawing.Point(37, 81)
        Me.txt_A_L1_Inval.Name = "txt_A_L1_Inval"
        Me.txt_A_L1_Inval.Size = New System.Drawing.Size(51, 20)
        Me.txt_A_L1_Inval.TabIndex = 0
        Me.txt_A_L1_Inval.Text = "800 $"
        UltraToolTipInfo1.Enabled = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolTip_Mgr.SetUltraToolTip(Me.txt_A_L1_Inval, UltraToolTipInfo1)
        '
        'lbl_A_AssVie_L1L2
        '
        Appearance96.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance96.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_A_AssVie_L1L2.Appearance = Appearance96
        Me.lbl_A_AssVie_L1L2.Location = New System.Drawing.Point(324, 15)
        Me.lbl_A_AssVie_L1L2.Name = "lbl_A_AssVie_L1L2"
        Me.lbl_A_AssVie_L1L2.Size = New System.Drawing.Size(104, 58)
        Me.lbl_A_AssVie_L1L2.TabIndex = 3
        Me.lbl_A_AssVie_L1L2.Text = "Indemnité mensuelle assurance vie"
        '
        'chk_A_PrestationImposable
        '
        Appearance98.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_A_PrestationImposable.Appearance = Appearance98
        Me.chk_A_PrestationImposable.Location = New System.Drawing.Point(263, 7)
        Me.chk_A_PrestationImposable.Name = "chk_A_PrestationImposable"
        Me.chk_A_PrestationImposable.Size = New System.Drawing.Size(167, 30)
        Me.chk_A_PrestationImposable.TabIndex = 1
        Me.chk_A_PrestationImposable.Text = "Retenue d'impôt à la source "
        '
        'lbl_PrimeStruct
        '
        Appearance99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance99.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_PrimeStruct.Appearance = Appearance99
        Me.lbl_PrimeStruct.Location = New System.Drawing.Point(40, 11)
        Me.lbl_PrimeStruct.Name = "lbl_PrimeStruct"
        Me.lbl_PrimeStruct.Size = New System.Drawing.Size(106, 22)
        Me.lbl_PrimeStruct.TabIndex = 10
        Me.lbl_PrimeStruct.Text = "Structure de primes :"
        '
        'lbl_A_MaxIndem
        '
        Appearance100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_A_MaxIndem.Appearance = Appearance100
        Me.lbl_A_MaxIndem.Location = New System.Drawing.Point(3, 52)
        Me.lbl_A_MaxIndem.Name = "lbl_A_MaxIndem"
        Me.lbl_A_MaxIndem.Size = New System.Drawing.Size(0, 0)
        Me.lbl_A_MaxIndem.TabIndex = 3
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.AutoScroll = True
        Me.UltraTabPageControl6.Controls.Add(Me.cbo_A_Paire_Rdp)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_A_DMA)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_A_VIH)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_A_MalComp)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_A_IndemRetro)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_A_Index)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_A_Remb10)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_A_InvalResid)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_A_ProfHab)
        Me.UltraTabPageControl6.Controls.Add(Me.cbo_A_DMA)
        Me.UltraTabPageControl6.Controls.Add(Me.cbo_A_Inval_Partiel)
        Me.UltraTabPageControl6.Controls.Add(Me.cbo_A_Prof_Hab)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_A_Gar_AssM_Comp)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_A_Gar_IndemRetro)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_A_Gar_DMA)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_A_Gar_Index)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_A_Gar_Rdp)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_A_Gar_VIH_Prof)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_A_Gar_Prof_Hab)
    End Sub
#End Region

End Class
