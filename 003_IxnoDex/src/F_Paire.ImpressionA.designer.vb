Partial Class F_Paire
    Inherits System.Windows.Forms.Form

    'NOTE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Paire))
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance199 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance316 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance317 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance202 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance204 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance205 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance206 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance207 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance208 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo10 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[True])
        Dim Appearance209 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance210 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance211 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance332 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance212 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance213 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance214 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance215 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance216 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance217 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance218 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance339 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance219 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance220 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance221 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Col_Code")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Col_Desc")
        '
        'txt_DMA_CapAss_PairA
        '
        Me.txt_DMA_CapAss_PairA.MinRange = 50000
        Me.txt_DMA_CapAss_PairA.Name = "txt_DMA_CapAss_PairA"
        Me.txt_DMA_CapAss_PairA.OnGroupError = False
        Me.txt_DMA_CapAss_PairA.Precision = 1000
        Me.txt_DMA_CapAss_PairA.Size = New System.Drawing.Size(71, 20)
        Me.txt_DMA_CapAss_PairA.TabIndex = 76
        Me.txt_DMA_CapAss_PairA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_DMA_CapAss_PairA.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_DMA_CapAss_PairA.Visible = False
        '
        'txt_CapAss3_PairA
        '
        Me.txt_CapAss3_PairA.AllowLeavingOfBlankControl = True
        Me.txt_CapAss3_PairA.Language = LS_dotNetControls.MoneyTextBox.eLanguage.English
        Me.txt_CapAss3_PairA.Location = New System.Drawing.Point(249, 27)
        Me.txt_CapAss3_PairA.MaxRange = 2000000
        Me.txt_CapAss3_PairA.MinRange = 50000
        Me.txt_CapAss3_PairA.Name = "txt_CapAss3_PairA"
        Me.txt_CapAss3_PairA.OnGroupError = False
        Me.txt_CapAss3_PairA.Precision = 1000
        Me.txt_CapAss3_PairA.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss3_PairA.TabIndex = 75
        Me.txt_CapAss3_PairA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAss3_PairA.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAss3_PairA.Visible = False
        '
        'txt_CapAss2_PairA
        '
        Me.txt_CapAss2_PairA.AllowLeavingOfBlankControl = True
        Me.txt_CapAss2_PairA.Language = LS_dotNetControls.MoneyTextBox.eLanguage.English
        Me.txt_CapAss2_PairA.Location = New System.Drawing.Point(172, 27)
        Me.txt_CapAss2_PairA.MaxRange = 2000000
        Me.txt_CapAss2_PairA.MinRange = 50000
        Me.txt_CapAss2_PairA.Name = "txt_CapAss2_PairA"
        Me.txt_CapAss2_PairA.OnGroupError = False
        Me.txt_CapAss2_PairA.Precision = 1000
        Me.txt_CapAss2_PairA.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss2_PairA.TabIndex = 74
        Me.txt_CapAss2_PairA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAss2_PairA.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAss2_PairA.Visible = False
        '
        'txt_CapAss1_PairA
        '
        Me.txt_CapAss1_PairA.AllowLeavingOfBlankControl = True
        Me.txt_CapAss1_PairA.Language = LS_dotNetControls.MoneyTextBox.eLanguage.English
        Me.txt_CapAss1_PairA.Location = New System.Drawing.Point(95, 27)
        Me.txt_CapAss1_PairA.MaxRange = 2000000
        Me.txt_CapAss1_PairA.MinRange = 50000
        Me.txt_CapAss1_PairA.Name = "txt_CapAss1_PairA"
        Me.txt_CapAss1_PairA.OnGroupError = False
        Me.txt_CapAss1_PairA.Precision = 1000
        Me.txt_CapAss1_PairA.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss1_PairA.TabIndex = 73
        Me.txt_CapAss1_PairA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAss1_PairA.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAss1_PairA.Visible = False
        '
        'lbl_Avenants_T10T20_PairA
        '
        Appearance191.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance191.TextHAlign = Infragistics.Win.HAlign.Left
        Appearance191.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Avenants_T10T20_PairA.Appearance = Appearance191
        Me.lbl_Avenants_T10T20_PairA.Location = New System.Drawing.Point(12, 140)
        Me.lbl_Avenants_T10T20_PairA.Name = "lbl_Avenants_T10T20_PairA"
        Me.lbl_Avenants_T10T20_PairA.Size = New System.Drawing.Size(96, 18)
        Me.lbl_Avenants_T10T20_PairA.TabIndex = 72
        Me.lbl_Avenants_T10T20_PairA.Text = "Avenants :"
        Me.lbl_Avenants_T10T20_PairA.Visible = False
        '
        'lbl_DMA_CapAss_PairA
        '
        Appearance192.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance192.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance192.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_DMA_CapAss_PairA.Appearance = Appearance192
        Me.lbl_DMA_CapAss_PairA.Location = New System.Drawing.Point(244, 185)
        Me.lbl_DMA_CapAss_PairA.Name = "lbl_DMA_CapAss_PairA"
        Me.lbl_DMA_CapAss_PairA.Size = New System.Drawing.Size(96, 18)
        Me.lbl_DMA_CapAss_PairA.TabIndex = 71
        Me.lbl_DMA_CapAss_PairA.Text = "Capital assuré :"
        Me.lbl_DMA_CapAss_PairA.Visible = False
        '
        'chk_DMA_PairA
        '
        Appearance193.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_DMA_PairA.Appearance = Appearance193
        Me.chk_DMA_PairA.Location = New System.Drawing.Point(25, 184)
        Me.chk_DMA_PairA.Name = "chk_DMA_PairA"
        Me.chk_DMA_PairA.Size = New System.Drawing.Size(213, 21)
        Me.chk_DMA_PairA.TabIndex = 69
        Me.chk_DMA_PairA.Text = "DMA (décès mutilation accidentel)"
        Me.chk_DMA_PairA.Visible = False
        '
        'chk_exo_primes_PairA
        '
        Appearance194.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_exo_primes_PairA.Appearance = Appearance194
        Me.chk_exo_primes_PairA.Location = New System.Drawing.Point(25, 157)
        Me.chk_exo_primes_PairA.Name = "chk_exo_primes_PairA"
        Me.chk_exo_primes_PairA.Size = New System.Drawing.Size(213, 21)
        Me.chk_exo_primes_PairA.TabIndex = 68
        Me.chk_exo_primes_PairA.Text = "Exonération des primes"
        Me.chk_exo_primes_PairA.Visible = False
        '
        'gbox_T10T20_Complete_PairA
        '
        Me.gbox_T10T20_Complete_PairA.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.gbox_T10T20_Complete_PairA.Controls.Add(Me.txt_CapAssT20_PairA)
        Me.gbox_T10T20_Complete_PairA.Controls.Add(Me.txt_CapAssT10_PairA)
        Me.gbox_T10T20_Complete_PairA.Controls.Add(Me.lbl_CapAssT20_PairA)
        Me.gbox_T10T20_Complete_PairA.Controls.Add(Me.lbl_CapAssT10_PairA)
        Me.gbox_T10T20_Complete_PairA.Controls.Add(Me.chk_T10_PairA)
        Me.gbox_T10T20_Complete_PairA.Controls.Add(Me.chk_T20_PairA)
        Me.gbox_T10T20_Complete_PairA.Location = New System.Drawing.Point(13, 76)
        Me.gbox_T10T20_Complete_PairA.Name = "gbox_T10T20_Complete_PairA"
        Me.gbox_T10T20_Complete_PairA.Size = New System.Drawing.Size(449, 61)
        Me.gbox_T10T20_Complete_PairA.SupportThemes = False
        Me.gbox_T10T20_Complete_PairA.TabIndex = 67
        Me.gbox_T10T20_Complete_PairA.Visible = False
        '
        'txt_CapAssT20_PairA
        '
        Me.txt_CapAssT20_PairA.AllowLeavingOfBlankControl = True
        Me.txt_CapAssT20_PairA.Language = LS_dotNetControls.MoneyTextBox.eLanguage.English
        Me.txt_CapAssT20_PairA.Location = New System.Drawing.Point(348, 34)
        Me.txt_CapAssT20_PairA.MaxRange = 2000000
        Me.txt_CapAssT20_PairA.MinRange = 50000
        Me.txt_CapAssT20_PairA.Name = "txt_CapAssT20_PairA"
        Me.txt_CapAssT20_PairA.OnGroupError = False
        Me.txt_CapAssT20_PairA.Precision = 1000
        Me.txt_CapAssT20_PairA.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAssT20_PairA.TabIndex = 75
        Me.txt_CapAssT20_PairA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAssT20_PairA.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAssT20_PairA.Visible = False
        '
        'txt_CapAssT10_PairA
        '
        Me.txt_CapAssT10_PairA.AllowLeavingOfBlankControl = True
        Me.txt_CapAssT10_PairA.Language = LS_dotNetControls.MoneyTextBox.eLanguage.English
        Me.txt_CapAssT10_PairA.Location = New System.Drawing.Point(348, 8)
        Me.txt_CapAssT10_PairA.MaxRange = 2000000
        Me.txt_CapAssT10_PairA.MinRange = 50000
        Me.txt_CapAssT10_PairA.Name = "txt_CapAssT10_PairA"
        Me.txt_CapAssT10_PairA.OnGroupError = False
        Me.txt_CapAssT10_PairA.Precision = 1000
        Me.txt_CapAssT10_PairA.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAssT10_PairA.TabIndex = 74
        Me.txt_CapAssT10_PairA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAssT10_PairA.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAssT10_PairA.Visible = False
        '
        'lbl_CapAssT20_PairA
        '
        Appearance195.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance195.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance195.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_CapAssT20_PairA.Appearance = Appearance195
        Me.lbl_CapAssT20_PairA.Location = New System.Drawing.Point(244, 35)
        Me.lbl_CapAssT20_PairA.Name = "lbl_CapAssT20_PairA"
        Me.lbl_CapAssT20_PairA.Size = New System.Drawing.Size(96, 18)
        Me.lbl_CapAssT20_PairA.TabIndex = 47
        Me.lbl_CapAssT20_PairA.Text = "Capital assuré :"
        Me.lbl_CapAssT20_PairA.Visible = False
        '
        'lbl_CapAssT10_PairA
        '
        Appearance196.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance196.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance196.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_CapAssT10_PairA.Appearance = Appearance196
        Me.lbl_CapAssT10_PairA.Location = New System.Drawing.Point(244, 7)
        Me.lbl_CapAssT10_PairA.Name = "lbl_CapAssT10_PairA"
        Me.lbl_CapAssT10_PairA.Size = New System.Drawing.Size(96, 18)
        Me.lbl_CapAssT10_PairA.TabIndex = 45
        Me.lbl_CapAssT10_PairA.Text = "Capital assuré :"
        Me.lbl_CapAssT10_PairA.Visible = False
        '
        'chk_T10_PairA
        '
        Appearance197.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_T10_PairA.Appearance = Appearance197
        Me.chk_T10_PairA.Location = New System.Drawing.Point(47, 7)
        Me.chk_T10_PairA.Name = "chk_T10_PairA"
        Me.chk_T10_PairA.Size = New System.Drawing.Size(213, 21)
        Me.chk_T10_PairA.TabIndex = 2
        Me.chk_T10_PairA.Text = "Temporaire 10 ans"
        '
        'chk_T20_PairA
        '
        Appearance198.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_T20_PairA.Appearance = Appearance198
        Me.chk_T20_PairA.Location = New System.Drawing.Point(47, 33)
        Me.chk_T20_PairA.Name = "chk_T20_PairA"
        Me.chk_T20_PairA.Size = New System.Drawing.Size(213, 23)
        Me.chk_T20_PairA.TabIndex = 6
        Me.chk_T20_PairA.Text = "Temporaire 20 ans"
        '
        'chk_T10T20_Complete_PairA
        '
        Appearance199.FontData.SizeInPoints = 10.0!
        Appearance199.ForeColor = System.Drawing.Color.Blue
        Me.chk_T10T20_Complete_PairA.Appearance = Appearance199
        Me.chk_T10T20_Complete_PairA.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chk_T10T20_Complete_PairA.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_T10T20_Complete_PairA.Location = New System.Drawing.Point(13, 51)
        Me.chk_T10T20_Complete_PairA.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_T10T20_Complete_PairA.Name = "chk_T10T20_Complete_PairA"
        Me.chk_T10T20_Complete_PairA.Size = New System.Drawing.Size(325, 20)
        Me.chk_T10T20_Complete_PairA.TabIndex = 66
        Me.chk_T10T20_Complete_PairA.Text = "Soumission complète"
        '
        'lbl_CapAss_PairA
        '
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_CapAss_PairA.Appearance = Appearance13
        Me.lbl_CapAss_PairA.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_CapAss_PairA.Location = New System.Drawing.Point(13, 27)
        Me.lbl_CapAss_PairA.Name = "lbl_CapAss_PairA"
        Me.lbl_CapAss_PairA.Size = New System.Drawing.Size(115, 16)
        Me.lbl_CapAss_PairA.TabIndex = 62
        Me.lbl_CapAss_PairA.Text = "Capital assuré  :"
        Me.lbl_CapAss_PairA.Visible = False
        '
        'chk_T10T20_Abregee_PairA
        '
        Appearance201.FontData.SizeInPoints = 10.0!
        Appearance201.ForeColor = System.Drawing.Color.Blue
        Me.chk_T10T20_Abregee_PairA.Appearance = Appearance201
        Me.chk_T10T20_Abregee_PairA.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chk_T10T20_Abregee_PairA.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_T10T20_Abregee_PairA.Checked = True
        Me.chk_T10T20_Abregee_PairA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_T10T20_Abregee_PairA.Location = New System.Drawing.Point(12, 2)
        Me.chk_T10T20_Abregee_PairA.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_T10T20_Abregee_PairA.Name = "chk_T10T20_Abregee_PairA"
        Me.chk_T10T20_Abregee_PairA.Size = New System.Drawing.Size(326, 20)
        Me.chk_T10T20_Abregee_PairA.TabIndex = 61
        Me.chk_T10T20_Abregee_PairA.Text = "Soumission abrégée"
        '
        'cmd_Print_A
        '
        Appearance316.ForeColor = System.Drawing.Color.Blue
        Appearance316.Image = CType(resources.GetObject("Appearance316.Image"), Object)
        Me.cmd_Print_A.Appearance = Appearance316
        Me.cmd_Print_A.HotTracking = True
        Me.cmd_Print_A.Location = New System.Drawing.Point(20, 264)
        Me.cmd_Print_A.Margin = New System.Windows.Forms.Padding(2)
        Me.cmd_Print_A.Name = "cmd_Print_A"
        Me.cmd_Print_A.Size = New System.Drawing.Size(94, 27)
        Me.cmd_Print_A.TabIndex = 5
        Me.cmd_Print_A.Text = "Imprimer ..."
        '
        'cmd_Print_Cancel_A
        '
        Appearance317.ForeColor = System.Drawing.Color.Blue
        Appearance317.Image = CType(resources.GetObject("Appearance317.Image"), Object)
        Me.cmd_Print_Cancel_A.Appearance = Appearance317
        Me.cmd_Print_Cancel_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Print_Cancel_A.HotTracking = True
        Me.cmd_Print_Cancel_A.Location = New System.Drawing.Point(361, 264)
        Me.cmd_Print_Cancel_A.Margin = New System.Windows.Forms.Padding(2)
        Me.cmd_Print_Cancel_A.Name = "cmd_Print_Cancel_A"
        Me.cmd_Print_Cancel_A.Size = New System.Drawing.Size(124, 27)
        Me.cmd_Print_Cancel_A.TabIndex = 6
        Me.cmd_Print_Cancel_A.Text = "Annuler l'impression"
        Me.cmd_Print_Cancel_A.Visible = False
        '
        'GBox_A_Print
        '
        Appearance200.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GBox_A_Print.Appearance = Appearance200
        Me.GBox_A_Print.Controls.Add(Me.chk_A_Prt_AltTableau)
        Me.GBox_A_Print.Controls.Add(Me.chk_A_Prt_DescComplet)
        Me.GBox_A_Print.Controls.Add(Me.chk_A_Prt_ResumeProtect)
        Me.GBox_A_Print.Controls.Add(Me.chk_A_Prt_SomaireTaux)
        Me.GBox_A_Print.Controls.Add(Me.chk_A_Prt_Couv)
        Appearance202.FontData.SizeInPoints = 10.0!
        Appearance202.ForeColor = System.Drawing.Color.Blue
        Me.GBox_A_Print.HeaderAppearance = Appearance202
        Me.GBox_A_Print.Location = New System.Drawing.Point(20, 15)
        Me.GBox_A_Print.Margin = New System.Windows.Forms.Padding(2)
        Me.GBox_A_Print.Name = "GBox_A_Print"
        Me.GBox_A_Print.Size = New System.Drawing.Size(468, 246)
        Me.GBox_A_Print.SupportThemes = False
        Me.GBox_A_Print.TabIndex = 2
        Me.GBox_A_Print.Text = " Choix des sections à imprimer "
        '
        'chk_A_Prt_AltTableau
        '
        Appearance203.FontData.SizeInPoints = 10.0!
        Appearance203.ForeColor = System.Drawing.Color.Blue
        Me.chk_A_Prt_AltTableau.Appearance = Appearance203
        Me.chk_A_Prt_AltTableau.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chk_A_Prt_AltTableau.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_A_Prt_AltTableau.Location = New System.Drawing.Point(27, 211)
        Me.chk_A_Prt_AltTableau.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_A_Prt_AltTableau.Name = "chk_A_Prt_AltTableau"
        Me.chk_A_Prt_AltTableau.Size = New System.Drawing.Size(316, 20)
        Me.chk_A_Prt_AltTableau.TabIndex = 4
        Me.chk_A_Prt_AltTableau.Text = "Soumission alternative"
        '
        'chk_A_Prt_DescComplet
        '
        Appearance204.FontData.SizeInPoints = 10.0!
        Appearance204.ForeColor = System.Drawing.Color.Blue
        Me.chk_A_Prt_DescComplet.Appearance = Appearance204
        Me.chk_A_Prt_DescComplet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chk_A_Prt_DescComplet.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_A_Prt_DescComplet.Location = New System.Drawing.Point(27, 170)
        Me.chk_A_Prt_DescComplet.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_A_Prt_DescComplet.Name = "chk_A_Prt_DescComplet"
        Me.chk_A_Prt_DescComplet.Size = New System.Drawing.Size(316, 20)
        Me.chk_A_Prt_DescComplet.TabIndex = 3
        Me.chk_A_Prt_DescComplet.Text = "Description complète de toutes les garanties "
        '
        'chk_A_Prt_ResumeProtect
        '
        Appearance205.FontData.SizeInPoints = 10.0!
        Appearance205.ForeColor = System.Drawing.Color.Blue
        Me.chk_A_Prt_ResumeProtect.Appearance = Appearance205
        Me.chk_A_Prt_ResumeProtect.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chk_A_Prt_ResumeProtect.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_A_Prt_ResumeProtect.Location = New System.Drawing.Point(27, 119)
        Me.chk_A_Prt_ResumeProtect.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_A_Prt_ResumeProtect.Name = "chk_A_Prt_ResumeProtect"
        Me.chk_A_Prt_ResumeProtect.Size = New System.Drawing.Size(316, 20)
        Me.chk_A_Prt_ResumeProtect.TabIndex = 2
        Me.chk_A_Prt_ResumeProtect.Text = "Résumé des protections et avenants choisis"
        '
        'chk_A_Prt_SomaireTaux
        '
        Appearance206.FontData.SizeInPoints = 10.0!
        Appearance206.ForeColor = System.Drawing.Color.Blue
        Me.chk_A_Prt_SomaireTaux.Appearance = Appearance206
        Me.chk_A_Prt_SomaireTaux.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chk_A_Prt_SomaireTaux.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_A_Prt_SomaireTaux.Checked = True
        Me.chk_A_Prt_SomaireTaux.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_A_Prt_SomaireTaux.Location = New System.Drawing.Point(27, 76)
        Me.chk_A_Prt_SomaireTaux.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_A_Prt_SomaireTaux.Name = "chk_A_Prt_SomaireTaux"
        Me.chk_A_Prt_SomaireTaux.Size = New System.Drawing.Size(316, 20)
        Me.chk_A_Prt_SomaireTaux.TabIndex = 1
        Me.chk_A_Prt_SomaireTaux.Text = "Sommaire de la soumission ( taux )"
        '
        'chk_A_Prt_Couv
        '
        Appearance207.FontData.SizeInPoints = 10.0!
        Appearance207.ForeColor = System.Drawing.Color.Blue
        Me.chk_A_Prt_Couv.Appearance = Appearance207
        Me.chk_A_Prt_Couv.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chk_A_Prt_Couv.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_A_Prt_Couv.Location = New System.Drawing.Point(27, 33)
        Me.chk_A_Prt_Couv.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_A_Prt_Couv.Name = "chk_A_Prt_Couv"
        Me.chk_A_Prt_Couv.Size = New System.Drawing.Size(316, 20)
        Me.chk_A_Prt_Couv.TabIndex = 0
        Me.chk_A_Prt_Couv.Text = "Page couverture"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.AutoScroll = True
        Me.UltraTabPageControl8.Controls.Add(Me.chk_B_PrestationImposable)
        Me.UltraTabPageControl8.Controls.Add(Me.txt_B_Inval)
        Me.UltraTabPageControl8.Controls.Add(Me.lbl_B_Periode_NbMois)
        Me.UltraTabPageControl8.Controls.Add(Me.lbl_B_Carence_NbJours)
        Me.UltraTabPageControl8.Controls.Add(Me.lbl_B_Periode)
        Me.UltraTabPageControl8.Controls.Add(Me.cmdHlp_B_Inval)
        Me.UltraTabPageControl8.Controls.Add(Me.lbl_B_Carence)
        Me.UltraTabPageControl8.Controls.Add(Me.lbl_B_TitreInval)
        Me.UltraTabPageControl8.Controls.Add(Me.lbl_B_MaxMin)
        Me.UltraTabPageControl8.Controls.Add(Me.lbl_B_IndemMens)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(582, 628)
        '
        'chk_B_PrestationImposable
        '
        Appearance208.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_B_PrestationImposable.Appearance = Appearance208
        Me.chk_B_PrestationImposable.Location = New System.Drawing.Point(201, 23)
        Me.chk_B_PrestationImposable.Name = "chk_B_PrestationImposable"
        Me.chk_B_PrestationImposable.Size = New System.Drawing.Size(167, 25)
        Me.chk_B_PrestationImposable.TabIndex = 0
        Me.chk_B_PrestationImposable.Text = "Retenue d'impôt à la source "
        '
        'txt_B_Inval
        '
        Me.txt_B_Inval.ForeColor = System.Drawing.Color.Blue
        Me.txt_B_Inval.Location = New System.Drawing.Point(38, 86)
        Me.txt_B_Inval.Name = "txt_B_Inval"
        Me.txt_B_Inval.Size = New System.Drawing.Size(78, 20)
        Me.txt_B_Inval.TabIndex = 1
        UltraToolTipInfo10.Enabled = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolTip_Mgr.SetUltraToolTip(Me.txt_B_Inval, UltraToolTipInfo10)
        '
        'lbl_B_Periode_NbMois
        '
        Appearance209.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance209.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance209.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_B_Periode_NbMois.Appearance = Appearance209
        Me.lbl_B_Periode_NbMois.Location = New System.Drawing.Point(287, 86)
        Me.lbl_B_Periode_NbMois.Name = "lbl_B_Periode_NbMois"
        Me.lbl_B_Periode_NbMois.Size = New System.Drawing.Size(101, 20)
        Me.lbl_B_Periode_NbMois.TabIndex = 25
        Me.lbl_B_Periode_NbMois.Text = "24 mois"
        '
        'lbl_B_Carence_NbJours
        '
        Appearance210.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance210.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance210.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_B_Carence_NbJours.Appearance = Appearance210
        Me.lbl_B_Carence_NbJours.Location = New System.Drawing.Point(162, 86)
        Me.lbl_B_Carence_NbJours.Name = "lbl_B_Carence_NbJours"
        Me.lbl_B_Carence_NbJours.Size = New System.Drawing.Size(101, 20)
        Me.lbl_B_Carence_NbJours.TabIndex = 24
        Me.lbl_B_Carence_NbJours.Text = " 90 jours"
        '
        'lbl_B_Periode
        '
        Appearance211.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance211.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_B_Periode.Appearance = Appearance211
        Me.lbl_B_Periode.Location = New System.Drawing.Point(294, 50)
        Me.lbl_B_Periode.Name = "lbl_B_Periode"
        Me.lbl_B_Periode.Size = New System.Drawing.Size(128, 29)
        Me.lbl_B_Periode.TabIndex = 23
        Me.lbl_B_Periode.Text = "Période d'indemnisation"
        '
        'cmdHlp_B_Inval
        '
        Appearance332.Image = CType(resources.GetObject("Appearance332.Image"), Object)
        Me.cmdHlp_B_Inval.Appearance = Appearance332
        Me.cmdHlp_B_Inval.HotTracking = True
        Me.cmdHlp_B_Inval.Location = New System.Drawing.Point(11, 23)
        Me.cmdHlp_B_Inval.Name = "cmdHlp_B_Inval"
        Me.cmdHlp_B_Inval.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_B_Inval.TabIndex = 2
        '
        'lbl_B_Carence
        '
        Appearance212.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance212.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_B_Carence.Appearance = Appearance212
        Me.lbl_B_Carence.Location = New System.Drawing.Point(190, 50)
        Me.lbl_B_Carence.Name = "lbl_B_Carence"
        Me.lbl_B_Carence.Size = New System.Drawing.Size(98, 29)
        Me.lbl_B_Carence.TabIndex = 21
        Me.lbl_B_Carence.Text = "Délai de carence"
        '
        'lbl_B_TitreInval
        '
        Appearance213.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance213.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_B_TitreInval.Appearance = Appearance213
        Me.lbl_B_TitreInval.Location = New System.Drawing.Point(38, 23)
        Me.lbl_B_TitreInval.Name = "lbl_B_TitreInval"
        Me.lbl_B_TitreInval.Size = New System.Drawing.Size(157, 21)
        Me.lbl_B_TitreInval.TabIndex = 20
        Me.lbl_B_TitreInval.Text = "Invalidité totale non-intégrée"
        '
        'lbl_B_MaxMin
        '
        Appearance214.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance214.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_B_MaxMin.Appearance = Appearance214
        Me.lbl_B_MaxMin.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_B_MaxMin.Location = New System.Drawing.Point(38, 112)
        Me.lbl_B_MaxMin.Name = "lbl_B_MaxMin"
        Me.lbl_B_MaxMin.Size = New System.Drawing.Size(125, 37)
        Me.lbl_B_MaxMin.TabIndex = 19
        Me.lbl_B_MaxMin.Text = "Maximum 1 200 $  Minimum   400 $"
        '
        'lbl_B_IndemMens
        '
        Appearance215.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance215.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_B_IndemMens.Appearance = Appearance215
        Me.lbl_B_IndemMens.Location = New System.Drawing.Point(38, 50)
        Me.lbl_B_IndemMens.Name = "lbl_B_IndemMens"
        Me.lbl_B_IndemMens.Size = New System.Drawing.Size(118, 29)
        Me.lbl_B_IndemMens.TabIndex = 17
        Me.lbl_B_IndemMens.Text = "Indemnité mensuelle "
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.AutoScroll = True
        Me.UltraTabPageControl10.Controls.Add(Me.GBox_B_Print)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(582, 628)
        '
        'GBox_B_Print
        '
        Appearance216.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GBox_B_Print.Appearance = Appearance216
        Me.GBox_B_Print.Controls.Add(Me.chk_B_Prt_DescComplete)
        Me.GBox_B_Print.Controls.Add(Me.cmd_Print_B)
        Me.GBox_B_Print.Controls.Add(Me.chk_B_Prt_SomaireTaux)
        Me.GBox_B_Print.Controls.Add(Me.chk_B_Prt_Couv)
        Appearance217.FontData.SizeInPoints = 10.0!
        Appearance217.ForeColor = System.Drawing.Color.Blue
        Me.GBox_B_Print.HeaderAppearance = Appearance217
        Me.GBox_B_Print.Location = New System.Drawing.Point(20, 28)
        Me.GBox_B_Print.Margin = New System.Windows.Forms.Padding(2)
        Me.GBox_B_Print.Name = "GBox_B_Print"
        Me.GBox_B_Print.Size = New System.Drawing.Size(401, 201)
        Me.GBox_B_Print.SupportThemes = False
        Me.GBox_B_Print.TabIndex = 7
        Me.GBox_B_Print.Text = " Choix des sections à imprimer "
        '
        'chk_B_Prt_DescComplete
        '
        Appearance218.FontData.SizeInPoints = 10.0!
        Appearance218.ForeColor = System.Drawing.Color.Blue
        Me.chk_B_Prt_DescComplete.Appearance = Appearance218
        Me.chk_B_Prt_DescComplete.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chk_B_Prt_DescComplete.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_B_Prt_DescComplete.Location = New System.Drawing.Point(27, 115)
        Me.chk_B_Prt_DescComplete.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_B_Prt_DescComplete.Name = "chk_B_Prt_DescComplete"
        Me.chk_B_Prt_DescComplete.Size = New System.Drawing.Size(316, 20)
        Me.chk_B_Prt_DescComplete.TabIndex = 2
        Me.chk_B_Prt_DescComplete.Text = "Description complète de toutes les garanties "
        '
        'cmd_Print_B
        '
        Appearance339.ForeColor = System.Drawing.Color.Blue
        Appearance339.Image = CType(resources.GetObject("Appearance339.Image"), Object)
        Me.cmd_Print_B.Appearance = Appearance339
        Me.cmd_Print_B.HotTracking = True
        Me.cmd_Print_B.Location = New System.Drawing.Point(27, 159)
        Me.cmd_Print_B.Margin = New System.Windows.Forms.Padding(2)
        Me.cmd_Print_B.Name = "cmd_Print_B"
        Me.cmd_Print_B.Size = New System.Drawing.Size(94, 27)
        Me.cmd_Print_B.TabIndex = 3
        Me.cmd_Print_B.Text = "Imprimer ..."
        '
        'chk_B_Prt_SomaireTaux
        '
        Appearance219.FontData.SizeInPoints = 10.0!
        Appearance219.ForeColor = System.Drawing.Color.Blue
        Me.chk_B_Prt_SomaireTaux.Appearance = Appearance219
        Me.chk_B_Prt_SomaireTaux.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chk_B_Prt_SomaireTaux.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_B_Prt_SomaireTaux.Checked = True
        Me.chk_B_Prt_SomaireTaux.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_B_Prt_SomaireTaux.Location = New System.Drawing.Point(27, 76)
        Me.chk_B_Prt_SomaireTaux.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_B_Prt_SomaireTaux.Name = "chk_B_Prt_SomaireTaux"
        Me.chk_B_Prt_SomaireTaux.Size = New System.Drawing.Size(316, 20)
        Me.chk_B_Prt_SomaireTaux.TabIndex = 1
        Me.chk_B_Prt_SomaireTaux.Text = "Sommaire de la soumission ( taux )"
        '
        'chk_B_Prt_Couv
        '
        Appearance220.FontData.SizeInPoints = 10.0!
        Appearance220.ForeColor = System.Drawing.Color.Blue
        Me.chk_B_Prt_Couv.Appearance = Appearance220
        Me.chk_B_Prt_Couv.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chk_B_Prt_Couv.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_B_Prt_Couv.Location = New System.Drawing.Point(27, 33)
        Me.chk_B_Prt_Couv.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_B_Prt_Couv.Name = "chk_B_Prt_Couv"
        Me.chk_B_Prt_Couv.Size = New System.Drawing.Size(316, 20)
        Me.chk_B_Prt_Couv.TabIndex = 0
        Me.chk_B_Prt_Couv.Text = "Page couverture"
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.AutoScroll = True
        Me.UltraTabPageControl11.Controls.Add(Me.cbo_C_FGE_PeriodeIndemn)
        Me.UltraTabPageControl11.Controls.Add(Me.chk_C_RestoCD)
        Me.UltraTabPageControl11.Controls.Add(Me.lbl_C_Max_Classe)
        Me.UltraTabPageControl11.Controls.Add(Me.cbo_C_FGE_Carence)
        Me.UltraTabPageControl11.Controls.Add(Me.cbo_C_StrPrime)
        Me.UltraTabPageControl11.Controls.Add(Me.cmdHlp_C_StrPrime)
        Me.UltraTabPageControl11.Controls.Add(Me.lbl_C_Periode_FGE)
        Me.UltraTabPageControl11.Controls.Add(Me.cmdHlp_C_FGE)
        Me.UltraTabPageControl11.Controls.Add(Me.lbl_C_FGE)
        Me.UltraTabPageControl11.Controls.Add(Me.GBox_C_Avenant)
        Me.UltraTabPageControl11.Controls.Add(Me.lbl_C_Carence)
        Me.UltraTabPageControl11.Controls.Add(Me.txt_C_FGE)
        Me.UltraTabPageControl11.Controls.Add(Me.lbl_C_Indem_FGE)
        Me.UltraTabPageControl11.Controls.Add(Me.lbl_C_StructPrime)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(582, 628)
        '
        'cbo_C_FGE_PeriodeIndemn
        '
        Appearance221.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbo_C_FGE_PeriodeIndemn.Appearance = Appearance221
        Me.cbo_C_FGE_PeriodeIndemn.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance222.BackColor = System.Drawing.SystemColors.Window
        Appearance222.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.Appearance = Appearance222
        UltraGridColumn13.Header.Caption = "Code"
        UltraGridColumn13.Header.VisiblePosition = 0
        UltraGridColumn14.Header.Caption = "Description"
        UltraGridColumn14.Header.VisiblePosition = 1
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn13, UltraGridColumn14})
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_C_FGE_PeriodeIndemn.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
    End Sub

End Class
