<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_MultiSummary
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle
        Me.lblClientName = New System.Windows.Forms.Label
        Me.lblClientDetails = New System.Windows.Forms.Label
        Me.grdVie = New System.Windows.Forms.DataGridView
        Me.grdMaladieGrave = New System.Windows.Forms.DataGridView
        Me.grdAssurDette = New System.Windows.Forms.DataGridView
        Me.columnAD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.columnAD10ans = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnADNivelee = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnADCapitalType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblConfigMg = New System.Windows.Forms.Label
        Me.panelTotal = New System.Windows.Forms.Panel
        Me.lblAnnualPrime = New System.Windows.Forms.Label
        Me.lblMonthlyPrime = New System.Windows.Forms.Label
        Me.lblAnnualTotal = New System.Windows.Forms.Label
        Me.lblMonthlyTotal = New System.Windows.Forms.Label
        Me.lblConfigVie = New System.Windows.Forms.Label
        Me.columnVie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.columnVieT10 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnVieT15 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnVieT20 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnVieT25 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnVieT30 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnVieT80 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnVieCapitalType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.columnMG = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.columnMGT10 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnMGT15 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnMGT20 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnMGT25 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnMGT30 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnMGT75 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.columnMgCapitalType = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdVie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMaladieGrave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAssurDette, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelTotal.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblClientName
        '
        Me.lblClientName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblClientName.Location = New System.Drawing.Point(0, 0)
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Size = New System.Drawing.Size(550, 20)
        Me.lblClientName.TabIndex = 2
        Me.lblClientName.Text = "Nom Client"
        Me.lblClientName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClientDetails
        '
        Me.lblClientDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblClientDetails.Location = New System.Drawing.Point(0, 20)
        Me.lblClientDetails.Name = "lblClientDetails"
        Me.lblClientDetails.Size = New System.Drawing.Size(550, 20)
        Me.lblClientDetails.TabIndex = 3
        Me.lblClientDetails.Text = "Détails Client"
        Me.lblClientDetails.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grdVie
        '
        Me.grdVie.AllowUserToAddRows = False
        Me.grdVie.AllowUserToDeleteRows = False
        Me.grdVie.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdVie.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdVie.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdVie.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdVie.ColumnHeadersHeight = 22
        Me.grdVie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdVie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.columnVie, Me.columnVieT10, Me.columnVieT15, Me.columnVieT20, Me.columnVieT25, Me.columnVieT30, Me.columnVieT80, Me.columnVieCapitalType})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdVie.DefaultCellStyle = DataGridViewCellStyle8
        Me.grdVie.Location = New System.Drawing.Point(8, 53)
        Me.grdVie.MultiSelect = False
        Me.grdVie.Name = "grdVie"
        Me.grdVie.ReadOnly = True
        Me.grdVie.RowHeadersVisible = False
        Me.grdVie.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grdVie.Size = New System.Drawing.Size(535, 42)
        Me.grdVie.TabIndex = 5
        '
        'grdMaladieGrave
        '
        Me.grdMaladieGrave.AllowUserToAddRows = False
        Me.grdMaladieGrave.AllowUserToDeleteRows = False
        Me.grdMaladieGrave.AllowUserToResizeRows = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdMaladieGrave.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdMaladieGrave.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMaladieGrave.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdMaladieGrave.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMaladieGrave.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.columnMG, Me.columnMGT10, Me.columnMGT15, Me.columnMGT20, Me.columnMGT25, Me.columnMGT30, Me.columnMGT75, Me.columnMgCapitalType})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMaladieGrave.DefaultCellStyle = DataGridViewCellStyle4
        Me.grdMaladieGrave.Location = New System.Drawing.Point(8, 121)
        Me.grdMaladieGrave.MultiSelect = False
        Me.grdMaladieGrave.Name = "grdMaladieGrave"
        Me.grdMaladieGrave.ReadOnly = True
        Me.grdMaladieGrave.RowHeadersVisible = False
        Me.grdMaladieGrave.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grdMaladieGrave.Size = New System.Drawing.Size(535, 59)
        Me.grdMaladieGrave.TabIndex = 6
        '
        'grdAssurDette
        '
        Me.grdAssurDette.AllowUserToAddRows = False
        Me.grdAssurDette.AllowUserToDeleteRows = False
        Me.grdAssurDette.AllowUserToResizeRows = False
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdAssurDette.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.grdAssurDette.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAssurDette.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.grdAssurDette.ColumnHeadersHeight = 22
        Me.grdAssurDette.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdAssurDette.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.columnAD, Me.columnAD10ans, Me.columnADNivelee, Me.columnADCapitalType})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdAssurDette.DefaultCellStyle = DataGridViewCellStyle9
        Me.grdAssurDette.Location = New System.Drawing.Point(8, 206)
        Me.grdAssurDette.MultiSelect = False
        Me.grdAssurDette.Name = "grdAssurDette"
        Me.grdAssurDette.ReadOnly = True
        Me.grdAssurDette.RowHeadersVisible = False
        Me.grdAssurDette.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grdAssurDette.Size = New System.Drawing.Size(535, 42)
        Me.grdAssurDette.TabIndex = 7
        '
        'columnAD
        '
        Me.columnAD.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.columnAD.DefaultCellStyle = DataGridViewCellStyle10
        Me.columnAD.HeaderText = "Assur-Dette"
        Me.columnAD.Name = "columnAD"
        Me.columnAD.ReadOnly = True
        Me.columnAD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'columnAD10ans
        '
        Me.columnAD10ans.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnAD10ans.FillWeight = 50.0!
        Me.columnAD10ans.HeaderText = "10 ans"
        Me.columnAD10ans.Name = "columnAD10ans"
        Me.columnAD10ans.ReadOnly = True
        '
        'columnADNivelee
        '
        Me.columnADNivelee.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnADNivelee.FillWeight = 50.0!
        Me.columnADNivelee.HeaderText = "Nivelée"
        Me.columnADNivelee.Name = "columnADNivelee"
        Me.columnADNivelee.ReadOnly = True
        '
        'columnADCapitalType
        '
        Me.columnADCapitalType.HeaderText = "CapitalType"
        Me.columnADCapitalType.Name = "columnADCapitalType"
        Me.columnADCapitalType.ReadOnly = True
        Me.columnADCapitalType.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.columnADCapitalType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.columnADCapitalType.Visible = False
        '
        'lblConfigMg
        '
        Me.lblConfigMg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigMg.Location = New System.Drawing.Point(8, 183)
        Me.lblConfigMg.Name = "lblConfigMg"
        Me.lblConfigMg.Size = New System.Drawing.Size(535, 20)
        Me.lblConfigMg.TabIndex = 8
        Me.lblConfigMg.Text = "Détails - Maladie grave"
        '
        'panelTotal
        '
        Me.panelTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelTotal.Controls.Add(Me.lblAnnualPrime)
        Me.panelTotal.Controls.Add(Me.lblMonthlyPrime)
        Me.panelTotal.Controls.Add(Me.lblAnnualTotal)
        Me.panelTotal.Controls.Add(Me.lblMonthlyTotal)
        Me.panelTotal.Location = New System.Drawing.Point(8, 274)
        Me.panelTotal.Name = "panelTotal"
        Me.panelTotal.Size = New System.Drawing.Size(535, 68)
        Me.panelTotal.TabIndex = 9
        '
        'lblAnnualPrime
        '
        Me.lblAnnualPrime.Location = New System.Drawing.Point(410, 44)
        Me.lblAnnualPrime.Name = "lblAnnualPrime"
        Me.lblAnnualPrime.Size = New System.Drawing.Size(100, 20)
        Me.lblAnnualPrime.TabIndex = 3
        Me.lblAnnualPrime.Text = "150 000 000.00 $"
        Me.lblAnnualPrime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMonthlyPrime
        '
        Me.lblMonthlyPrime.Location = New System.Drawing.Point(410, 12)
        Me.lblMonthlyPrime.Name = "lblMonthlyPrime"
        Me.lblMonthlyPrime.Size = New System.Drawing.Size(100, 20)
        Me.lblMonthlyPrime.TabIndex = 2
        Me.lblMonthlyPrime.Text = "150.00 $"
        Me.lblMonthlyPrime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAnnualTotal
        '
        Me.lblAnnualTotal.Location = New System.Drawing.Point(203, 44)
        Me.lblAnnualTotal.Name = "lblAnnualTotal"
        Me.lblAnnualTotal.Size = New System.Drawing.Size(204, 20)
        Me.lblAnnualTotal.TabIndex = 1
        Me.lblAnnualTotal.Text = "Prime annuelle totale :"
        Me.lblAnnualTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMonthlyTotal
        '
        Me.lblMonthlyTotal.Location = New System.Drawing.Point(203, 12)
        Me.lblMonthlyTotal.Name = "lblMonthlyTotal"
        Me.lblMonthlyTotal.Size = New System.Drawing.Size(204, 20)
        Me.lblMonthlyTotal.TabIndex = 0
        Me.lblMonthlyTotal.Text = "Prime mensuelle totale :"
        Me.lblMonthlyTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblConfigVie
        '
        Me.lblConfigVie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigVie.Location = New System.Drawing.Point(8, 98)
        Me.lblConfigVie.Name = "lblConfigVie"
        Me.lblConfigVie.Size = New System.Drawing.Size(535, 20)
        Me.lblConfigVie.TabIndex = 10
        Me.lblConfigVie.Text = "Détails - Vie"
        '
        'columnVie
        '
        Me.columnVie.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.columnVie.DefaultCellStyle = DataGridViewCellStyle11
        Me.columnVie.FillWeight = 20.0!
        Me.columnVie.HeaderText = "Vie"
        Me.columnVie.Name = "columnVie"
        Me.columnVie.ReadOnly = True
        Me.columnVie.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'columnVieT10
        '
        Me.columnVieT10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnVieT10.FillWeight = 13.0!
        Me.columnVieT10.HeaderText = "T-10"
        Me.columnVieT10.Name = "columnVieT10"
        Me.columnVieT10.ReadOnly = True
        '
        'columnVieT15
        '
        Me.columnVieT15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnVieT15.FillWeight = 13.0!
        Me.columnVieT15.HeaderText = "T-15"
        Me.columnVieT15.Name = "columnVieT15"
        Me.columnVieT15.ReadOnly = True
        '
        'columnVieT20
        '
        Me.columnVieT20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnVieT20.FillWeight = 13.0!
        Me.columnVieT20.HeaderText = "T-20"
        Me.columnVieT20.Name = "columnVieT20"
        Me.columnVieT20.ReadOnly = True
        '
        'columnVieT25
        '
        Me.columnVieT25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnVieT25.FillWeight = 13.0!
        Me.columnVieT25.HeaderText = "T-25"
        Me.columnVieT25.Name = "columnVieT25"
        Me.columnVieT25.ReadOnly = True
        '
        'columnVieT30
        '
        Me.columnVieT30.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnVieT30.FillWeight = 13.0!
        Me.columnVieT30.HeaderText = "T-30"
        Me.columnVieT30.Name = "columnVieT30"
        Me.columnVieT30.ReadOnly = True
        '
        'columnVieT80
        '
        Me.columnVieT80.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnVieT80.FillWeight = 13.0!
        Me.columnVieT80.HeaderText = "T-80"
        Me.columnVieT80.Name = "columnVieT80"
        Me.columnVieT80.ReadOnly = True
        '
        'columnVieCapitalType
        '
        Me.columnVieCapitalType.HeaderText = "CapitalType"
        Me.columnVieCapitalType.Name = "columnVieCapitalType"
        Me.columnVieCapitalType.ReadOnly = True
        Me.columnVieCapitalType.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.columnVieCapitalType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.columnVieCapitalType.Visible = False
        '
        'columnMG
        '
        Me.columnMG.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.columnMG.DefaultCellStyle = DataGridViewCellStyle13
        Me.columnMG.FillWeight = 20.0!
        Me.columnMG.HeaderText = "Maladie grave *  4 conditions"
        Me.columnMG.Name = "columnMG"
        Me.columnMG.ReadOnly = True
        Me.columnMG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'columnMGT10
        '
        Me.columnMGT10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnMGT10.FillWeight = 13.0!
        Me.columnMGT10.HeaderText = "T-10"
        Me.columnMGT10.Name = "columnMGT10"
        Me.columnMGT10.ReadOnly = True
        '
        'columnMGT15
        '
        Me.columnMGT15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnMGT15.FillWeight = 13.0!
        Me.columnMGT15.HeaderText = "T-15"
        Me.columnMGT15.Name = "columnMGT15"
        Me.columnMGT15.ReadOnly = True
        '
        'columnMGT20
        '
        Me.columnMGT20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnMGT20.FillWeight = 13.0!
        Me.columnMGT20.HeaderText = "T-20"
        Me.columnMGT20.Name = "columnMGT20"
        Me.columnMGT20.ReadOnly = True
        '
        'columnMGT25
        '
        Me.columnMGT25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnMGT25.FillWeight = 13.0!
        Me.columnMGT25.HeaderText = "T-25"
        Me.columnMGT25.Name = "columnMGT25"
        Me.columnMGT25.ReadOnly = True
        '
        'columnMGT30
        '
        Me.columnMGT30.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnMGT30.FillWeight = 13.0!
        Me.columnMGT30.HeaderText = "T-30"
        Me.columnMGT30.Name = "columnMGT30"
        Me.columnMGT30.ReadOnly = True
        Me.columnMGT30.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'columnMGT75
        '
        Me.columnMGT75.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.columnMGT75.FillWeight = 13.0!
        Me.columnMGT75.HeaderText = "T-75"
        Me.columnMGT75.Name = "columnMGT75"
        Me.columnMGT75.ReadOnly = True
        '
        'columnMgCapitalType
        '
        Me.columnMgCapitalType.HeaderText = "CapitalType"
        Me.columnMgCapitalType.Name = "columnMgCapitalType"
        Me.columnMgCapitalType.ReadOnly = True
        Me.columnMgCapitalType.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.columnMgCapitalType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.columnMgCapitalType.Visible = False
        '
        'F_MultiSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblConfigVie)
        Me.Controls.Add(Me.panelTotal)
        Me.Controls.Add(Me.lblConfigMg)
        Me.Controls.Add(Me.grdAssurDette)
        Me.Controls.Add(Me.grdMaladieGrave)
        Me.Controls.Add(Me.grdVie)
        Me.Controls.Add(Me.lblClientDetails)
        Me.Controls.Add(Me.lblClientName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "F_MultiSummary"
        Me.Text = "F_MultiSummary"
        CType(Me.grdVie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMaladieGrave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAssurDette, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelTotal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblClientName As System.Windows.Forms.Label
    Friend WithEvents lblClientDetails As System.Windows.Forms.Label
    Friend WithEvents grdVie As System.Windows.Forms.DataGridView
    Friend WithEvents grdMaladieGrave As System.Windows.Forms.DataGridView
    Friend WithEvents grdAssurDette As System.Windows.Forms.DataGridView
    Friend WithEvents lblConfigMg As System.Windows.Forms.Label
    Friend WithEvents panelTotal As System.Windows.Forms.Panel
    Friend WithEvents lblMonthlyPrime As System.Windows.Forms.Label
    Friend WithEvents lblAnnualTotal As System.Windows.Forms.Label
    Friend WithEvents lblMonthlyTotal As System.Windows.Forms.Label
    Friend WithEvents lblAnnualPrime As System.Windows.Forms.Label
    Friend WithEvents lblConfigVie As System.Windows.Forms.Label
    Friend WithEvents columnAD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnAD10ans As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnADNivelee As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnADCapitalType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnVie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnVieT10 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnVieT15 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnVieT20 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnVieT25 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnVieT30 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnVieT80 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnVieCapitalType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnMG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnMGT10 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnMGT15 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnMGT20 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnMGT25 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnMGT30 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnMGT75 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents columnMgCapitalType As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
