Partial Class F_AssDette
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_AssDette))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo30 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Info, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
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
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo31 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("La classe est obligatoire pour" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "les produits A  et C", Infragistics.Win.ToolTipImage.Default, "Classe", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'chk_DMA
        '
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_DMA.Appearance = Appearance1
        Me.chk_DMA.Location = New System.Drawing.Point(27, 190)
        Me.chk_DMA.Name = "chk_DMA"
        Me.chk_DMA.Size = New System.Drawing.Size(213, 21)
        Me.chk_DMA.TabIndex = 69
        Me.chk_DMA.Text = "DMA (décès mutilation accidentel)"
        Me.chk_DMA.Visible = False
        '
        'chk_exo_primes
        '
        Appearance97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_exo_primes.Appearance = Appearance97
        Me.chk_exo_primes.Location = New System.Drawing.Point(27, 163)
        Me.chk_exo_primes.Name = "chk_exo_primes"
        Me.chk_exo_primes.Size = New System.Drawing.Size(213, 21)
        Me.chk_exo_primes.TabIndex = 68
        Me.chk_exo_primes.Text = "Exonération des primes"
        Me.chk_exo_primes.Visible = False
        '
        'gbox_T10T20_Complete
        '
        Me.gbox_T10T20_Complete.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedInner
        Me.gbox_T10T20_Complete.Controls.Add(Me.txt_CapAssT20)
        Me.gbox_T10T20_Complete.Controls.Add(Me.txt_CapAssT10)
        Me.gbox_T10T20_Complete.Controls.Add(Me.lbl_CapAssT20)
        Me.gbox_T10T20_Complete.Controls.Add(Me.lbl_CapAssT10)
        Me.gbox_T10T20_Complete.Controls.Add(Me.chk_T10)
        Me.gbox_T10T20_Complete.Controls.Add(Me.chk_T20)
        Me.gbox_T10T20_Complete.Location = New System.Drawing.Point(15, 82)
        Me.gbox_T10T20_Complete.Name = "gbox_T10T20_Complete"
        Me.gbox_T10T20_Complete.Size = New System.Drawing.Size(449, 61)
        Me.gbox_T10T20_Complete.SupportThemes = False
        Me.gbox_T10T20_Complete.TabIndex = 67
        Me.gbox_T10T20_Complete.Visible = False
        '
        'txt_CapAssT20
        '
        Me.txt_CapAssT20.AllowLeavingOfBlankControl = True
        Me.txt_CapAssT20.Language = LS_dotNetControls.MoneyTextBox.eLanguage.french
        Me.txt_CapAssT20.Location = New System.Drawing.Point(348, 34)
        Me.txt_CapAssT20.MaxRange = CType(2000000, Long)
        Me.txt_CapAssT20.MinRange = 50000
        Me.txt_CapAssT20.Name = "txt_CapAssT20"
        Me.txt_CapAssT20.OnGroupError = False
        Me.txt_CapAssT20.Precision = CType(1000, Long)
        Me.txt_CapAssT20.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAssT20.TabIndex = 75
        Me.txt_CapAssT20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAssT20.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAssT20.Visible = False
        '
        'txt_CapAssT10
        '
        Me.txt_CapAssT10.AllowLeavingOfBlankControl = True
        Me.txt_CapAssT10.Language = LS_dotNetControls.MoneyTextBox.eLanguage.french
        Me.txt_CapAssT10.Location = New System.Drawing.Point(348, 8)
        Me.txt_CapAssT10.MaxRange = CType(2000000, Long)
        Me.txt_CapAssT10.MinRange = 50000
        Me.txt_CapAssT10.Name = "txt_CapAssT10"
        Me.txt_CapAssT10.OnGroupError = False
        Me.txt_CapAssT10.Precision = CType(1000, Long)
        Me.txt_CapAssT10.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAssT10.TabIndex = 74
        Me.txt_CapAssT10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_CapAssT10.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CapAssT10.Visible = False
        '
        'lbl_CapAssT20
        '
        Appearance98.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance98.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance98.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_CapAssT20.Appearance = Appearance98
        Me.lbl_CapAssT20.Location = New System.Drawing.Point(244, 35)
        Me.lbl_CapAssT20.Name = "lbl_CapAssT20"
        Me.lbl_CapAssT20.Size = New System.Drawing.Size(96, 18)
        Me.lbl_CapAssT20.TabIndex = 47
        Me.lbl_CapAssT20.Text = "Capital assuré :"
        Me.lbl_CapAssT20.Visible = False
        '
        'lbl_CapAssT10
        '
        Appearance105.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance105.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance105.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_CapAssT10.Appearance = Appearance105
        Me.lbl_CapAssT10.Location = New System.Drawing.Point(244, 7)
        Me.lbl_CapAssT10.Name = "lbl_CapAssT10"
        Me.lbl_CapAssT10.Size = New System.Drawing.Size(96, 18)
        Me.lbl_CapAssT10.TabIndex = 45
        Me.lbl_CapAssT10.Text = "Capital assuré :"
        Me.lbl_CapAssT10.Visible = False
        '
        'chk_T10
        '
        Appearance99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_T10.Appearance = Appearance99
        Me.chk_T10.Location = New System.Drawing.Point(47, 7)
        Me.chk_T10.Name = "chk_T10"
        Me.chk_T10.Size = New System.Drawing.Size(213, 21)
        Me.chk_T10.TabIndex = 2
        Me.chk_T10.Text = "Temporaire 10 ans"
        '
        'chk_T20
        '
        Appearance100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_T20.Appearance = Appearance100
        Me.chk_T20.Location = New System.Drawing.Point(47, 33)
        Me.chk_T20.Name = "chk_T20"
        Me.chk_T20.Size = New System.Drawing.Size(213, 23)
        Me.chk_T20.TabIndex = 6
        Me.chk_T20.Text = "Temporaire 20 ans"
        '
        'chk_T10T20_Complete
        '
        Appearance101.FontData.SizeInPoints = 10.0!
        Appearance101.ForeColor = System.Drawing.Color.Blue
        Me.chk_T10T20_Complete.Appearance = Appearance101
        Me.chk_T10T20_Complete.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chk_T10T20_Complete.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_T10T20_Complete.Location = New System.Drawing.Point(15, 57)
        Me.chk_T10T20_Complete.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_T10T20_Complete.Name = "chk_T10T20_Complete"
        Me.chk_T10T20_Complete.Size = New System.Drawing.Size(325, 20)
        Me.chk_T10T20_Complete.TabIndex = 66
        Me.chk_T10T20_Complete.Text = "Soumission complète"
        '
        'lbl_CapAss
        '
        Appearance102.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_CapAss.Appearance = Appearance102
        Me.lbl_CapAss.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_CapAss.Location = New System.Drawing.Point(15, 33)
        Me.lbl_CapAss.Name = "lbl_CapAss"
        Me.lbl_CapAss.Size = New System.Drawing.Size(115, 16)
        Me.lbl_CapAss.TabIndex = 62
        Me.lbl_CapAss.Text = "Capital assuré  :"
        Me.lbl_CapAss.Visible = False
        '
        'chk_T10T20_Abregee
        '
        Appearance103.FontData.SizeInPoints = 10.0!
        Appearance103.ForeColor = System.Drawing.Color.Blue
        Me.chk_T10T20_Abregee.Appearance = Appearance103
        Me.chk_T10T20_Abregee.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chk_T10T20_Abregee.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_T10T20_Abregee.Checked = True
        Me.chk_T10T20_Abregee.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_T10T20_Abregee.Location = New System.Drawing.Point(14, 8)
        Me.chk_T10T20_Abregee.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_T10T20_Abregee.Name = "chk_T10T20_Abregee"
        Me.chk_T10T20_Abregee.Size = New System.Drawing.Size(326, 20)
        Me.chk_T10T20_Abregee.TabIndex = 61
        Me.chk_T10T20_Abregee.Text = "Soumission abrégée"
        '
        'GBox_Print
        '
        Appearance104.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GBox_Print.Appearance = Appearance104
        Me.GBox_Print.Controls.Add(Me.chk_Prt_AltTableau)
        Me.GBox_Print.Controls.Add(Me.chk_Prt_DescComplet)
        Me.GBox_Print.Controls.Add(Me.chk_Prt_ResumeProtect)
        Me.GBox_Print.Controls.Add(Me.chk_Prt_SomaireTaux)
        Me.GBox_Print.Controls.Add(Me.chk_Prt_Couv)
        Appearance106.FontData.SizeInPoints = 10.0!
        Appearance106.ForeColor = System.Drawing.Color.Blue
        Me.GBox_Print.HeaderAppearance = Appearance106
        Me.GBox_Print.Location = New System.Drawing.Point(16, 11)
        Me.GBox_Print.Margin = New System.Windows.Forms.Padding(2)
        Me.GBox_Print.Name = "GBox_Print"
        Me.GBox_Print.Size = New System.Drawing.Size(470, 252)
        Me.GBox_Print.SupportThemes = False
        Me.GBox_Print.TabIndex = 2
        Me.GBox_Print.Text = " Choix des sections à imprimer "
        '
        'chk_Prt_AltTableau
        '
        Appearance107.FontData.SizeInPoints = 10.0!
        Appearance107.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_AltTableau.Appearance = Appearance107
        Me.chk_Prt_AltTableau.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chk_Prt_AltTableau.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_AltTableau.Location = New System.Drawing.Point(27, 211)
        Me.chk_Prt_AltTableau.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_AltTableau.Name = "chk_Prt_AltTableau"
        Me.chk_Prt_AltTableau.Size = New System.Drawing.Size(316, 20)
        Me.chk_Prt_AltTableau.TabIndex = 4
        Me.chk_Prt_AltTableau.Text = "Soumission alternative"
        '
        'chk_Prt_DescComplet
        '
        Appearance108.FontData.SizeInPoints = 10.0!
        Appearance108.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_DescComplet.Appearance = Appearance108
        Me.chk_Prt_DescComplet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chk_Prt_DescComplet.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_DescComplet.Location = New System.Drawing.Point(27, 170)
        Me.chk_Prt_DescComplet.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_DescComplet.Name = "chk_Prt_DescComplet"
        Me.chk_Prt_DescComplet.Size = New System.Drawing.Size(316, 20)
        Me.chk_Prt_DescComplet.TabIndex = 3
        Me.chk_Prt_DescComplet.Text = "Description complète de toutes les garanties "
        '
        'chk_Prt_ResumeProtect
        '
        Appearance109.FontData.SizeInPoints = 10.0!
        Appearance109.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_ResumeProtect.Appearance = Appearance109
        Me.chk_Prt_ResumeProtect.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chk_Prt_ResumeProtect.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_ResumeProtect.Location = New System.Drawing.Point(27, 119)
        Me.chk_Prt_ResumeProtect.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_ResumeProtect.Name = "chk_Prt_ResumeProtect"
        Me.chk_Prt_ResumeProtect.Size = New System.Drawing.Size(316, 20)
        Me.chk_Prt_ResumeProtect.TabIndex = 2
        Me.chk_Prt_ResumeProtect.Text = "Résumé des protections et avenants choisis"
        '
        'chk_Prt_SomaireTaux
        '
        Appearance110.FontData.SizeInPoints = 10.0!
        Appearance110.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_SomaireTaux.Appearance = Appearance110
        Me.chk_Prt_SomaireTaux.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chk_Prt_SomaireTaux.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_SomaireTaux.Checked = True
        Me.chk_Prt_SomaireTaux.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Prt_SomaireTaux.Location = New System.Drawing.Point(27, 76)
        Me.chk_Prt_SomaireTaux.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_SomaireTaux.Name = "chk_Prt_SomaireTaux"
        Me.chk_Prt_SomaireTaux.Size = New System.Drawing.Size(316, 20)
        Me.chk_Prt_SomaireTaux.TabIndex = 1
        Me.chk_Prt_SomaireTaux.Text = "Sommaire de la soumission ( taux )"
        '
        'chk_Prt_Couv
        '
        Appearance111.FontData.SizeInPoints = 10.0!
        Appearance111.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_Couv.Appearance = Appearance111
        Me.chk_Prt_Couv.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chk_Prt_Couv.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_Couv.Location = New System.Drawing.Point(27, 33)
        Me.chk_Prt_Couv.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_Couv.Name = "chk_Prt_Couv"
        Me.chk_Prt_Couv.Size = New System.Drawing.Size(316, 20)
        Me.chk_Prt_Couv.TabIndex = 0
        Me.chk_Prt_Couv.Text = "Page couverture"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.cmdHlp_Surclasse)
        Me.UltraTabPageControl1.Controls.Add(Me.cmdHlp_Salaire)
        Me.UltraTabPageControl1.Controls.Add(Me.gbox_TypeProtection)
        Me.UltraTabPageControl1.Controls.Add(Me.cmdHlp_TravDomicil)
        Me.UltraTabPageControl1.Controls.Add(Me.cmd_CategEmploi)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_ClasseAD)
        Me.UltraTabPageControl1.Controls.Add(Me.txt_Titulaire)
        Me.UltraTabPageControl1.Controls.Add(Me.Expand_GBox_Classe)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_Titulaire)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_Classe)
        Me.UltraTabPageControl1.Controls.Add(Me.chk_TravDomicil)
        Me.UltraTabPageControl1.Controls.Add(Me.txt_SalaireAnn)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_SalaireAnn)
        Me.UltraTabPageControl1.Controls.Add(Me.Expand_GBox_Rabais)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(592, 645)
        '
        'cmdHlp_Surclasse
        '
        Appearance112.ForeColor = System.Drawing.Color.Blue
        Me.cmdHlp_Surclasse.Appearance = Appearance112
        Me.cmdHlp_Surclasse.HotTracking = True
        Me.cmdHlp_Surclasse.ImageSize = New System.Drawing.Size(0, 0)
        Me.cmdHlp_Surclasse.Location = New System.Drawing.Point(239, 229)
        Me.cmdHlp_Surclasse.Name = "cmdHlp_Surclasse"
        Me.cmdHlp_Surclasse.Size = New System.Drawing.Size(187, 23)
        Me.cmdHlp_Surclasse.TabIndex = 25
        Me.cmdHlp_Surclasse.Text = "Reclassification"
        UltraToolTipInfo30.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        Me.UltraToolTip_Mgr.SetUltraToolTip(Me.cmdHlp_Surclasse, UltraToolTipInfo30)
        '
        'cmdHlp_Salaire
        '
        Appearance113.Image = CType(resources.GetObject("Appearance142.Image"), Object)
        Me.cmdHlp_Salaire.Appearance = Appearance113
        Me.cmdHlp_Salaire.HotTracking = True
        Me.cmdHlp_Salaire.Location = New System.Drawing.Point(4, 265)
        Me.cmdHlp_Salaire.Name = "cmdHlp_Salaire"
        Me.cmdHlp_Salaire.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_Salaire.TabIndex = 24
        '
        'gbox_TypeProtection
        '
        Me.gbox_TypeProtection.Controls.Add(Me.chk_ProtMultiLogement)
        Me.gbox_TypeProtection.Controls.Add(Me.chk_ProtCommercial)
        Me.gbox_TypeProtection.Controls.Add(Me.chk_ProtPersonnel)
        Me.gbox_TypeProtection.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbox_TypeProtection.Location = New System.Drawing.Point(45, 59)
        Me.gbox_TypeProtection.Name = "gbox_TypeProtection"
        Me.gbox_TypeProtection.Size = New System.Drawing.Size(200, 100)
        Me.gbox_TypeProtection.TabIndex = 0
        Me.gbox_TypeProtection.TabStop = False
        Me.gbox_TypeProtection.Text = " Type de protection : "
        '
        'chk_ProtMultiLogement
        '
        Me.chk_ProtMultiLogement.AutoSize = True
        Me.chk_ProtMultiLogement.Location = New System.Drawing.Point(8, 69)
        Me.chk_ProtMultiLogement.Name = "chk_ProtMultiLogement"
        Me.chk_ProtMultiLogement.Size = New System.Drawing.Size(70, 17)
        Me.chk_ProtMultiLogement.TabIndex = 2
        Me.chk_ProtMultiLogement.Text = " Multiplex"
        Me.chk_ProtMultiLogement.UseVisualStyleBackColor = True
        '
        'chk_ProtCommercial
        '
        Me.chk_ProtCommercial.AutoSize = True
        Me.chk_ProtCommercial.Location = New System.Drawing.Point(8, 46)
        Me.chk_ProtCommercial.Name = "chk_ProtCommercial"
        Me.chk_ProtCommercial.Size = New System.Drawing.Size(83, 17)
        Me.chk_ProtCommercial.TabIndex = 1
        Me.chk_ProtCommercial.Text = " Commercial"
        Me.chk_ProtCommercial.UseVisualStyleBackColor = True
        '
        'chk_ProtPersonnel
        '
        Me.chk_ProtPersonnel.AutoSize = True
        Me.chk_ProtPersonnel.Location = New System.Drawing.Point(8, 23)
        Me.chk_ProtPersonnel.Name = "chk_ProtPersonnel"
        Me.chk_ProtPersonnel.Size = New System.Drawing.Size(79, 17)
        Me.chk_ProtPersonnel.TabIndex = 0
        Me.chk_ProtPersonnel.Text = " Personnel "
        Me.chk_ProtPersonnel.UseVisualStyleBackColor = True
        '
        'cmdHlp_TravDomicil
        '
        Appearance114.Image = CType(resources.GetObject("Appearance143.Image"), Object)
        Me.cmdHlp_TravDomicil.Appearance = Appearance114
        Me.cmdHlp_TravDomicil.HotTracking = True
        Me.cmdHlp_TravDomicil.Location = New System.Drawing.Point(4, 307)
        Me.cmdHlp_TravDomicil.Name = "cmdHlp_TravDomicil"
        Me.cmdHlp_TravDomicil.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_TravDomicil.TabIndex = 23
        Me.cmdHlp_TravDomicil.Visible = False
        '
        'cmd_CategEmploi
        '
        Me.cmd_CategEmploi.ForeColor = System.Drawing.Color.Blue
        Me.cmd_CategEmploi.Location = New System.Drawing.Point(239, 199)
        Me.cmd_CategEmploi.Name = "cmd_CategEmploi"
        Me.cmd_CategEmploi.Size = New System.Drawing.Size(187, 23)
        Me.cmd_CategEmploi.TabIndex = 1
        Me.cmd_CategEmploi.Text = "Rechercher la catégorie d'emploi"
        Me.cmd_CategEmploi.UseVisualStyleBackColor = True
        '
        'cbo_ClasseAD
        '
        Appearance115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbo_ClasseAD.Appearance = Appearance115
        Me.cbo_ClasseAD.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance116.BackColor = System.Drawing.SystemColors.Window
        Appearance116.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_ClasseAD.DisplayLayout.Appearance = Appearance116
        Me.cbo_ClasseAD.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_ClasseAD.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance117.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance117.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance117.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance117.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_ClasseAD.DisplayLayout.GroupByBox.Appearance = Appearance117
        Appearance118.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_ClasseAD.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance118
        Me.cbo_ClasseAD.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance119.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance119.BackColor2 = System.Drawing.SystemColors.Control
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance119.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_ClasseAD.DisplayLayout.GroupByBox.PromptAppearance = Appearance119
        Me.cbo_ClasseAD.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_ClasseAD.DisplayLayout.MaxRowScrollRegions = 1
        Appearance120.BackColor = System.Drawing.SystemColors.Window
        Appearance120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_ClasseAD.DisplayLayout.Override.ActiveCellAppearance = Appearance120
        Appearance121.BackColor = System.Drawing.SystemColors.Highlight
        Appearance121.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_ClasseAD.DisplayLayout.Override.ActiveRowAppearance = Appearance121
        Me.cbo_ClasseAD.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_ClasseAD.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance122.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_ClasseAD.DisplayLayout.Override.CardAreaAppearance = Appearance122
        Appearance123.BorderColor = System.Drawing.Color.Silver
        Appearance123.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_ClasseAD.DisplayLayout.Override.CellAppearance = Appearance123
        Me.cbo_ClasseAD.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_ClasseAD.DisplayLayout.Override.CellPadding = 0
        Appearance124.BackColor = System.Drawing.SystemColors.Control
        Appearance124.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance124.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance124.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance124.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_ClasseAD.DisplayLayout.Override.GroupByRowAppearance = Appearance124
        Appearance125.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_ClasseAD.DisplayLayout.Override.HeaderAppearance = Appearance125
        Me.cbo_ClasseAD.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_ClasseAD.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance126.BackColor = System.Drawing.SystemColors.Window
        Appearance126.BorderColor = System.Drawing.Color.Silver
        Me.cbo_ClasseAD.DisplayLayout.Override.RowAppearance = Appearance126
        Me.cbo_ClasseAD.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance127.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_ClasseAD.DisplayLayout.Override.TemplateAddRowAppearance = Appearance127
        Me.cbo_ClasseAD.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_ClasseAD.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_ClasseAD.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_ClasseAD.DisplayMember = ""
        Me.cbo_ClasseAD.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbo_ClasseAD.Location = New System.Drawing.Point(149, 199)
        Me.cbo_ClasseAD.Name = "cbo_ClasseAD"
        Me.cbo_ClasseAD.Size = New System.Drawing.Size(73, 22)
        Me.cbo_ClasseAD.TabIndex = 1
        Me.cbo_ClasseAD.ValueMember = ""
        '
        'txt_Titulaire
        '
        Me.txt_Titulaire.ForeColor = System.Drawing.Color.Blue
        Me.txt_Titulaire.Location = New System.Drawing.Point(149, 13)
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
        Appearance10.BackColor = System.Drawing.Color.Gainsboro
        Me.Expand_GBox_Classe.ContentAreaAppearance = Appearance10
        Me.Expand_GBox_Classe.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.Expand_GBox_Classe.Expanded = False
        Me.Expand_GBox_Classe.ExpandedSize = New System.Drawing.Size(388, 373)
        Me.Expand_GBox_Classe.ForeColor = System.Drawing.Color.Navy
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Expand_GBox_Classe.HeaderAppearance = Appearance22
        Me.Expand_GBox_Classe.HotTracking = True
        Me.Expand_GBox_Classe.Location = New System.Drawing.Point(37, 173)
        Me.Expand_GBox_Classe.Name = "Expand_GBox_Classe"
        Me.Expand_GBox_Classe.Size = New System.Drawing.Size(388, 23)
        Me.Expand_GBox_Classe.SupportThemes = False
        Me.Expand_GBox_Classe.TabIndex = 3
        Me.Expand_GBox_Classe.Text = "Rechercher la catégorie d'emploi"
        Me.Expand_GBox_Classe.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.Expand_GBox_Classe.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.AutoScroll = True
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lbl_ClasseChoisie)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cmd_ClasseCancel)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cmd_ClasseOK)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lbl_cboProfession)
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(383, 285)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        Me.UltraExpandableGroupBoxPanel1.Visible = False
        '
        'lbl_ClasseChoisie
        '
        Appearance135.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance135.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance135.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_ClasseChoisie.Appearance = Appearance135
        Me.lbl_ClasseChoisie.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_ClasseChoisie.Location = New System.Drawing.Point(213, 7)
        Me.lbl_ClasseChoisie.Name = "lbl_ClasseChoisie"
        Me.lbl_ClasseChoisie.Size = New System.Drawing.Size(125, 21)
        Me.lbl_ClasseChoisie.TabIndex = 5
        Me.lbl_ClasseChoisie.Text = "Catégorie choisie: 2A"
        '
        'cmd_ClasseCancel
        '
        Me.cmd_ClasseCancel.Location = New System.Drawing.Point(114, 256)
        Me.cmd_ClasseCancel.Name = "cmd_ClasseCancel"
        Me.cmd_ClasseCancel.Size = New System.Drawing.Size(88, 25)
        Me.cmd_ClasseCancel.TabIndex = 2
        Me.cmd_ClasseCancel.Text = "&Annuler"
        Me.cmd_ClasseCancel.UseVisualStyleBackColor = True
        '
        'cmd_ClasseOK
        '
        Me.cmd_ClasseOK.Location = New System.Drawing.Point(20, 256)
        Me.cmd_ClasseOK.Name = "cmd_ClasseOK"
        Me.cmd_ClasseOK.Size = New System.Drawing.Size(88, 25)
        Me.cmd_ClasseOK.TabIndex = 1
        Me.cmd_ClasseOK.Text = "&Ok"
        Me.cmd_ClasseOK.UseVisualStyleBackColor = True
        '
        'lbl_cboProfession
        '
        Appearance136.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_cboProfession.Appearance = Appearance136
        Me.lbl_cboProfession.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_cboProfession.Location = New System.Drawing.Point(3, 10)
        Me.lbl_cboProfession.Name = "lbl_cboProfession"
        Me.lbl_cboProfession.Size = New System.Drawing.Size(149, 16)
        Me.lbl_cboProfession.TabIndex = 1
        Me.lbl_cboProfession.Text = "Rechercher une profession :"
        '
        'lbl_Titulaire
        '
        Appearance134.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Titulaire.Appearance = Appearance134
        Me.lbl_Titulaire.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_Titulaire.Location = New System.Drawing.Point(37, 16)
        Me.lbl_Titulaire.Name = "lbl_Titulaire"
        Me.lbl_Titulaire.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Titulaire.TabIndex = 0
        Me.lbl_Titulaire.Text = "Titulaire :"
        '
        'lbl_Classe
        '
        Appearance128.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance128.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Classe.Appearance = Appearance128
        Me.lbl_Classe.Location = New System.Drawing.Point(37, 193)
        Me.lbl_Classe.Name = "lbl_Classe"
        Me.lbl_Classe.Size = New System.Drawing.Size(110, 27)
        Me.lbl_Classe.TabIndex = 4
        Me.lbl_Classe.Text = "Catégorie d'emploi :"
        UltraToolTipInfo31.ToolTipText = "La classe est obligatoire pour" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "les produits A  et C"
        UltraToolTipInfo31.ToolTipTitle = "Classe"
        Me.UltraToolTip_Mgr.SetUltraToolTip(Me.lbl_Classe, UltraToolTipInfo31)
        '
        'chk_TravDomicil
        '
        Appearance129.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_TravDomicil.Appearance = Appearance129
        Me.chk_TravDomicil.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_TravDomicil.Location = New System.Drawing.Point(37, 300)
        Me.chk_TravDomicil.Name = "chk_TravDomicil"
        Me.chk_TravDomicil.Size = New System.Drawing.Size(136, 28)
        Me.chk_TravDomicil.TabIndex = 3
        Me.chk_TravDomicil.Text = "Travailleur à domicile :"
        Me.chk_TravDomicil.Visible = False
        '
        'txt_SalaireAnn
        '
        Me.txt_SalaireAnn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_SalaireAnn.Location = New System.Drawing.Point(149, 266)
        Me.txt_SalaireAnn.Name = "txt_SalaireAnn"
        Me.txt_SalaireAnn.Size = New System.Drawing.Size(74, 20)
        Me.txt_SalaireAnn.TabIndex = 2
        Me.txt_SalaireAnn.Text = "1,200.98"
        '
        'lbl_SalaireAnn
        '
        Appearance130.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance130.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_SalaireAnn.Appearance = Appearance130
        Me.lbl_SalaireAnn.Location = New System.Drawing.Point(37, 257)
        Me.lbl_SalaireAnn.Name = "lbl_SalaireAnn"
        Me.lbl_SalaireAnn.Size = New System.Drawing.Size(104, 37)
        Me.lbl_SalaireAnn.TabIndex = 11
        Me.lbl_SalaireAnn.Text = "Salaire annuel :"
        '
        'Expand_GBox_Rabais
        '
        Appearance131.BackColor = System.Drawing.Color.Gainsboro
        Me.Expand_GBox_Rabais.ContentAreaAppearance = Appearance131
        Me.Expand_GBox_Rabais.Controls.Add(Me.UltraExpandableGroupBoxPanel2)
        Me.Expand_GBox_Rabais.ExpandedSize = New System.Drawing.Size(517, 223)
        Appearance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Expand_GBox_Rabais.HeaderAppearance = Appearance9
        Me.Expand_GBox_Rabais.HotTracking = True
        Me.Expand_GBox_Rabais.Location = New System.Drawing.Point(40, 338)
        Me.Expand_GBox_Rabais.Name = "Expand_GBox_Rabais"
        Me.Expand_GBox_Rabais.Size = New System.Drawing.Size(396, 135)
        Me.Expand_GBox_Rabais.SupportThemes = False
        Me.Expand_GBox_Rabais.TabIndex = 4
        Me.Expand_GBox_Rabais.Text = " Surprime / Autre "
        Me.Expand_GBox_Rabais.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraExpandableGroupBoxPanel2
        '
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.chk_ProtMedecin)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.txt_SurpAssVie_PCent)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.txt_SurpAssInval_PCent)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lbl_SurP_AssVie)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lbl_SurP_AssInval)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lbl_Surprime)
        Me.UltraExpandableGroupBoxPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel2.Location = New System.Drawing.Point(3, 19)
        Me.UltraExpandableGroupBoxPanel2.Name = "UltraExpandableGroupBoxPanel2"
        Me.UltraExpandableGroupBoxPanel2.Size = New System.Drawing.Size(390, 113)
        Me.UltraExpandableGroupBoxPanel2.TabIndex = 0
        '
        'chk_ProtMedecin
        '
        Me.chk_ProtMedecin.AutoSize = True
        Me.chk_ProtMedecin.BackColor = System.Drawing.Color.Gainsboro
        Me.chk_ProtMedecin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_ProtMedecin.Location = New System.Drawing.Point(10, 76)
        Me.chk_ProtMedecin.Name = "chk_ProtMedecin"
        Me.chk_ProtMedecin.Size = New System.Drawing.Size(170, 17)
        Me.chk_ProtMedecin.TabIndex = 3
        Me.chk_ProtMedecin.Text = "Programme spécial - Médecins"
        Me.chk_ProtMedecin.UseVisualStyleBackColor = False
        Me.chk_ProtMedecin.Visible = False
        '
        'txt_SurpAssVie_PCent
        '
        Me.txt_SurpAssVie_PCent.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpAssVie_PCent.Location = New System.Drawing.Point(273, 37)
        Me.txt_SurpAssVie_PCent.Name = "txt_SurpAssVie_PCent"
        Me.txt_SurpAssVie_PCent.Size = New System.Drawing.Size(50, 20)
        Me.txt_SurpAssVie_PCent.TabIndex = 1
        '
        'txt_SurpAssInval_PCent
        '
        Me.txt_SurpAssInval_PCent.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpAssInval_PCent.Location = New System.Drawing.Point(106, 37)
        Me.txt_SurpAssInval_PCent.Name = "txt_SurpAssInval_PCent"
        Me.txt_SurpAssInval_PCent.Size = New System.Drawing.Size(66, 20)
        Me.txt_SurpAssInval_PCent.TabIndex = 0
        '
        'lbl_SurP_AssVie
        '
        Appearance133.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurP_AssVie.Appearance = Appearance133
        Me.lbl_SurP_AssVie.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_AssVie.Location = New System.Drawing.Point(223, 40)
        Me.lbl_SurP_AssVie.Name = "lbl_SurP_AssVie"
        Me.lbl_SurP_AssVie.Size = New System.Drawing.Size(44, 14)
        Me.lbl_SurP_AssVie.TabIndex = 1
        Me.lbl_SurP_AssVie.Text = "Vie :"
        '
        'lbl_SurP_AssInval
        '
        Appearance132.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurP_AssInval.Appearance = Appearance132
        Me.lbl_SurP_AssInval.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_AssInval.Location = New System.Drawing.Point(25, 39)
        Me.lbl_SurP_AssInval.Name = "lbl_SurP_AssInval"
    End Sub
End Class
