Partial Class F_Paire

    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Paire))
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
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Col_Code")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Col_Desc")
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
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Col_Code")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Col_Desc")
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
        Dim Appearance305 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance306 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance307 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance308 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance309 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance310 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance311 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance312 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance313 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance314 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance315 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance316 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance317 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance318 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance319 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance320 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance321 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance322 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance323 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance324 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance325 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance326 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance327 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance328 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance329 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance330 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance331 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance332 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance333 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance334 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance335 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance336 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'cbo_C_FGE_PeriodeIndemn
        '
        Appearance262.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance262.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance262.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance262.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.GroupByBox.Appearance = Appearance262
        Appearance263.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance263
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance264.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance264.BackColor2 = System.Drawing.SystemColors.Control
        Appearance264.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance264.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.GroupByBox.PromptAppearance = Appearance264
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.MaxRowScrollRegions = 1
        Appearance265.BackColor = System.Drawing.SystemColors.Window
        Appearance265.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.ActiveCellAppearance = Appearance265
        Appearance266.BackColor = System.Drawing.SystemColors.Highlight
        Appearance266.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.ActiveRowAppearance = Appearance266
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance267.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.CardAreaAppearance = Appearance267
        Appearance268.BorderColor = System.Drawing.Color.Silver
        Appearance268.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.CellAppearance = Appearance268
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.CellPadding = 0
        Appearance269.BackColor = System.Drawing.SystemColors.Control
        Appearance269.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance269.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance269.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance269.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.GroupByRowAppearance = Appearance269
        Appearance270.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.HeaderAppearance = Appearance270
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance271.BackColor = System.Drawing.SystemColors.Window
        Appearance271.BorderColor = System.Drawing.Color.Silver
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.RowAppearance = Appearance271
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance272.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Override.TemplateAddRowAppearance = Appearance272
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_C_FGE_PeriodeIndemn.DisplayMember = ""
        Me.cbo_C_FGE_PeriodeIndemn.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_C_FGE_PeriodeIndemn.Location = New System.Drawing.Point(325, 104)
        Me.cbo_C_FGE_PeriodeIndemn.Name = "cbo_C_FGE_PeriodeIndemn"
        Me.cbo_C_FGE_PeriodeIndemn.Size = New System.Drawing.Size(83, 22)
        Me.cbo_C_FGE_PeriodeIndemn.TabIndex = 3
        Me.cbo_C_FGE_PeriodeIndemn.ValueMember = ""
        '
        'chk_C_RestoCD
        '
        Appearance273.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_C_RestoCD.Appearance = Appearance273
        Me.chk_C_RestoCD.Location = New System.Drawing.Point(20, 67)
        Me.chk_C_RestoCD.Name = "chk_C_RestoCD"
        Me.chk_C_RestoCD.Size = New System.Drawing.Size(124, 26)
        Me.chk_C_RestoCD.TabIndex = 45
        Me.chk_C_RestoCD.Text = "Restauration / commerce de détail"
        '
        'lbl_C_Max_Classe
        '
        Appearance274.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance274.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_C_Max_Classe.Appearance = Appearance274
        Me.lbl_C_Max_Classe.Location = New System.Drawing.Point(42, 127)
        Me.lbl_C_Max_Classe.Name = "lbl_C_Max_Classe"
        Me.lbl_C_Max_Classe.Size = New System.Drawing.Size(106, 20)
        Me.lbl_C_Max_Classe.TabIndex = 44
        Me.lbl_C_Max_Classe.Text = "maximum : 6 000 $"
        '
        'cbo_C_FGE_Carence
        '
        Appearance275.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbo_C_FGE_Carence.Appearance = Appearance275
        Me.cbo_C_FGE_Carence.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance276.BackColor = System.Drawing.SystemColors.Window
        Appearance276.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_C_FGE_Carence.DisplayLayout.Appearance = Appearance276
        UltraGridColumn17.Header.Caption = "Code"
        UltraGridColumn17.Header.VisiblePosition = 0
        UltraGridColumn18.Header.Caption = "Description"
        UltraGridColumn18.Header.VisiblePosition = 1
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn17, UltraGridColumn18})
        Me.cbo_C_FGE_Carence.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cbo_C_FGE_Carence.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_C_FGE_Carence.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance277.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance277.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance277.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance277.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_C_FGE_Carence.DisplayLayout.GroupByBox.Appearance = Appearance277
        Appearance278.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_C_FGE_Carence.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance278
        Me.cbo_C_FGE_Carence.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance279.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance279.BackColor2 = System.Drawing.SystemColors.Control
        Appearance279.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance279.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_C_FGE_Carence.DisplayLayout.GroupByBox.PromptAppearance = Appearance279
        Me.cbo_C_FGE_Carence.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_C_FGE_Carence.DisplayLayout.MaxRowScrollRegions = 1
        Appearance280.BackColor = System.Drawing.SystemColors.Window
        Appearance280.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.ActiveCellAppearance = Appearance280
        Appearance281.BackColor = System.Drawing.SystemColors.Highlight
        Appearance281.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.ActiveRowAppearance = Appearance281
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance282.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.CardAreaAppearance = Appearance282
        Appearance283.BorderColor = System.Drawing.Color.Silver
        Appearance283.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.CellAppearance = Appearance283
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.CellPadding = 0
        Appearance284.BackColor = System.Drawing.SystemColors.Control
        Appearance284.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance284.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance284.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance284.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.GroupByRowAppearance = Appearance284
        Appearance285.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.HeaderAppearance = Appearance285
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance286.BackColor = System.Drawing.SystemColors.Window
        Appearance286.BorderColor = System.Drawing.Color.Silver
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.RowAppearance = Appearance286
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance287.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_C_FGE_Carence.DisplayLayout.Override.TemplateAddRowAppearance = Appearance287
        Me.cbo_C_FGE_Carence.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_C_FGE_Carence.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_C_FGE_Carence.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_C_FGE_Carence.DisplayMember = ""
        Me.cbo_C_FGE_Carence.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_C_FGE_Carence.Location = New System.Drawing.Point(230, 104)
        Me.cbo_C_FGE_Carence.Name = "cbo_C_FGE_Carence"
        Me.cbo_C_FGE_Carence.Size = New System.Drawing.Size(83, 22)
        Me.cbo_C_FGE_Carence.TabIndex = 2
        Me.cbo_C_FGE_Carence.ValueMember = ""
        '
        'cbo_C_StrPrime
        '
        Appearance288.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbo_C_StrPrime.Appearance = Appearance288
        Me.cbo_C_StrPrime.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance289.BackColor = System.Drawing.SystemColors.Window
        Appearance289.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_C_StrPrime.DisplayLayout.Appearance = Appearance289
        UltraGridColumn19.Header.Caption = "Code"
        UltraGridColumn19.Header.VisiblePosition = 0
        UltraGridColumn20.Header.Caption = "Description"
        UltraGridColumn20.Header.VisiblePosition = 1
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn19, UltraGridColumn20})
        Me.cbo_C_StrPrime.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cbo_C_StrPrime.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_C_StrPrime.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance290.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance290.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance290.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance290.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_C_StrPrime.DisplayLayout.GroupByBox.Appearance = Appearance290
        Appearance291.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_C_StrPrime.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance291
        Me.cbo_C_StrPrime.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance292.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance292.BackColor2 = System.Drawing.SystemColors.Control
        Appearance292.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance292.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_C_StrPrime.DisplayLayout.GroupByBox.PromptAppearance = Appearance292
        Me.cbo_C_StrPrime.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_C_StrPrime.DisplayLayout.MaxRowScrollRegions = 1
        Appearance293.BackColor = System.Drawing.SystemColors.Window
        Appearance293.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_C_StrPrime.DisplayLayout.Override.ActiveCellAppearance = Appearance293
        Appearance294.BackColor = System.Drawing.SystemColors.Highlight
        Appearance294.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_C_StrPrime.DisplayLayout.Override.ActiveRowAppearance = Appearance294
        Me.cbo_C_StrPrime.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_C_StrPrime.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance295.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_C_StrPrime.DisplayLayout.Override.CardAreaAppearance = Appearance295
        Appearance296.BorderColor = System.Drawing.Color.Silver
        Appearance296.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_C_StrPrime.DisplayLayout.Override.CellAppearance = Appearance296
        Me.cbo_C_StrPrime.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_C_StrPrime.DisplayLayout.Override.CellPadding = 0
        Appearance297.BackColor = System.Drawing.SystemColors.Control
        Appearance297.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance297.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance297.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance297.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_C_StrPrime.DisplayLayout.Override.GroupByRowAppearance = Appearance297
        Appearance298.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_C_StrPrime.DisplayLayout.Override.HeaderAppearance = Appearance298
        Me.cbo_C_StrPrime.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_C_StrPrime.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance299.BackColor = System.Drawing.SystemColors.Window
        Appearance299.BorderColor = System.Drawing.Color.Silver
        Me.cbo_C_StrPrime.DisplayLayout.Override.RowAppearance = Appearance299
        Me.cbo_C_StrPrime.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance300.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_C_StrPrime.DisplayLayout.Override.TemplateAddRowAppearance = Appearance300
        Me.cbo_C_StrPrime.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_C_StrPrime.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_C_StrPrime.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_C_StrPrime.DisplayMember = ""
        Me.cbo_C_StrPrime.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_C_StrPrime.Location = New System.Drawing.Point(150, 23)
        Me.cbo_C_StrPrime.Name = "cbo_C_StrPrime"
        Me.cbo_C_StrPrime.Size = New System.Drawing.Size(135, 22)
        Me.cbo_C_StrPrime.TabIndex = 0
        Me.cbo_C_StrPrime.ValueMember = ""
        '
        'cmdHlp_C_StrPrime
        '
        Appearance301.Image = CType(resources.GetObject("Appearance387.Image"), Object)
        Me.cmdHlp_C_StrPrime.Appearance = Appearance301
        Me.cmdHlp_C_StrPrime.HotTracking = True
        Me.cmdHlp_C_StrPrime.Location = New System.Drawing.Point(20, 23)
        Me.cmdHlp_C_StrPrime.Name = "cmdHlp_C_StrPrime"
        Me.cmdHlp_C_StrPrime.Size = New System.Drawing.Size(20, 21)
        Me.cmdHlp_C_StrPrime.TabIndex = 41
        '
        'lbl_C_Periode_FGE
        '
        Appearance302.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance302.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance302.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_C_Periode_FGE.Appearance = Appearance302
        Me.lbl_C_Periode_FGE.Location = New System.Drawing.Point(321, 61)
        Me.lbl_C_Periode_FGE.Name = "lbl_C_Periode_FGE"
        Me.lbl_C_Periode_FGE.Size = New System.Drawing.Size(87, 37)
        Me.lbl_C_Periode_FGE.TabIndex = 39
        Me.lbl_C_Periode_FGE.Text = "Période d'indemnisation"
        '
        'cmdHlp_C_FGE
        '
        Appearance303.Image = CType(resources.GetObject("Appearance389.Image"), Object)
        Me.cmdHlp_C_FGE.Appearance = Appearance303
        Me.cmdHlp_C_FGE.HotTracking = True
        Me.cmdHlp_C_FGE.Location = New System.Drawing.Point(20, 102)
        Me.cmdHlp_C_FGE.Name = "cmdHlp_C_FGE"
        Me.cmdHlp_C_FGE.Size = New System.Drawing.Size(20, 21)
        Me.cmdHlp_C_FGE.TabIndex = 38
        '
        'lbl_C_FGE
        '
        Appearance304.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance304.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_C_FGE.Appearance = Appearance304
        Me.lbl_C_FGE.Location = New System.Drawing.Point(42, 99)
        Me.lbl_C_FGE.Name = "lbl_C_FGE"
        Me.lbl_C_FGE.Size = New System.Drawing.Size(103, 28)
        Me.lbl_C_FGE.TabIndex = 37
        Me.lbl_C_FGE.Text = "Frais généraux :"
        '
        'GBox_C_Avenant
        '
        Me.GBox_C_Avenant.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderLine
        Me.GBox_C_Avenant.Controls.Add(Me.lbl_C_GA_Tranche)
        Me.GBox_C_Avenant.Controls.Add(Me.cbo_C_GarAssurabil)
        Me.GBox_C_Avenant.Controls.Add(Me.cbo_C_Inval_Partiel)
        Me.GBox_C_Avenant.Controls.Add(Me.lbl_C_NoteInvisible)
        Me.GBox_C_Avenant.Controls.Add(Me.cmdHlp_C_VIH)
        Me.GBox_C_Avenant.Controls.Add(Me.cmdHlp_C_GA)
        Me.GBox_C_Avenant.Controls.Add(Me.lbl_C_Avenant_Per)
        Me.GBox_C_Avenant.Controls.Add(Me.chk_C_Gar_VIH_Prof)
        Me.GBox_C_Avenant.Controls.Add(Me.chk_C_GarAssurabilite)
        Me.GBox_C_Avenant.Controls.Add(Me.cmdHlp_C_InvalPartielle)
        Me.GBox_C_Avenant.Controls.Add(Me.chk_C_Gar_InvalPart)
        Me.GBox_C_Avenant.Location = New System.Drawing.Point(6, 158)
        Me.GBox_C_Avenant.Name = "GBox_C_Avenant"
        Me.GBox_C_Avenant.Size = New System.Drawing.Size(430, 204)
        Me.GBox_C_Avenant.SupportThemes = False
        Me.GBox_C_Avenant.TabIndex = 36
        Me.GBox_C_Avenant.Text = " Avenants"
        '
        'lbl_C_GA_Tranche
        '
        Me.lbl_C_GA_Tranche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_C_GA_Tranche.Location = New System.Drawing.Point(296, 102)
        Me.lbl_C_GA_Tranche.Name = "lbl_C_GA_Tranche"
        Me.lbl_C_GA_Tranche.Size = New System.Drawing.Size(121, 20)
        Me.lbl_C_GA_Tranche.TabIndex = 51
        Me.lbl_C_GA_Tranche.Text = "lbl_C_GA_Tranche"
        '
        'cbo_C_GarAssurabil
        '
        Appearance305.ForeColor = System.Drawing.Color.Blue
        Me.cbo_C_GarAssurabil.Appearance = Appearance305
        Me.cbo_C_GarAssurabil.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance306.BackColor = System.Drawing.SystemColors.Window
        Appearance306.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_C_GarAssurabil.DisplayLayout.Appearance = Appearance306
        Me.cbo_C_GarAssurabil.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_C_GarAssurabil.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance307.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance307.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance307.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance307.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_C_GarAssurabil.DisplayLayout.GroupByBox.Appearance = Appearance307
        Appearance308.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_C_GarAssurabil.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance308
        Me.cbo_C_GarAssurabil.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance309.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance309.BackColor2 = System.Drawing.SystemColors.Control
        Appearance309.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance309.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_C_GarAssurabil.DisplayLayout.GroupByBox.PromptAppearance = Appearance309
        Me.cbo_C_GarAssurabil.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_C_GarAssurabil.DisplayLayout.MaxRowScrollRegions = 1
        Appearance310.BackColor = System.Drawing.SystemColors.Window
        Appearance310.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.ActiveCellAppearance = Appearance310
        Appearance311.BackColor = System.Drawing.SystemColors.Highlight
        Appearance311.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.ActiveRowAppearance = Appearance311
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance312.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.CardAreaAppearance = Appearance312
        Appearance313.BorderColor = System.Drawing.Color.Silver
        Appearance313.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.CellAppearance = Appearance313
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.CellPadding = 0
        Appearance314.BackColor = System.Drawing.SystemColors.Control
        Appearance314.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance314.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance314.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance314.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.GroupByRowAppearance = Appearance314
        Appearance315.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.HeaderAppearance = Appearance315
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance316.BackColor = System.Drawing.SystemColors.Window
        Appearance316.BorderColor = System.Drawing.Color.Silver
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.RowAppearance = Appearance316
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance317.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_C_GarAssurabil.DisplayLayout.Override.TemplateAddRowAppearance = Appearance317
        Me.cbo_C_GarAssurabil.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_C_GarAssurabil.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_C_GarAssurabil.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_C_GarAssurabil.DisplayMember = ""
        Me.cbo_C_GarAssurabil.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_C_GarAssurabil.Location = New System.Drawing.Point(189, 98)
        Me.cbo_C_GarAssurabil.Name = "cbo_C_GarAssurabil"
        Me.cbo_C_GarAssurabil.Size = New System.Drawing.Size(97, 22)
        Me.cbo_C_GarAssurabil.TabIndex = 3
        Me.cbo_C_GarAssurabil.ValueMember = ""
        '
        'cbo_C_Inval_Partiel
        '
        Appearance318.ForeColor = System.Drawing.Color.Blue
        Me.cbo_C_Inval_Partiel.Appearance = Appearance318
        Me.cbo_C_Inval_Partiel.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance319.BackColor = System.Drawing.SystemColors.Window
        Appearance319.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_C_Inval_Partiel.DisplayLayout.Appearance = Appearance319
        Me.cbo_C_Inval_Partiel.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_C_Inval_Partiel.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance320.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance320.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance320.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance320.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_C_Inval_Partiel.DisplayLayout.GroupByBox.Appearance = Appearance320
        Appearance321.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_C_Inval_Partiel.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance321
        Me.cbo_C_Inval_Partiel.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance322.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance322.BackColor2 = System.Drawing.SystemColors.Control
        Appearance322.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance322.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_C_Inval_Partiel.DisplayLayout.GroupByBox.PromptAppearance = Appearance322
        Me.cbo_C_Inval_Partiel.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_C_Inval_Partiel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance323.BackColor = System.Drawing.SystemColors.Window
        Appearance323.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.ActiveCellAppearance = Appearance323
        Appearance324.BackColor = System.Drawing.SystemColors.Highlight
        Appearance324.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.ActiveRowAppearance = Appearance324
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance325.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.CardAreaAppearance = Appearance325
        Appearance326.BorderColor = System.Drawing.Color.Silver
        Appearance326.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.CellAppearance = Appearance326
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.CellPadding = 0
        Appearance327.BackColor = System.Drawing.SystemColors.Control
        Appearance327.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance327.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance327.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance327.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.GroupByRowAppearance = Appearance327
        Appearance328.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.HeaderAppearance = Appearance328
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance329.BackColor = System.Drawing.SystemColors.Window
        Appearance329.BorderColor = System.Drawing.Color.Silver
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.RowAppearance = Appearance329
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance330.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_C_Inval_Partiel.DisplayLayout.Override.TemplateAddRowAppearance = Appearance330
        Me.cbo_C_Inval_Partiel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_C_Inval_Partiel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_C_Inval_Partiel.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_C_Inval_Partiel.DisplayMember = ""
        Me.cbo_C_Inval_Partiel.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_C_Inval_Partiel.Location = New System.Drawing.Point(189, 58)
        Me.cbo_C_Inval_Partiel.Name = "cbo_C_Inval_Partiel"
        Me.cbo_C_Inval_Partiel.Size = New System.Drawing.Size(97, 22)
        Me.cbo_C_Inval_Partiel.TabIndex = 1
        Me.cbo_C_Inval_Partiel.ValueMember = ""
        '
        'lbl_C_NoteInvisible
        '
        Me.lbl_C_NoteInvisible.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_C_NoteInvisible.Location = New System.Drawing.Point(296, 59)
        Me.lbl_C_NoteInvisible.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_C_NoteInvisible.Name = "lbl_C_NoteInvisible"
        Me.lbl_C_NoteInvisible.Size = New System.Drawing.Size(116, 18)
        Me.lbl_C_NoteInvisible.TabIndex = 49
        Me.lbl_C_NoteInvisible.Text = "...TRAVAIL-DOMICILE"
        Me.lbl_C_NoteInvisible.Visible = False
        '
        'cmdHlp_C_VIH
        '
        Appearance331.Image = CType(resources.GetObject("Appearance417.Image"), Object)
        Me.cmdHlp_C_VIH.Appearance = Appearance331
        Me.cmdHlp_C_VIH.HotTracking = True
        Me.cmdHlp_C_VIH.Location = New System.Drawing.Point(12, 137)
        Me.cmdHlp_C_VIH.Name = "cmdHlp_C_VIH"
        Me.cmdHlp_C_VIH.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_C_VIH.TabIndex = 48
        '
        'cmdHlp_C_GA
        '
        Appearance332.Image = CType(resources.GetObject("Appearance418.Image"), Object)
        Me.cmdHlp_C_GA.Appearance = Appearance332
        Me.cmdHlp_C_GA.HotTracking = True
        Me.cmdHlp_C_GA.Location = New System.Drawing.Point(12, 98)
        Me.cmdHlp_C_GA.Name = "cmdHlp_C_GA"
        Me.cmdHlp_C_GA.Size = New System.Drawing.Size(22, 21)
        Me.cmdHlp_C_GA.TabIndex = 47
        '
        'lbl_C_Avenant_Per
        '
        Appearance333.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance333.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance333.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_C_Avenant_Per.Appearance = Appearance333
        Me.lbl_C_Avenant_Per.Location = New System.Drawing.Point(189, 19)
        Me.lbl_C_Avenant_Per.Name = "lbl_C_Avenant_Per"
        Me.lbl_C_Avenant_Per.Size = New System.Drawing.Size(97, 37)
        Me.lbl_C_Avenant_Per.TabIndex = 45
        Me.lbl_C_Avenant_Per.Text = "Période d'indemnisation"
        '
        'chk_C_Gar_VIH_Prof
        '
        Appearance334.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_C_Gar_VIH_Prof.Appearance = Appearance334
        Me.chk_C_Gar_VIH_Prof.Location = New System.Drawing.Point(49, 137)
        Me.chk_C_Gar_VIH_Prof.Name = "chk_C_Gar_VIH_Prof"
        Me.chk_C_Gar_VIH_Prof.Size = New System.Drawing.Size(131, 21)
        Me.chk_C_Gar_VIH_Prof.TabIndex = 4
        Me.chk_C_Gar_VIH_Prof.Text = "VIH professionnel"
        '
        'chk_C_GarAssurabilite
        '
        Appearance335.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_C_GarAssurabilite.Appearance = Appearance335
        Me.chk_C_GarAssurabilite.Location = New System.Drawing.Point(49, 98)
        Me.chk_C_GarAssurabilite.Name = "chk_C_GarAssurabilite"
        Me.chk_C_GarAssurabilite.Size = New System.Drawing.Size(135, 23)
        Me.chk_C_GarAssurabilite.TabIndex = 2
        Me.chk_C_GarAssurabilite.Text = "Garantie d'assurabilité"
        '
        'cmdHlp_C_InvalPartielle
        '
        Appearance336.Image = CType(resources.GetObject("Appearance422.Image"), Object)
        Me.cmdHlp_C_InvalPartielle.Appearance = Appearance336
        Me.cmdHlp_C_InvalPartielle.HotTracking = True
        Me.cmdHlp_C_InvalPartielle.Location = New System.Drawing.Point(12, 57)
        Me.cmdHlp_C_InvalPartielle.Name = "cmdHlp_C_InvalPartielle"
        Me.cmdHlp_C_InvalPartielle.Size = New System.Drawing.Size(22, 21)
    End Sub

End Class
