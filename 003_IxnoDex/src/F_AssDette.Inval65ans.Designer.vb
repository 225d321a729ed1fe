Partial Class F_AssDette
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_AssDette))
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'cmdHlp_GA
        '
        Me.cmdHlp_GA.Location = New System.Drawing.Point(12, 360)
        Me.cmdHlp_GA.Name = "cmdHlp_GA"
        Me.cmdHlp_GA.Size = New System.Drawing.Size(22, 23)
        Me.cmdHlp_GA.TabIndex = 4
        '
        'chk_GarAssurabilite
        '
        Appearance102.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_GarAssurabilite.Appearance = Appearance102
        Me.chk_GarAssurabilite.Location = New System.Drawing.Point(40, 361)
        Me.chk_GarAssurabilite.Name = "chk_GarAssurabilite"
        Me.chk_GarAssurabilite.Size = New System.Drawing.Size(197, 23)
        Me.chk_GarAssurabilite.TabIndex = 12
        Me.chk_GarAssurabilite.Text = "Garantie d'assurabilité élargie"
        '
        'gBox_Inval_65ans
        '
        Appearance103.FontData.BoldAsString = "True"
        Appearance103.FontData.ItalicAsString = "False"
        Appearance103.FontData.Name = "Arial"
        Appearance103.FontData.SizeInPoints = 8.0!
        Me.gBox_Inval_65ans.Appearance = Appearance103
        Me.gBox_Inval_65ans.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.gBox_Inval_65ans.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.gBox_Inval_65ans.Controls.Add(Me.cmdHlp_AssVie)
        Me.gBox_Inval_65ans.Controls.Add(Me.cbo_L2_AssVie)
        Me.gBox_Inval_65ans.Controls.Add(Me.cbo_L2_Periode)
        Me.gBox_Inval_65ans.Controls.Add(Me.cbo_L2_Carence)
        Me.gBox_Inval_65ans.Controls.Add(Me.cbo_L1_AssVie)
        Me.gBox_Inval_65ans.Controls.Add(Me.cbo_L1_Periode)
        Me.gBox_Inval_65ans.Controls.Add(Me.cbo_L1_Carence)
        Me.gBox_Inval_65ans.Controls.Add(Me.txt_L2_Inval)
        Me.gBox_Inval_65ans.Controls.Add(Me.cmdHlp_Inval65)
        Me.gBox_Inval_65ans.Controls.Add(Me.lbl_Periode_65)
        Me.gBox_Inval_65ans.Controls.Add(Me.lbl_Carence_65)
        Me.gBox_Inval_65ans.Controls.Add(Me.lbl_IndemInval_65)
        Me.gBox_Inval_65ans.Controls.Add(Me.txt_L1_Inval)
        Me.gBox_Inval_65ans.Controls.Add(Me.lbl_AssVie_65)
        Me.gBox_Inval_65ans.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance122.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gBox_Inval_65ans.HeaderAppearance = Appearance122
        Me.gBox_Inval_65ans.Location = New System.Drawing.Point(3, 40)
        Me.gBox_Inval_65ans.Name = "gBox_Inval_65ans"
        Me.gBox_Inval_65ans.Size = New System.Drawing.Size(475, 149)
        Me.gBox_Inval_65ans.SupportThemes = False
        Me.gBox_Inval_65ans.TabIndex = 0
        Me.gBox_Inval_65ans.Text = " Garantie d'invalidité renouvelable jusqu'à 65 "
        '
        'cmdHlp_AssVie
        '
        Appearance56.Image = CType(resources.GetObject("Appearance56.Image"), Object)
        Me.cmdHlp_AssVie.Appearance = Appearance56
        Me.cmdHlp_AssVie.HotTracking = True
        Me.cmdHlp_AssVie.Location = New System.Drawing.Point(309, 85)
        Me.cmdHlp_AssVie.Name = "cmdHlp_AssVie"
        Me.cmdHlp_AssVie.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_AssVie.TabIndex = 17
        '
        'cbo_L2_AssVie
        '
        Appearance67.ForeColor = System.Drawing.Color.Blue
        Me.cbo_L2_AssVie.Appearance = Appearance67
        Me.cbo_L2_AssVie.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance168.BackColor = System.Drawing.SystemColors.Window
        Appearance168.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_L2_AssVie.DisplayLayout.Appearance = Appearance168
        Me.cbo_L2_AssVie.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_L2_AssVie.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance169.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance169.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance169.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance169.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_AssVie.DisplayLayout.GroupByBox.Appearance = Appearance169
        Appearance170.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L2_AssVie.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance170
        Me.cbo_L2_AssVie.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance171.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance171.BackColor2 = System.Drawing.SystemColors.Control
        Appearance171.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance171.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L2_AssVie.DisplayLayout.GroupByBox.PromptAppearance = Appearance171
        Me.cbo_L2_AssVie.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_L2_AssVie.DisplayLayout.MaxRowScrollRegions = 1
        Appearance172.BackColor = System.Drawing.SystemColors.Window
        Appearance172.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_L2_AssVie.DisplayLayout.Override.ActiveCellAppearance = Appearance172
        Appearance173.BackColor = System.Drawing.SystemColors.Highlight
        Appearance173.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_L2_AssVie.DisplayLayout.Override.ActiveRowAppearance = Appearance173
        Me.cbo_L2_AssVie.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_L2_AssVie.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance174.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_AssVie.DisplayLayout.Override.CardAreaAppearance = Appearance174
        Appearance175.BorderColor = System.Drawing.Color.Silver
        Appearance175.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_L2_AssVie.DisplayLayout.Override.CellAppearance = Appearance175
        Me.cbo_L2_AssVie.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_L2_AssVie.DisplayLayout.Override.CellPadding = 0
        Appearance176.BackColor = System.Drawing.SystemColors.Control
        Appearance176.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance176.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance176.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance176.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_AssVie.DisplayLayout.Override.GroupByRowAppearance = Appearance176
        Appearance177.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_L2_AssVie.DisplayLayout.Override.HeaderAppearance = Appearance177
        Me.cbo_L2_AssVie.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_L2_AssVie.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance178.BackColor = System.Drawing.SystemColors.Window
        Appearance178.BorderColor = System.Drawing.Color.Silver
        Me.cbo_L2_AssVie.DisplayLayout.Override.RowAppearance = Appearance178
        Me.cbo_L2_AssVie.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance179.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_L2_AssVie.DisplayLayout.Override.TemplateAddRowAppearance = Appearance179
        Me.cbo_L2_AssVie.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_L2_AssVie.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_L2_AssVie.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_L2_AssVie.DisplayMember = ""
        Me.cbo_L2_AssVie.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_L2_AssVie.Location = New System.Drawing.Point(337, 112)
        Me.cbo_L2_AssVie.Name = "cbo_L2_AssVie"
        Me.cbo_L2_AssVie.Size = New System.Drawing.Size(79, 22)
        Me.cbo_L2_AssVie.TabIndex = 8
        Me.cbo_L2_AssVie.ValueMember = ""
        '
        'cbo_L2_Periode
        '
        Appearance79.ForeColor = System.Drawing.Color.Blue
        Me.cbo_L2_Periode.Appearance = Appearance79
        Me.cbo_L2_Periode.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance180.BackColor = System.Drawing.SystemColors.Window
        Appearance180.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_L2_Periode.DisplayLayout.Appearance = Appearance180
        Me.cbo_L2_Periode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_L2_Periode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance181.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance181.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance181.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance181.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_Periode.DisplayLayout.GroupByBox.Appearance = Appearance181
        Appearance182.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L2_Periode.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance182
        Me.cbo_L2_Periode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance183.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance183.BackColor2 = System.Drawing.SystemColors.Control
        Appearance183.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance183.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L2_Periode.DisplayLayout.GroupByBox.PromptAppearance = Appearance183
        Me.cbo_L2_Periode.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_L2_Periode.DisplayLayout.MaxRowScrollRegions = 1
        Appearance184.BackColor = System.Drawing.SystemColors.Window
        Appearance184.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_L2_Periode.DisplayLayout.Override.ActiveCellAppearance = Appearance184
        Appearance185.BackColor = System.Drawing.SystemColors.Highlight
        Appearance185.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_L2_Periode.DisplayLayout.Override.ActiveRowAppearance = Appearance185
        Me.cbo_L2_Periode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_L2_Periode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance186.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_Periode.DisplayLayout.Override.CardAreaAppearance = Appearance186
        Appearance187.BorderColor = System.Drawing.Color.Silver
        Appearance187.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_L2_Periode.DisplayLayout.Override.CellAppearance = Appearance187
        Me.cbo_L2_Periode.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_L2_Periode.DisplayLayout.Override.CellPadding = 0
        Appearance188.BackColor = System.Drawing.SystemColors.Control
        Appearance188.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance188.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance188.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance188.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_Periode.DisplayLayout.Override.GroupByRowAppearance = Appearance188
        Appearance189.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_L2_Periode.DisplayLayout.Override.HeaderAppearance = Appearance189
        Me.cbo_L2_Periode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_L2_Periode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance190.BackColor = System.Drawing.SystemColors.Window
        Appearance190.BorderColor = System.Drawing.Color.Silver
        Me.cbo_L2_Periode.DisplayLayout.Override.RowAppearance = Appearance190
        Me.cbo_L2_Periode.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance191.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_L2_Periode.DisplayLayout.Override.TemplateAddRowAppearance = Appearance191
        Me.cbo_L2_Periode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_L2_Periode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_L2_Periode.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_L2_Periode.DisplayMember = ""
        Me.cbo_L2_Periode.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_L2_Periode.Location = New System.Drawing.Point(196, 112)
        Me.cbo_L2_Periode.Name = "cbo_L2_Periode"
        Me.cbo_L2_Periode.Size = New System.Drawing.Size(107, 22)
        Me.cbo_L2_Periode.TabIndex = 7
        Me.cbo_L2_Periode.ValueMember = ""
        '
        'cbo_L2_Carence
        '
        Appearance71.ForeColor = System.Drawing.Color.Blue
        Me.cbo_L2_Carence.Appearance = Appearance71
        Me.cbo_L2_Carence.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance192.BackColor = System.Drawing.SystemColors.Window
        Appearance192.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_L2_Carence.DisplayLayout.Appearance = Appearance192
        Me.cbo_L2_Carence.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_L2_Carence.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance193.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance193.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance193.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance193.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_Carence.DisplayLayout.GroupByBox.Appearance = Appearance193
        Appearance194.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L2_Carence.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance194
        Me.cbo_L2_Carence.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance195.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance195.BackColor2 = System.Drawing.SystemColors.Control
        Appearance195.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance195.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L2_Carence.DisplayLayout.GroupByBox.PromptAppearance = Appearance195
        Me.cbo_L2_Carence.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_L2_Carence.DisplayLayout.MaxRowScrollRegions = 1
        Appearance196.BackColor = System.Drawing.SystemColors.Window
        Appearance196.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_L2_Carence.DisplayLayout.Override.ActiveCellAppearance = Appearance196
        Appearance197.BackColor = System.Drawing.SystemColors.Highlight
        Appearance197.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_L2_Carence.DisplayLayout.Override.ActiveRowAppearance = Appearance197
        Me.cbo_L2_Carence.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_L2_Carence.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance198.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_Carence.DisplayLayout.Override.CardAreaAppearance = Appearance198
        Appearance70.BorderColor = System.Drawing.Color.Silver
        Appearance70.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_L2_Carence.DisplayLayout.Override.CellAppearance = Appearance70
        Me.cbo_L2_Carence.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_L2_Carence.DisplayLayout.Override.CellPadding = 0
        Appearance68.BackColor = System.Drawing.SystemColors.Control
        Appearance68.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance68.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance68.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L2_Carence.DisplayLayout.Override.GroupByRowAppearance = Appearance68
        Appearance89.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_L2_Carence.DisplayLayout.Override.HeaderAppearance = Appearance89
        Me.cbo_L2_Carence.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_L2_Carence.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.BorderColor = System.Drawing.Color.Silver
        Me.cbo_L2_Carence.DisplayLayout.Override.RowAppearance = Appearance90
        Me.cbo_L2_Carence.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance91.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_L2_Carence.DisplayLayout.Override.TemplateAddRowAppearance = Appearance91
        Me.cbo_L2_Carence.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_L2_Carence.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_L2_Carence.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_L2_Carence.DisplayMember = ""
        Me.cbo_L2_Carence.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_L2_Carence.Location = New System.Drawing.Point(104, 112)
        Me.cbo_L2_Carence.Name = "cbo_L2_Carence"
        Me.cbo_L2_Carence.Size = New System.Drawing.Size(84, 22)
        Me.cbo_L2_Carence.TabIndex = 6
        Me.cbo_L2_Carence.ValueMember = ""
        '
        'cbo_L1_AssVie
        '
        Appearance80.ForeColor = System.Drawing.Color.Blue
        Me.cbo_L1_AssVie.Appearance = Appearance80
        Me.cbo_L1_AssVie.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance69.BackColor = System.Drawing.SystemColors.Window
        Appearance69.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_L1_AssVie.DisplayLayout.Appearance = Appearance69
        Me.cbo_L1_AssVie.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_L1_AssVie.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance81.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance81.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance81.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_AssVie.DisplayLayout.GroupByBox.Appearance = Appearance81
        Appearance82.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L1_AssVie.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance82
        Me.cbo_L1_AssVie.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance83.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance83.BackColor2 = System.Drawing.SystemColors.Control
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance83.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L1_AssVie.DisplayLayout.GroupByBox.PromptAppearance = Appearance83
        Me.cbo_L1_AssVie.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_L1_AssVie.DisplayLayout.MaxRowScrollRegions = 1
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_L1_AssVie.DisplayLayout.Override.ActiveCellAppearance = Appearance84
        Appearance85.BackColor = System.Drawing.SystemColors.Highlight
        Appearance85.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_L1_AssVie.DisplayLayout.Override.ActiveRowAppearance = Appearance85
        Me.cbo_L1_AssVie.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_L1_AssVie.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_AssVie.DisplayLayout.Override.CardAreaAppearance = Appearance86
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Appearance87.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_L1_AssVie.DisplayLayout.Override.CellAppearance = Appearance87
        Me.cbo_L1_AssVie.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_L1_AssVie.DisplayLayout.Override.CellPadding = 0
        Appearance88.BackColor = System.Drawing.SystemColors.Control
        Appearance88.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance88.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance88.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_AssVie.DisplayLayout.Override.GroupByRowAppearance = Appearance88
        Appearance92.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_L1_AssVie.DisplayLayout.Override.HeaderAppearance = Appearance92
        Me.cbo_L1_AssVie.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_L1_AssVie.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Appearance93.BorderColor = System.Drawing.Color.Silver
        Me.cbo_L1_AssVie.DisplayLayout.Override.RowAppearance = Appearance93
        Me.cbo_L1_AssVie.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance94.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_L1_AssVie.DisplayLayout.Override.TemplateAddRowAppearance = Appearance94
        Me.cbo_L1_AssVie.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_L1_AssVie.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_L1_AssVie.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_L1_AssVie.DisplayMember = ""
        Me.cbo_L1_AssVie.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_L1_AssVie.Location = New System.Drawing.Point(337, 85)
        Me.cbo_L1_AssVie.Name = "cbo_L1_AssVie"
        Me.cbo_L1_AssVie.Size = New System.Drawing.Size(79, 22)
        Me.cbo_L1_AssVie.TabIndex = 4
        Me.cbo_L1_AssVie.ValueMember = ""
        '
        'cbo_L1_Periode
        '
        Appearance155.ForeColor = System.Drawing.Color.Blue
        Me.cbo_L1_Periode.Appearance = Appearance155
        Me.cbo_L1_Periode.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance156.BackColor = System.Drawing.SystemColors.Window
        Appearance156.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_L1_Periode.DisplayLayout.Appearance = Appearance156
        Me.cbo_L1_Periode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_L1_Periode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance157.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance157.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance157.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance157.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_Periode.DisplayLayout.GroupByBox.Appearance = Appearance157
        Appearance158.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L1_Periode.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance158
        Me.cbo_L1_Periode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance159.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance159.BackColor2 = System.Drawing.SystemColors.Control
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance159.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L1_Periode.DisplayLayout.GroupByBox.PromptAppearance = Appearance159
        Me.cbo_L1_Periode.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_L1_Periode.DisplayLayout.MaxRowScrollRegions = 1
        Appearance160.BackColor = System.Drawing.SystemColors.Window
        Appearance160.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_L1_Periode.DisplayLayout.Override.ActiveCellAppearance = Appearance160
        Appearance161.BackColor = System.Drawing.SystemColors.Highlight
        Appearance161.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_L1_Periode.DisplayLayout.Override.ActiveRowAppearance = Appearance161
        Me.cbo_L1_Periode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_L1_Periode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance162.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_Periode.DisplayLayout.Override.CardAreaAppearance = Appearance162
        Appearance163.BorderColor = System.Drawing.Color.Silver
        Appearance163.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_L1_Periode.DisplayLayout.Override.CellAppearance = Appearance163
        Me.cbo_L1_Periode.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_L1_Periode.DisplayLayout.Override.CellPadding = 0
        Appearance164.BackColor = System.Drawing.SystemColors.Control
        Appearance164.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance164.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance164.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance164.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_Periode.DisplayLayout.Override.GroupByRowAppearance = Appearance164
        Appearance165.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_L1_Periode.DisplayLayout.Override.HeaderAppearance = Appearance165
        Me.cbo_L1_Periode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_L1_Periode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance166.BackColor = System.Drawing.SystemColors.Window
        Appearance166.BorderColor = System.Drawing.Color.Silver
        Me.cbo_L1_Periode.DisplayLayout.Override.RowAppearance = Appearance166
        Me.cbo_L1_Periode.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance167.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_L1_Periode.DisplayLayout.Override.TemplateAddRowAppearance = Appearance167
        Me.cbo_L1_Periode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_L1_Periode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_L1_Periode.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_L1_Periode.DisplayMember = ""
        Me.cbo_L1_Periode.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_L1_Periode.Location = New System.Drawing.Point(196, 85)
        Me.cbo_L1_Periode.Name = "cbo_L1_Periode"
        Me.cbo_L1_Periode.Size = New System.Drawing.Size(107, 22)
        Me.cbo_L1_Periode.TabIndex = 3
        Me.cbo_L1_Periode.ValueMember = ""
        '
        'cbo_L1_Carence
        '
        Appearance100.ForeColor = System.Drawing.Color.Blue
        Me.cbo_L1_Carence.Appearance = Appearance100
        Me.cbo_L1_Carence.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance101.BackColor = System.Drawing.SystemColors.Window
        Appearance101.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_L1_Carence.DisplayLayout.Appearance = Appearance101
        Me.cbo_L1_Carence.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_L1_Carence.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance95.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance95.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance95.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_Carence.DisplayLayout.GroupByBox.Appearance = Appearance95
        Appearance96.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L1_Carence.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance96
        Me.cbo_L1_Carence.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance104.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance104.BackColor2 = System.Drawing.SystemColors.Control
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance104.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_L1_Carence.DisplayLayout.GroupByBox.PromptAppearance = Appearance104
        Me.cbo_L1_Carence.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_L1_Carence.DisplayLayout.MaxRowScrollRegions = 1
        Appearance105.BackColor = System.Drawing.SystemColors.Window
        Appearance105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_L1_Carence.DisplayLayout.Override.ActiveCellAppearance = Appearance105
        Appearance106.BackColor = System.Drawing.SystemColors.Highlight
        Appearance106.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_L1_Carence.DisplayLayout.Override.ActiveRowAppearance = Appearance106
        Me.cbo_L1_Carence.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_L1_Carence.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance107.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_Carence.DisplayLayout.Override.CardAreaAppearance = Appearance107
        Appearance108.BorderColor = System.Drawing.Color.Silver
        Appearance108.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_L1_Carence.DisplayLayout.Override.CellAppearance = Appearance108
        Me.cbo_L1_Carence.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_L1_Carence.DisplayLayout.Override.CellPadding = 0
        Appearance109.BackColor = System.Drawing.SystemColors.Control
        Appearance109.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance109.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance109.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_L1_Carence.DisplayLayout.Override.GroupByRowAppearance = Appearance109
        Appearance110.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_L1_Carence.DisplayLayout.Override.HeaderAppearance = Appearance110
        Me.cbo_L1_Carence.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_L1_Carence.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance111.BackColor = System.Drawing.SystemColors.Window
        Appearance111.BorderColor = System.Drawing.Color.Silver
        Me.cbo_L1_Carence.DisplayLayout.Override.RowAppearance = Appearance111
        Me.cbo_L1_Carence.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance112.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_L1_Carence.DisplayLayout.Override.TemplateAddRowAppearance = Appearance112
        Me.cbo_L1_Carence.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_L1_Carence.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_L1_Carence.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_L1_Carence.DisplayMember = ""
        Me.cbo_L1_Carence.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_L1_Carence.Location = New System.Drawing.Point(104, 85)
        Me.cbo_L1_Carence.Name = "cbo_L1_Carence"
        Me.cbo_L1_Carence.Size = New System.Drawing.Size(84, 22)
        Me.cbo_L1_Carence.TabIndex = 2
        Me.cbo_L1_Carence.ValueMember = ""
        '
        'txt_L2_Inval
        '
        Me.txt_L2_Inval.ForeColor = System.Drawing.Color.Blue
        Me.txt_L2_Inval.Location = New System.Drawing.Point(37, 113)
        Me.txt_L2_Inval.Name = "txt_L2_Inval"
        Me.txt_L2_Inval.Size = New System.Drawing.Size(51, 20)
        Me.txt_L2_Inval.TabIndex = 5
        '
        'cmdHlp_Inval65
        '
        Appearance135.Image = CType(resources.GetObject("Appearance135.Image"), Object)
        Me.cmdHlp_Inval65.Appearance = Appearance135
        Me.cmdHlp_Inval65.HotTracking = True
        Me.cmdHlp_Inval65.Location = New System.Drawing.Point(9, 86)
        Me.cmdHlp_Inval65.Name = "cmdHlp_Inval65"
        Me.cmdHlp_Inval65.Size = New System.Drawing.Size(22, 47)
        Me.cmdHlp_Inval65.TabIndex = 0
        '
        'lbl_Periode_65
        '
        Appearance20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Periode_65.Appearance = Appearance20
        Me.lbl_Periode_65.Location = New System.Drawing.Point(224, 35)
        Me.lbl_Periode_65.Name = "lbl_Periode_65"
        Me.lbl_Periode_65.Size = New System.Drawing.Size(86, 29)
        Me.lbl_Periode_65.TabIndex = 2
        Me.lbl_Periode_65.Text = "Période d'indemnisation"
        '
        'lbl_Carence_65
        '
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Carence_65.Appearance = Appearance21
        Me.lbl_Carence_65.Location = New System.Drawing.Point(117, 35)
        Me.lbl_Carence_65.Name = "lbl_Carence_65"
        Me.lbl_Carence_65.Size = New System.Drawing.Size(99, 44)
        Me.lbl_Carence_65.TabIndex = 1
        Me.lbl_Carence_65.Text = "Délai de carence  Accident/Maladie " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(en jours)"
        '
        'lbl_IndemInval_65
        '
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_IndemInval_65.Appearance = Appearance22
        Me.lbl_IndemInval_65.Location = New System.Drawing.Point(9, 35)
    End Sub

#End Region

End Class
