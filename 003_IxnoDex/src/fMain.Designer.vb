<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
    Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Col_Code")
    Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Col_Desc")
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fMain))
    Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
    Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
    Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim k_grp_rep As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
    Dim k_i_rep As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
    Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim k_grp_client As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
    Dim k_i_client As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
    Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim k_grp_produit As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
    Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
    Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
    Dim k_grp_options As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
    Dim k_i_parametres As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim sbarPan As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
    Dim sbarPanel_Date As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
    Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("266c375a-08b5-4044-b4ee-610cf1165447"))
    Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("98d9cdb3-fb12-4cb4-8308-2ab260fda41f"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("266c375a-08b5-4044-b4ee-610cf1165447"), -1)
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Me.cbo_U_Produit = New Infragistics.Win.UltraWinGrid.UltraCombo
    Me.btn_CalcPrime = New Infragistics.Win.Misc.UltraButton
    Me.lblChoisirProd = New Infragistics.Win.Misc.UltraLabel
    Me.UltraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Me.btn_Multi = New Infragistics.Win.Misc.UltraButton
    Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Me.opt_Langue = New Infragistics.Win.UltraWinEditors.UltraOptionSet
    Me.cmd_Client_Delete = New Infragistics.Win.Misc.UltraButton
    Me.U_ExplorerBar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Me.sbar_Main = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
    Me._fMainUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Me._fMainUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Me._fMainUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Me._fMainUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Me._fMainAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
    Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
    Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
    Me.UltraTabbedMdiManager1 = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
    Me.UltraExplorerBarContainerControl2.SuspendLayout()
    CType(Me.cbo_U_Produit, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UltraExplorerBarContainerControl3.SuspendLayout()
    Me.UltraExplorerBarContainerControl1.SuspendLayout()
    CType(Me.opt_Langue, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.U_ExplorerBar, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.U_ExplorerBar.SuspendLayout()
    CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.WindowDockingArea1.SuspendLayout()
    Me.DockableWindow1.SuspendLayout()
    CType(Me.UltraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'UltraExplorerBarContainerControl2
    '
    Me.UltraExplorerBarContainerControl2.Controls.Add(Me.cbo_U_Produit)
    Me.UltraExplorerBarContainerControl2.Controls.Add(Me.btn_CalcPrime)
    Me.UltraExplorerBarContainerControl2.Controls.Add(Me.lblChoisirProd)
    Me.UltraExplorerBarContainerControl2.Location = New System.Drawing.Point(22, 151)
    Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
    Me.UltraExplorerBarContainerControl2.Size = New System.Drawing.Size(145, 101)
    Me.UltraExplorerBarContainerControl2.TabIndex = 1
    '
    'cbo_U_Produit
    '
    Me.cbo_U_Produit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.cbo_U_Produit.Appearance = Appearance1
    Me.cbo_U_Produit.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Appearance4.BackColor = System.Drawing.SystemColors.Window
    Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
    Me.cbo_U_Produit.DisplayLayout.Appearance = Appearance4
    UltraGridColumn1.Header.Caption = "Code"
    UltraGridColumn1.Header.VisiblePosition = 0
    UltraGridColumn2.Header.Caption = "Description"
    UltraGridColumn2.Header.VisiblePosition = 1
    UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
    Me.cbo_U_Produit.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
    Me.cbo_U_Produit.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.cbo_U_Produit.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
    Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
    Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance5.BorderColor = System.Drawing.SystemColors.Window
    Me.cbo_U_Produit.DisplayLayout.GroupByBox.Appearance = Appearance5
    Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
    Me.cbo_U_Produit.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
    Me.cbo_U_Produit.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
    Appearance7.BackColor2 = System.Drawing.SystemColors.Control
    Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
    Me.cbo_U_Produit.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
    Me.cbo_U_Produit.DisplayLayout.MaxColScrollRegions = 1
    Me.cbo_U_Produit.DisplayLayout.MaxRowScrollRegions = 1
    Appearance8.BackColor = System.Drawing.SystemColors.Window
    Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cbo_U_Produit.DisplayLayout.Override.ActiveCellAppearance = Appearance8
    Appearance30.BackColor = System.Drawing.SystemColors.Highlight
    Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
    Me.cbo_U_Produit.DisplayLayout.Override.ActiveRowAppearance = Appearance30
    Me.cbo_U_Produit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
    Me.cbo_U_Produit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
    Appearance9.BackColor = System.Drawing.SystemColors.Window
    Me.cbo_U_Produit.DisplayLayout.Override.CardAreaAppearance = Appearance9
    Appearance10.BorderColor = System.Drawing.Color.Silver
    Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
    Me.cbo_U_Produit.DisplayLayout.Override.CellAppearance = Appearance10
    Me.cbo_U_Produit.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
    Me.cbo_U_Produit.DisplayLayout.Override.CellPadding = 0
    Appearance3.BackColor = System.Drawing.SystemColors.Control
    Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
    Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance3.BorderColor = System.Drawing.SystemColors.Window
    Me.cbo_U_Produit.DisplayLayout.Override.GroupByRowAppearance = Appearance3
    Appearance14.TextHAlign = Infragistics.Win.HAlign.Left
    Me.cbo_U_Produit.DisplayLayout.Override.HeaderAppearance = Appearance14
    Me.cbo_U_Produit.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
    Me.cbo_U_Produit.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
    Appearance22.BackColor = System.Drawing.SystemColors.Window
    Appearance22.BorderColor = System.Drawing.Color.Silver
    Me.cbo_U_Produit.DisplayLayout.Override.RowAppearance = Appearance22
    Me.cbo_U_Produit.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
    Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
    Me.cbo_U_Produit.DisplayLayout.Override.TemplateAddRowAppearance = Appearance15
    Me.cbo_U_Produit.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
    Me.cbo_U_Produit.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
    Me.cbo_U_Produit.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    Me.cbo_U_Produit.DisplayMember = ""
    Me.cbo_U_Produit.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
    Me.cbo_U_Produit.Location = New System.Drawing.Point(0, 24)
    Me.cbo_U_Produit.MinimumSize = New System.Drawing.Size(89, 22)
    Me.cbo_U_Produit.Name = "cbo_U_Produit"
    Me.cbo_U_Produit.Size = New System.Drawing.Size(145, 22)
    Me.cbo_U_Produit.TabIndex = 3
    Me.cbo_U_Produit.ValueMember = ""
    '
    'btn_CalcPrime
    '
    Me.btn_CalcPrime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance29.Image = resources.GetObject("Appearance14.Image")
    Me.btn_CalcPrime.Appearance = Appearance29
    Me.btn_CalcPrime.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
    Me.btn_CalcPrime.HotTracking = True
    Me.btn_CalcPrime.Location = New System.Drawing.Point(0, 50)
    Me.btn_CalcPrime.Name = "btn_CalcPrime"
    Me.btn_CalcPrime.Size = New System.Drawing.Size(145, 32)
    Me.btn_CalcPrime.TabIndex = 2
    Me.btn_CalcPrime.TabStop = False
    Me.btn_CalcPrime.Text = "Calcul des  primes"
    '
    'lblChoisirProd
    '
    Appearance24.FontData.Name = "Arial"
    Appearance24.FontData.SizeInPoints = 7.0!
    Appearance24.TextHAlign = Infragistics.Win.HAlign.Center
    Me.lblChoisirProd.Appearance = Appearance24
    Me.lblChoisirProd.BackColor = System.Drawing.Color.Transparent
    Me.lblChoisirProd.Location = New System.Drawing.Point(-8, 0)
    Me.lblChoisirProd.Name = "lblChoisirProd"
    Me.lblChoisirProd.Size = New System.Drawing.Size(96, 17)
    Me.lblChoisirProd.TabIndex = 1
    Me.lblChoisirProd.Text = "Choisir un produit"
    '
    'UltraExplorerBarContainerControl3
    '
    Me.UltraExplorerBarContainerControl3.Controls.Add(Me.btn_Multi)
    Me.UltraExplorerBarContainerControl3.Location = New System.Drawing.Point(22, 280)
    Me.UltraExplorerBarContainerControl3.Name = "UltraExplorerBarContainerControl3"
    Me.UltraExplorerBarContainerControl3.Size = New System.Drawing.Size(145, 60)
    Me.UltraExplorerBarContainerControl3.TabIndex = 3
    '
    'btn_Multi
    '
    Me.btn_Multi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btn_Multi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
    Me.btn_Multi.HotTracking = True
    Me.btn_Multi.Location = New System.Drawing.Point(0, 2)
    Me.btn_Multi.Name = "btn_Multi"
    Me.btn_Multi.Size = New System.Drawing.Size(145, 58)
    Me.btn_Multi.TabIndex = 3
    Me.btn_Multi.TabStop = False
    Me.btn_Multi.Text = "Soumission multiple"
    '
    'UltraExplorerBarContainerControl1
    '
    Me.UltraExplorerBarContainerControl1.Controls.Add(Me.opt_Langue)
    Me.UltraExplorerBarContainerControl1.Controls.Add(Me.cmd_Client_Delete)
    Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(22, 366)
    Me.UltraExplorerBarContainerControl1.Margin = New System.Windows.Forms.Padding(2)
    Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
    Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(145, 0)
    Me.UltraExplorerBarContainerControl1.TabIndex = 2
    Me.UltraExplorerBarContainerControl1.Visible = False
    '
    'opt_Langue
    '
    Me.opt_Langue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance11.FontData.BoldAsString = "False"
    Appearance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.opt_Langue.Appearance = Appearance11
    Me.opt_Langue.BackColor = System.Drawing.Color.WhiteSmoke
    Me.opt_Langue.ItemAppearance = Appearance13
    Me.opt_Langue.ItemOrigin = New System.Drawing.Point(10, 4)
    ValueListItem1.DataValue = "FRA"
    ValueListItem1.DisplayText = "Français"
    ValueListItem2.DataValue = "ENG"
    ValueListItem2.DisplayText = "English"
    Me.opt_Langue.Items.Add(ValueListItem1)
    Me.opt_Langue.Items.Add(ValueListItem2)
    Me.opt_Langue.ItemSpacingVertical = 2
    Me.opt_Langue.Location = New System.Drawing.Point(0, 45)
    Me.opt_Langue.Margin = New System.Windows.Forms.Padding(2)
    Me.opt_Langue.Name = "opt_Langue"
    Me.opt_Langue.Size = New System.Drawing.Size(145, 41)
    Me.opt_Langue.TabIndex = 5
    Me.opt_Langue.TextIndentation = 3
    '
    'cmd_Client_Delete
    '
    Me.cmd_Client_Delete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance21.Image = resources.GetObject("Appearance18.Image")
    Me.cmd_Client_Delete.Appearance = Appearance21
    Me.cmd_Client_Delete.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
    Me.cmd_Client_Delete.HotTracking = True
    Me.cmd_Client_Delete.Location = New System.Drawing.Point(0, 0)
    Me.cmd_Client_Delete.Name = "cmd_Client_Delete"
    Me.cmd_Client_Delete.Size = New System.Drawing.Size(145, 32)
    Me.cmd_Client_Delete.TabIndex = 4
    Me.cmd_Client_Delete.TabStop = False
    Me.cmd_Client_Delete.Text = "Détruire clients..."
    '
    'U_ExplorerBar
    '
    Me.U_ExplorerBar.Controls.Add(Me.UltraExplorerBarContainerControl2)
    Me.U_ExplorerBar.Controls.Add(Me.UltraExplorerBarContainerControl1)
    Me.U_ExplorerBar.Controls.Add(Me.UltraExplorerBarContainerControl3)
    Me.U_ExplorerBar.Dock = System.Windows.Forms.DockStyle.Fill
    k_i_rep.Key = "k_i_rep"
    Appearance16.ForeColor = System.Drawing.Color.Red
    k_i_rep.Settings.AppearancesSmall.ActiveAppearance = Appearance16
    Appearance23.Image = resources.GetObject("Appearance20.Image")
    k_i_rep.Settings.AppearancesSmall.Appearance = Appearance23
    k_i_rep.Settings.HotTrackBorderStyle = Infragistics.Win.UIElementBorderStyle.RaisedSoft
    k_i_rep.Settings.HotTracking = Infragistics.Win.DefaultableBoolean.True
    k_i_rep.Settings.HotTrackStyle = Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle.ColorAndUnderline
    k_i_rep.Text = "Représentants"
    k_i_rep.ToolTipText = "Créer, choisir ou modifier un représentant"
    k_grp_rep.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {k_i_rep})
    k_grp_rep.Key = "k_grp_rep"
    k_grp_rep.Settings.ContainerHeight = 69
    k_grp_rep.Settings.HeaderVisible = Infragistics.Win.DefaultableBoolean.False
    k_grp_rep.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.SmallImagesWithText
    k_grp_rep.Text = "Représentant(s)"
    k_i_client.Key = "k_i_client"
    Appearance17.ForeColor = System.Drawing.Color.Red
    k_i_client.Settings.AppearancesSmall.ActiveAppearance = Appearance17
    Appearance19.Image = resources.GetObject("Appearance22.Image")
    k_i_client.Settings.AppearancesSmall.Appearance = Appearance19
    k_i_client.Settings.HotTrackBorderStyle = Infragistics.Win.UIElementBorderStyle.RaisedSoft
    k_i_client.Settings.HotTracking = Infragistics.Win.DefaultableBoolean.True
    k_i_client.Settings.HotTrackStyle = Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle.ColorAndUnderline
    k_i_client.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.SmallImagesWithText
    k_i_client.Text = "Clients"
    k_i_client.ToolTipText = "Créer, choisir ou modifier un client"
    k_grp_client.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {k_i_client})
    k_grp_client.Key = "k_grp_client"
    k_grp_client.Settings.HeaderVisible = Infragistics.Win.DefaultableBoolean.False
    k_grp_client.Text = "Clients"
    k_grp_produit.Container = Me.UltraExplorerBarContainerControl2
    k_grp_produit.Key = "k_grp_produit"
    k_grp_produit.Settings.ContainerHeight = 101
    k_grp_produit.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
    k_grp_produit.Text = "Produits"
    UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl3
    UltraExplorerBarGroup1.Settings.ContainerHeight = 60
    UltraExplorerBarGroup1.Settings.HeaderVisible = Infragistics.Win.DefaultableBoolean.False
    UltraExplorerBarGroup1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
    UltraExplorerBarGroup1.Text = "Multi"
    UltraExplorerBarGroup2.Container = Me.UltraExplorerBarContainerControl1
    UltraExplorerBarGroup2.Expanded = False
    UltraExplorerBarGroup2.Key = "k_grp_divers"
    UltraExplorerBarGroup2.Settings.ContainerHeight = 96
    UltraExplorerBarGroup2.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
    UltraExplorerBarGroup2.Text = " Divers"
    k_grp_options.Expanded = False
    k_i_parametres.Key = "k_i_parametres"
    k_i_parametres.Settings.HotTrackBorderStyle = Infragistics.Win.UIElementBorderStyle.RaisedSoft
    k_i_parametres.Settings.HotTracking = Infragistics.Win.DefaultableBoolean.True
    k_i_parametres.Settings.HotTrackStyle = Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle.ColorAndUnderline
    k_i_parametres.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.SmallImagesWithText
    k_i_parametres.Text = "Paramètres"
    k_i_parametres.Visible = False
    k_grp_options.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {k_i_parametres})
    k_grp_options.Key = "k_grp_options"
    k_grp_options.Text = "Options"
    k_grp_options.Visible = False
    Me.U_ExplorerBar.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {k_grp_rep, k_grp_client, k_grp_produit, UltraExplorerBarGroup1, UltraExplorerBarGroup2, k_grp_options})
    Me.U_ExplorerBar.GroupSpacing = 7
    Me.U_ExplorerBar.Location = New System.Drawing.Point(0, 20)
    Me.U_ExplorerBar.Margins.Left = 9
    Me.U_ExplorerBar.Margins.Right = 9
    Me.U_ExplorerBar.Name = "U_ExplorerBar"
    Me.U_ExplorerBar.Size = New System.Drawing.Size(182, 523)
    Me.U_ExplorerBar.TabIndex = 2
    '
    'sbar_Main
    '
    Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.sbar_Main.Appearance = Appearance12
    Me.sbar_Main.Location = New System.Drawing.Point(0, 543)
    Me.sbar_Main.Name = "sbar_Main"
    sbarPan.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
    sbarPanel_Date.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.DateTime
    Me.sbar_Main.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {sbarPan, sbarPanel_Date})
    Me.sbar_Main.Size = New System.Drawing.Size(642, 23)
    Me.sbar_Main.TabIndex = 0
    Me.sbar_Main.Text = "sbar_Main"
    '
    'UltraDockManager1
    '
    Me.UltraDockManager1.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Instantly
    Me.UltraDockManager1.AutoHideDelay = 150
    Me.UltraDockManager1.CaptionStyle = Infragistics.Win.UltraWinDock.CaptionStyle.Right
    DockableControlPane1.Control = Me.U_ExplorerBar
    DockableControlPane1.FlyoutSize = New System.Drawing.Size(141, -1)
    DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(8, 8, 151, 411)
    DockableControlPane1.Settings.AllowClose = Infragistics.Win.DefaultableBoolean.False
    DockableControlPane1.Settings.AllowDockAsTab = Infragistics.Win.DefaultableBoolean.False
    DockableControlPane1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.False
    DockableControlPane1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.True
    DockableControlPane1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.False
    DockableControlPane1.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.False
    DockableControlPane1.Settings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
    DockableControlPane1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.False
    DockableControlPane1.Settings.AllowMaximize = Infragistics.Win.DefaultableBoolean.False
    DockableControlPane1.Settings.AllowMinimize = Infragistics.Win.DefaultableBoolean.False
    DockableControlPane1.Settings.AllowPin = Infragistics.Win.DefaultableBoolean.True
    Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Appearance2.TextHAlign = Infragistics.Win.HAlign.Center
    DockableControlPane1.Settings.Appearance = Appearance2
    Appearance25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Appearance25.Image = resources.GetObject("Appearance25.Image")
    DockableControlPane1.Settings.TabAppearance = Appearance25
    DockableControlPane1.Size = New System.Drawing.Size(100, 100)
    DockableControlPane1.Text = "Explorateur"
    DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
    Appearance26.Image = resources.GetObject("Appearance26.Image")
    DockAreaPane1.Settings.ActiveTabAppearance = Appearance26
    DockAreaPane1.Size = New System.Drawing.Size(182, 543)
    Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
    Me.UltraDockManager1.HostControl = Me
    Me.UltraDockManager1.ShowCloseButton = False
    Me.UltraDockManager1.ShowMenuButton = Infragistics.Win.DefaultableBoolean.False
    Me.UltraDockManager1.SplitterBarWidth = 7
    Me.UltraDockManager1.WindowStyle = Infragistics.Win.UltraWinDock.WindowStyle.VisualStudio
    '
    '_fMainUnpinnedTabAreaLeft
    '
    Me._fMainUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me._fMainUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._fMainUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
    Me._fMainUnpinnedTabAreaLeft.Name = "_fMainUnpinnedTabAreaLeft"
    Me._fMainUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
    Me._fMainUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 543)
    Me._fMainUnpinnedTabAreaLeft.TabIndex = 3
    '
    '_fMainUnpinnedTabAreaRight
    '
    Me._fMainUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
    Me._fMainUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._fMainUnpinnedTabAreaRight.Location = New System.Drawing.Point(642, 0)
    Me._fMainUnpinnedTabAreaRight.Name = "_fMainUnpinnedTabAreaRight"
    Me._fMainUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
    Me._fMainUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 543)
    Me._fMainUnpinnedTabAreaRight.TabIndex = 4
    '
    '_fMainUnpinnedTabAreaTop
    '
    Me._fMainUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
    Me._fMainUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._fMainUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
    Me._fMainUnpinnedTabAreaTop.Name = "_fMainUnpinnedTabAreaTop"
    Me._fMainUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
    Me._fMainUnpinnedTabAreaTop.Size = New System.Drawing.Size(642, 0)
    Me._fMainUnpinnedTabAreaTop.TabIndex = 5
    '
    '_fMainUnpinnedTabAreaBottom
    '
    Me._fMainUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me._fMainUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._fMainUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 543)
    Me._fMainUnpinnedTabAreaBottom.Name = "_fMainUnpinnedTabAreaBottom"
    Me._fMainUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
    Me._fMainUnpinnedTabAreaBottom.Size = New System.Drawing.Size(642, 0)
    Me._fMainUnpinnedTabAreaBottom.TabIndex = 6
    '
    '_fMainAutoHideControl
    '
    Me._fMainAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._fMainAutoHideControl.Location = New System.Drawing.Point(21, 0)
    Me._fMainAutoHideControl.Name = "_fMainAutoHideControl"
    Me._fMainAutoHideControl.Owner = Me.UltraDockManager1
    Me._fMainAutoHideControl.Size = New System.Drawing.Size(148, 417)
    Me._fMainAutoHideControl.TabIndex = 7
    '
    'WindowDockingArea1
    '
    Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
    Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Left
    Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
    Me.WindowDockingArea1.Name = "WindowDockingArea1"
    Me.WindowDockingArea1.Owner = Me.UltraDockManager1
    Me.WindowDockingArea1.Size = New System.Drawing.Size(189, 543)
    Me.WindowDockingArea1.TabIndex = 8
    '
    'DockableWindow1
    '
    Me.DockableWindow1.Controls.Add(Me.U_ExplorerBar)
    Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
    Me.DockableWindow1.Name = "DockableWindow1"
    Me.DockableWindow1.Owner = Me.UltraDockManager1
    Me.DockableWindow1.Size = New System.Drawing.Size(182, 543)
    Me.DockableWindow1.TabIndex = 0
    '
    'UltraTabbedMdiManager1
    '
    Me.UltraTabbedMdiManager1.AllowNestedTabGroups = Infragistics.Win.DefaultableBoolean.False
    Me.UltraTabbedMdiManager1.AllowVerticalTabGroups = False
    Me.UltraTabbedMdiManager1.MdiParent = Me
    Me.UltraTabbedMdiManager1.TabGroupSettings.AutoSelect = Infragistics.Win.DefaultableBoolean.False
    Me.UltraTabbedMdiManager1.TabGroupSettings.ShowCloseButton = Infragistics.Win.DefaultableBoolean.False
    Me.UltraTabbedMdiManager1.TabGroupSettings.ShowTabListButton = Infragistics.Win.DefaultableBoolean.False
    Me.UltraTabbedMdiManager1.TabGroupSettings.TabHeight = 1
    Me.UltraTabbedMdiManager1.TabGroupSettings.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomLeft
    Me.UltraTabbedMdiManager1.ViewStyle = Infragistics.Win.UltraWinTabbedMdi.ViewStyle.VisualStudio
    '
    'fMain
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(642, 566)
    Me.Controls.Add(Me._fMainAutoHideControl)
    Me.Controls.Add(Me.WindowDockingArea1)
    Me.Controls.Add(Me._fMainUnpinnedTabAreaTop)
    Me.Controls.Add(Me._fMainUnpinnedTabAreaBottom)
    Me.Controls.Add(Me._fMainUnpinnedTabAreaRight)
    Me.Controls.Add(Me._fMainUnpinnedTabAreaLeft)
    Me.Controls.Add(Me.sbar_Main)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.IsMdiContainer = True
    Me.Name = "fMain"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Velretro Assurance - Soumission"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    Me.UltraExplorerBarContainerControl2.ResumeLayout(False)
    Me.UltraExplorerBarContainerControl2.PerformLayout()
    CType(Me.cbo_U_Produit, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraExplorerBarContainerControl3.ResumeLayout(False)
    Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
    CType(Me.opt_Langue, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.U_ExplorerBar, System.ComponentModel.ISupportInitialize).EndInit()
    Me.U_ExplorerBar.ResumeLayout(False)
    CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.WindowDockingArea1.ResumeLayout(False)
    Me.DockableWindow1.ResumeLayout(False)
    CType(Me.UltraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents sbar_Main As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
  Friend WithEvents U_ExplorerBar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
  Friend WithEvents UltraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
  Friend WithEvents btn_CalcPrime As Infragistics.Win.Misc.UltraButton
  Friend WithEvents lblChoisirProd As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
  Friend WithEvents _fMainAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
  Friend WithEvents _fMainUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
  Friend WithEvents _fMainUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
  Friend WithEvents _fMainUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
  Friend WithEvents _fMainUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
  Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
  Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
  Friend WithEvents UltraTabbedMdiManager1 As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
  Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
  Friend WithEvents cmd_Client_Delete As Infragistics.Win.Misc.UltraButton
  Friend WithEvents opt_Langue As Infragistics.Win.UltraWinEditors.UltraOptionSet
  Friend WithEvents cbo_U_Produit As Infragistics.Win.UltraWinGrid.UltraCombo
  Friend WithEvents UltraExplorerBarContainerControl3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
  Friend WithEvents btn_Multi As Infragistics.Win.Misc.UltraButton
End Class
