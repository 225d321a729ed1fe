Partial Class F_Paire
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance236 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance237 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance238 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance239 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance240 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance241 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance242 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance243 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance244 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance245 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance246 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance247 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance248 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance249 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance250 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance251 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance252 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance253 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance254 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance255 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance256 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance257 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance258 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance259 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance260 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance261 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance262 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance263 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance264 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance265 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance266 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance267 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance268 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance269 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance270 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance271 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance272 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance273 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance274 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance275 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance276 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance277 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance278 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance279 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance280 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance281 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance282 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance283 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance284 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance285 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance286 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance287 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance288 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance289 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance290 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance291 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance292 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance293 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance294 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance295 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance296 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance297 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance298 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance299 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance300 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance301 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance302 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance303 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance304 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Paire))
        Me.UltraTabPageControl6.Controls.Add(Me.chk_A_Gar_InvalResid)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdHlp_A_InvalPartielle)
        Me.UltraTabPageControl6.Controls.Add(Me.chk_A_Gar_InvalPart)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(582, 628)
        '
        'cbo_A_Paire_Rdp
        '
        Me.cbo_A_Paire_Rdp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance236.BackColor = System.Drawing.SystemColors.Window
        Appearance236.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_A_Paire_Rdp.DisplayLayout.Appearance = Appearance236
        Me.cbo_A_Paire_Rdp.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_A_Paire_Rdp.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance237.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance237.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance237.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance237.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_Paire_Rdp.DisplayLayout.GroupByBox.Appearance = Appearance237
        Appearance238.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_Paire_Rdp.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance238
        Me.cbo_A_Paire_Rdp.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance239.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance239.BackColor2 = System.Drawing.SystemColors.Control
        Appearance239.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance239.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_Paire_Rdp.DisplayLayout.GroupByBox.PromptAppearance = Appearance239
        Me.cbo_A_Paire_Rdp.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_A_Paire_Rdp.DisplayLayout.MaxRowScrollRegions = 1
        Appearance240.BackColor = System.Drawing.SystemColors.Window
        Appearance240.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.ActiveCellAppearance = Appearance240
        Appearance241.BackColor = System.Drawing.SystemColors.Highlight
        Appearance241.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.ActiveRowAppearance = Appearance241
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance242.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.CardAreaAppearance = Appearance242
        Appearance243.BorderColor = System.Drawing.Color.Silver
        Appearance243.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.CellAppearance = Appearance243
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.CellPadding = 0
        Appearance244.BackColor = System.Drawing.SystemColors.Control
        Appearance244.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance244.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance244.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance244.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.GroupByRowAppearance = Appearance244
        Appearance245.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.HeaderAppearance = Appearance245
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance246.BackColor = System.Drawing.SystemColors.Window
        Appearance246.BorderColor = System.Drawing.Color.Silver
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.RowAppearance = Appearance246
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance247.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_A_Paire_Rdp.DisplayLayout.Override.TemplateAddRowAppearance = Appearance247
        Me.cbo_A_Paire_Rdp.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_A_Paire_Rdp.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_A_Paire_Rdp.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_A_Paire_Rdp.DisplayMember = ""
        Me.cbo_A_Paire_Rdp.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_A_Paire_Rdp.Location = New System.Drawing.Point(304, 133)
        Me.cbo_A_Paire_Rdp.Name = "cbo_A_Paire_Rdp"
        Me.cbo_A_Paire_Rdp.Size = New System.Drawing.Size(92, 22)
        Me.cbo_A_Paire_Rdp.TabIndex = 21
        Me.cbo_A_Paire_Rdp.ValueMember = ""
        '
        'cmdHlp_A_DMA
        '
        Appearance248.Image = CType(resources.GetObject("Appearance248.Image"), Object)
        Me.cmdHlp_A_DMA.Appearance = Appearance248
        Me.cmdHlp_A_DMA.HotTracking = True
        Me.cmdHlp_A_DMA.Location = New System.Drawing.Point(14, 282)
        Me.cmdHlp_A_DMA.Name = "cmdHlp_A_DMA"
        Me.cmdHlp_A_DMA.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_A_DMA.TabIndex = 20
        '
        'cmdHlp_A_VIH
        '
        Appearance249.Image = CType(resources.GetObject("Appearance249.Image"), Object)
        Me.cmdHlp_A_VIH.Appearance = Appearance249
        Me.cmdHlp_A_VIH.HotTracking = True
        Me.cmdHlp_A_VIH.Location = New System.Drawing.Point(14, 244)
        Me.cmdHlp_A_VIH.Name = "cmdHlp_A_VIH"
        Me.cmdHlp_A_VIH.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_A_VIH.TabIndex = 19
        '
        'cmdHlp_A_MalComp
        '
        Appearance250.Image = CType(resources.GetObject("Appearance250.Image"), Object)
        Me.cmdHlp_A_MalComp.Appearance = Appearance250
        Me.cmdHlp_A_MalComp.HotTracking = True
        Me.cmdHlp_A_MalComp.Location = New System.Drawing.Point(14, 215)
        Me.cmdHlp_A_MalComp.Name = "cmdHlp_A_MalComp"
        Me.cmdHlp_A_MalComp.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_A_MalComp.TabIndex = 18
        '
        'cmdHlp_A_IndemRetro
        '
        Appearance251.Image = CType(resources.GetObject("Appearance251.Image"), Object)
        Me.cmdHlp_A_IndemRetro.Appearance = Appearance251
        Me.cmdHlp_A_IndemRetro.HotTracking = True
        Me.cmdHlp_A_IndemRetro.Location = New System.Drawing.Point(14, 188)
        Me.cmdHlp_A_IndemRetro.Name = "cmdHlp_A_IndemRetro"
        Me.cmdHlp_A_IndemRetro.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_A_IndemRetro.TabIndex = 17
        '
        'cmdHlp_A_Index
        '
        Appearance252.Image = CType(resources.GetObject("Appearance252.Image"), Object)
        Me.cmdHlp_A_Index.Appearance = Appearance252
        Me.cmdHlp_A_Index.HotTracking = True
        Me.cmdHlp_A_Index.Location = New System.Drawing.Point(14, 161)
        Me.cmdHlp_A_Index.Name = "cmdHlp_A_Index"
        Me.cmdHlp_A_Index.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_A_Index.TabIndex = 16
        '
        'cmdHlp_A_Remb10
        '
        Appearance253.Image = CType(resources.GetObject("Appearance253.Image"), Object)
        Me.cmdHlp_A_Remb10.Appearance = Appearance253
        Me.cmdHlp_A_Remb10.HotTracking = True
        Me.cmdHlp_A_Remb10.Location = New System.Drawing.Point(14, 134)
        Me.cmdHlp_A_Remb10.Name = "cmdHlp_A_Remb10"
        Me.cmdHlp_A_Remb10.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_A_Remb10.TabIndex = 15
        '
        'cmdHlp_A_InvalResid
        '
        Appearance254.Image = CType(resources.GetObject("Appearance254.Image"), Object)
        Me.cmdHlp_A_InvalResid.Appearance = Appearance254
        Me.cmdHlp_A_InvalResid.HotTracking = True
        Me.cmdHlp_A_InvalResid.Location = New System.Drawing.Point(14, 97)
        Me.cmdHlp_A_InvalResid.Name = "cmdHlp_A_InvalResid"
        Me.cmdHlp_A_InvalResid.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_A_InvalResid.TabIndex = 14
        '
        'cmdHlp_A_ProfHab
        '
        Appearance255.Image = CType(resources.GetObject("Appearance255.Image"), Object)
        Me.cmdHlp_A_ProfHab.Appearance = Appearance255
        Me.cmdHlp_A_ProfHab.HotTracking = True
        Me.cmdHlp_A_ProfHab.Location = New System.Drawing.Point(14, 30)
        Me.cmdHlp_A_ProfHab.Name = "cmdHlp_A_ProfHab"
        Me.cmdHlp_A_ProfHab.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_A_ProfHab.TabIndex = 12
        '
        'cbo_A_DMA
        '
        Me.cbo_A_DMA.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance256.BackColor = System.Drawing.SystemColors.Window
        Appearance256.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_A_DMA.DisplayLayout.Appearance = Appearance256
        Me.cbo_A_DMA.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_A_DMA.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance257.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance257.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance257.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance257.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_DMA.DisplayLayout.GroupByBox.Appearance = Appearance257
        Appearance258.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_DMA.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance258
        Me.cbo_A_DMA.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance259.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance259.BackColor2 = System.Drawing.SystemColors.Control
        Appearance259.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance259.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_DMA.DisplayLayout.GroupByBox.PromptAppearance = Appearance259
        Me.cbo_A_DMA.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_A_DMA.DisplayLayout.MaxRowScrollRegions = 1
        Appearance260.BackColor = System.Drawing.SystemColors.Window
        Appearance260.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_A_DMA.DisplayLayout.Override.ActiveCellAppearance = Appearance260
        Appearance261.BackColor = System.Drawing.SystemColors.Highlight
        Appearance261.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_A_DMA.DisplayLayout.Override.ActiveRowAppearance = Appearance261
        Me.cbo_A_DMA.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_A_DMA.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance262.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_A_DMA.DisplayLayout.Override.CardAreaAppearance = Appearance262
        Appearance263.BorderColor = System.Drawing.Color.Silver
        Appearance263.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_A_DMA.DisplayLayout.Override.CellAppearance = Appearance263
        Me.cbo_A_DMA.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cbo_A_DMA.DisplayLayout.Override.CellPadding = 0
        Appearance264.BackColor = System.Drawing.SystemColors.Control
        Appearance264.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance264.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance264.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance264.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_DMA.DisplayLayout.Override.GroupByRowAppearance = Appearance264
        Appearance265.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_A_DMA.DisplayLayout.Override.HeaderAppearance = Appearance265
        Me.cbo_A_DMA.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_A_DMA.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance266.BackColor = System.Drawing.SystemColors.Window
        Appearance266.BorderColor = System.Drawing.Color.Silver
        Me.cbo_A_DMA.DisplayLayout.Override.RowAppearance = Appearance266
        Me.cbo_A_DMA.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance267.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_A_DMA.DisplayLayout.Override.TemplateAddRowAppearance = Appearance267
        Me.cbo_A_DMA.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_A_DMA.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_A_DMA.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_A_DMA.DisplayMember = ""
        Me.cbo_A_DMA.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_A_DMA.Location = New System.Drawing.Point(303, 281)
        Me.cbo_A_DMA.Margin = New System.Windows.Forms.Padding(2)
        Me.cbo_A_DMA.Name = "cbo_A_DMA"
        Me.cbo_A_DMA.Size = New System.Drawing.Size(93, 22)
        Me.cbo_A_DMA.TabIndex = 11
        Me.cbo_A_DMA.ValueMember = ""
        '
        'cbo_A_Inval_Partiel
        '
        Me.cbo_A_Inval_Partiel.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance268.BackColor = System.Drawing.SystemColors.Window
        Appearance268.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_A_Inval_Partiel.DisplayLayout.Appearance = Appearance268
        Me.cbo_A_Inval_Partiel.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_A_Inval_Partiel.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance269.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance269.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance269.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance269.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_Inval_Partiel.DisplayLayout.GroupByBox.Appearance = Appearance269
        Appearance270.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_Inval_Partiel.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance270
        Me.cbo_A_Inval_Partiel.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance271.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance271.BackColor2 = System.Drawing.SystemColors.Control
        Appearance271.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance271.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_Inval_Partiel.DisplayLayout.GroupByBox.PromptAppearance = Appearance271
        Me.cbo_A_Inval_Partiel.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_A_Inval_Partiel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance272.BackColor = System.Drawing.SystemColors.Window
        Appearance272.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.ActiveCellAppearance = Appearance272
        Appearance273.BackColor = System.Drawing.SystemColors.Highlight
        Appearance273.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.ActiveRowAppearance = Appearance273
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance274.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.CardAreaAppearance = Appearance274
        Appearance275.BorderColor = System.Drawing.Color.Silver
        Appearance275.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.CellAppearance = Appearance275
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.CellPadding = 0
        Appearance276.BackColor = System.Drawing.SystemColors.Control
        Appearance276.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance276.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance276.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance276.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.GroupByRowAppearance = Appearance276
        Appearance277.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.HeaderAppearance = Appearance277
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance278.BackColor = System.Drawing.SystemColors.Window
        Appearance278.BorderColor = System.Drawing.Color.Silver
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.RowAppearance = Appearance278
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance279.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_A_Inval_Partiel.DisplayLayout.Override.TemplateAddRowAppearance = Appearance279
        Me.cbo_A_Inval_Partiel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_A_Inval_Partiel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_A_Inval_Partiel.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_A_Inval_Partiel.DisplayMember = ""
        Me.cbo_A_Inval_Partiel.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_A_Inval_Partiel.Location = New System.Drawing.Point(304, 68)
        Me.cbo_A_Inval_Partiel.Margin = New System.Windows.Forms.Padding(2)
        Me.cbo_A_Inval_Partiel.Name = "cbo_A_Inval_Partiel"
        Me.cbo_A_Inval_Partiel.Size = New System.Drawing.Size(92, 22)
        Me.cbo_A_Inval_Partiel.TabIndex = 3
        Me.cbo_A_Inval_Partiel.ValueMember = ""
        '
        'cbo_A_Prof_Hab
        '
        Me.cbo_A_Prof_Hab.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance280.BackColor = System.Drawing.SystemColors.Window
        Appearance280.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_A_Prof_Hab.DisplayLayout.Appearance = Appearance280
        Me.cbo_A_Prof_Hab.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_A_Prof_Hab.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance281.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance281.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance281.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance281.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_Prof_Hab.DisplayLayout.GroupByBox.Appearance = Appearance281
        Appearance282.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_Prof_Hab.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance282
        Me.cbo_A_Prof_Hab.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance283.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance283.BackColor2 = System.Drawing.SystemColors.Control
        Appearance283.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance283.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_A_Prof_Hab.DisplayLayout.GroupByBox.PromptAppearance = Appearance283
        Me.cbo_A_Prof_Hab.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_A_Prof_Hab.DisplayLayout.MaxRowScrollRegions = 1
        Appearance284.BackColor = System.Drawing.SystemColors.Window
        Appearance284.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.ActiveCellAppearance = Appearance284
        Appearance285.BackColor = System.Drawing.SystemColors.Highlight
        Appearance285.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.ActiveRowAppearance = Appearance285
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance286.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.CardAreaAppearance = Appearance286
        Appearance287.BorderColor = System.Drawing.Color.Silver
        Appearance287.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.CellAppearance = Appearance287
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.CellPadding = 0
        Appearance288.BackColor = System.Drawing.SystemColors.Control
        Appearance288.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance288.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance288.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance288.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.GroupByRowAppearance = Appearance288
        Appearance289.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.HeaderAppearance = Appearance289
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance290.BackColor = System.Drawing.SystemColors.Window
        Appearance290.BorderColor = System.Drawing.Color.Silver
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.RowAppearance = Appearance290
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance291.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_A_Prof_Hab.DisplayLayout.Override.TemplateAddRowAppearance = Appearance291
        Me.cbo_A_Prof_Hab.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_A_Prof_Hab.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_A_Prof_Hab.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_A_Prof_Hab.DisplayMember = ""
        Me.cbo_A_Prof_Hab.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_A_Prof_Hab.Location = New System.Drawing.Point(303, 29)
        Me.cbo_A_Prof_Hab.Margin = New System.Windows.Forms.Padding(2)
        Me.cbo_A_Prof_Hab.Name = "cbo_A_Prof_Hab"
        Me.cbo_A_Prof_Hab.Size = New System.Drawing.Size(93, 22)
        Me.cbo_A_Prof_Hab.TabIndex = 1
        Me.cbo_A_Prof_Hab.ValueMember = ""
        '
        'chk_A_Gar_AssM_Comp
        '
        Appearance292.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_A_Gar_AssM_Comp.Appearance = Appearance292
        Me.chk_A_Gar_AssM_Comp.Location = New System.Drawing.Point(52, 215)
        Me.chk_A_Gar_AssM_Comp.Name = "chk_A_Gar_AssM_Comp"
        Me.chk_A_Gar_AssM_Comp.Size = New System.Drawing.Size(190, 22)
        Me.chk_A_Gar_AssM_Comp.TabIndex = 8
        Me.chk_A_Gar_AssM_Comp.Text = "Assurance maladie complémentaire"
        '
        'chk_A_Gar_IndemRetro
        '
        Appearance293.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_A_Gar_IndemRetro.Appearance = Appearance293
        Me.chk_A_Gar_IndemRetro.Location = New System.Drawing.Point(52, 188)
        Me.chk_A_Gar_IndemRetro.Name = "chk_A_Gar_IndemRetro"
        Me.chk_A_Gar_IndemRetro.Size = New System.Drawing.Size(181, 21)
        Me.chk_A_Gar_IndemRetro.TabIndex = 7
        Me.chk_A_Gar_IndemRetro.Text = "Indemnité rétroactive"
        '
        'chk_A_Gar_DMA
        '
        Appearance294.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance294.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.chk_A_Gar_DMA.Appearance = Appearance294
        Me.chk_A_Gar_DMA.Location = New System.Drawing.Point(50, 276)
        Me.chk_A_Gar_DMA.Name = "chk_A_Gar_DMA"
        Me.chk_A_Gar_DMA.Size = New System.Drawing.Size(132, 37)
        Me.chk_A_Gar_DMA.TabIndex = 10
        Me.chk_A_Gar_DMA.Text = "DMA"
        '
        'chk_A_Gar_Index
        '
        Appearance295.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_A_Gar_Index.Appearance = Appearance295
        Me.chk_A_Gar_Index.Location = New System.Drawing.Point(52, 161)
        Me.chk_A_Gar_Index.Name = "chk_A_Gar_Index"
        Me.chk_A_Gar_Index.Size = New System.Drawing.Size(213, 21)
        Me.chk_A_Gar_Index.TabIndex = 6
        Me.chk_A_Gar_Index.Text = "Indexation des indemnités d'invalidité"
        '
        'chk_A_Gar_Rdp
        '
        Appearance296.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_A_Gar_Rdp.Appearance = Appearance296
        Me.chk_A_Gar_Rdp.Location = New System.Drawing.Point(52, 134)
        Me.chk_A_Gar_Rdp.Name = "chk_A_Gar_Rdp"
        Me.chk_A_Gar_Rdp.Size = New System.Drawing.Size(181, 21)
        Me.chk_A_Gar_Rdp.TabIndex = 5
        Me.chk_A_Gar_Rdp.Text = "Remboursement de primes"
        '
        'chk_A_Gar_VIH_Prof
        '
        Appearance297.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_A_Gar_VIH_Prof.Appearance = Appearance297
        Me.chk_A_Gar_VIH_Prof.Location = New System.Drawing.Point(51, 244)
        Me.chk_A_Gar_VIH_Prof.Name = "chk_A_Gar_VIH_Prof"
        Me.chk_A_Gar_VIH_Prof.Size = New System.Drawing.Size(131, 21)
        Me.chk_A_Gar_VIH_Prof.TabIndex = 9
        Me.chk_A_Gar_VIH_Prof.Text = "VIH professionnel"
        '
        'chk_A_Gar_Prof_Hab
        '
        Appearance298.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_A_Gar_Prof_Hab.Appearance = Appearance298
        Me.chk_A_Gar_Prof_Hab.Location = New System.Drawing.Point(52, 30)
        Me.chk_A_Gar_Prof_Hab.Name = "chk_A_Gar_Prof_Hab"
        Me.chk_A_Gar_Prof_Hab.Size = New System.Drawing.Size(131, 21)
        Me.chk_A_Gar_Prof_Hab.TabIndex = 0
        Me.chk_A_Gar_Prof_Hab.Text = "Profession habituelle"
        '
        'chk_A_Gar_InvalResid
        '
        Appearance299.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_A_Gar_InvalResid.Appearance = Appearance299
        Me.chk_A_Gar_InvalResid.Location = New System.Drawing.Point(52, 97)
        Me.chk_A_Gar_InvalResid.Name = "chk_A_Gar_InvalResid"
        Me.chk_A_Gar_InvalResid.Size = New System.Drawing.Size(131, 21)
        Me.chk_A_Gar_InvalResid.TabIndex = 4
        Me.chk_A_Gar_InvalResid.Text = "Invalidité résiduelle"
        '
        'cmdHlp_A_InvalPartielle
        '
        Appearance300.Image = CType(resources.GetObject("Appearance300.Image"), Object)
        Me.cmdHlp_A_InvalPartielle.Appearance = Appearance300
        Me.cmdHlp_A_InvalPartielle.HotTracking = True
        Me.cmdHlp_A_InvalPartielle.Location = New System.Drawing.Point(14, 69)
        Me.cmdHlp_A_InvalPartielle.Name = "cmdHlp_A_InvalPartielle"
        Me.cmdHlp_A_InvalPartielle.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_A_InvalPartielle.TabIndex = 13
        '
        'chk_A_Gar_InvalPart
        '
        Appearance301.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_A_Gar_InvalPart.Appearance = Appearance301
        Me.chk_A_Gar_InvalPart.Location = New System.Drawing.Point(52, 69)
        Me.chk_A_Gar_InvalPart.Name = "chk_A_Gar_InvalPart"
        Me.chk_A_Gar_InvalPart.Size = New System.Drawing.Size(152, 21)
        Me.chk_A_Gar_InvalPart.TabIndex = 2
        Me.chk_A_Gar_InvalPart.Text = "Invalidité partielle "
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.AutoScroll = True
        Me.UltraTabPageControl7.Controls.Add(Me.ProgBar_A_Print)
        Me.UltraTabPageControl7.Controls.Add(Me.SousAssVie_PairA)
        Me.UltraTabPageControl7.Controls.Add(Me.cmd_Print_A)
        Me.UltraTabPageControl7.Controls.Add(Me.cmd_Print_Cancel_A)
        Me.UltraTabPageControl7.Controls.Add(Me.GBox_A_Print)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(582, 628)
        '
        'ProgBar_A_Print
        '
        Me.ProgBar_A_Print.Location = New System.Drawing.Point(20, 305)
        Me.ProgBar_A_Print.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgBar_A_Print.Name = "ProgBar_A_Print"
        Me.ProgBar_A_Print.Size = New System.Drawing.Size(462, 20)
        Me.ProgBar_A_Print.TabIndex = 13
        Me.ProgBar_A_Print.Text = "[Formatted]"
        Me.ProgBar_A_Print.TextVisible = False
        Me.ProgBar_A_Print.Value = 1
        Me.ProgBar_A_Print.Visible = False
        '
        'SousAssVie_PairA
        '
        Appearance302.AlphaLevel = CType(255, Short)
        Appearance302.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance302.BackColor2 = System.Drawing.SystemColors.Control
        Me.SousAssVie_PairA.Appearance = Appearance302
        Appearance303.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SousAssVie_PairA.ContentAreaAppearance = Appearance303
        Me.SousAssVie_PairA.Controls.Add(Me.UltraExpandableGroupBoxPanel3)
        Me.SousAssVie_PairA.Expanded = False
        Me.SousAssVie_PairA.ExpandedSize = New System.Drawing.Size(468, 268)
        Appearance304.FontData.SizeInPoints = 9.0!
        Appearance304.ForeColor = System.Drawing.Color.Blue
        Me.SousAssVie_PairA.HeaderAppearance = Appearance304
        Me.SousAssVie_PairA.HotTracking = True
        Me.SousAssVie_PairA.Location = New System.Drawing.Point(20, 339)
        Me.SousAssVie_PairA.Name = "SousAssVie_PairA"
        Me.SousAssVie_PairA.Size = New System.Drawing.Size(468, 21)
        Me.SousAssVie_PairA.SupportThemes = False
        Me.SousAssVie_PairA.TabIndex = 12
        Me.SousAssVie_PairA.Text = " Soumission Assurance vie"
        Me.SousAssVie_PairA.Visible = False
        '
        'UltraExpandableGroupBoxPanel3
        '
        Me.UltraExpandableGroupBoxPanel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txt_DMA_CapAss_PairA)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txt_CapAss3_PairA)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txt_CapAss2_PairA)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txt_CapAss1_PairA)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lbl_Avenants_T10T20_PairA)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lbl_DMA_CapAss_PairA)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.chk_DMA_PairA)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.chk_exo_primes_PairA)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.gbox_T10T20_Complete_PairA)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.chk_T10T20_Complete_PairA)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lbl_CapAss_PairA)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.chk_T10T20_Abregee_PairA)
        Me.UltraExpandableGroupBoxPanel3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExpandableGroupBoxPanel3.Name = "UltraExpandableGroupBoxPanel3"
        Me.UltraExpandableGroupBoxPanel3.Size = New System.Drawing.Size(462, 246)
        Me.UltraExpandableGroupBoxPanel3.TabIndex = 0
        Me.UltraExpandableGroupBoxPanel3.Visible = False
        '
        'txt_DMA_CapAss_PairA
        '
        Me.txt_DMA_CapAss_PairA.AllowLeavingOfBlankControl = True
        Me.txt_DMA_CapAss_PairA.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Francais
        Me.txt_DMA_CapAss_PairA.Location = New System.Drawing.Point(346, 184)
        Me.txt_DMA_CapAss_PairA.MaxRange = 2000000
        End Sub

End Class
