Partial Class F_MultiConfig
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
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
        Me.txt_VieCapAss1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_VieCapAss1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Center
        Me.lbl_VieCapAss.Appearance = Appearance1
        Me.lbl_VieCapAss.Location = New System.Drawing.Point(10, 39)
        Me.lbl_VieCapAss.Name = "lbl_VieCapAss"
        Me.lbl_VieCapAss.Size = New System.Drawing.Size(90, 20)
        Me.lbl_VieCapAss.TabIndex = 1
        Me.lbl_VieCapAss.Text = "Capital assuré"
        '
        'btnAddress
        '
        Me.btnAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAddress.Location = New System.Drawing.Point(13, 161)
        Me.btnAddress.Name = "btnAddress"
        Me.btnAddress.Size = New System.Drawing.Size(113, 28)
        Me.btnAddress.TabIndex = 1
        Me.btnAddress.Text = "Coordonnées..."
        Me.btnAddress.UseVisualStyleBackColor = True
        '
        'btnClearClient
        '
        Me.btnClearClient.Location = New System.Drawing.Point(463, 14)
        Me.btnClearClient.Name = "btnClearClient"
        Me.btnClearClient.Size = New System.Drawing.Size(25, 25)
        Me.btnClearClient.TabIndex = 28
        Me.btnClearClient.TabStop = False
        Me.btnClearClient.UseVisualStyleBackColor = True
        '
        'tlpClient
        '
        Me.tlpClient.ColumnCount = 4
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpClient.Controls.Add(Me.cbo_U_Fumeur, 3, 5)
        Me.tlpClient.Controls.Add(Me.lblNom, 0, 1)
        Me.tlpClient.Controls.Add(Me.lblPrenom, 0, 2)
        Me.tlpClient.Controls.Add(Me.txtPrenomClient, 1, 2)
        Me.tlpClient.Controls.Add(Me.lblDdN, 0, 3)
        Me.tlpClient.Controls.Add(Me.txtDateNais, 1, 3)
        Me.tlpClient.Controls.Add(Me.lblAge, 2, 3)
        Me.tlpClient.Controls.Add(Me.txtAge, 3, 3)
        Me.tlpClient.Controls.Add(Me.lblSexe, 0, 5)
        Me.tlpClient.Controls.Add(Me.lblFumeur, 2, 5)
        Me.tlpClient.Controls.Add(Me.lblFormatDate, 1, 4)
        Me.tlpClient.Controls.Add(Me.txtNoClient, 3, 4)
        Me.tlpClient.Controls.Add(Me.txtPos, 2, 4)
        Me.tlpClient.Controls.Add(Me.cbo_U_Sexe, 1, 5)
        Me.tlpClient.Controls.Add(Me.txtNomClient, 1, 1)
        Me.tlpClient.Controls.Add(Me.lblClient, 0, 0)
        Me.tlpClient.Controls.Add(Me.cbo_Client, 1, 0)
        Me.tlpClient.Location = New System.Drawing.Point(13, 12)
        Me.tlpClient.Name = "tlpClient"
        Me.tlpClient.RowCount = 6
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpClient.Size = New System.Drawing.Size(444, 147)
        Me.tlpClient.TabIndex = 0
        '
        'cbo_U_Fumeur
        '
        Me.cbo_U_Fumeur.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_U_Fumeur.DisplayLayout.Appearance = Appearance2
        Me.cbo_U_Fumeur.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_U_Fumeur.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_U_Fumeur.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_U_Fumeur.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.cbo_U_Fumeur.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_U_Fumeur.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.cbo_U_Fumeur.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_U_Fumeur.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_U_Fumeur.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.Highlight
        Appearance7.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_U_Fumeur.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.cbo_U_Fumeur.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_U_Fumeur.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_U_Fumeur.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_U_Fumeur.DisplayLayout.Override.CellAppearance = Appearance9
        Me.cbo_U_Fumeur.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_U_Fumeur.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_U_Fumeur.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_U_Fumeur.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.cbo_U_Fumeur.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_U_Fumeur.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.cbo_U_Fumeur.DisplayLayout.Override.RowAppearance = Appearance12
        Me.cbo_U_Fumeur.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_U_Fumeur.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.cbo_U_Fumeur.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_U_Fumeur.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_U_Fumeur.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_U_Fumeur.DisplayMember = ""
        Me.cbo_U_Fumeur.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_U_Fumeur.Location = New System.Drawing.Point(335, 122)
        Me.cbo_U_Fumeur.Margin = New System.Windows.Forms.Padding(2)
        Me.cbo_U_Fumeur.Name = "cbo_U_Fumeur"
        Me.cbo_U_Fumeur.Size = New System.Drawing.Size(88, 22)
        Me.cbo_U_Fumeur.TabIndex = 5
        Me.cbo_U_Fumeur.ValueMember = ""
        '
        'lblNom
        '
        Me.lblNom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNom.AutoSize = True
        Me.lblNom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNom.Location = New System.Drawing.Point(3, 24)
        Me.lblNom.Name = "lblNom"
        Me.lblNom.Size = New System.Drawing.Size(38, 24)
        Me.lblNom.TabIndex = 2
        Me.lblNom.Text = "Nom : "
        Me.lblNom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPrenom
        '
        Me.lblPrenom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPrenom.AutoSize = True
        Me.lblPrenom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPrenom.Location = New System.Drawing.Point(3, 48)
        Me.lblPrenom.Name = "lblPrenom"
        Me.lblPrenom.Size = New System.Drawing.Size(52, 24)
        Me.lblPrenom.TabIndex = 4
        Me.lblPrenom.Text = "Prénom : "
        Me.lblPrenom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPrenomClient
        '
        Me.txtPrenomClient.AcceptsReturn = True
        Me.tlpClient.SetColumnSpan(Me.txtPrenomClient, 3)
        Me.txtPrenomClient.Location = New System.Drawing.Point(114, 51)
        Me.txtPrenomClient.MaxLength = 50
        Me.txtPrenomClient.Name = "txtPrenomClient"
        Me.txtPrenomClient.Size = New System.Drawing.Size(309, 20)
        Me.txtPrenomClient.TabIndex = 2
        '
        'lblDdN
        '
        Me.lblDdN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDdN.AutoSize = True
        Me.lblDdN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDdN.Location = New System.Drawing.Point(3, 72)
        Me.lblDdN.Name = "lblDdN"
        Me.lblDdN.Size = New System.Drawing.Size(81, 24)
        Me.lblDdN.TabIndex = 6
        Me.lblDdN.Text = "Date de Nais. : "
        Me.lblDdN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDateNais
        '
        Me.txtDateNais.Location = New System.Drawing.Point(114, 75)
        Me.txtDateNais.Mask = "00-00-0000"
        Me.txtDateNais.Name = "txtDateNais"
        Me.txtDateNais.Size = New System.Drawing.Size(89, 20)
        Me.txtDateNais.TabIndex = 3
        '
        'lblAge
        '
        Me.lblAge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAge.AutoSize = True
        Me.lblAge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAge.Location = New System.Drawing.Point(225, 72)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(35, 24)
        Me.lblAge.TabIndex = 8
        Me.lblAge.Text = "Âge : "
        Me.lblAge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAge
        '
        Me.txtAge.Location = New System.Drawing.Point(336, 75)
        Me.txtAge.MaxLength = 3
        Me.txtAge.Name = "txtAge"
        Me.txtAge.ReadOnly = True
        Me.txtAge.Size = New System.Drawing.Size(89, 20)
        Me.txtAge.TabIndex = 5
        Me.txtAge.TabStop = False
        '
        'lblSexe
        '
        Me.lblSexe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSexe.AutoSize = True
        Me.lblSexe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSexe.Location = New System.Drawing.Point(3, 120)
        Me.lblSexe.Name = "lblSexe"
        Me.lblSexe.Size = New System.Drawing.Size(40, 27)
        Me.lblSexe.TabIndex = 13
        Me.lblSexe.Text = "Sexe : "
        Me.lblSexe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFumeur
        '
        Me.lblFumeur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFumeur.AutoSize = True
        Me.lblFumeur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFumeur.Location = New System.Drawing.Point(225, 120)
        Me.lblFumeur.Name = "lblFumeur"
        Me.lblFumeur.Size = New System.Drawing.Size(51, 27)
        Me.lblFumeur.TabIndex = 15
        Me.lblFumeur.Text = "Fumeur : "
        Me.lblFumeur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFormatDate
        '
        Me.lblFormatDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFormatDate.AutoSize = True
        Me.lblFormatDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFormatDate.Location = New System.Drawing.Point(114, 96)
        Me.lblFormatDate.Name = "lblFormatDate"
        Me.lblFormatDate.Size = New System.Drawing.Size(90, 24)
        Me.lblFormatDate.TabIndex = 10
        Me.lblFormatDate.Text = "Le 21 décembre, 1987"
        '
        'txtNoClient
        '
        Me.txtNoClient.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNoClient.Location = New System.Drawing.Point(336, 99)
        Me.txtNoClient.Name = "txtNoClient"
        Me.txtNoClient.ReadOnly = True
        Me.txtNoClient.Size = New System.Drawing.Size(100, 20)
        Me.txtNoClient.TabIndex = 12
        Me.txtNoClient.TabStop = False
        Me.txtNoClient.Visible = False
        '
        'txtPos
        '
        Me.txtPos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPos.Location = New System.Drawing.Point(225, 99)
        Me.txtPos.Name = "txtPos"
        Me.txtPos.ReadOnly = True
        Me.txtPos.Size = New System.Drawing.Size(100, 20)
        Me.txtPos.TabIndex = 11
        Me.txtPos.TabStop = False
        Me.txtPos.Text = "txtPos"
        Me.txtPos.Visible = False
        '
        'cbo_U_Sexe
        '
        Me.cbo_U_Sexe.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_U_Sexe.DisplayLayout.Appearance = Appearance14
        Me.cbo_U_Sexe.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_U_Sexe.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_U_Sexe.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_U_Sexe.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance16
        Me.cbo_U_Sexe.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_U_Sexe.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.cbo_U_Sexe.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_U_Sexe.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_U_Sexe.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_U_Sexe.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.cbo_U_Sexe.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_U_Sexe.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_U_Sexe.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_U_Sexe.DisplayLayout.Override.CellAppearance = Appearance21
        Me.cbo_U_Sexe.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_U_Sexe.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_U_Sexe.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_U_Sexe.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.cbo_U_Sexe.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_U_Sexe.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.cbo_U_Sexe.DisplayLayout.Override.RowAppearance = Appearance24
        Me.cbo_U_Sexe.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_U_Sexe.DisplayLayout.Override.TemplateAddRowAppearance = Appearance25
        Me.cbo_U_Sexe.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_U_Sexe.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_U_Sexe.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_U_Sexe.DisplayMember = ""
        Me.cbo_U_Sexe.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_U_Sexe.Location = New System.Drawing.Point(113, 122)
        Me.cbo_U_Sexe.Margin = New System.Windows.Forms.Padding(2)
        Me.cbo_U_Sexe.Name = "cbo_U_Sexe"
        Me.cbo_U_Sexe.Size = New System.Drawing.Size(88, 22)
        Me.cbo_U_Sexe.TabIndex = 4
        Me.cbo_U_Sexe.ValueMember = ""
        '
        'txtNomClient
        '
        Me.tlpClient.SetColumnSpan(Me.txtNomClient, 3)
        Me.txtNomClient.Location = New System.Drawing.Point(114, 27)
        Me.txtNomClient.MaxLength = 50
        Me.txtNomClient.Name = "txtNomClient"
        Me.txtNomClient.Size = New System.Drawing.Size(309, 20)
        Me.txtNomClient.TabIndex = 1
        '
        'lblClient
        '
        Me.lblClient.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblClient.AutoSize = True
        Me.lblClient.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblClient.Location = New System.Drawing.Point(3, 0)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(49, 24)
        Me.lblClient.TabIndex = 0
        Me.lblClient.Text = "Client # :"
        Me.lblClient.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbo_Client
        '
        Me.tlpClient.SetColumnSpan(Me.cbo_Client, 3)
        Me.cbo_Client.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Client.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbo_Client.FormattingEnabled = True
        Me.cbo_Client.Location = New System.Drawing.Point(114, 3)
        Me.cbo_Client.Name = "cbo_Client"
        Me.cbo_Client.Size = New System.Drawing.Size(309, 21)
        Me.cbo_Client.TabIndex = 0
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'DsClient1
        '
        Me.DsClient1.DataSetName = "dsClient"
        Me.DsClient1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbDAClient
        '
        Me.OleDbDAClient.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDAClient.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDAClient.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDAClient.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "t_Client", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Cl_NoClient", "Cl_NoClient"), New System.Data.Common.DataColumnMapping("Cl_Nom", "Cl_Nom"), New System.Data.Common.DataColumnMapping("Cl_Prenom", "Cl_Prenom"), New System.Data.Common.DataColumnMapping("Cl_Adresse", "Cl_Adresse"), New System.Data.Common.DataColumnMapping("Cl_Ville", "Cl_Ville"), New System.Data.Common.DataColumnMapping("Cl_Province", "Cl_Province"), New System.Data.Common.DataColumnMapping("Cl_CdPostal", "Cl_CdPostal"), New System.Data.Common.DataColumnMapping("Cl_Notel", "Cl_Notel"), New System.Data.Common.DataColumnMapping("Cl_NoRep", "Cl_NoRep"), New System.Data.Common.DataColumnMapping("Cl_DtNais", "Cl_DtNais"), New System.Data.Common.DataColumnMapping("Cl_Sexe", "Cl_Sexe"), New System.Data.Common.DataColumnMapping("Cl_Fumeur", "Cl_Fumeur"), New System.Data.Common.DataColumnMapping("Cl_NbProduits", "Cl_NbProduits"), New System.Data.Common.DataColumnMapping("Cl_DtCree", "Cl_DtCree"), New System.Data.Common.DataColumnMapping("Cl_DtDerniereMaj", "Cl_DtDerniereMaj"), New System.Data.Common.DataColumnMapping("Cl_Notes", "Cl_Notes")})})
        Me.OleDbDAClient.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbCntClient
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Cl_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NoClient", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Nom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Nom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Nom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Nom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Prenom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Prenom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Prenom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Prenom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Adresse", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Adresse", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Adresse", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Adresse", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Ville", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Ville", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Ville", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Ville", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Province", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Province", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Province", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Province", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_CdPostal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_CdPostal", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_CdPostal", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_CdPostal", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Notel", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Notel", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Notel", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Notel", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_NoRep", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NoRep", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtNais", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtNais", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtNais", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtNais", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Sexe", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Sexe", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Sexe", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Fumeur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Fumeur", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Fumeur", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_NbProduits", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_NbProduits", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_NbProduits", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NbProduits", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtCree", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtCree", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtCree", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtCree", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtDerniereMaj", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtDerniereMaj", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Notes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Notes", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Notes", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Notes", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCntClient
        '
        Me.OleDbCntClient.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\Databases\LS_CLIEN" & _
            "T_2_0.mdb;Persist Security Info=True"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbCntClient
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Cl_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "Cl_NoClient"), New System.Data.OleDb.OleDbParameter("Cl_Nom", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Nom"), New System.Data.OleDb.OleDbParameter("Cl_Prenom", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Prenom"), New System.Data.OleDb.OleDbParameter("Cl_Adresse", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Adresse"), New System.Data.OleDb.OleDbParameter("Cl_Ville", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Ville"), New System.Data.OleDb.OleDbParameter("Cl_Province", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Province"), New System.Data.OleDb.OleDbParameter("Cl_CdPostal", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_CdPostal"), New System.Data.OleDb.OleDbParameter("Cl_Notel", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Notel"), New System.Data.OleDb.OleDbParameter("Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, "Cl_NoRep"), New System.Data.OleDb.OleDbParameter("Cl_DtNais", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtNais"), New System.Data.OleDb.OleDbParameter("Cl_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Sexe"), New System.Data.OleDb.OleDbParameter("Cl_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Fumeur"), New System.Data.OleDb.OleDbParameter("Cl_NbProduits", System.Data.OleDb.OleDbType.SmallInt, 0, "Cl_NbProduits"), New System.Data.OleDb.OleDbParameter("Cl_DtCree", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtCree"), New System.Data.OleDb.OleDbParameter("Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtDerniereMaj"), New System.Data.OleDb.OleDbParameter("Cl_Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Notes")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbCntClient
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbCntClient
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Cl_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "Cl_NoClient"), New System.Data.OleDb.OleDbParameter("Cl_Nom", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Nom"), New System.Data.OleDb.OleDbParameter("Cl_Prenom", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Prenom"), New System.Data.OleDb.OleDbParameter("Cl_Adresse", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Adresse"), New System.Data.OleDb.OleDbParameter("Cl_Ville", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Ville"), New System.Data.OleDb.OleDbParameter("Cl_Province", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Province"), New System.Data.OleDb.OleDbParameter("Cl_CdPostal", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_CdPostal"), New System.Data.OleDb.OleDbParameter("Cl_Notel", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Notel"), New System.Data.OleDb.OleDbParameter("Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, "Cl_NoRep"), New System.Data.OleDb.OleDbParameter("Cl_DtNais", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtNais"), New System.Data.OleDb.OleDbParameter("Cl_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Sexe"), New System.Data.OleDb.OleDbParameter("Cl_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Fumeur"), New System.Data.OleDb.OleDbParameter("Cl_NbProduits", System.Data.OleDb.OleDbType.SmallInt, 0, "Cl_NbProduits"), New System.Data.OleDb.OleDbParameter("Cl_DtCree", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtCree"), New System.Data.OleDb.OleDbParameter("Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, "Cl_DtDerniereMaj"), New System.Data.OleDb.OleDbParameter("Cl_Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Cl_Notes"), New System.Data.OleDb.OleDbParameter("Original_Cl_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NoClient", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Nom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Nom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Nom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Nom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Prenom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Prenom", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Prenom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Prenom", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Adresse", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Adresse", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Adresse", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Adresse", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Ville", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Ville", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Ville", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Ville", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Province", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Province", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Province", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Province", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_CdPostal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_CdPostal", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_CdPostal", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_CdPostal", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Notel", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Notel", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Notel", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Notel", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_NoRep", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_NoRep", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NoRep", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtNais", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtNais", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtNais", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtNais", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Sexe", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Sexe", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Sexe", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Fumeur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Fumeur", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Fumeur", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_NbProduits", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_NbProduits", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_NbProduits", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_NbProduits", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtCree", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtCree", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtCree", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtCree", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_DtDerniereMaj", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_DtDerniereMaj", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cl_Notes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cl_Notes", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cl_Notes", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cl_Notes", System.Data.DataRowVersion.Original, Nothing)})
        '
        'ttClearClient
        '
        Me.ttClearClient.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'DSet_Cl_t_Multi_MG1
        '
        Me.DSet_Cl_t_Multi_MG1.DataSetName = "DSet_Cl_t_Multi_MG"
        Me.DSet_Cl_t_Multi_MG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT        t_Multi_MG.*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            t_Multi_MG"
        Me.OleDbSelectCommand3.Connection = Me.OleDbCntClient
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.OleDbCntClient
    End Sub
End Class
