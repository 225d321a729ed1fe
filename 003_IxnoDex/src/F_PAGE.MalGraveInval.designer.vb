Partial Class F_PAGE
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_PAGE))
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Point277 As System.Drawing.Point
        Dim Size302 As System.Drawing.Size
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Me.cmdHlp_MAL_2_Mal_Grave.Appearance = Appearance25
        Me.cmdHlp_MAL_2_Mal_Grave.HotTracking = True
        Point277 = New System.Drawing.Point(10, 54)
        Me.cmdHlp_MAL_2_Mal_Grave.Location = Point277
        Me.cmdHlp_MAL_2_Mal_Grave.Name = "cmdHlp_MAL_2_Mal_Grave"
        Size302 = New System.Drawing.Size(22, 21)
        Me.cmdHlp_MAL_2_Mal_Grave.Size = Size302
        Me.cmdHlp_MAL_2_Mal_Grave.TabIndex = 1
        Appearance26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_2_Mal_Grave.Appearance = Appearance26
        Me.chk_MAL_2_Mal_Grave.BackColor = System.Drawing.SystemColors.Control
        Point277 = New System.Drawing.Point(46, 54)
        Me.chk_MAL_2_Mal_Grave.Location = Point277
        Me.chk_MAL_2_Mal_Grave.Name = "chk_MAL_2_Mal_Grave"
        Size302 = New System.Drawing.Size(213, 21)
        Me.chk_MAL_2_Mal_Grave.Size = Size302
        Me.chk_MAL_2_Mal_Grave.TabIndex = 2
        Me.chk_MAL_2_Mal_Grave.Text = "Maladies graves "
        Appearance27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_25_Mal.Appearance = Appearance27
        Point277 = New System.Drawing.Point(136, 12)
        Me.chk_MAL_25_Mal.Location = Point277
        Me.chk_MAL_25_Mal.Name = "chk_MAL_25_Mal"
        Size302 = New System.Drawing.Size(91, 21)
        Me.chk_MAL_25_Mal.Size = Size302
        Me.chk_MAL_25_Mal.TabIndex = 2
        Me.chk_MAL_25_Mal.Text = " 25 maladies   "
        Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Me.cmdHlp_MAL_4_25_Mal.Appearance = Appearance29
        Me.cmdHlp_MAL_4_25_Mal.HotTracking = True
        Point277 = New System.Drawing.Point(15, 12)
        Me.cmdHlp_MAL_4_25_Mal.Location = Point277
        Me.cmdHlp_MAL_4_25_Mal.Name = "cmdHlp_MAL_4_25_Mal"
        Size302 = New System.Drawing.Size(22, 21)
        Me.cmdHlp_MAL_4_25_Mal.Size = Size302
        Me.cmdHlp_MAL_4_25_Mal.TabIndex = 0
        Appearance30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_4_Mal.Appearance = Appearance30
        Point277 = New System.Drawing.Point(52, 12)
        Me.chk_MAL_4_Mal.Location = Point277
        Me.chk_MAL_4_Mal.Name = "chk_MAL_4_Mal"
        Size302 = New System.Drawing.Size(79, 21)
        Me.chk_MAL_4_Mal.Size = Size302
        Me.chk_MAL_4_Mal.TabIndex = 1
        Me.chk_MAL_4_Mal.Text = " 4 maladies   "
        Me.GBox_MAL_1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedSoft
        Me.GBox_MAL_1.Controls.Add(Me.lbl_MAL_1_Prime_RPD_T20)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_MAL_1_Prime_RPD_T10)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_MAL_1_Prime_VIE_T20)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_MAL_1_Prime_VIE_T10)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_MAL_1_Prime_REG_T20)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_MAL_1_Prime_REG_T10)
        Me.GBox_MAL_1.Controls.Add(Me.chk_MAL_1_MalGrave_RetP_T20)
        Me.GBox_MAL_1.Controls.Add(Me.chk_MAL_1_MalGrave_Vie_T20)
        Me.GBox_MAL_1.Controls.Add(Me.chk_MAL_1_Mal_Grave_T20)
        Me.GBox_MAL_1.Controls.Add(Me.chk_MAL_1_MalGrave_RetP_T10)
        Me.GBox_MAL_1.Controls.Add(Me.chk_MAL_1_MalGrave_Vie_T10)
        Me.GBox_MAL_1.Controls.Add(Me.chk_MAL_1_Mal_Grave_T10)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_MAL_1_T20)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_MAL_1_T10)
        Me.GBox_MAL_1.Controls.Add(Me.txt_MAL_1_MalGrave_Mt)
        Me.GBox_MAL_1.Controls.Add(Me.cmdHlp_MAL_1_MalGrave_RetP)
        Me.GBox_MAL_1.Controls.Add(Me.cmdHlp_MAL_1_MalGrave_Vie)
        Me.GBox_MAL_1.Controls.Add(Me.lbl_MAL_1_MalGrave_Mt)
        Me.GBox_MAL_1.Controls.Add(Me.chk_MAL_1_MalGrave_RetP)
        Me.GBox_MAL_1.Controls.Add(Me.chk_MAL_1_MalGrave_Vie)
        Me.GBox_MAL_1.Controls.Add(Me.cmdHlp_MAL_1_Mal_Grave)
        Me.GBox_MAL_1.Controls.Add(Me.chk_MAL_1_Mal_Grave)
        Point277 = New System.Drawing.Point(3, 62)
        Me.GBox_MAL_1.Location = Point277
        Me.GBox_MAL_1.Name = "GBox_MAL_1"
        Size302 = New System.Drawing.Size(448, 133)
        Me.GBox_MAL_1.Size = Size302
        Me.GBox_MAL_1.SupportThemes = False
        Me.GBox_MAL_1.TabIndex = 36
        Appearance31.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Appearance31.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance31.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_1_Prime_RPD_T20.Appearance = Appearance31
        Point277 = New System.Drawing.Point(382, 106)
        Me.lbl_MAL_1_Prime_RPD_T20.Location = Point277
        Me.lbl_MAL_1_Prime_RPD_T20.Name = "lbl_MAL_1_Prime_RPD_T20"
        Size302 = New System.Drawing.Size(50, 13)
        Me.lbl_MAL_1_Prime_RPD_T20.Size = Size302
        Me.lbl_MAL_1_Prime_RPD_T20.TabIndex = 61
        Me.lbl_MAL_1_Prime_RPD_T20.Text = "999,99 $"
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Appearance32.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance32.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_1_Prime_RPD_T10.Appearance = Appearance32
        Point277 = New System.Drawing.Point(302, 106)
        Me.lbl_MAL_1_Prime_RPD_T10.Location = Point277
        Me.lbl_MAL_1_Prime_RPD_T10.Name = "lbl_MAL_1_Prime_RPD_T10"
        Size302 = New System.Drawing.Size(50, 13)
        Me.lbl_MAL_1_Prime_RPD_T10.Size = Size302
        Me.lbl_MAL_1_Prime_RPD_T10.TabIndex = 60
        Me.lbl_MAL_1_Prime_RPD_T10.Text = "999,99 $"
        Appearance33.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Appearance33.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance33.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_1_Prime_VIE_T20.Appearance = Appearance33
        Point277 = New System.Drawing.Point(382, 78)
        Me.lbl_MAL_1_Prime_VIE_T20.Location = Point277
        Me.lbl_MAL_1_Prime_VIE_T20.Name = "lbl_MAL_1_Prime_VIE_T20"
        Size302 = New System.Drawing.Size(50, 13)
        Me.lbl_MAL_1_Prime_VIE_T20.Size = Size302
        Me.lbl_MAL_1_Prime_VIE_T20.TabIndex = 59
        Me.lbl_MAL_1_Prime_VIE_T20.Text = "999,99 $"
        Appearance34.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Appearance34.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance34.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_1_Prime_VIE_T10.Appearance = Appearance34
        Point277 = New System.Drawing.Point(302, 78)
        Me.lbl_MAL_1_Prime_VIE_T10.Location = Point277
        Me.lbl_MAL_1_Prime_VIE_T10.Name = "lbl_MAL_1_Prime_VIE_T10"
        Size302 = New System.Drawing.Size(50, 13)
        Me.lbl_MAL_1_Prime_VIE_T10.Size = Size302
        Me.lbl_MAL_1_Prime_VIE_T10.TabIndex = 58
        Me.lbl_MAL_1_Prime_VIE_T10.Text = "999,99 $"
        Appearance35.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Appearance35.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance35.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_1_Prime_REG_T20.Appearance = Appearance35
        Point277 = New System.Drawing.Point(382, 50)
        Me.lbl_MAL_1_Prime_REG_T20.Location = Point277
        Me.lbl_MAL_1_Prime_REG_T20.Name = "lbl_MAL_1_Prime_REG_T20"
        Size302 = New System.Drawing.Size(50, 13)
        Me.lbl_MAL_1_Prime_REG_T20.Size = Size302
        Me.lbl_MAL_1_Prime_REG_T20.TabIndex = 4
        Me.lbl_MAL_1_Prime_REG_T20.Text = "999,99 $"
        Appearance36.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Appearance36.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance36.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_1_Prime_REG_T10.Appearance = Appearance36
        Point277 = New System.Drawing.Point(302, 50)
        Me.lbl_MAL_1_Prime_REG_T10.Location = Point277
        Me.lbl_MAL_1_Prime_REG_T10.Name = "lbl_MAL_1_Prime_REG_T10"
        Size302 = New System.Drawing.Size(50, 13)
        Me.lbl_MAL_1_Prime_REG_T10.Size = Size302
        Me.lbl_MAL_1_Prime_REG_T10.TabIndex = 3
        Me.lbl_MAL_1_Prime_REG_T10.Text = "999,99 $"
        Appearance37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_1_MalGrave_RetP_T20.Appearance = Appearance37
        Point277 = New System.Drawing.Point(364, 103)
        Me.chk_MAL_1_MalGrave_RetP_T20.Location = Point277
        Me.chk_MAL_1_MalGrave_RetP_T20.Name = "chk_MAL_1_MalGrave_RetP_T20"
        Size302 = New System.Drawing.Size(19, 21)
        Me.chk_MAL_1_MalGrave_RetP_T20.Size = Size302
        Me.chk_MAL_1_MalGrave_RetP_T20.TabIndex = 12
        Appearance38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_1_MalGrave_Vie_T20.Appearance = Appearance38
        Point277 = New System.Drawing.Point(364, 76)
        Me.chk_MAL_1_MalGrave_Vie_T20.Location = Point277
        Me.chk_MAL_1_MalGrave_Vie_T20.Name = "chk_MAL_1_MalGrave_Vie_T20"
        Size302 = New System.Drawing.Size(19, 21)
        Me.chk_MAL_1_MalGrave_Vie_T20.Size = Size302
        Me.chk_MAL_1_MalGrave_Vie_T20.TabIndex = 8
        Appearance39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_1_Mal_Grave_T20.Appearance = Appearance39
        Point277 = New System.Drawing.Point(364, 46)
        Me.chk_MAL_1_Mal_Grave_T20.Location = Point277
        Me.chk_MAL_1_Mal_Grave_T20.Name = "chk_MAL_1_Mal_Grave_T20"
        Size302 = New System.Drawing.Size(19, 21)
        Me.chk_MAL_1_Mal_Grave_T20.Size = Size302
        Me.chk_MAL_1_Mal_Grave_T20.TabIndex = 4
        Appearance40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_1_MalGrave_RetP_T10.Appearance = Appearance40
        Point277 = New System.Drawing.Point(289, 103)
        Me.chk_MAL_1_MalGrave_RetP_T10.Location = Point277
        Me.chk_MAL_1_MalGrave_RetP_T10.Name = "chk_MAL_1_MalGrave_RetP_T10"
        Size302 = New System.Drawing.Size(19, 21)
        Me.chk_MAL_1_MalGrave_RetP_T10.Size = Size302
        Me.chk_MAL_1_MalGrave_RetP_T10.TabIndex = 11
        Appearance41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_1_MalGrave_Vie_T10.Appearance = Appearance41
        Point277 = New System.Drawing.Point(289, 76)
        Me.chk_MAL_1_MalGrave_Vie_T10.Location = Point277
        Me.chk_MAL_1_MalGrave_Vie_T10.Name = "chk_MAL_1_MalGrave_Vie_T10"
        Size302 = New System.Drawing.Size(19, 21)
        Me.chk_MAL_1_MalGrave_Vie_T10.Size = Size302
        Me.chk_MAL_1_MalGrave_Vie_T10.TabIndex = 7
        Appearance42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_1_Mal_Grave_T10.Appearance = Appearance42
        Point277 = New System.Drawing.Point(289, 46)
        Me.chk_MAL_1_Mal_Grave_T10.Location = Point277
        Me.chk_MAL_1_Mal_Grave_T10.Name = "chk_MAL_1_Mal_Grave_T10"
        Size302 = New System.Drawing.Size(19, 21)
        Me.chk_MAL_1_Mal_Grave_T10.Size = Size302
        Me.chk_MAL_1_Mal_Grave_T10.TabIndex = 3
        Appearance43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance43.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance43.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_1_T20.Appearance = Appearance43
        Point277 = New System.Drawing.Point(342, 15)
        Me.lbl_MAL_1_T20.Location = Point277
        Me.lbl_MAL_1_T20.Name = "lbl_MAL_1_T20"
        Size302 = New System.Drawing.Size(60, 13)
        Me.lbl_MAL_1_T20.Size = Size302
        Me.lbl_MAL_1_T20.TabIndex = 54
        Me.lbl_MAL_1_T20.Text = "T 20"
        Appearance44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance44.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance44.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_1_T10.Appearance = Appearance44
        Point277 = New System.Drawing.Point(268, 15)
        Me.lbl_MAL_1_T10.Location = Point277
        Me.lbl_MAL_1_T10.Name = "lbl_MAL_1_T10"
        Size302 = New System.Drawing.Size(45, 13)
        Me.lbl_MAL_1_T10.Size = Size302
        Me.lbl_MAL_1_T10.TabIndex = 53
        Me.lbl_MAL_1_T10.Text = " T 10 "
        Me.txt_MAL_1_MalGrave_Mt.AcceptsReturn = True
        Point277 = New System.Drawing.Point(107, 13)
        Me.txt_MAL_1_MalGrave_Mt.Location = Point277
        Me.txt_MAL_1_MalGrave_Mt.Multiline = True
        Me.txt_MAL_1_MalGrave_Mt.Name = "txt_MAL_1_MalGrave_Mt"
        Size302 = New System.Drawing.Size(71, 19)
        Me.txt_MAL_1_MalGrave_Mt.Size = Size302
        Me.txt_MAL_1_MalGrave_Mt.TabIndex = 0
        Appearance45.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        Me.cmdHlp_MAL_1_MalGrave_RetP.Appearance = Appearance45
        Me.cmdHlp_MAL_1_MalGrave_RetP.HotTracking = True
        Point277 = New System.Drawing.Point(12, 103)
        Me.cmdHlp_MAL_1_MalGrave_RetP.Location = Point277
        Me.cmdHlp_MAL_1_MalGrave_RetP.Name = "cmdHlp_MAL_1_MalGrave_RetP"
        Size302 = New System.Drawing.Size(22, 21)
        Me.cmdHlp_MAL_1_MalGrave_RetP.Size = Size302
        Me.cmdHlp_MAL_1_MalGrave_RetP.TabIndex = 9
        Appearance46.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        Me.cmdHlp_MAL_1_MalGrave_Vie.Appearance = Appearance46
        Me.cmdHlp_MAL_1_MalGrave_Vie.HotTracking = True
        Point277 = New System.Drawing.Point(12, 74)
        Me.cmdHlp_MAL_1_MalGrave_Vie.Location = Point277
        Me.cmdHlp_MAL_1_MalGrave_Vie.Name = "cmdHlp_MAL_1_MalGrave_Vie"
        Size302 = New System.Drawing.Size(22, 21)
        Me.cmdHlp_MAL_1_MalGrave_Vie.Size = Size302
        Me.cmdHlp_MAL_1_MalGrave_Vie.TabIndex = 5
        Appearance47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance47.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance47.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_MAL_1_MalGrave_Mt.Appearance = Appearance47
        Point277 = New System.Drawing.Point(5, 13)
        Me.lbl_MAL_1_MalGrave_Mt.Location = Point277
        Me.lbl_MAL_1_MalGrave_Mt.Name = "lbl_MAL_1_MalGrave_Mt"
        Size302 = New System.Drawing.Size(96, 18)
        Me.lbl_MAL_1_MalGrave_Mt.Size = Size302
        Me.lbl_MAL_1_MalGrave_Mt.TabIndex = 45
        Me.lbl_MAL_1_MalGrave_Mt.Text = "Montant"
        Appearance48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_1_MalGrave_RetP.Appearance = Appearance48
        Point277 = New System.Drawing.Point(49, 103)
        Me.chk_MAL_1_MalGrave_RetP.Location = Point277
        Me.chk_MAL_1_MalGrave_RetP.Name = "chk_MAL_1_MalGrave_RetP"
        Size302 = New System.Drawing.Size(239, 21)
        Me.chk_MAL_1_MalGrave_RetP.Size = Size302
        Me.chk_MAL_1_MalGrave_RetP.TabIndex = 10
        Me.chk_MAL_1_MalGrave_RetP.Text = "Maladies graves - retour de primes au décès"
        Appearance49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_1_MalGrave_Vie.Appearance = Appearance49
        Point277 = New System.Drawing.Point(49, 74)
        Me.chk_MAL_1_MalGrave_Vie.Location = Point277
        Me.chk_MAL_1_MalGrave_Vie.Name = "chk_MAL_1_MalGrave_Vie"
        Size302 = New System.Drawing.Size(213, 23)
        Me.chk_MAL_1_MalGrave_Vie.Size = Size302
        Me.chk_MAL_1_MalGrave_Vie.TabIndex = 6
        Me.chk_MAL_1_MalGrave_Vie.Text = "Maladies graves - assurance vie"
        Appearance50.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        Me.cmdHlp_MAL_1_Mal_Grave.Appearance = Appearance50
        Me.cmdHlp_MAL_1_Mal_Grave.HotTracking = True
        Point277 = New System.Drawing.Point(12, 46)
        Me.cmdHlp_MAL_1_Mal_Grave.Location = Point277
        Me.cmdHlp_MAL_1_Mal_Grave.Name = "cmdHlp_MAL_1_Mal_Grave"
        Size302 = New System.Drawing.Size(22, 21)
        Me.cmdHlp_MAL_1_Mal_Grave.Size = Size302
        Me.cmdHlp_MAL_1_Mal_Grave.TabIndex = 1
        Appearance51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_MAL_1_Mal_Grave.Appearance = Appearance51
        Point277 = New System.Drawing.Point(49, 46)
        Me.chk_MAL_1_Mal_Grave.Location = Point277
        Me.chk_MAL_1_Mal_Grave.Name = "chk_MAL_1_Mal_Grave"
        Size302 = New System.Drawing.Size(213, 21)
        Me.chk_MAL_1_Mal_Grave.Size = Size302
        Me.chk_MAL_1_Mal_Grave.TabIndex = 2
        Me.chk_MAL_1_Mal_Grave.Text = "Maladies graves "
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.GBox_INV_InvalPart)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_INV_Duree)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_INV_Carence)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_INV_Indem_Mens)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_INV_ExoPrimes)
        Me.UltraTabPageControl1.Controls.Add(Me.GBox_INV_Maladie)
        Me.UltraTabPageControl1.Controls.Add(Me.chk_INV_ImpotSource)
        Me.UltraTabPageControl1.Controls.Add(Me.chk_INV_40_SemAnn)
        Me.UltraTabPageControl1.Controls.Add(Me.txt_INV_SalaireAnn)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_INV_SalaireAnn)
        Me.UltraTabPageControl1.Controls.Add(Me.opt_INV_EmploiRem)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_INV_EmploiRem)
        Me.UltraTabPageControl1.Controls.Add(Me.GBox_INV_Accident)
        Point277 = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Location = Point277
        Me.UltraTabPageControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Size302 = New System.Drawing.Size(592, 757)
        Me.UltraTabPageControl1.Size = Size302
        Appearance52.ForeColor = System.Drawing.Color.Blue
        Me.GBox_INV_InvalPart.Appearance = Appearance52
        Me.GBox_INV_InvalPart.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedSoft
        Me.GBox_INV_InvalPart.Controls.Add(Me.lbl_INV_InvalPart_Dure_1)
        Me.GBox_INV_InvalPart.Controls.Add(Me.lbl_INV_InvalPart_Dure_2)
        Me.GBox_INV_InvalPart.Controls.Add(Me.lbl_INV_InvalPart_Car_2)
        Me.GBox_INV_InvalPart.Controls.Add(Me.lbl_INV_InvalPart_Car_1)
        Me.GBox_INV_InvalPart.Controls.Add(Me.cmdHlp_INV_InvPart)
        Me.GBox_INV_InvalPart.Controls.Add(Me.chk_INV_InvalPart)
        Appearance53.FontData.SizeInPoints = 9.0!
        Appearance53.ForeColor = System.Drawing.Color.Blue
        Me.GBox_INV_InvalPart.HeaderAppearance = Appearance53
        Point277 = New System.Drawing.Point(2, 320)
        Me.GBox_INV_InvalPart.Location = Point277
        Me.GBox_INV_InvalPart.Name = "GBox_INV_InvalPart"
        Size302 = New System.Drawing.Size(456, 72)
        Me.GBox_INV_InvalPart.Size = Size302
        Me.GBox_INV_InvalPart.SupportThemes = False
        Me.GBox_INV_InvalPart.TabIndex = 62
        Me.GBox_INV_InvalPart.Text = " Invalidité partielle"
        Appearance54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance54.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance54.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_INV_InvalPart_Dure_1.Appearance = Appearance54
        Point277 = New System.Drawing.Point(348, 11)
        Me.lbl_INV_InvalPart_Dure_1.Location = Point277
        Me.lbl_INV_InvalPart_Dure_1.Name = "lbl_INV_InvalPart_Dure_1"
        Size302 = New System.Drawing.Size(103, 29)
        Me.lbl_INV_InvalPart_Dure_1.Size = Size302
        Me.lbl_INV_InvalPart_Dure_1.TabIndex = 62
        Me.lbl_INV_InvalPart_Dure_1.Text = "Durée"
        Appearance55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance55.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance55.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_INV_InvalPart_Dure_2.Appearance = Appearance55
        Point277 = New System.Drawing.Point(354, 45)
        Me.lbl_INV_InvalPart_Dure_2.Location = Point277
        Me.lbl_INV_InvalPart_Dure_2.Name = "lbl_INV_InvalPart_Dure_2"
        Size302 = New System.Drawing.Size(3, 0)
        Me.lbl_INV_InvalPart_Dure_2.Padding = Size302
        Size302 = New System.Drawing.Size(88, 19)
        Me.lbl_INV_InvalPart_Dure_2.Size = Size302
        Me.lbl_INV_InvalPart_Dure_2.TabIndex = 3
        Me.lbl_INV_InvalPart_Dure_2.Text = "6 mois"
        Appearance56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance56.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance56.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_INV_InvalPart_Car_2.Appearance = Appearance56
        Point277 = New System.Drawing.Point(266, 46)
        Me.lbl_INV_InvalPart_Car_2.Location = Point277
        Me.lbl_INV_InvalPart_Car_2.Name = "lbl_INV_InvalPart_Car_2"
        Size302 = New System.Drawing.Size(3, 0)
        Me.lbl_INV_InvalPart_Car_2.Padding = Size302
        Size302 = New System.Drawing.Size(82, 18)
        Me.lbl_INV_InvalPart_Car_2.Size = Size302
        Me.lbl_INV_InvalPart_Car_2.TabIndex = 2
        Me.lbl_INV_InvalPart_Car_2.Text = "30 jours "
        Appearance58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance58.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance58.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_INV_InvalPart_Car_1.Appearance = Appearance58
        Point277 = New System.Drawing.Point(276, 11)
        Me.lbl_INV_InvalPart_Car_1.Location = Point277
        Me.lbl_INV_InvalPart_Car_1.Name = "lbl_INV_InvalPart_Car_1"
        Size302 = New System.Drawing.Size(3, 0)
        Me.lbl_INV_InvalPart_Car_1.Padding = Size302
        Size302 = New System.Drawing.Size(58, 28)
        Me.lbl_INV_InvalPart_Car_1.Size = Size302
        Me.lbl_INV_InvalPart_Car_1.TabIndex = 54
        Me.lbl_INV_InvalPart_Car_1.Text = "Délai de carence"
        Appearance57.Image = CType(resources.GetObject("Appearance57.Image"), Object)
        Me.cmdHlp_INV_InvPart.Appearance = Appearance57
        Me.cmdHlp_INV_InvPart.HotTracking = True
        Point277 = New System.Drawing.Point(4, 42)
        Me.cmdHlp_INV_InvPart.Location = Point277
        Me.cmdHlp_INV_InvPart.Name = "cmdHlp_INV_InvPart"
        Size302 = New System.Drawing.Size(22, 21)
        Me.cmdHlp_INV_InvPart.Size = Size302
        Me.cmdHlp_INV_InvPart.TabIndex = 0
        Appearance59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_INV_InvalPart.Appearance = Appearance59
        Point277 = New System.Drawing.Point(32, 42)
        Me.chk_INV_InvalPart.Location = Point277
        Me.chk_INV_InvalPart.Name = "chk_INV_InvalPart"
        Size302 = New System.Drawing.Size(130, 21)
        Me.chk_INV_InvalPart.Size = Size302
        Me.chk_INV_InvalPart.TabIndex = 1
        Me.chk_INV_InvalPart.Text = "Invalidité partielle"
        Appearance60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance60.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance60.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_INV_Duree.Appearance = Appearance60
        Point277 = New System.Drawing.Point(349, 67)
        Me.lbl_INV_Duree.Location = Point277
        Me.lbl_INV_Duree.Name = "lbl_INV_Duree"
        Size302 = New System.Drawing.Size(109, 29)
        Me.lbl_INV_Duree.Size = Size302
        Me.lbl_INV_Duree.TabIndex = 61
        Me.lbl_INV_Duree.Text = "Durée"
        Appearance61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance61.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance61.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_INV_Carence.Appearance = Appearance61
        Point277 = New System.Drawing.Point(284, 71)
        Me.lbl_INV_Carence.Location = Point277
        Me.lbl_INV_Carence.Name = "lbl_INV_Carence"
        Size302 = New System.Drawing.Size(58, 28)
        Me.lbl_INV_Carence.Size = Size302
        Me.lbl_INV_Carence.TabIndex = 60
        Me.lbl_INV_Carence.Text = "Délai de carence"
        Appearance62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance62.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance62.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_INV_Indem_Mens.Appearance = Appearance62
        Point277 = New System.Drawing.Point(203, 71)
        Me.lbl_INV_Indem_Mens.Location = Point277
        Me.lbl_INV_Indem_Mens.Name = "lbl_INV_Indem_Mens"
        Size302 = New System.Drawing.Size(68, 28)
        Me.lbl_INV_Indem_Mens.Size = Size302
        Me.lbl_INV_Indem_Mens.TabIndex = 59
        Me.lbl_INV_Indem_Mens.Text = "Indemnité mensuelle"
        Appearance63.FontData.BoldAsString = "False"
        Appearance63.FontData.Name = "Arial"
        Appearance63.FontData.SizeInPoints = 9.0!
        Appearance63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance63.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_INV_ExoPrimes.Appearance = Appearance63
        Me.lbl_INV_ExoPrimes.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_INV_ExoPrimes.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lbl_INV_ExoPrimes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl_INV_ExoPrimes.HotTracking = True
        Point277 = New System.Drawing.Point(0, 736)
        Me.lbl_INV_ExoPrimes.Location = Point277
        Me.lbl_INV_ExoPrimes.Name = "lbl_INV_ExoPrimes"
        Size302 = New System.Drawing.Size(592, 21)
        Me.lbl_INV_ExoPrimes.Size = Size302
        Me.lbl_INV_ExoPrimes.TabIndex = 58
        Me.lbl_INV_ExoPrimes.Text = " Exonération des primes incluse d'office "
        Appearance64.ForeColor = System.Drawing.Color.Blue
        Me.GBox_INV_Maladie.Appearance = Appearance64
        Me.GBox_INV_Maladie.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedSoft
        Me.GBox_INV_Maladie.Controls.Add(Me.cbo_INV_Mal_Duree_O_Integ)
        Me.GBox_INV_Maladie.Controls.Add(Me.cbo_INV_Mal_Carence_O_Integ)
        Me.GBox_INV_Maladie.Controls.Add(Me.cbo_INV_Mal_Duree_N_Integ)
        Me.GBox_INV_Maladie.Controls.Add(Me.cbo_INV_Mal_Carence_N_Integ)
        Me.GBox_INV_Maladie.Controls.Add(Me.txt_INV_Mal_Indem_O_Integ)
        Me.GBox_INV_Maladie.Controls.Add(Me.txt_INV_Mal_Indem_N_Integ)
        Me.GBox_INV_Maladie.Controls.Add(Me.cmdHlp_INV_Mal_O_Integ)
        Me.GBox_INV_Maladie.Controls.Add(Me.chk_INV_Mal_O_Integ)
        Me.GBox_INV_Maladie.Controls.Add(Me.cmdHlp_INV_Mal_N_Integ)
        Me.GBox_INV_Maladie.Controls.Add(Me.chk_INV_Mal_N_Integ)
        Appearance65.FontData.SizeInPoints = 9.0!
        Appearance65.ForeColor = System.Drawing.Color.Blue
        Me.GBox_INV_Maladie.HeaderAppearance = Appearance65
        Point277 = New System.Drawing.Point(2, 232)
        Me.GBox_INV_Maladie.Location = Point277
        Me.GBox_INV_Maladie.Name = "GBox_INV_Maladie"
        Size302 = New System.Drawing.Size(456, 82)
        Me.GBox_INV_Maladie.Size = Size302
        Me.GBox_INV_Maladie.SupportThemes = False
        Me.GBox_INV_Maladie.TabIndex = 57
        Me.GBox_INV_Maladie.Text = " Invalidité Totale - Maladie "
        Appearance66.ForeColor = System.Drawing.Color.Blue
        Me.cbo_INV_Mal_Duree_O_Integ.Appearance = Appearance66
        Me.cbo_INV_Mal_Duree_O_Integ.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Appearance = Appearance67
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance68.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance68.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance68.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.GroupByBox.Appearance = Appearance68
        Appearance69.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance69
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance70.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance70.BackColor2 = System.Drawing.SystemColors.Control
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance70.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.GroupByBox.PromptAppearance = Appearance70
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.MaxColScrollRegions = 1
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.MaxRowScrollRegions = 1
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.ActiveCellAppearance = Appearance71
        Appearance72.BackColor = System.Drawing.SystemColors.Highlight
        Appearance72.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.ActiveRowAppearance = Appearance72
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.CardAreaAppearance = Appearance73
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Appearance74.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.CellAppearance = Appearance74
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.CellPadding = 0
        Appearance75.BackColor = System.Drawing.SystemColors.Control
        Appearance75.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance75.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance75.BorderColor = System.Drawing.SystemColors.Window
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.GroupByRowAppearance = Appearance75
        Appearance76.TextHAlign = Infragistics.Win.HAlign.Left
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.HeaderAppearance = Appearance76
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance77.BackColor = System.Drawing.SystemColors.Window
        Appearance77.BorderColor = System.Drawing.Color.Silver
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.RowAppearance = Appearance77
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance78.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.Override.TemplateAddRowAppearance = Appearance78
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbo_INV_Mal_Duree_O_Integ.DisplayMember = ""
        Me.cbo_INV_Mal_Duree_O_Integ.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Point277 = New System.Drawing.Point(362, 54)
        Me.cbo_INV_Mal_Duree_O_Integ.Location = Point277
        Me.cbo_INV_Mal_Duree_O_Integ.Name = "cbo_INV_Mal_Duree_O_Integ"
        Size302 = New System.Drawing.Size(79, 22)
        Me.cbo_INV_Mal_Duree_O_Integ.Size = Size302
        Me.cbo_INV_Mal_Duree_O_Integ.TabIndex = 9
    End Sub
End Class
