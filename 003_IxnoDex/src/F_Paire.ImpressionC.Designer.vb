Partial Class F_Paire
	Inherits System.Windows.Forms.Form


	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Paire))
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Col_Code")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Col_Desc")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.cmdHlp_C_InvalPartielle.TabIndex = 6
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_C_Gar_InvalPart.Appearance = Appearance16
        Me.chk_C_Gar_InvalPart.Location = New System.Drawing.Point(49, 57)
        Me.chk_C_Gar_InvalPart.Name = "chk_C_Gar_InvalPart"
        Me.chk_C_Gar_InvalPart.Size = New System.Drawing.Size(131, 21)
        Me.chk_C_Gar_InvalPart.TabIndex = 0
        Me.chk_C_Gar_InvalPart.Text = "Invalidité partielle   "
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance17.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_C_Carence.Appearance = Appearance17
        Me.lbl_C_Carence.Location = New System.Drawing.Point(230, 75)
        Me.lbl_C_Carence.Name = "lbl_C_Carence"
        Me.lbl_C_Carence.Size = New System.Drawing.Size(99, 23)
        Me.lbl_C_Carence.TabIndex = 34
        Me.lbl_C_Carence.Text = "Délai de carence"
        Me.txt_C_FGE.Location = New System.Drawing.Point(150, 105)
        Me.txt_C_FGE.Name = "txt_C_FGE"
        Me.txt_C_FGE.Size = New System.Drawing.Size(59, 20)
        Me.txt_C_FGE.TabIndex = 1
        Appearance18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_C_Indem_FGE.Appearance = Appearance18
        Me.lbl_C_Indem_FGE.Location = New System.Drawing.Point(150, 62)
        Me.lbl_C_Indem_FGE.Name = "lbl_C_Indem_FGE"
        Me.lbl_C_Indem_FGE.Size = New System.Drawing.Size(59, 37)
        Me.lbl_C_Indem_FGE.TabIndex = 19
        Me.lbl_C_Indem_FGE.Text = "Indemnité mensuelle"
        Appearance19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance19.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_C_StructPrime.Appearance = Appearance19
        Me.lbl_C_StructPrime.Location = New System.Drawing.Point(41, 26)
        Me.lbl_C_StructPrime.Name = "lbl_C_StructPrime"
        Me.lbl_C_StructPrime.Size = New System.Drawing.Size(106, 14)
        Me.lbl_C_StructPrime.TabIndex = 12
        Me.lbl_C_StructPrime.Text = "Structure de primes :"
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.AutoScroll = True
        Me.UltraTabPageControl13.Controls.Add(Me.SousAssVie_PairC)
        Me.UltraTabPageControl13.Controls.Add(Me.GBox_C_Print)
        Me.UltraTabPageControl13.Controls.Add(Me.cmd_Print_C)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(582, 628)
        '
        'SousAssVie_PairC
        '
        Appearance20.AlphaLevel = CType(255, Short)
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.SystemColors.Control
        Me.SousAssVie_PairC.Appearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SousAssVie_PairC.ContentAreaAppearance = Appearance21
        Me.SousAssVie_PairC.Controls.Add(Me.UltraExpandableGroupBoxPanel4)
        Me.SousAssVie_PairC.Expanded = False
        Me.SousAssVie_PairC.ExpandedSize = New System.Drawing.Size(468, 268)
        Appearance65.FontData.SizeInPoints = 9.0!
        Appearance65.ForeColor = System.Drawing.Color.Blue
        Me.SousAssVie_PairC.HeaderAppearance = Appearance65
        Me.SousAssVie_PairC.HotTracking = True
        Me.SousAssVie_PairC.Location = New System.Drawing.Point(19, 310)
        Me.SousAssVie_PairC.Name = "SousAssVie_PairC"
        Me.SousAssVie_PairC.Size = New System.Drawing.Size(468, 21)
        Me.SousAssVie_PairC.SupportThemes = False
        Me.SousAssVie_PairC.TabIndex = 12
        Me.SousAssVie_PairC.Text = " Soumission Assurance vie"
        Me.SousAssVie_PairC.Visible = False
        '
        'UltraExpandableGroupBoxPanel4
        '
        Me.UltraExpandableGroupBoxPanel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.txt_DMA_CapAss_PairC)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.txt_CapAss3_PairC)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.txt_CapAss2_PairC)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.txt_CapAss1_PairC)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.lbl_Avenants_T10T20_PairC)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.lbl_DMA_CapAss_PairC)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.chk_DMA_PairC)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.chk_exo_primes_PairC)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.gbox_T10T20_Complete_PairC)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.chk_T10T20_Complete_PairC)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.lbl_CapAss_PairC)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.chk_T10T20_Abregee_PairC)
        Me.UltraExpandableGroupBoxPanel4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExpandableGroupBoxPanel4.Name = "UltraExpandableGroupBoxPanel4"
        Me.UltraExpandableGroupBoxPanel4.Size = New System.Drawing.Size(462, 246)
        Me.UltraExpandableGroupBoxPanel4.TabIndex = 0
        Me.UltraExpandableGroupBoxPanel4.Visible = False
        '
        'txt_DMA_CapAss_PairC
        '
        Me.txt_DMA_CapAss_PairC.AllowLeavingOfBlankControl = True
        Me.txt_DMA_CapAss_PairC.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Français
        Me.txt_DMA_CapAss_PairC.Location = New System.Drawing.Point(346, 184)
        Me.txt_DMA_CapAss_PairC.MaxRange = 2000000
        Me.txt_DMA_CapAss_PairC.MinRange = 50000
        Me.txt_DMA_CapAss_PairC.Name = "txt_DMA_CapAss_PairC"
        Me.txt_DMA_CapAss_PairC.OnGroupError = False
        Me.txt_DMA_CapAss_PairC.Precision = 1000
        Me.txt_DMA_CapAss_PairC.Size = New System.Drawing.Size(71, 20)
        Me.txt_DMA_CapAss_PairC.TabIndex = 76
        Me.txt_DMA_CapAss_PairC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_DMA_CapAss_PairC.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_DMA_CapAss_PairC.Visible = False
        '
        'txt_CapAss3_PairC
        '
        Me.txt_CapAss3_PairC.AllowLeavingOfBlankControl = True
        Me.txt_CapAss3_PairC.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Français
        Me.txt_CapAss3_PairC.Location = New System.Drawing.Point(249, 27)
        Me.txt_CapAss3_PairC.MaxRange = 2000000
        Me.txt_CapAss3_PairC.MinRange = 50000
        Me.txt_CapAss3_PairC.Name = "txt_CapAss3_PairC"
        Me.txt_CapAss3_PairC.OnGroupError = False
        Me.txt_CapAss3_PairC.Precision = 1000
        Me.txt_CapAss3_PairC.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss3_PairC.TabIndex = 75
        Me.txt_CapAss3_PairC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAss3_PairC.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAss3_PairC.Visible = False
        '
        'txt_CapAss2_PairC
        '
        Me.txt_CapAss2_PairC.AllowLeavingOfBlankControl = True
        Me.txt_CapAss2_PairC.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Français
        Me.txt_CapAss2_PairC.Location = New System.Drawing.Point(172, 27)
        Me.txt_CapAss2_PairC.MaxRange = 2000000
        Me.txt_CapAss2_PairC.MinRange = 50000
        Me.txt_CapAss2_PairC.Name = "txt_CapAss2_PairC"
        Me.txt_CapAss2_PairC.OnGroupError = False
        Me.txt_CapAss2_PairC.Precision = 1000
        Me.txt_CapAss2_PairC.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss2_PairC.TabIndex = 74
        Me.txt_CapAss2_PairC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAss2_PairC.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAss2_PairC.Visible = False
        '
        'txt_CapAss1_PairC
        '
        Me.txt_CapAss1_PairC.AllowLeavingOfBlankControl = True
        Me.txt_CapAss1_PairC.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Français
        Me.txt_CapAss1_PairC.Location = New System.Drawing.Point(95, 27)
        Me.txt_CapAss1_PairC.MaxRange = 2000000
        Me.txt_CapAss1_PairC.MinRange = 50000
        Me.txt_CapAss1_PairC.Name = "txt_CapAss1_PairC"
        Me.txt_CapAss1_PairC.OnGroupError = False
        Me.txt_CapAss1_PairC.Precision = 1000
        Me.txt_CapAss1_PairC.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss1_PairC.TabIndex = 73
        Me.txt_CapAss1_PairC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAss1_PairC.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAss1_PairC.Visible = False
        '
        'lbl_Avenants_T10T20_PairC
        '
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance22.TextHAlign = Infragistics.Win.HAlign.Left
        Appearance22.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Avenants_T10T20_PairC.Appearance = Appearance22
        Me.lbl_Avenants_T10T20_PairC.Location = New System.Drawing.Point(12, 140)
        Me.lbl_Avenants_T10T20_PairC.Name = "lbl_Avenants_T10T20_PairC"
        Me.lbl_Avenants_T10T20_PairC.Size = New System.Drawing.Size(96, 18)
        Me.lbl_Avenants_T10T20_PairC.TabIndex = 72
        Me.lbl_Avenants_T10T20_PairC.Text = "Avenants :"
        Me.lbl_Avenants_T10T20_PairC.Visible = False
        '
        'lbl_DMA_CapAss_PairC
        '
        Appearance24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance24.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance24.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_DMA_CapAss_PairC.Appearance = Appearance24
        Me.lbl_DMA_CapAss_PairC.Location = New System.Drawing.Point(244, 185)
        Me.lbl_DMA_CapAss_PairC.Name = "lbl_DMA_CapAss_PairC"
        Me.lbl_DMA_CapAss_PairC.Size = New System.Drawing.Size(96, 18)
        Me.lbl_DMA_CapAss_PairC.TabIndex = 71
        Me.lbl_DMA_CapAss_PairC.Text = "Capital assuré :"
        Me.lbl_DMA_CapAss_PairC.Visible = False
        '
        'chk_DMA_PairC
        '
        Appearance25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_DMA_PairC.Appearance = Appearance25
        Me.chk_DMA_PairC.Location = New System.Drawing.Point(25, 184)
        Me.chk_DMA_PairC.Name = "chk_DMA_PairC"
        Me.chk_DMA_PairC.Size = New System.Drawing.Size(213, 21)
        Me.chk_DMA_PairC.TabIndex = 69
        Me.chk_DMA_PairC.Text = "DMA (décès mutilation accidentel)"
        Me.chk_DMA_PairC.Visible = False
        '
        'chk_exo_primes_PairC
        '
        Appearance26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_exo_primes_PairC.Appearance = Appearance26
        Me.chk_exo_primes_PairC.Location = New System.Drawing.Point(25, 157)
        Me.chk_exo_primes_PairC.Name = "chk_exo_primes_PairC"
        Me.chk_exo_primes_PairC.Size = New System.Drawing.Size(213, 21)
        Me.chk_exo_primes_PairC.TabIndex = 68
        Me.chk_exo_primes_PairC.Text = "Exonération des primes"
        Me.chk_exo_primes_PairC.Visible = False
        '
        'gbox_T10T20_Complete_PairC
        '
        Me.gbox_T10T20_Complete_PairC.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolidBorder
        Me.gbox_T10T20_Complete_PairC.Controls.Add(Me.txt_CapAssT20_PairC)
        Me.gbox_T10T20_Complete_PairC.Controls.Add(Me.txt_CapAssT10_PairC)
        Me.gbox_T10T20_Complete_PairC.Controls.Add(Me.lbl_CapAssT20_PairC)
        Me.gbox_T10T20_Complete_PairC.Controls.Add(Me.lbl_CapAssT10_PairC)
        Me.gbox_T10T20_Complete_PairC.Controls.Add(Me.chk_T10_PairC)
        Me.gbox_T10T20_Complete_PairC.Controls.Add(Me.chk_T20_PairC)
        Me.gbox_T10T20_Complete_PairC.Location = New System.Drawing.Point(13, 76)
        Me.gbox_T10T20_Complete_PairC.Name = "gbox_T10T20_Complete_PairC"
        Me.gbox_T10T20_Complete_PairC.Size = New System.Drawing.Size(449, 61)
        Me.gbox_T10T20_Complete_PairC.SupportThemes = False
        Me.gbox_T10T20_Complete_PairC.TabIndex = 67
        Me.gbox_T10T20_Complete_PairC.Visible = False
        '
        'txt_CapAssT20_PairC
        '
        Me.txt_CapAssT20_PairC.AllowLeavingOfBlankControl = True
        Me.txt_CapAssT20_PairC.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Français
        Me.txt_CapAssT20_PairC.Location = New System.Drawing.Point(348, 34)
        Me.txt_CapAssT20_PairC.MaxRange = 2000000
        Me.txt_CapAssT20_PairC.MinRange = 50000
        Me.txt_CapAssT20_PairC.Name = "txt_CapAssT20_PairC"
        Me.txt_CapAssT20_PairC.OnGroupError = False
        Me.txt_CapAssT20_PairC.Precision = 1000
        Me.txt_CapAssT20_PairC.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAssT20_PairC.TabIndex = 75
        Me.txt_CapAssT20_PairC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAssT20_PairC.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAssT20_PairC.Visible = False
        '
        'txt_CapAssT10_PairC
        '
        Me.txt_CapAssT10_PairC.AllowLeavingOfBlankControl = True
        Me.txt_CapAssT10_PairC.Language = LS_dotNetControls.MoneyTextBox.eLanguage.Français
        Me.txt_CapAssT10_PairC.Location = New System.Drawing.Point(348, 8)
        Me.txt_CapAssT10_PairC.MaxRange = 2000000
        Me.txt_CapAssT10_PairC.MinRange = 50000
        Me.txt_CapAssT10_PairC.Name = "txt_CapAssT10_PairC"
        Me.txt_CapAssT10_PairC.OnGroupError = False
        Me.txt_CapAssT10_PairC.Precision = 1000
        Me.txt_CapAssT10_PairC.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAssT10_PairC.TabIndex = 74
        Me.txt_CapAssT10_PairC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAssT10_PairC.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAssT10_PairC.Visible = False
        '
        'lbl_CapAssT20_PairC
        '
        Appearance27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance27.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance27.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_CapAssT20_PairC.Appearance = Appearance27
        Me.lbl_CapAssT20_PairC.Location = New System.Drawing.Point(244, 35)
        Me.lbl_CapAssT20_PairC.Name = "lbl_CapAssT20_PairC"
        Me.lbl_CapAssT20_PairC.Size = New System.Drawing.Size(96, 18)
        Me.lbl_CapAssT20_PairC.TabIndex = 47
        Me.lbl_CapAssT20_PairC.Text = "Capital assuré :"
        Me.lbl_CapAssT20_PairC.Visible = False
        '
        'lbl_CapAssT10_PairC
        '
        Appearance28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance28.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance28.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_CapAssT10_PairC.Appearance = Appearance28
        Me.lbl_CapAssT10_PairC.Location = New System.Drawing.Point(244, 7)
        Me.lbl_CapAssT10_PairC.Name = "lbl_CapAssT10_PairC"
        Me.lbl_CapAssT10_PairC.Size = New System.Drawing.Size(96, 18)
        Me.lbl_CapAssT10_PairC.TabIndex = 45
        Me.lbl_CapAssT10_PairC.Text = "Capital assuré :"
        Me.lbl_CapAssT10_PairC.Visible = False
        '
        'chk_T10_PairC
        '
        Appearance29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_T10_PairC.Appearance = Appearance29
        Me.chk_T10_PairC.Location = New System.Drawing.Point(47, 7)
        Me.chk_T10_PairC.Name = "chk_T10_PairC"
        Me.chk_T10_PairC.Size = New System.Drawing.Size(213, 21)
        Me.chk_T10_PairC.TabIndex = 2
        Me.chk_T10_PairC.Text = "Temporaire 10 ans"
        '
        'chk_T20_PairC
        '
        Appearance30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_T20_PairC.Appearance = Appearance30
        Me.chk_T20_PairC.Location = New System.Drawing.Point(47, 33)
        Me.chk_T20_PairC.Name = "chk_T20_PairC"
        Me.chk_T20_PairC.Size = New System.Drawing.Size(213, 23)
        Me.chk_T20_PairC.TabIndex = 6
        Me.chk_T20_PairC.Text = "Temporaire 20 ans"
        '
        'chk_T10T20_Complete_PairC
        '
        Appearance31.FontData.SizeInPoints = 10.0!
        Appearance31.ForeColor = System.Drawing.Color.Blue
        Me.chk_T10T20_Complete_PairC.Appearance = Appearance31
        Me.chk_T10T20_Complete_PairC.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chk_T10T20_Complete_PairC.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_T10T20_Complete_PairC.Location = New System.Drawing.Point(13, 51)
        Me.chk_T10T20_Complete_PairC.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_T10T20_Complete_PairC.Name = "chk_T10T20_Complete_PairC"
        Me.chk_T10T20_Complete_PairC.Size = New System.Drawing.Size(325, 20)
        Me.chk_T10T20_Complete_PairC.TabIndex = 66
        Me.chk_T10T20_Complete_PairC.Text = "Soumission complète"
        '
        'lbl_CapAss_PairC
        '
        Appearance32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_CapAss_PairC.Appearance = Appearance32
        Me.lbl_CapAss_PairC.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_CapAss_PairC.Location = New System.Drawing.Point(13, 27)
        Me.lbl_CapAss_PairC.Name = "lbl_CapAss_PairC"
        Me.lbl_CapAss_PairC.Size = New System.Drawing.Size(115, 16)
        Me.lbl_CapAss_PairC.TabIndex = 62
        Me.lbl_CapAss_PairC.Text = "Capital assuré  :"
        Me.lbl_CapAss_PairC.Visible = False
        '
        'chk_T10T20_Abregee_PairC
        '
        Appearance71.FontData.SizeInPoints = 10.0!
        Appearance71.ForeColor = System.Drawing.Color.Blue
        Me.chk_T10T20_Abregee_PairC.Appearance = Appearance71
        Me.chk_T10T20_Abregee_PairC.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chk_T10T20_Abregee_PairC.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_T10T20_Abregee_PairC.Checked = True
        Me.chk_T10T20_Abregee_PairC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_T10T20_Abregee_PairC.Location = New System.Drawing.Point(12, 2)
        Me.chk_T10T20_Abregee_PairC.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_T10T20_Abregee_PairC.Name = "chk_T10T20_Abregee_PairC"
        Me.chk_T10T20_Abregee_PairC.Size = New System.Drawing.Size(326, 20)
        Me.chk_T10T20_Abregee_PairC.TabIndex = 61
        Me.chk_T10T20_Abregee_PairC.Text = "Soumission abrégée"
        '
        'GBox_C_Print
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GBox_C_Print.Appearance = Appearance7
        Me.GBox_C_Print.Controls.Add(Me.chk_C_Prt_AltTableau)
        Me.GBox_C_Print.Controls.Add(Me.chk_C_Prt_DescComplet)
        Me.GBox_C_Print.Controls.Add(Me.chk_C_Prt_ResumeProtect)
        Me.GBox_C_Print.Controls.Add(Me.chk_C_Prt_SomaireTaux)
        Me.GBox_C_Print.Controls.Add(Me.chk_C_Prt_Couv)
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.ForeColor = System.Drawing.Color.Blue
        Me.GBox_C_Print.HeaderAppearance = Appearance8
        Me.GBox_C_Print.Location = New System.Drawing.Point(19, 19)
        Me.GBox_C_Print.Margin = New System.Windows.Forms.Padding(2)
        Me.GBox_C_Print.Name = "GBox_C_Print"
        Me.GBox_C_Print.Size = New System.Drawing.Size(468, 252)
        Me.GBox_C_Print.SupportThemes = False
        Me.GBox_C_Print.TabIndex = 8
        Me.GBox_C_Print.Text = " Choix des sections à imprimer "
        '
        'chk_C_Prt_AltTableau
        '
        Appearance45.FontData.SizeInPoints = 10.0!
        Appearance45.ForeColor = System.Drawing.Color.Blue
        Me.chk_C_Prt_AltTableau.Appearance = Appearance45
        Me.chk_C_Prt_AltTableau.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chk_C_Prt_AltTableau.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_C_Prt_AltTableau.Location = New System.Drawing.Point(27, 212)
        Me.chk_C_Prt_AltTableau.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_C_Prt_AltTableau.Name = "chk_C_Prt_AltTableau"
        Me.chk_C_Prt_AltTableau.Size = New System.Drawing.Size(316, 20)
        Me.chk_C_Prt_AltTableau.TabIndex = 4
        Me.chk_C_Prt_AltTableau.Text = "Soumission alternative"
        '
        'chk_C_Prt_DescComplet
        '
        Appearance46.FontData.SizeInPoints = 10.0!
        Appearance46.ForeColor = System.Drawing.Color.Blue
        Me.chk_C_Prt_DescComplet.Appearance = Appearance46
        Me.chk_C_Prt_DescComplet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chk_C_Prt_DescComplet.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_C_Prt_DescComplet.Location = New System.Drawing.Point(27, 171)
        Me.chk_C_Prt_DescComplet.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_C_Prt_DescComplet.Name = "chk_C_Prt_DescComplet"
        Me.chk_C_Prt_DescComplet.Size = New System.Drawing.Size(316, 20)
        Me.chk_C_Prt_DescComplet.TabIndex = 3
        Me.chk_C_Prt_DescComplet.Text = "Description complète de toutes les garanties "
        '
        'chk_C_Prt_ResumeProtect
        '
        Appearance47.FontData.SizeInPoints = 10.0!
        Appearance47.ForeColor = System.Drawing.Color.Blue
        Me.chk_C_Prt_ResumeProtect.Appearance = Appearance47
        Me.chk_C_Prt_ResumeProtect.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chk_C_Prt_ResumeProtect.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_C_Prt_ResumeProtect.Location = New System.Drawing.Point(27, 119)
        Me.chk_C_Prt_ResumeProtect.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_C_Prt_ResumeProtect.Name = "chk_C_Prt_ResumeProtect"
        Me.chk_C_Prt_ResumeProtect.Size = New System.Drawing.Size(316, 20)
        Me.chk_C_Prt_ResumeProtect.TabIndex = 2
        Me.chk_C_Prt_ResumeProtect.Text = "Résumé des protections et avenants choisis"
        '
        'chk_C_Prt_SomaireTaux
        '
        Appearance48.FontData.SizeInPoints = 10.0!
        Appearance48.ForeColor = System.Drawing.Color.Blue
        Me.chk_C_Prt_SomaireTaux.Appearance = Appearance48
        Me.chk_C_Prt_SomaireTaux.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chk_C_Prt_SomaireTaux.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_C_Prt_SomaireTaux.Checked = True
        Me.chk_C_Prt_SomaireTaux.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_C_Prt_SomaireTaux.Location = New System.Drawing.Point(27, 76)
        Me.chk_C_Prt_SomaireTaux.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_C_Prt_SomaireTaux.Name = "chk_C_Prt_SomaireTaux"
        Me.chk_C_Prt_SomaireTaux.Size = New System.Drawing.Size(316, 20)
        Me.chk_C_Prt_SomaireTaux.TabIndex = 1
        Me.chk_C_Prt_SomaireTaux.Text = "Sommaire de la soumission ( taux )"
        '
        'chk_C_Prt_Couv
        '
        Appearance61.FontData.SizeInPoints = 10.0!
        Appearance61.ForeColor = System.Drawing.Color.Blue
        Me.chk_C_Prt_Couv.Appearance = Appearance61
        Me.chk_C_Prt_Couv.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chk_C_Prt_Couv.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_C_Prt_Couv.Location = New System.Drawing.Point(27, 33)
        Me.chk_C_Prt_Couv.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_C_Prt_Couv.Name = "chk_C_Prt_Couv"
        Me.chk_C_Prt_Couv.Size = New System.Drawing.Size(316, 20)
        Me.chk_C_Prt_Couv.TabIndex = 0
        Me.chk_C_Prt_Couv.Text = "Page couverture"
        '
        'cmd_Print_C
        '
        Appearance49.ForeColor = System.Drawing.Color.Blue
        Appearance49.Image = CType(resources.GetObject("Appearance448.Image"), Object)
        Me.cmd_Print_C.Appearance = Appearance49
        Me.cmd_Print_C.HotTracking = True
        Me.cmd_Print_C.Location = New System.Drawing.Point(19, 278)
        Me.cmd_Print_C.Margin = New System.Windows.Forms.Padding(2)
        Me.cmd_Print_C.Name = "cmd_Print_C"
        Me.cmd_Print_C.Size = New System.Drawing.Size(94, 27)
        Me.cmd_Print_C.TabIndex = 5
        Me.cmd_Print_C.Text = "Imprimer ..."
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.cmdHlp_A_TravDomicil)
        Me.UltraTabPageControl1.Controls.Add(Me.cmd_CategEmploi)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_Classe)
        Me.UltraTabPageControl1.Controls.Add(Me.cmd_Surclasse)
        Me.UltraTabPageControl1.Controls.Add(Me.txt_Titulaire)
        Me.UltraTabPageControl1.Controls.Add(Me.Expand_GBox_Classe)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_Titulaire)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_Classe)
        Me.UltraTabPageControl1.Controls.Add(Me.chk_TravDomicil)
        Me.UltraTabPageControl1.Controls.Add(Me.txt_SalaireAnn)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_SalaireAnn)
        Me.UltraTabPageControl1.Controls.Add(Me.Expand_GBox_Rabais)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(592, 671)
        '
        'cmdHlp_A_TravDomicil
        '
        Appearance1.Image = CType(resources.GetObject("Appearance201.Image"), Object)
        Me.cmdHlp_A_TravDomicil.Appearance = Appearance1
        Me.cmdHlp_A_TravDomicil.HotTracking = True
        Me.cmdHlp_A_TravDomicil.Location = New System.Drawing.Point(4, 178)
        Me.cmdHlp_A_TravDomicil.Name = "cmdHlp_A_TravDomicil"
        Me.cmdHlp_A_TravDomicil.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_A_TravDomicil.TabIndex = 23
        '
        'cmd_CategEmploi
        '
        Me.cmd_CategEmploi.ForeColor = System.Drawing.Color.Blue
        Me.cmd_CategEmploi.Location = New System.Drawing.Point(232, 70)
        Me.cmd_CategEmploi.Name = "cmd_CategEmploi"
        Me.cmd_CategEmploi.Size = New System.Drawing.Size(187, 23)
        Me.cmd_CategEmploi.TabIndex = 3
        Me.cmd_CategEmploi.Text = "Rechercher la catégorie d'emploi"
        Me.cmd_CategEmploi.UseVisualStyleBackColor = True
        '
        'cbo_Classe
        '
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbo_Classe.Appearance = Appearance2
        Me.cbo_Classe.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_Classe.DisplayLayout.Appearance = Appearance3
        UltraGridColumn16.Header.Caption = "Code"
        UltraGridColumn16.Header.VisiblePosition = 0
        UltraGridColumn17.Header.Caption = "Description"
        UltraGridColumn17.Header.VisiblePosition = 1
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn16, UltraGridColumn17})
        Me.cbo_Classe.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cbo_Classe.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Classe.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_Classe.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_Classe.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.cbo_Classe.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_Classe.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.cbo_Classe.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_Classe.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_Classe.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Highlight
        Appearance10.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_Classe.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.cbo_Classe.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_Classe.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Classe.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_Classe.DisplayLayout.Override.CellAppearance = Appearance12
        Me.cbo_Classe.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cbo_Classe.DisplayLayout.Override.CellPadding = 0
        Appearance13.BackColor = System.Drawing.SystemColors.Control
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_Classe.DisplayLayout.Override.GroupByRowAppearance = Appearance13
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_Classe.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.cbo_Classe.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_Classe.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.cbo_Classe.DisplayLayout.Override.RowAppearance = Appearance15
        Me.cbo_Classe.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_Classe.DisplayLayout.Override.TemplateAddRowAppearance = Appearance33
        Me.cbo_Classe.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_Classe.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_Classe.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_Classe.DisplayMember = ""
        Me.cbo_Classe.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_Classe.Location = New System.Drawing.Point(142, 70)
        Me.cbo_Classe.Name = "cbo_Classe"
        Me.cbo_Classe.Size = New System.Drawing.Size(73, 22)
        Me.cbo_Classe.TabIndex = 1
        Me.cbo_Classe.ValueMember = ""
        '
        'cmd_Surclasse
        '
        Me.cmd_Surclasse.ForeColor = System.Drawing.Color.Blue
        Me.cmd_Surclasse.Location = New System.Drawing.Point(232, 99)
        Me.cmd_Surclasse.Name = "cmd_Surclasse"
        Me.cmd_Surclasse.Size = New System.Drawing.Size(187, 23)
        Me.cmd_Surclasse.TabIndex = 4
        Me.cmd_Surclasse.Text = "Reclassification"
        Me.cmd_Surclasse.UseVisualStyleBackColor = True
        '
        'txt_Titulaire
        '
        Me.txt_Titulaire.ForeColor = System.Drawing.Color.Blue
        Me.txt_Titulaire.Location = New System.Drawing.Point(142, 11)
        Me.txt_Titulaire.MaxLength = 100
        Me.txt_Titulaire.Multiline = True
        Me.txt_Titulaire.Name = "txt_Titulaire"
        Me.txt_Titulaire.Size = New System.Drawing.Size(316, 37)
        Me.txt_Titulaire.TabIndex = 0
        Me.txt_Titulaire.Tag = " .maxlength = DB Char(100) ?"
        Me.txt_Titulaire.Text = "  .maxlength = DB Char(100)"
        '
        'Expand_GBox_Classe
        '
        Appearance35.BackColor = System.Drawing.Color.Gainsboro
        Me.Expand_GBox_Classe.ContentAreaAppearance = Appearance35
        Me.Expand_GBox_Classe.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.Expand_GBox_Classe.Expanded = False
        Me.Expand_GBox_Classe.ExpandedSize = New System.Drawing.Size(388, 373)
        Me.Expand_GBox_Classe.ForeColor = System.Drawing.Color.Navy
        Appearance34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Expand_GBox_Classe.HeaderAppearance = Appearance34
        Me.Expand_GBox_Classe.HotTracking = True
        Me.Expand_GBox_Classe.Location = New System.Drawing.Point(35, 44)
        Me.Expand_GBox_Classe.Name = "Expand_GBox_Classe"

    End Sub


End Class
