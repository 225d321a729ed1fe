Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Paire))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("La classe est obligatoire pour" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "les produits A  et C", Infragistics.Win.ToolTipImage.Default, "Classe", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_ClasseChoisie.Appearance = Appearance1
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
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_cboProfession.Appearance = Appearance2
        Me.lbl_cboProfession.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_cboProfession.Location = New System.Drawing.Point(3, 10)
        Me.lbl_cboProfession.Name = "lbl_cboProfession"
        Me.lbl_cboProfession.Size = New System.Drawing.Size(149, 16)
        Me.lbl_cboProfession.TabIndex = 1
        Me.lbl_cboProfession.Text = "Rechercher une profession :"
        '
        'lbl_Titulaire
        '
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Titulaire.Appearance = Appearance3
        Me.lbl_Titulaire.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_Titulaire.Location = New System.Drawing.Point(32, 14)
        Me.lbl_Titulaire.Name = "lbl_Titulaire"
        Me.lbl_Titulaire.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Titulaire.TabIndex = 0
        Me.lbl_Titulaire.Text = "Titulaire :"
        '
        'lbl_Classe
        '
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance4.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Classe.Appearance = Appearance4
        Me.lbl_Classe.Location = New System.Drawing.Point(33, 64)
        Me.lbl_Classe.Name = "lbl_Classe"
        Me.lbl_Classe.Size = New System.Drawing.Size(110, 27)
        Me.lbl_Classe.TabIndex = 4
        Me.lbl_Classe.Text = "Catégorie d'emploi :"
        UltraToolTipInfo1.ToolTipText = "La classe est obligatoire pour" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "les produits A  et C"
        UltraToolTipInfo1.ToolTipTitle = "Classe"
        Me.UltraToolTip_Mgr.SetUltraToolTip(Me.lbl_Classe, UltraToolTipInfo1)
        '
        'chk_TravDomicil
        '
        Appearance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_TravDomicil.Appearance = Appearance5
        Me.chk_TravDomicil.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_TravDomicil.Location = New System.Drawing.Point(33, 171)
        Me.chk_TravDomicil.Name = "chk_TravDomicil"
        Me.chk_TravDomicil.Size = New System.Drawing.Size(136, 28)
        Me.chk_TravDomicil.TabIndex = 5
        Me.chk_TravDomicil.Text = "Travailleur à domicile :"
        '
        'txt_SalaireAnn
        '
        Me.txt_SalaireAnn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_SalaireAnn.Location = New System.Drawing.Point(142, 137)
        Me.txt_SalaireAnn.Name = "txt_SalaireAnn"
        Me.txt_SalaireAnn.Size = New System.Drawing.Size(74, 20)
        Me.txt_SalaireAnn.TabIndex = 2
        Me.txt_SalaireAnn.Text = "1,200.98"
        '
        'lbl_SalaireAnn
        '
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_SalaireAnn.Appearance = Appearance6
        Me.lbl_SalaireAnn.Location = New System.Drawing.Point(32, 128)
        Me.lbl_SalaireAnn.Name = "lbl_SalaireAnn"
        Me.lbl_SalaireAnn.Size = New System.Drawing.Size(110, 37)
        Me.lbl_SalaireAnn.TabIndex = 11
        Me.lbl_SalaireAnn.Text = "Salaire annuel :"
        '
        'Expand_GBox_Rabais
        '
        Appearance7.BackColor = System.Drawing.Color.Gainsboro
        Me.Expand_GBox_Rabais.ContentAreaAppearance = Appearance7
        Me.Expand_GBox_Rabais.Controls.Add(Me.UltraExpandableGroupBoxPanel2)
        Me.Expand_GBox_Rabais.Expanded = False
        Me.Expand_GBox_Rabais.ExpandedSize = New System.Drawing.Size(396, 217)
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Expand_GBox_Rabais.HeaderAppearance = Appearance17
        Me.Expand_GBox_Rabais.HotTracking = True
        Me.Expand_GBox_Rabais.Location = New System.Drawing.Point(33, 206)
        Me.Expand_GBox_Rabais.Name = "Expand_GBox_Rabais"
        Me.Expand_GBox_Rabais.Size = New System.Drawing.Size(396, 23)
        Me.Expand_GBox_Rabais.SupportThemes = False
        Me.Expand_GBox_Rabais.TabIndex = 13
        Me.Expand_GBox_Rabais.Text = " Rabais / Surprime / RIG "
        Me.Expand_GBox_Rabais.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraExpandableGroupBoxPanel2
        '
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.cmdHlp_RIG)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.chk_RIG)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.txt_Rabais_Groupe)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.txt_Rabais_PCent)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.txt_SurpAssVie_PCent)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.txt_SurpAssInval_PCent)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lbl_RabaisGroupe)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lbl_RabaisPourCent)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lbl_RabaisTitre)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lbl_SurP_AssVie)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lbl_SurP_AssInval)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lbl_Surprime)
        Me.UltraExpandableGroupBoxPanel2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExpandableGroupBoxPanel2.Name = "UltraExpandableGroupBoxPanel2"
        Me.UltraExpandableGroupBoxPanel2.Size = New System.Drawing.Size(390, 195)
        Me.UltraExpandableGroupBoxPanel2.TabIndex = 0
        Me.UltraExpandableGroupBoxPanel2.Visible = False
        '
        'cmdHlp_RIG
        '
        Appearance8.Image = CType(resources.GetObject("Appearance224.Image"), Object)
        Me.cmdHlp_RIG.Appearance = Appearance8
        Me.cmdHlp_RIG.HotTracking = True
        Me.cmdHlp_RIG.Location = New System.Drawing.Point(10, 156)
        Me.cmdHlp_RIG.Name = "cmdHlp_RIG"
        Me.cmdHlp_RIG.Size = New System.Drawing.Size(21, 21)
        Me.cmdHlp_RIG.TabIndex = 25
        '
        'chk_RIG
        '
        Appearance9.BackColor = System.Drawing.Color.Gainsboro
        Appearance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chk_RIG.Appearance = Appearance9
        Me.chk_RIG.Location = New System.Drawing.Point(47, 156)
        Me.chk_RIG.Name = "chk_RIG"
        Me.chk_RIG.Size = New System.Drawing.Size(241, 28)
        Me.chk_RIG.TabIndex = 24
        Me.chk_RIG.Text = "Régime Individuel Groupé (RIG) "
        '
        'txt_Rabais_Groupe
        '
        Me.txt_Rabais_Groupe.ForeColor = System.Drawing.Color.Blue
        Me.txt_Rabais_Groupe.Location = New System.Drawing.Point(106, 124)
        Me.txt_Rabais_Groupe.MaxLength = 50
        Me.txt_Rabais_Groupe.Name = "txt_Rabais_Groupe"
        Me.txt_Rabais_Groupe.Size = New System.Drawing.Size(267, 20)
        Me.txt_Rabais_Groupe.TabIndex = 3
        Me.txt_Rabais_Groupe.Text = "MaxLength = 50"
        '
        'txt_Rabais_PCent
        '
        Me.txt_Rabais_PCent.ForeColor = System.Drawing.Color.Blue
        Me.txt_Rabais_PCent.Location = New System.Drawing.Point(106, 98)
        Me.txt_Rabais_PCent.Name = "txt_Rabais_PCent"
        Me.txt_Rabais_PCent.Size = New System.Drawing.Size(64, 20)
        Me.txt_Rabais_PCent.TabIndex = 2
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
        'lbl_RabaisGroupe
        '
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_RabaisGroupe.Appearance = Appearance10
        Me.lbl_RabaisGroupe.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_RabaisGroupe.Location = New System.Drawing.Point(25, 127)
        Me.lbl_RabaisGroupe.Name = "lbl_RabaisGroupe"
        Me.lbl_RabaisGroupe.Size = New System.Drawing.Size(86, 14)
        Me.lbl_RabaisGroupe.TabIndex = 6
        Me.lbl_RabaisGroupe.Text = "Programme :"
        '
        'lbl_RabaisPourCent
        '
        Appearance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_RabaisPourCent.Appearance = Appearance11
        Me.lbl_RabaisPourCent.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_RabaisPourCent.Location = New System.Drawing.Point(25, 101)
        Me.lbl_RabaisPourCent.Name = "lbl_RabaisPourCent"
        Me.lbl_RabaisPourCent.Size = New System.Drawing.Size(86, 14)
        Me.lbl_RabaisPourCent.TabIndex = 5
        Me.lbl_RabaisPourCent.Text = "Rabais (%) :"
        '
        'lbl_RabaisTitre
        '
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_RabaisTitre.Appearance = Appearance12
        Me.lbl_RabaisTitre.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_RabaisTitre.Location = New System.Drawing.Point(10, 76)
        Me.lbl_RabaisTitre.Name = "lbl_RabaisTitre"
        Me.lbl_RabaisTitre.Size = New System.Drawing.Size(192, 16)
        Me.lbl_RabaisTitre.TabIndex = 4
        Me.lbl_RabaisTitre.Text = "Rabais accordé par le  siège social "
        '
        'lbl_SurP_AssVie
        '
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurP_AssVie.Appearance = Appearance13
        Me.lbl_SurP_AssVie.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_AssVie.Location = New System.Drawing.Point(223, 40)
        Me.lbl_SurP_AssVie.Name = "lbl_SurP_AssVie"
        Me.lbl_SurP_AssVie.Size = New System.Drawing.Size(44, 14)
        Me.lbl_SurP_AssVie.TabIndex = 3
        Me.lbl_SurP_AssVie.Text = "Vie :"
        '
        'lbl_SurP_AssInval
        '
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_SurP_AssInval.Appearance = Appearance15
        Me.lbl_SurP_AssInval.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_SurP_AssInval.Location = New System.Drawing.Point(25, 39)
        Me.lbl_SurP_AssInval.Name = "lbl_SurP_AssInval"
        Me.lbl_SurP_AssInval.Size = New System.Drawing.Size(76, 16)
        Me.lbl_SurP_AssInval.TabIndex = 2
        Me.lbl_SurP_AssInval.Text = "Invalidité :"
        '
        'lbl_Surprime
        '
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Surprime.Appearance = Appearance16
        Me.lbl_Surprime.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Surprime.Location = New System.Drawing.Point(10, 15)
        Me.lbl_Surprime.Name = "lbl_Surprime"
        Me.lbl_Surprime.Size = New System.Drawing.Size(192, 16)
        Me.lbl_Surprime.TabIndex = 1
        Me.lbl_Surprime.Text = "Surprime (en pourcentage)"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.AutoScroll = True
        Me.UltraTabPageControl2.Controls.Add(Me.tab_A_Paire)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(592, 671)
        '
        'tab_A_Paire
        '
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ForeColor = System.Drawing.Color.Blue
        Me.tab_A_Paire.ActiveTabAppearance = Appearance18
        Me.tab_A_Paire.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.ForeColor = System.Drawing.Color.Blue
        Me.tab_A_Paire.Appearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Control
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.tab_A_Paire.ClientAreaAppearance = Appearance20
        Me.tab_A_Paire.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tab_A_Paire.Controls.Add(Me.UltraTabPageControl5)
        Me.tab_A_Paire.Controls.Add(Me.UltraTabPageControl6)
        Me.tab_A_Paire.Controls.Add(Me.UltraTabPageControl7)
        Me.tab_A_Paire.HotTrack = True
        Me.tab_A_Paire.Location = New System.Drawing.Point(3, 10)
        Me.tab_A_Paire.Name = "tab_A_Paire"
        Me.tab_A_Paire.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tab_A_Paire.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tab_A_Paire.Size = New System.Drawing.Size(586, 654)
        Me.tab_A_Paire.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.tab_A_Paire.TabIndex = 0
        UltraTab1.Key = "K_P_A_Protection"
        UltraTab1.TabPage = Me.UltraTabPageControl5
        UltraTab1.Text = "Protection - A - Paire"
        UltraTab2.Key = "K_P_A_Avenants"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "Avenants"
        UltraTab3.Key = "K_P_A_Impression"
        UltraTab3.TabPage = Me.UltraTabPageControl7
        UltraTab3.Text = "Impression"
        Me.tab_A_Paire.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.tab_A_Paire.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(582, 628)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.AutoScroll = True
        Me.UltraTabPageControl3.Controls.Add(Me.tab_B_Acc)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(592, 671)
        '
        'tab_B_Acc
        '
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.Blue
        Me.tab_B_Acc.ActiveTabAppearance = Appearance21
        Me.tab_B_Acc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.ForeColor = System.Drawing.Color.Blue
        Me.tab_B_Acc.Appearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Control
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.tab_B_Acc.ClientAreaAppearance = Appearance23
        Me.tab_B_Acc.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.tab_B_Acc.Controls.Add(Me.UltraTabPageControl8)
        Me.tab_B_Acc.Controls.Add(Me.UltraTabPageControl10)
        Me.tab_B_Acc.HotTrack = True
        Me.tab_B_Acc.Location = New System.Drawing.Point(5, 12)
        Me.tab_B_Acc.Name = "tab_B_Acc"
        Me.tab_B_Acc.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.tab_B_Acc.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tab_B_Acc.Size = New System.Drawing.Size(586, 654)
        Me.tab_B_Acc.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.tab_B_Acc.TabIndex = 1
        UltraTab4.Key = "K_P_B_Protection"
        UltraTab4.TabPage = Me.UltraTabPageControl8
        UltraTab4.Text = "Protection - B - PAIRE accident seulement"
        UltraTab5.Key = "K_P_B_Impression"
        UltraTab5.TabPage = Me.UltraTabPageControl10
        UltraTab5.Text = "Impression"
        Me.tab_B_Acc.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5})
        Me.tab_B_Acc.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(582, 628)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.AutoScroll = True
        Me.UltraTabPageControl4.Controls.Add(Me.tab_C_Frais)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(592, 671)
        '
        'tab_C_Frais
        '
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.ForeColor = System.Drawing.Color.Blue
        Me.tab_C_Frais.ActiveTabAppearance = Appearance24
        Me.tab_C_Frais.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.ForeColor = System.Drawing.Color.Blue
        Me.tab_C_Frais.Appearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Control
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.tab_C_Frais.ClientAreaAppearance = Appearance26
        Me.tab_C_Frais.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tab_C_Frais.Controls.Add(Me.UltraTabPageControl11)
        Me.tab_C_Frais.Controls.Add(Me.UltraTabPageControl13)
        Me.tab_C_Frais.HotTrack = True
        Me.tab_C_Frais.Location = New System.Drawing.Point(3, 12)
        Me.tab_C_Frais.Name = "tab_C_Frais"
        Me.tab_C_Frais.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.tab_C_Frais.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tab_C_Frais.Size = New System.Drawing.Size(586, 654)
        Me.tab_C_Frais.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.tab_C_Frais.TabIndex = 2
        UltraTab6.Key = "K_P_C_Protection"
        UltraTab6.TabPage = Me.UltraTabPageControl11
        UltraTab6.Text = "Protection - C - P.A.I.E."
        UltraTab7.Key = "K_P_C_Impression"
        UltraTab7.TabPage = Me.UltraTabPageControl13
        UltraTab7.Text = "Impression"
        Me.tab_C_Frais.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab7})
        Me.tab_C_Frais.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(582, 628)
        '
        'lbl_Client_InfoBase
        '
        Me.lbl_Client_InfoBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Client_InfoBase.Appearance = Appearance30
        Me.lbl_Client_InfoBase.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Client_InfoBase.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lbl_Client_InfoBase.HotTracking = True
        Me.lbl_Client_InfoBase.Location = New System.Drawing.Point(4, 28)
        Me.lbl_Client_InfoBase.Name = "lbl_Client_InfoBase"
        Me.lbl_Client_InfoBase.Size = New System.Drawing.Size(864, 21)
        Me.lbl_Client_InfoBase.TabIndex = 0
        Me.lbl_Client_InfoBase.Text = "CLIENT: Nom Prénom Age sexe fumeur ..."
        '
        'SplitCont_Paire
        '
        Me.SplitCont_Paire.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitCont_Paire.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitCont_Paire.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitCont_Paire.Location = New System.Drawing.Point(4, 50)
        Me.SplitCont_Paire.Name = "SplitCont_Paire"
        '
        'SplitCont_Paire.Panel1
        '
        Me.SplitCont_Paire.Panel1.Controls.Add(Me.tab_Paire)
        '
        'SplitCont_Paire.Panel2
        '
        Me.SplitCont_Paire.Panel2.Controls.Add(Me.grd_Primes)
        Me.SplitCont_Paire.Panel2.Controls.Add(Me.rtb_CalcPrimes)
        Me.SplitCont_Paire.Size = New System.Drawing.Size(974, 701)
        Me.SplitCont_Paire.SplitterDistance = 600
        Me.SplitCont_Paire.TabIndex = 2
        '
        'tab_Paire
        '
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tab_Paire.Appearance = Appearance33
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.tab_Paire.ClientAreaAppearance = Appearance34
        Me.tab_Paire.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tab_Paire.Controls.Add(Me.UltraTabPageControl1)
        Me.tab_Paire.Controls.Add(Me.UltraTabPageControl2)
        Me.tab_Paire.Controls.Add(Me.UltraTabPageControl3)
        Me.tab_Paire.Controls.Add(Me.UltraTabPageControl4)
        Me.tab_Paire.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_Paire.HotTrack = True
        Me.tab_Paire.Location = New System.Drawing.Point(0, 0)
        Me.tab_Paire.Name = "tab_Paire"
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.Red
        Me.tab_Paire.SelectedTabAppearance = Appearance35
        Me.tab_Paire.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tab_Paire.Size = New System.Drawing.Size(596, 697)
        Me.tab_Paire.TabIndex = 3
        UltraTab8.Key = "K_Client"
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "Client - Titulaire"
        UltraTab9.Key = "K_prog_A"
        UltraTab9.TabPage = Me.UltraTabPageControl2
        UltraTab9.Text = "A - PAIRE"
        UltraTab10.Key = "K_Prog_B"
        UltraTab10.TabPage = Me.UltraTabPageControl3
        UltraTab10.Text = "B - PAIRE accident seulement"
        UltraTab11.Key = "K_Prog_C"
        UltraTab11.TabPage = Me.UltraTabPageControl4
        UltraTab11.Text = "C - P.A.I.E. (Frais généraux)"
        Me.tab_Paire.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8, UltraTab9, UltraTab10, UltraTab11})
        Me.tab_Paire.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(592, 671)
        '
        'grd_Primes
        '
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grd_Primes.DisplayLayout.Appearance = Appearance36
        Me.grd_Primes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd_Primes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.grd_Primes.DisplayLayout.GroupByBox.Appearance = Appearance37
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grd_Primes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance38
        Me.grd_Primes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance39.BackColor2 = System.Drawing.SystemColors.Control
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grd_Primes.DisplayLayout.GroupByBox.PromptAppearance = Appearance39
        Me.grd_Primes.DisplayLayout.MaxColScrollRegions = 1
        Me.grd_Primes.DisplayLayout.MaxRowScrollRegions = 1
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grd_Primes.DisplayLayout.Override.ActiveCellAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.SystemColors.Highlight
        Appearance41.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grd_Primes.DisplayLayout.Override.ActiveRowAppearance = Appearance41
        Me.grd_Primes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grd_Primes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Me.grd_Primes.DisplayLayout.Override.CardAreaAppearance = Appearance42
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Appearance43.ForeColor = System.Drawing.Color.Blue
        Appearance43.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grd_Primes.DisplayLayout.Override.CellAppearance = Appearance43
        Me.grd_Primes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grd_Primes.DisplayLayout.Override.CellPadding = 0
        Appearance44.BackColor = System.Drawing.SystemColors.Control
        Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance44.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance44.BorderColor = System.Drawing.SystemColors.Window
        Me.grd_Primes.DisplayLayout.Override.GroupByRowAppearance = Appearance44
        Appearance46.TextHAlign = Infragistics.Win.HAlign.Left
        Me.grd_Primes.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.grd_Primes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grd_Primes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.grd_Primes.DisplayLayout.Override.RowAppearance = Appearance47
        Me.grd_Primes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grd_Primes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.grd_Primes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grd_Primes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grd_Primes.Location = New System.Drawing.Point(1, 416)
        Me.grd_Primes.Margin = New System.Windows.Forms.Padding(2)
        Me.grd_Primes.Name = "grd_Primes"
        Me.grd_Primes.Size = New System.Drawing.Size(150, 60)
        Me.grd_Primes.TabIndex = 1
        Me.grd_Primes.TabStop = False
        Me.grd_Primes.Text = "UltraGrid1"
        '
        'rtb_CalcPrimes
        '
        Me.rtb_CalcPrimes.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtb_CalcPrimes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rtb_CalcPrimes.Location = New System.Drawing.Point(3, 3)
        Me.rtb_CalcPrimes.Name = "rtb_CalcPrimes"
        Me.rtb_CalcPrimes.Size = New System.Drawing.Size(150, 387)
        Me.rtb_CalcPrimes.TabIndex = 0
        Me.rtb_CalcPrimes.Text = ""
        Me.rtb_CalcPrimes.WordWrap = False
        '
        'UltraToolTip_Mgr
        '
        Me.UltraToolTip_Mgr.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Default
        '
        'TStrip_Paire
        '
        Me.TStrip_Paire.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbarLblPaire, Me.ToolStripSeparator5, Me.tbarBtnModifer, Me.ToolStripSeparator3, Me.tbarBtnSave, Me.ToolStripSeparator1, Me.ToolStripSeparator4, Me.ToolStripSeparator2, Me.tbarBtnCancel, Me.tbarLbl_SpacerBlancs, Me.tBar_Help, Me.ToolStripSeparator6, Me.ToolStripSeparator7, Me.tbarBtnHideForm, Me.tbarProgrBar})
        Me.TStrip_Paire.Location = New System.Drawing.Point(0, 0)
        Me.TStrip_Paire.Name = "TStrip_Paire"
        Me.TStrip_Paire.Size = New System.Drawing.Size(866, 25)
        Me.TStrip_Paire.TabIndex = 6
        Me.TStrip_Paire.Text = "ToolStrip1"
        '
        'tbarLblPaire
        '
        Me.tbarLblPaire.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbarLblPaire.ForeColor = System.Drawing.Color.Navy
        Me.tbarLblPaire.Name = "tbarLblPaire"
        Me.tbarLblPaire.Size = New System.Drawing.Size(61, 22)
        Me.tbarLblPaire.Text = "PAIRE    "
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
        Me.tbarBtnModifer.ToolTipText = "Modifier client "
        Me.tbarBtnModifer.Visible = False
        '
    End Sub

End Class
