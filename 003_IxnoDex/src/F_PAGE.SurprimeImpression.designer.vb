Partial Class F_PAGE
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_PAGE))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance368 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance369 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab_Impression_Soumission As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab_Rap_Text As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab20 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.GBox_Titulaire_Panel.Location = New System.Drawing.Point(-10000, -10000)
        Me.GBox_Titulaire_Panel.Name = "GBox_Titulaire_Panel"
        Me.GBox_Titulaire_Panel.Size = New System.Drawing.Size(462, 39)
        Me.GBox_Titulaire_Panel.TabIndex = 0
        Me.GBox_Titulaire_Panel.Visible = False
        '
        'txt_Titulaire_Nom
        '
        Me.txt_Titulaire_Nom.AcceptsReturn = True
        Me.txt_Titulaire_Nom.ForeColor = System.Drawing.Color.Blue
        Me.txt_Titulaire_Nom.Location = New System.Drawing.Point(75, 0)
        Me.txt_Titulaire_Nom.MaxLength = 100
        Me.txt_Titulaire_Nom.Multiline = True
        Me.txt_Titulaire_Nom.Name = "txt_Titulaire_Nom"
        Me.txt_Titulaire_Nom.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Titulaire_Nom.Size = New System.Drawing.Size(318, 38)
        Me.txt_Titulaire_Nom.TabIndex = 0
        '
        'lbl_Titulaire_Nom
        '
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Titulaire_Nom.Appearance = Appearance12
        Me.lbl_Titulaire_Nom.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Titulaire_Nom.Location = New System.Drawing.Point(24, 3)
        Me.lbl_Titulaire_Nom.Name = "lbl_Titulaire_Nom"
        Me.lbl_Titulaire_Nom.Size = New System.Drawing.Size(52, 16)
        Me.lbl_Titulaire_Nom.TabIndex = 2
        Me.lbl_Titulaire_Nom.Text = "Nom:"
        '
        'GBox_Surprime
        '
        Appearance13.BackColor = System.Drawing.Color.Gainsboro
        Me.GBox_Surprime.ContentAreaAppearance = Appearance13
        Me.GBox_Surprime.Controls.Add(Me.GBox_Surprime_Panel)
        Me.GBox_Surprime.Expanded = False
        Me.GBox_Surprime.ExpandedSize = New System.Drawing.Size(468, 215)
        Appearance21.ForeColor = System.Drawing.Color.Blue
        Me.GBox_Surprime.HeaderAppearance = Appearance21
        Me.GBox_Surprime.HotTracking = True
        Me.GBox_Surprime.Location = New System.Drawing.Point(17, 555)
        Me.GBox_Surprime.Name = "GBox_Surprime"
        Me.GBox_Surprime.Size = New System.Drawing.Size(468, 23)
        Me.GBox_Surprime.SupportThemes = False
        Me.GBox_Surprime.TabIndex = 1
        Me.GBox_Surprime.Text = " Surprime "
        Me.GBox_Surprime.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'GBox_Surprime_Panel
        '
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurpM_HospRemb_PC)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurpM_HospRemb)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurpM_Inval_Mal_PC)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurpM_Inval_Mal)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurP_Fix_M_G)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurP_Fix_M_G)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurP_Fix_Vie)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurP_Fix_Vie)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurP_Fixe_T_1000)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurP_Fixe)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurP_MultPCent)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurpM_Exo_PC)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurpM_Exo)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurpM_M_G_PC)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurpM_M_G)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurpM_Vie_PC)
        Me.GBox_Surprime_Panel.Controls.Add(Me.txt_SurpM_Inval_PC)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurpM_Vie)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurpM_Inval)
        Me.GBox_Surprime_Panel.Controls.Add(Me.lbl_SurP_Multiple)
        Me.GBox_Surprime_Panel.Location = New System.Drawing.Point(-10000, -10000)
        Me.GBox_Surprime_Panel.Name = "GBox_Surprime_Panel"
        Me.GBox_Surprime_Panel.Size = New System.Drawing.Size(462, 193)
        Me.GBox_Surprime_Panel.TabIndex = 0
        Me.GBox_Surprime_Panel.Visible = False
        '
        'txt_SurpM_HospRemb_PC
        '
        Me.txt_SurpM_HospRemb_PC.AcceptsReturn = True
        Me.txt_SurpM_HospRemb_PC.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpM_HospRemb_PC.Location = New System.Drawing.Point(150, 138)
        Me.txt_SurpM_HospRemb_PC.Multiline = True
        Me.txt_SurpM_HospRemb_PC.Name = "txt_SurpM_HospRemb_PC"
        Me.txt_SurpM_HospRemb_PC.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurpM_HospRemb_PC.TabIndex = 5
        '
        'lbl_SurpM_HospRemb
        '
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurpM_HospRemb.Appearance = Appearance14
        Me.lbl_SurpM_HospRemb.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurpM_HospRemb.Location = New System.Drawing.Point(23, 138)
        Me.lbl_SurpM_HospRemb.Name = "lbl_SurpM_HospRemb"
        Me.lbl_SurpM_HospRemb.Size = New System.Drawing.Size(126, 27)
        Me.lbl_SurpM_HospRemb.TabIndex = 18
        Me.lbl_SurpM_HospRemb.Text = "Hospitalisation / Remb. de frais :"
        '
        'txt_SurpM_Inval_Mal_PC
        '
        Me.txt_SurpM_Inval_Mal_PC.AcceptsReturn = True
        Me.txt_SurpM_Inval_Mal_PC.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpM_Inval_Mal_PC.Location = New System.Drawing.Point(150, 63)
        Me.txt_SurpM_Inval_Mal_PC.Multiline = True
        Me.txt_SurpM_Inval_Mal_PC.Name = "txt_SurpM_Inval_Mal_PC"
        Me.txt_SurpM_Inval_Mal_PC.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurpM_Inval_Mal_PC.TabIndex = 1
        '
        'lbl_SurpM_Inval_Mal
        '
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurpM_Inval_Mal.Appearance = Appearance15
        Me.lbl_SurpM_Inval_Mal.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurpM_Inval_Mal.Location = New System.Drawing.Point(24, 63)
        Me.lbl_SurpM_Inval_Mal.Name = "lbl_SurpM_Inval_Mal"
        Me.lbl_SurpM_Inval_Mal.Size = New System.Drawing.Size(126, 16)
        Me.lbl_SurpM_Inval_Mal.TabIndex = 16
        Me.lbl_SurpM_Inval_Mal.Text = "Disability - Sickness:"
        '
        'txt_SurP_Fix_M_G
        '
        Me.txt_SurP_Fix_M_G.AcceptsReturn = True
        Me.txt_SurP_Fix_M_G.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurP_Fix_M_G.Location = New System.Drawing.Point(390, 170)
        Me.txt_SurP_Fix_M_G.Multiline = True
        Me.txt_SurP_Fix_M_G.Name = "txt_SurP_Fix_M_G"
        Me.txt_SurP_Fix_M_G.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurP_Fix_M_G.TabIndex = 6
        Me.txt_SurP_Fix_M_G.TabStop = False
        Me.txt_SurP_Fix_M_G.Visible = False
        '
        'lbl_SurP_Fix_M_G
        '
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurP_Fix_M_G.Appearance = Appearance16
        Me.lbl_SurP_Fix_M_G.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_Fix_M_G.Location = New System.Drawing.Point(299, 171)
        Me.lbl_SurP_Fix_M_G.Name = "lbl_SurP_Fix_M_G"
        Me.lbl_SurP_Fix_M_G.Size = New System.Drawing.Size(100, 16)
        Me.lbl_SurP_Fix_M_G.TabIndex = 14
        Me.lbl_SurP_Fix_M_G.Text = "Maladies graves :"
        Me.lbl_SurP_Fix_M_G.Visible = False
        '
        'txt_SurP_Fix_Vie
        '
        Me.txt_SurP_Fix_Vie.AcceptsReturn = True
        Me.txt_SurP_Fix_Vie.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurP_Fix_Vie.Location = New System.Drawing.Point(314, 88)
        Me.txt_SurP_Fix_Vie.Multiline = True
        Me.txt_SurP_Fix_Vie.Name = "txt_SurP_Fix_Vie"
        Me.txt_SurP_Fix_Vie.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurP_Fix_Vie.TabIndex = 3
        '
        'lbl_SurP_Fix_Vie
        '
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurP_Fix_Vie.Appearance = Appearance17
        Me.lbl_SurP_Fix_Vie.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_Fix_Vie.Location = New System.Drawing.Point(223, 88)
        Me.lbl_SurP_Fix_Vie.Name = "lbl_SurP_Fix_Vie"
        Me.lbl_SurP_Fix_Vie.Size = New System.Drawing.Size(85, 16)
        Me.lbl_SurP_Fix_Vie.TabIndex = 12
        Me.lbl_SurP_Fix_Vie.Text = "Vie :"
        '
        'lbl_SurP_Fixe_T_1000
        '
        Appearance18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.TextHAlign = Infragistics.Win.HAlign.Center
        Me.lbl_SurP_Fixe_T_1000.Appearance = Appearance18
        Me.lbl_SurP_Fixe_T_1000.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_Fixe_T_1000.Location = New System.Drawing.Point(267, 15)
        Me.lbl_SurP_Fixe_T_1000.Name = "lbl_SurP_Fixe_T_1000"
        Me.lbl_SurP_Fixe_T_1000.Size = New System.Drawing.Size(135, 16)
        Me.lbl_SurP_Fixe_T_1000.TabIndex = 10
        Me.lbl_SurP_Fixe_T_1000.Text = "( taux / 1 000 $)"
        '
        'lbl_SurP_Fixe
        '
        Appearance19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance19.TextHAlign = Infragistics.Win.HAlign.Center
        Me.lbl_SurP_Fixe.Appearance = Appearance19
        Me.lbl_SurP_Fixe.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_Fixe.Location = New System.Drawing.Point(267, 1)
        Me.lbl_SurP_Fixe.Name = "lbl_SurP_Fixe"
        Me.lbl_SurP_Fixe.Size = New System.Drawing.Size(145, 16)
        Me.lbl_SurP_Fixe.TabIndex = 9
        Me.lbl_SurP_Fixe.Text = "Surprime fixe"
        '
        'lbl_SurP_MultPCent
        '
        Appearance20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance20.TextHAlign = Infragistics.Win.HAlign.Center
        Me.lbl_SurP_MultPCent.Appearance = Appearance20
        Me.lbl_SurP_MultPCent.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_MultPCent.Location = New System.Drawing.Point(116, 15)
        Me.lbl_SurP_MultPCent.Name = "lbl_SurP_MultPCent"
        Me.lbl_SurP_MultPCent.Size = New System.Drawing.Size(133, 16)
        Me.lbl_SurP_MultPCent.TabIndex = 8
        Me.lbl_SurP_MultPCent.Text = "(en pourcentage)"
        '
        'txt_SurpM_Exo_PC
        '
        Me.txt_SurpM_Exo_PC.AcceptsReturn = True
        Me.txt_SurpM_Exo_PC.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpM_Exo_PC.Location = New System.Drawing.Point(150, 113)
        Me.txt_SurpM_Exo_PC.Multiline = True
        Me.txt_SurpM_Exo_PC.Name = "txt_SurpM_Exo_PC"
        Me.txt_SurpM_Exo_PC.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurpM_Exo_PC.TabIndex = 4
        '
        'lbl_SurpM_Exo
        '
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurpM_Exo.Appearance = Appearance22
        Me.lbl_SurpM_Exo.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurpM_Exo.Location = New System.Drawing.Point(23, 113)
        Me.lbl_SurpM_Exo.Name = "lbl_SurpM_Exo"
        Me.lbl_SurpM_Exo.Size = New System.Drawing.Size(126, 16)
        Me.lbl_SurpM_Exo.TabIndex = 7
        Me.lbl_SurpM_Exo.Text = "Premium Waiver :"
        '
        'txt_SurpM_M_G_PC
        '
        Me.txt_SurpM_M_G_PC.AcceptsReturn = True
        Me.txt_SurpM_M_G_PC.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpM_M_G_PC.Location = New System.Drawing.Point(226, 170)
        Me.txt_SurpM_M_G_PC.Multiline = True
        Me.txt_SurpM_M_G_PC.Name = "txt_SurpM_M_G_PC"
        Me.txt_SurpM_M_G_PC.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurpM_M_G_PC.TabIndex = 3
        Me.txt_SurpM_M_G_PC.TabStop = False
        Me.txt_SurpM_M_G_PC.Visible = False
        '
        'lbl_SurpM_M_G
        '
        Appearance23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurpM_M_G.Appearance = Appearance23
        Me.lbl_SurpM_M_G.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurpM_M_G.Location = New System.Drawing.Point(100, 170)
        Me.lbl_SurpM_M_G.Name = "lbl_SurpM_M_G"
        Me.lbl_SurpM_M_G.Size = New System.Drawing.Size(115, 16)
        Me.lbl_SurpM_M_G.TabIndex = 5
        Me.lbl_SurpM_M_G.Text = "Maladies graves  :"
        Me.lbl_SurpM_M_G.Visible = False
        '
        'txt_SurpM_Vie_PC
        '
        Me.txt_SurpM_Vie_PC.AcceptsReturn = True
        Me.txt_SurpM_Vie_PC.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpM_Vie_PC.Location = New System.Drawing.Point(150, 88)
        Me.txt_SurpM_Vie_PC.Multiline = True
        Me.txt_SurpM_Vie_PC.Name = "txt_SurpM_Vie_PC"
        Me.txt_SurpM_Vie_PC.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurpM_Vie_PC.TabIndex = 2
        '
        'txt_SurpM_Inval_PC
        '
        Me.txt_SurpM_Inval_PC.AcceptsReturn = True
        Me.txt_SurpM_Inval_PC.ForeColor = System.Drawing.Color.Blue
        Me.txt_SurpM_Inval_PC.Location = New System.Drawing.Point(150, 38)
        Me.txt_SurpM_Inval_PC.Multiline = True
        Me.txt_SurpM_Inval_PC.Name = "txt_SurpM_Inval_PC"
        Me.txt_SurpM_Inval_PC.Size = New System.Drawing.Size(66, 19)
        Me.txt_SurpM_Inval_PC.TabIndex = 0
        '
        'lbl_SurpM_Vie
        '
        Appearance24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurpM_Vie.Appearance = Appearance24
        Me.lbl_SurpM_Vie.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurpM_Vie.Location = New System.Drawing.Point(24, 88)
        Me.lbl_SurpM_Vie.Name = "lbl_SurpM_Vie"
        Me.lbl_SurpM_Vie.Size = New System.Drawing.Size(126, 16)
        Me.lbl_SurpM_Vie.TabIndex = 3
        Me.lbl_SurpM_Vie.Text = "Vie  :"
        '
        'lbl_SurpM_Inval
        '
        Appearance25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurpM_Inval.Appearance = Appearance25
        Me.lbl_SurpM_Inval.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurpM_Inval.Location = New System.Drawing.Point(24, 38)
        Me.lbl_SurpM_Inval.Name = "lbl_SurpM_Inval"
        Me.lbl_SurpM_Inval.Size = New System.Drawing.Size(126, 16)
        Me.lbl_SurpM_Inval.TabIndex = 2
        Me.lbl_SurpM_Inval.Text = "Invalidité  accident:"
        '
        'lbl_SurP_Multiple
        '
        Appearance26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance26.TextHAlign = Infragistics.Win.HAlign.Center
        Me.lbl_SurP_Multiple.Appearance = Appearance26
        Me.lbl_SurP_Multiple.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_Multiple.Location = New System.Drawing.Point(116, 1)
        Me.lbl_SurP_Multiple.Name = "lbl_SurP_Multiple"
        Me.lbl_SurP_Multiple.Size = New System.Drawing.Size(133, 16)
        Me.lbl_SurP_Multiple.TabIndex = 1
        Me.lbl_SurP_Multiple.Text = "Surprime multiple "
        '
        'cmd_Print
        '
        Appearance368.ForeColor = System.Drawing.Color.Blue
        Appearance368.Image = CType(resources.GetObject("Appearance368.Image"), Object)
        Me.cmd_Print.Appearance = Appearance368
        Me.cmd_Print.HotTracking = True
        Me.cmd_Print.Location = New System.Drawing.Point(17, 176)
        Me.cmd_Print.Margin = New System.Windows.Forms.Padding(2)
        Me.cmd_Print.Name = "cmd_Print"
        Me.cmd_Print.Size = New System.Drawing.Size(94, 20)
        Me.cmd_Print.TabIndex = 7
        Me.cmd_Print.Text = "Imprimer ..."
        '
        'cmd_Print_Cancel
        '
        Appearance369.ForeColor = System.Drawing.Color.Blue
        Appearance369.Image = CType(resources.GetObject("Appearance369.Image"), Object)
        Me.cmd_Print_Cancel.Appearance = Appearance369
        Me.cmd_Print_Cancel.HotTracking = True
        Me.cmd_Print_Cancel.Location = New System.Drawing.Point(358, 170)
        Me.cmd_Print_Cancel.Margin = New System.Windows.Forms.Padding(2)
        Me.cmd_Print_Cancel.Name = "cmd_Print_Cancel"
        Me.cmd_Print_Cancel.Size = New System.Drawing.Size(124, 20)
        Me.cmd_Print_Cancel.TabIndex = 10
        Me.cmd_Print_Cancel.Text = "Annuler l'impression"
        Me.cmd_Print_Cancel.Visible = False
        '
        'GBox_Print
        '
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GBox_Print.Appearance = Appearance32
        Me.GBox_Print.Controls.Add(Me.txt_Rap_MG_2_CompareMt)
        Me.GBox_Print.Controls.Add(Me.txt_Rap_MG_1_CompareMt)
        Me.GBox_Print.Controls.Add(Me.lbl_Imp_MG_MtCompares)
        Me.GBox_Print.Controls.Add(Me.chk_Prt_AltTableau)
        Me.GBox_Print.Controls.Add(Me.chk_Prt_DescComplet)
        Me.GBox_Print.Controls.Add(Me.chk_Prt_ResumeProtect)
        Me.GBox_Print.Controls.Add(Me.chk_Prt_SomaireTaux)
        Me.GBox_Print.Controls.Add(Me.chk_Prt_Couv)
        Appearance31.FontData.SizeInPoints = 9.0!
        Appearance31.ForeColor = System.Drawing.Color.Blue
        Me.GBox_Print.HeaderAppearance = Appearance31
        Me.GBox_Print.Location = New System.Drawing.Point(17, 2)
        Me.GBox_Print.Margin = New System.Windows.Forms.Padding(2)
        Me.GBox_Print.Name = "GBox_Print"
        Me.GBox_Print.Size = New System.Drawing.Size(465, 124)
        Me.GBox_Print.SupportThemes = False
        Me.GBox_Print.TabIndex = 8
        Me.GBox_Print.Text = " Choix des sections à imprimer "
        '
        'txt_Rap_MG_2_CompareMt
        '
        Me.txt_Rap_MG_2_CompareMt.AcceptsReturn = True
        Me.txt_Rap_MG_2_CompareMt.ForeColor = System.Drawing.Color.Blue
        Me.txt_Rap_MG_2_CompareMt.Location = New System.Drawing.Point(269, 136)
        Me.txt_Rap_MG_2_CompareMt.Multiline = True
        Me.txt_Rap_MG_2_CompareMt.Name = "txt_Rap_MG_2_CompareMt"
        Me.txt_Rap_MG_2_CompareMt.Size = New System.Drawing.Size(64, 19)
        Me.txt_Rap_MG_2_CompareMt.TabIndex = 6
        Me.txt_Rap_MG_2_CompareMt.Text = " 25 000 $"
        Me.txt_Rap_MG_2_CompareMt.Visible = False
        '
        'txt_Rap_MG_1_CompareMt
        '
        Me.txt_Rap_MG_1_CompareMt.AcceptsReturn = True
        Me.txt_Rap_MG_1_CompareMt.ForeColor = System.Drawing.Color.Blue
        Me.txt_Rap_MG_1_CompareMt.Location = New System.Drawing.Point(187, 136)
        Me.txt_Rap_MG_1_CompareMt.Multiline = True
        Me.txt_Rap_MG_1_CompareMt.Name = "txt_Rap_MG_1_CompareMt"
        Me.txt_Rap_MG_1_CompareMt.Size = New System.Drawing.Size(66, 19)
        Me.txt_Rap_MG_1_CompareMt.TabIndex = 5
        Me.txt_Rap_MG_1_CompareMt.Text = " 50 000 $"
        Me.txt_Rap_MG_1_CompareMt.Visible = False
        '
        'lbl_Imp_MG_MtCompares
        '
        Appearance33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Imp_MG_MtCompares.Appearance = Appearance33
        Me.lbl_Imp_MG_MtCompares.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Imp_MG_MtCompares.Location = New System.Drawing.Point(37, 136)
        Me.lbl_Imp_MG_MtCompares.Name = "lbl_Imp_MG_MtCompares"
        Me.lbl_Imp_MG_MtCompares.Size = New System.Drawing.Size(144, 16)
        Me.lbl_Imp_MG_MtCompares.TabIndex = 12
        Me.lbl_Imp_MG_MtCompares.Text = "Montants comparés:"
        Me.lbl_Imp_MG_MtCompares.Visible = False
        '
        'chk_Prt_AltTableau
        '
        Appearance34.FontData.SizeInPoints = 10.0!
        Appearance34.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_AltTableau.Appearance = Appearance34
        Me.chk_Prt_AltTableau.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.chk_Prt_AltTableau.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_AltTableau.Location = New System.Drawing.Point(26, 113)
        Me.chk_Prt_AltTableau.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_AltTableau.Name = "chk_Prt_AltTableau"
        Me.chk_Prt_AltTableau.Size = New System.Drawing.Size(316, 20)
        Me.chk_Prt_AltTableau.TabIndex = 4
        Me.chk_Prt_AltTableau.Text = "Soumission alternative maladies graves."
        Me.chk_Prt_AltTableau.Visible = False
        '
        'chk_Prt_DescComplet
        '
        Appearance35.FontData.SizeInPoints = 10.0!
        Appearance35.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_DescComplet.Appearance = Appearance35
        Me.chk_Prt_DescComplet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.chk_Prt_DescComplet.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_DescComplet.Location = New System.Drawing.Point(26, 89)
        Me.chk_Prt_DescComplet.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_DescComplet.Name = "chk_Prt_DescComplet"
        Me.chk_Prt_DescComplet.Size = New System.Drawing.Size(316, 20)
        Me.chk_Prt_DescComplet.TabIndex = 3
        Me.chk_Prt_DescComplet.Text = "Description complète de toutes les garanties "
        '
        'chk_Prt_ResumeProtect
        '
        Appearance36.FontData.SizeInPoints = 10.0!
        Appearance36.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_ResumeProtect.Appearance = Appearance36
        Me.chk_Prt_ResumeProtect.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.chk_Prt_ResumeProtect.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_ResumeProtect.Location = New System.Drawing.Point(26, 66)
        Me.chk_Prt_ResumeProtect.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_ResumeProtect.Name = "chk_Prt_ResumeProtect"
        Me.chk_Prt_ResumeProtect.Size = New System.Drawing.Size(316, 20)
        Me.chk_Prt_ResumeProtect.TabIndex = 2
        Me.chk_Prt_ResumeProtect.Text = "Résumé des protections choisies"
        '
        'chk_Prt_SomaireTaux
        '
        Appearance37.FontData.SizeInPoints = 10.0!
        Appearance37.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_SomaireTaux.Appearance = Appearance37
        Me.chk_Prt_SomaireTaux.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.chk_Prt_SomaireTaux.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_SomaireTaux.Checked = True
        Me.chk_Prt_SomaireTaux.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Prt_SomaireTaux.Location = New System.Drawing.Point(26, 42)
        Me.chk_Prt_SomaireTaux.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_SomaireTaux.Name = "chk_Prt_SomaireTaux"
        Me.chk_Prt_SomaireTaux.Size = New System.Drawing.Size(316, 20)
        Me.chk_Prt_SomaireTaux.TabIndex = 1
        Me.chk_Prt_SomaireTaux.Text = "Sommaire de la soumission ( taux )"
        '
        'chk_Prt_Couv
        '
        Appearance38.FontData.SizeInPoints = 10.0!
        Appearance38.ForeColor = System.Drawing.Color.Blue
        Me.chk_Prt_Couv.Appearance = Appearance38
        Me.chk_Prt_Couv.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.chk_Prt_Couv.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Prt_Couv.Location = New System.Drawing.Point(26, 19)
        Me.chk_Prt_Couv.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_Prt_Couv.Name = "chk_Prt_Couv"
        Me.chk_Prt_Couv.Size = New System.Drawing.Size(316, 20)
        Me.chk_Prt_Couv.TabIndex = 0
        Me.chk_Prt_Couv.Text = "Page couverture"
        '
        'TStrip_Page
        '
        Me.TStrip_Page.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbarLblPage, Me.ToolStripSeparator5, Me.tbarBtnModifer, Me.ToolStripSeparator3, Me.tbarBtnSave, Me.ToolStripSeparator1, Me.ToolStripSeparator4, Me.ToolStripSeparator2, Me.tbarBtnCancel, Me.tbarLbl_SpacerBlancs, Me.tBar_Help, Me.ToolStripSeparator6, Me.ToolStripSeparator7, Me.tbarBtnHideForm, Me.tbarProgrBar})
        Me.TStrip_Page.Location = New System.Drawing.Point(0, 0)
        Me.TStrip_Page.Name = "TStrip_Page"
        Me.TStrip_Page.Size = New System.Drawing.Size(974, 25)
        Me.TStrip_Page.TabIndex = 7
        Me.TStrip_Page.Text = "ToolStrip1"
        '
        'tbarLblPage
        '
        Me.tbarLblPage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbarLblPage.ForeColor = System.Drawing.Color.Navy
        Me.tbarLblPage.Name = "tbarLblPage"
        Me.tbarLblPage.Size = New System.Drawing.Size(67, 22)
        Me.tbarLblPage.Text = "P.A.G.E.   "
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'tbarBtnModifer
        '
        Me.tbarBtnModifer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbarBtnModifer.Image = CType(resources.GetObject("tbarBtnModifer.Image"), System.Drawing.Image)
        Me.tbarBtnModifer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnModifer.Name = "tbarBtnModifer"
        Me.tbarBtnModifer.Size = New System.Drawing.Size(23, 22)
        Me.tbarBtnModifer.ToolTipText = "Modifier "
        Me.tbarBtnModifer.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tbarBtnSave
        '
        Me.tbarBtnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbarBtnSave.Image = CType(resources.GetObject("tbarBtnSave.Image"), System.Drawing.Image)
        Me.tbarBtnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnSave.Name = "tbarBtnSave"
        Me.tbarBtnSave.Size = New System.Drawing.Size(23, 22)
        Me.tbarBtnSave.Text = "ToolStripButton1"
        Me.tbarBtnSave.ToolTipText = "Sauvegarder"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tbarBtnCancel
        '
        Me.tbarBtnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbarBtnCancel.Image = CType(resources.GetObject("tbarBtnCancel.Image"), System.Drawing.Image)
        Me.tbarBtnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnCancel.Name = "tbarBtnCancel"
        Me.tbarBtnCancel.Size = New System.Drawing.Size(23, 22)
        Me.tbarBtnCancel.Text = "ToolStripButton1"
        Me.tbarBtnCancel.ToolTipText = "Annuler modifications"
        Me.tbarBtnCancel.Visible = False
        '
        'tbarLbl_SpacerBlancs
        '
        Me.tbarLbl_SpacerBlancs.Name = "tbarLbl_SpacerBlancs"
        Me.tbarLbl_SpacerBlancs.Size = New System.Drawing.Size(31, 22)
        Me.tbarLbl_SpacerBlancs.Text = "        "
        '
        'tBar_Help
        '
        Me.tBar_Help.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tBar_Help.Image = CType(resources.GetObject("tBar_Help.Image"), System.Drawing.Image)
        Me.tBar_Help.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tBar_Help.Name = "tBar_Help"
        Me.tBar_Help.Size = New System.Drawing.Size(23, 22)
        Me.tBar_Help.Text = "ToolStripButton1"
        Me.tBar_Help.ToolTipText = " Aide "
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'tbarBtnHideForm
        '
        Me.tbarBtnHideForm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbarBtnHideForm.Image = CType(resources.GetObject("tbarBtnHideForm.Image"), System.Drawing.Image)
        Me.tbarBtnHideForm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbarBtnHideForm.Name = "tbarBtnHideForm"
        Me.tbarBtnHideForm.Size = New System.Drawing.Size(23, 22)
        Me.tbarBtnHideForm.Text = "Fermer"
        Me.tbarBtnHideForm.ToolTipText = "Fermer la forme"
        '
        'tbarProgrBar
        '
        Me.tbarProgrBar.Name = "tbarProgrBar"
        Me.tbarProgrBar.Size = New System.Drawing.Size(225, 22)
        Me.tbarProgrBar.Value = 2
        Me.tbarProgrBar.Visible = False
        '
        'lbl_Client_InfoBase
        '
        Me.lbl_Client_InfoBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance39.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Client_InfoBase.Appearance = Appearance39
        Me.lbl_Client_InfoBase.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Client_InfoBase.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lbl_Client_InfoBase.HotTracking = True
        Me.lbl_Client_InfoBase.Location = New System.Drawing.Point(4, 24)
        Me.lbl_Client_InfoBase.Name = "lbl_Client_InfoBase"
        Me.lbl_Client_InfoBase.Size = New System.Drawing.Size(972, 21)
        Me.lbl_Client_InfoBase.TabIndex = 8
        Me.lbl_Client_InfoBase.Text = "CLIENT: Nom Prénom Age sexe fumeur ..."
        '
        'SplitCont_Page
        '
        Me.SplitCont_Page.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitCont_Page.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitCont_Page.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitCont_Page.Location = New System.Drawing.Point(4, 51)
        Me.SplitCont_Page.Name = "SplitCont_Page"
        '
        'SplitCont_Page.Panel1
        '
        Me.SplitCont_Page.Panel1.AutoScroll = True
        Me.SplitCont_Page.Panel1.Controls.Add(Me.tab_PAGE)
        '
        'SplitCont_Page.Panel2
        '
        Me.SplitCont_Page.Panel2.Controls.Add(Me.grd_Primes)
        Me.SplitCont_Page.Panel2.Controls.Add(Me.rtb_CalcPrimes)
        Me.SplitCont_Page.Size = New System.Drawing.Size(1082, 787)
        Me.SplitCont_Page.SplitterDistance = 600
        Me.SplitCont_Page.TabIndex = 9
        '
        'tab_PAGE
        '
        Appearance41.FontData.BoldAsString = "True"
        Me.tab_PAGE.ActiveTabAppearance = Appearance41
        Appearance42.ForeColor = System.Drawing.Color.Blue
        Me.tab_PAGE.Appearance = Appearance42
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tab_PAGE.ClientAreaAppearance = Appearance43
        Me.tab_PAGE.Controls.Add(Me.UltraTabPageControl2)
        Me.tab_PAGE.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tab_PAGE.Controls.Add(Me.UltraTabPageControl11)
        Me.tab_PAGE.Controls.Add(Me.UltraTabPageControl13)
        Me.tab_PAGE.Controls.Add(Me.UltraTabPageControl1)
        Me.tab_PAGE.Controls.Add(Me.UltraTabPageControl3)
        Me.tab_PAGE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_PAGE.HotTrack = True
        Me.tab_PAGE.Location = New System.Drawing.Point(0, 0)
        Me.tab_PAGE.Name = "tab_PAGE"
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.Red
        Me.tab_PAGE.SelectedTabAppearance = Appearance1
        Me.tab_PAGE.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.tab_PAGE.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tab_PAGE.Size = New System.Drawing.Size(596, 783)
        Me.tab_PAGE.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.tab_PAGE.TabIndex = 9
        UltraTab15.Key = "K_MalGrave"
        UltraTab15.TabPage = Me.UltraTabPageControl11
        UltraTab15.Text = "Maladies graves"
        UltraTab15.Visible = False
        Tab_Impression_Soumission.Key = "k_Inval"
        Tab_Impression_Soumission.TabPage = Me.UltraTabPageControl1
        Tab_Impression_Soumission.Text = "Invalidité"
        UltraTab17.Key = "k_Hospital"
        UltraTab17.TabPage = Me.UltraTabPageControl2
        UltraTab17.Text = "Hospitalisation ..."
        UltraTab17.ToolTipText = " Hospitalisation et garanties complémentaires "
        Tab_Rap_Text.Key = "k_RetPrime"
        Tab_Rap_Text.TabPage = Me.UltraTabPageControl3
        Tab_Rap_Text.Text = "Remb. primes"
        Tab_Rap_Text.ToolTipText = "Remboursement des primes"
        UltraTab20.Key = "K_Impression"
        UltraTab20.TabPage = Me.UltraTabPageControl13
        UltraTab20.Text = "Impression"
        Me.tab_PAGE.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab15, Tab_Impression_Soumission, UltraTab17, Tab_Rap_Text, UltraTab20})
        Me.tab_PAGE.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(592, 757)
        '
        'grd_Primes
        '
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grd_Primes.DisplayLayout.Appearance = Appearance2
        Me.grd_Primes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd_Primes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.grd_Primes.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grd_Primes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.grd_Primes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    End Sub

End Class
