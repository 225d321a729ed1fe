Partial Class F_Paire
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Paire))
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
        Me.tbarBtnSave.Text = "Sauvegarder"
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
        Me.tBar_Help.Visible = False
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
        Me.tbarBtnHideForm.Text = "Fermer PAIRE"
        Me.tbarBtnHideForm.ToolTipText = "Fermer la forme"
        '
        'tbarProgrBar
        '
        Me.tbarProgrBar.Name = "tbarProgrBar"
        Me.tbarProgrBar.Size = New System.Drawing.Size(225, 22)
        Me.tbarProgrBar.Value = 2
        Me.tbarProgrBar.Visible = False
        '
        'OleDbCnn_CL_Paire
        '
        Me.OleDbCnn_CL_Paire.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\Databases\LS_CLIENT_" & _
            "2_0.mdb;Persist Security Info=True"
        '
        'ErrProvider
        '
        Me.ErrProvider.ContainerControl = Me
        '
        'DSet_Cl_Paire_C1
        '
        Me.DSet_Cl_Paire_C1.DataSetName = "DSet_Cl_Paire_C"
        Me.DSet_Cl_Paire_C1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'C1R_Paire
        '
        Me.C1R_Paire.ReportDefinition = resources.GetString("C1R_Paire.ReportDefinition")
        Me.C1R_Paire.ReportName = ""
        '
        'C1R_T10T20
        '
        Me.C1R_T10T20.ReportDefinition = resources.GetString("C1R_T10T20.ReportDefinition")
        Me.C1R_T10T20.ReportName = ""
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbCnn_CL_Paire
        Me.OleDbSelectCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PAIR_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "PAIR_NoClient")})
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.CommandText = resources.GetString("OleDbInsertCommand.CommandText")
        Me.OleDbInsertCommand.Connection = Me.OleDbCnn_CL_Paire
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PAIR_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "PAIR_NoClient"), New System.Data.OleDb.OleDbParameter("PAIR_bTitulaire", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_bTitulaire"), New System.Data.OleDb.OleDbParameter("PAIR_TitulaireNom", System.Data.OleDb.OleDbType.VarWChar, 100, "PAIR_TitulaireNom"), New System.Data.OleDb.OleDbParameter("PAIR_Age", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_Age"), New System.Data.OleDb.OleDbParameter("PAIR_Sexe", System.Data.OleDb.OleDbType.VarWChar, 1, "PAIR_Sexe"), New System.Data.OleDb.OleDbParameter("PAIR_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_Fumeur"), New System.Data.OleDb.OleDbParameter("PAIR_Classe", System.Data.OleDb.OleDbType.VarWChar, 2, "PAIR_Classe"), New System.Data.OleDb.OleDbParameter("PAIR_MtSalaireAnn", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_MtSalaireAnn"), New System.Data.OleDb.OleDbParameter("PAIR_bTravailDomicile", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_bTravailDomicile"), New System.Data.OleDb.OleDbParameter("PAIR_SurprimAsInval_Pc", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_SurprimAsInval_Pc"), New System.Data.OleDb.OleDbParameter("PAIR_SurprimAsVie_Pc", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_SurprimAsVie_Pc"), New System.Data.OleDb.OleDbParameter("PAIR_Rabais_Groupe", System.Data.OleDb.OleDbType.VarWChar, 50, "PAIR_Rabais_Groupe"), New System.Data.OleDb.OleDbParameter("PAIR_Rabais_Pc", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_Rabais_Pc"), New System.Data.OleDb.OleDbParameter("PAIR_A_RIG", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_RIG"), New System.Data.OleDb.OleDbParameter("PAIR_A_StructPrime", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_A_StructPrime"), New System.Data.OleDb.OleDbParameter("PAIR_A_bPrestImposable", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bPrestImposable"), New System.Data.OleDb.OleDbParameter("PAIR_A_L1_MtInval_Integre_N", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L1_MtInval_Integre_N"), New System.Data.OleDb.OleDbParameter("PAIR_A_L1_Carence", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_A_L1_Carence"), New System.Data.OleDb.OleDbParameter("PAIR_A_L1_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L1_Car_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L1_Periode", System.Data.OleDb.OleDbType.VarWChar, 2, "PAIR_A_L1_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_A_L1_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L1_Per_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L1_MtAss_Vie", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L1_MtAss_Vie"), New System.Data.OleDb.OleDbParameter("PAIR_A_L2_MtInval_Integre_N", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L2_MtInval_Integre_N"), New System.Data.OleDb.OleDbParameter("PAIR_A_L2_Carence", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_A_L2_Carence"), New System.Data.OleDb.OleDbParameter("PAIR_A_L2_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L2_Car_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L2_Periode", System.Data.OleDb.OleDbType.VarWChar, 2, "PAIR_A_L2_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_A_L2_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L2_Per_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L2_MtAss_Vie", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L2_MtAss_Vie"), New System.Data.OleDb.OleDbParameter("PAIR_A_L3_MtInval_Integre_O", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L3_MtInval_Integre_O"), New System.Data.OleDb.OleDbParameter("PAIR_A_L3_Carence", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_A_L3_Carence"), New System.Data.OleDb.OleDbParameter("PAIR_A_L3_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L3_Car_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L3_Periode", System.Data.OleDb.OleDbType.VarWChar, 2, "PAIR_A_L3_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_A_L3_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L3_Per_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L3_MtAss_Vie", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L3_MtAss_Vie"), New System.Data.OleDb.OleDbParameter("PAIR_A_L4_MtInval_Integre_O", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L4_MtInval_Integre_O"), New System.Data.OleDb.OleDbParameter("PAIR_A_L4_Carence", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_A_L4_Carence"), New System.Data.OleDb.OleDbParameter("PAIR_A_L4_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L4_Car_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L4_Periode", System.Data.OleDb.OleDbType.VarWChar, 2, "PAIR_A_L4_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_A_L4_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L4_Per_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L4_MtAss_Vie", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L4_MtAss_Vie"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_Assurabil", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_Assurabil"), New System.Data.OleDb.OleDbParameter("PAIR_A_Mt_Gar_Assurabil", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_Mt_Gar_Assurabil"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_ProfHabit", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_ProfHabit"), New System.Data.OleDb.OleDbParameter("PAIR_A_Gar_ProfHabit_Periode", System.Data.OleDb.OleDbType.VarWChar, 2, "PAIR_A_Gar_ProfHabit_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_InvalPartiel", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_InvalPartiel"), New System.Data.OleDb.OleDbParameter("PAIR_A_Gar_InvalPartiel_Periode", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_A_Gar_InvalPartiel_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_InvalResiduel", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_InvalResiduel"), New System.Data.OleDb.OleDbParameter("PAIRE_A_bGar_Rdp_Chosen", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIRE_A_bGar_Rdp_Chosen"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_Indexation", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_Indexation"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_IndemRetro", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_IndemRetro"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_AssMalComp", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_AssMalComp"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_VIH_Prof", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_VIH_Prof"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_DMA", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_DMA"), New System.Data.OleDb.OleDbParameter("PAIR_A_Gar_DMA_Mt", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_Gar_DMA_Mt"), New System.Data.OleDb.OleDbParameter("PAIR_B_L1_MtInval_Integre_N", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_B_L1_MtInval_Integre_N"), New System.Data.OleDb.OleDbParameter("PAIR_B_bPrestImposable", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_B_bPrestImposable"), New System.Data.OleDb.OleDbParameter("PAIR_C_StructPrime", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_C_StructPrime"), New System.Data.OleDb.OleDbParameter("PAIR_C_FGE_MtIndem", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_C_FGE_MtIndem"), New System.Data.OleDb.OleDbParameter("PAIR_C_FGE_Carence", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_C_FGE_Carence"), New System.Data.OleDb.OleDbParameter("PAIR_C_bGar_InvalPartiel", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_C_bGar_InvalPartiel"), New System.Data.OleDb.OleDbParameter("PAIR_C_Gar_InvalPartiel_Periode", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_C_Gar_InvalPartiel_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_C_bGar_Assurabil", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_C_bGar_Assurabil"), New System.Data.OleDb.OleDbParameter("PAIR_C_Mt_Gar_Assurabil", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_C_Mt_Gar_Assurabil"), New System.Data.OleDb.OleDbParameter("PAIR_C_bGar_VIH_Prof", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_C_bGar_VIH_Prof"), New System.Data.OleDb.OleDbParameter("PAIR_C_FGE_Periode_Indem", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_C_FGE_Periode_Indem"), New System.Data.OleDb.OleDbParameter("PAIR_C_RestoCD", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_C_RestoCD"), New System.Data.OleDb.OleDbParameter("PAIR_DtCree", System.Data.OleDb.OleDbType.[Date], 0, "PAIR_DtCree"), New System.Data.OleDb.OleDbParameter("PAIR_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, "PAIR_DtDerniereMaj")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbCnn_CL_Paire
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PAIR_bTitulaire", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_bTitulaire"), New System.Data.OleDb.OleDbParameter("PAIR_TitulaireNom", System.Data.OleDb.OleDbType.VarWChar, 100, "PAIR_TitulaireNom"), New System.Data.OleDb.OleDbParameter("PAIR_Age", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_Age"), New System.Data.OleDb.OleDbParameter("PAIR_Sexe", System.Data.OleDb.OleDbType.VarWChar, 1, "PAIR_Sexe"), New System.Data.OleDb.OleDbParameter("PAIR_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_Fumeur"), New System.Data.OleDb.OleDbParameter("PAIR_Classe", System.Data.OleDb.OleDbType.VarWChar, 2, "PAIR_Classe"), New System.Data.OleDb.OleDbParameter("PAIR_MtSalaireAnn", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_MtSalaireAnn"), New System.Data.OleDb.OleDbParameter("PAIR_bTravailDomicile", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_bTravailDomicile"), New System.Data.OleDb.OleDbParameter("PAIR_SurprimAsInval_Pc", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_SurprimAsInval_Pc"), New System.Data.OleDb.OleDbParameter("PAIR_SurprimAsVie_Pc", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_SurprimAsVie_Pc"), New System.Data.OleDb.OleDbParameter("PAIR_Rabais_Groupe", System.Data.OleDb.OleDbType.VarWChar, 50, "PAIR_Rabais_Groupe"), New System.Data.OleDb.OleDbParameter("PAIR_Rabais_Pc", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_Rabais_Pc"), New System.Data.OleDb.OleDbParameter("PAIR_A_RIG", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_RIG"), New System.Data.OleDb.OleDbParameter("PAIR_A_StructPrime", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_A_StructPrime"), New System.Data.OleDb.OleDbParameter("PAIR_A_bPrestImposable", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bPrestImposable"), New System.Data.OleDb.OleDbParameter("PAIR_A_L1_MtInval_Integre_N", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L1_MtInval_Integre_N"), New System.Data.OleDb.OleDbParameter("PAIR_A_L1_Carence", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_A_L1_Carence"), New System.Data.OleDb.OleDbParameter("PAIR_A_L1_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L1_Car_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L1_Periode", System.Data.OleDb.OleDbType.VarWChar, 2, "PAIR_A_L1_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_A_L1_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L1_Per_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L1_MtAss_Vie", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L1_MtAss_Vie"), New System.Data.OleDb.OleDbParameter("PAIR_A_L2_MtInval_Integre_N", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L2_MtInval_Integre_N"), New System.Data.OleDb.OleDbParameter("PAIR_A_L2_Carence", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_A_L2_Carence"), New System.Data.OleDb.OleDbParameter("PAIR_A_L2_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L2_Car_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L2_Periode", System.Data.OleDb.OleDbType.VarWChar, 2, "PAIR_A_L2_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_A_L2_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L2_Per_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L2_MtAss_Vie", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L2_MtAss_Vie"), New System.Data.OleDb.OleDbParameter("PAIR_A_L3_MtInval_Integre_O", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L3_MtInval_Integre_O"), New System.Data.OleDb.OleDbParameter("PAIR_A_L3_Carence", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_A_L3_Carence"), New System.Data.OleDb.OleDbParameter("PAIR_A_L3_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L3_Car_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L3_Periode", System.Data.OleDb.OleDbType.VarWChar, 2, "PAIR_A_L3_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_A_L3_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L3_Per_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L3_MtAss_Vie", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L3_MtAss_Vie"), New System.Data.OleDb.OleDbParameter("PAIR_A_L4_MtInval_Integre_O", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L4_MtInval_Integre_O"), New System.Data.OleDb.OleDbParameter("PAIR_A_L4_Carence", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_A_L4_Carence"), New System.Data.OleDb.OleDbParameter("PAIR_A_L4_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L4_Car_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L4_Periode", System.Data.OleDb.OleDbType.VarWChar, 2, "PAIR_A_L4_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_A_L4_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "PAIR_A_L4_Per_Rang"), New System.Data.OleDb.OleDbParameter("PAIR_A_L4_MtAss_Vie", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_L4_MtAss_Vie"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_Assurabil", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_Assurabil"), New System.Data.OleDb.OleDbParameter("PAIR_A_Mt_Gar_Assurabil", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_Mt_Gar_Assurabil"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_ProfHabit", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_ProfHabit"), New System.Data.OleDb.OleDbParameter("PAIR_A_Gar_ProfHabit_Periode", System.Data.OleDb.OleDbType.VarWChar, 2, "PAIR_A_Gar_ProfHabit_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_InvalPartiel", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_InvalPartiel"), New System.Data.OleDb.OleDbParameter("PAIR_A_Gar_InvalPartiel_Periode", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_A_Gar_InvalPartiel_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_InvalResiduel", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_InvalResiduel"), New System.Data.OleDb.OleDbParameter("PAIRE_A_bGar_Rdp_Chosen", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIRE_A_bGar_Rdp_Chosen"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_Indexation", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_Indexation"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_IndemRetro", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_IndemRetro"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_AssMalComp", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_AssMalComp"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_VIH_Prof", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_VIH_Prof"), New System.Data.OleDb.OleDbParameter("PAIR_A_bGar_DMA", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_A_bGar_DMA"), New System.Data.OleDb.OleDbParameter("PAIR_A_Gar_DMA_Mt", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_A_Gar_DMA_Mt"), New System.Data.OleDb.OleDbParameter("PAIR_B_L1_MtInval_Integre_N", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_B_L1_MtInval_Integre_N"), New System.Data.OleDb.OleDbParameter("PAIR_B_bPrestImposable", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_B_bPrestImposable"), New System.Data.OleDb.OleDbParameter("PAIR_C_StructPrime", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_C_StructPrime"), New System.Data.OleDb.OleDbParameter("PAIR_C_FGE_MtIndem", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_C_FGE_MtIndem"), New System.Data.OleDb.OleDbParameter("PAIR_C_FGE_Carence", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_C_FGE_Carence"), New System.Data.OleDb.OleDbParameter("PAIR_C_bGar_InvalPartiel", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_C_bGar_InvalPartiel"), New System.Data.OleDb.OleDbParameter("PAIR_C_Gar_InvalPartiel_Periode", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_C_Gar_InvalPartiel_Periode"), New System.Data.OleDb.OleDbParameter("PAIR_C_bGar_Assurabil", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_C_bGar_Assurabil"), New System.Data.OleDb.OleDbParameter("PAIR_C_Mt_Gar_Assurabil", System.Data.OleDb.OleDbType.Currency, 0, "PAIR_C_Mt_Gar_Assurabil"), New System.Data.OleDb.OleDbParameter("PAIR_C_bGar_VIH_Prof", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_C_bGar_VIH_Prof"), New System.Data.OleDb.OleDbParameter("PAIR_C_FGE_Periode_Indem", System.Data.OleDb.OleDbType.VarWChar, 3, "PAIR_C_FGE_Periode_Indem"), New System.Data.OleDb.OleDbParameter("PAIR_C_RestoCD", System.Data.OleDb.OleDbType.[Boolean], 0, "PAIR_C_RestoCD"), New System.Data.OleDb.OleDbParameter("PAIR_DtCree", System.Data.OleDb.OleDbType.[Date], 0, "PAIR_DtCree"), New System.Data.OleDb.OleDbParameter("PAIR_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, "PAIR_DtDerniereMaj"), New System.Data.OleDb.OleDbParameter("Original_PAIR_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAIR_NoClient", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM t_Client_Paire" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (PAIR_NoClient = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbCnn_CL_Paire
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PAIR_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PAIR_NoClient", System.Data.DataRowVersion.Original, Nothing)})
        '
        'da_CL_Paire
        '
        Me.da_CL_Paire.DeleteCommand = Me.OleDbDeleteCommand1
        Me.da_CL_Paire.InsertCommand = Me.OleDbInsertCommand
        Me.da_CL_Paire.SelectCommand = Me.OleDbSelectCommand1
        Me.da_CL_Paire.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "t_Client_Paire", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PAIR_NoClient", "PAIR_NoClient"), New System.Data.Common.DataColumnMapping("PAIR_bTitulaire", "PAIR_bTitulaire"), New System.Data.Common.DataColumnMapping("PAIR_TitulaireNom", "PAIR_TitulaireNom"), New System.Data.Common.DataColumnMapping("PAIR_Age", "PAIR_Age"), New System.Data.Common.DataColumnMapping("PAIR_Sexe", "PAIR_Sexe"), New System.Data.Common.DataColumnMapping("PAIR_Fumeur", "PAIR_Fumeur"), New System.Data.Common.DataColumnMapping("PAIR_Classe", "PAIR_Classe"), New System.Data.Common.DataColumnMapping("PAIR_MtSalaireAnn", "PAIR_MtSalaireAnn"), New System.Data.Common.DataColumnMapping("PAIR_bTravailDomicile", "PAIR_bTravailDomicile"), New System.Data.Common.DataColumnMapping("PAIR_SurprimAsInval_Pc", "PAIR_SurprimAsInval_Pc"), New System.Data.Common.DataColumnMapping("PAIR_SurprimAsVie_Pc", "PAIR_SurprimAsVie_Pc"), New System.Data.Common.DataColumnMapping("PAIR_Rabais_Groupe", "PAIR_Rabais_Groupe"), New System.Data.Common.DataColumnMapping("PAIR_Rabais_Pc", "PAIR_Rabais_Pc"), New System.Data.Common.DataColumnMapping("PAIR_A_RIG", "PAIR_A_RIG"), New System.Data.Common.DataColumnMapping("PAIR_A_StructPrime", "PAIR_A_StructPrime"), New System.Data.Common.DataColumnMapping("PAIR_A_bPrestImposable", "PAIR_A_bPrestImposable"), New System.Data.Common.DataColumnMapping("PAIR_A_L1_MtInval_Integre_N", "PAIR_A_L1_MtInval_Integre_N"), New System.Data.Common.DataColumnMapping("PAIR_A_L1_Carence", "PAIR_A_L1_Carence"), New System.Data.Common.DataColumnMapping("PAIR_A_L1_Car_Rang", "PAIR_A_L1_Car_Rang"), New System.Data.Common.DataColumnMapping("PAIR_A_L1_Periode", "PAIR_A_L1_Periode"), New System.Data.Common.DataColumnMapping("PAIR_A_L1_Per_Rang", "PAIR_A_L1_Per_Rang"), New System.Data.Common.DataColumnMapping("PAIR_A_L1_MtAss_Vie", "PAIR_A_L1_MtAss_Vie"), New System.Data.Common.DataColumnMapping("PAIR_A_L2_MtInval_Integre_N", "PAIR_A_L2_MtInval_Integre_N"), New System.Data.Common.DataColumnMapping("PAIR_A_L2_Carence", "PAIR_A_L2_Carence"), New System.Data.Common.DataColumnMapping("PAIR_A_L2_Car_Rang", "PAIR_A_L2_Car_Rang"), New System.Data.Common.DataColumnMapping("PAIR_A_L2_Periode", "PAIR_A_L2_Periode"), New System.Data.Common.DataColumnMapping("PAIR_A_L2_Per_Rang", "PAIR_A_L2_Per_Rang"), New System.Data.Common.DataColumnMapping("PAIR_A_L2_MtAss_Vie", "PAIR_A_L2_MtAss_Vie"), New System.Data.Common.DataColumnMapping("PAIR_A_L3_MtInval_Integre_O", "PAIR_A_L3_MtInval_Integre_O"), New System.Data.Common.DataColumnMapping("PAIR_A_L3_Carence", "PAIR_A_L3_Carence"), New System.Data.Common.DataColumnMapping("PAIR_A_L3_Car_Rang", "PAIR_A_L3_Car_Rang"), New System.Data.Common.DataColumnMapping("PAIR_A_L3_Periode", "PAIR_A_L3_Periode"), New System.Data.Common.DataColumnMapping("PAIR_A_L3_Per_Rang", "PAIR_A_L3_Per_Rang"), New System.Data.Common.DataColumnMapping("PAIR_A_L3_MtAss_Vie", "PAIR_A_L3_MtAss_Vie"), New System.Data.Common.DataColumnMapping("PAIR_A_L4_MtInval_Integre_O", "PAIR_A_L4_MtInval_Integre_O"), New System.Data.Common.DataColumnMapping("PAIR_A_L4_Carence", "PAIR_A_L4_Carence"), New System.Data.Common.DataColumnMapping("PAIR_A_L4_Car_Rang", "PAIR_A_L4_Car_Rang"), New System.Data.Common.DataColumnMapping("PAIR_A_L4_Periode", "PAIR_A_L4_Periode"), New System.Data.Common.DataColumnMapping("PAIR_A_L4_Per_Rang", "PAIR_A_L4_Per_Rang"), New System.Data.Common.DataColumnMapping("PAIR_A_L4_MtAss_Vie", "PAIR_A_L4_MtAss_Vie"), New System.Data.Common.DataColumnMapping("PAIR_A_bGar_Assurabil", "PAIR_A_bGar_Assurabil"), New System.Data.Common.DataColumnMapping("PAIR_A_Mt_Gar_Assurabil", "PAIR_A_Mt_Gar_Assurabil"), New System.Data.Common.DataColumnMapping("PAIR_A_bGar_ProfHabit", "PAIR_A_bGar_ProfHabit"), New System.Data.Common.DataColumnMapping("PAIR_A_Gar_ProfHabit_Periode", "PAIR_A_Gar_ProfHabit_Periode"), New System.Data.Common.DataColumnMapping("PAIR_A_bGar_InvalPartiel", "PAIR_A_bGar_InvalPartiel"), New System.Data.Common.DataColumnMapping("PAIR_A_Gar_InvalPartiel_Periode", "PAIR_A_Gar_InvalPartiel_Periode"), New System.Data.Common.DataColumnMapping("PAIR_A_bGar_InvalResiduel", "PAIR_A_bGar_InvalResiduel"), New System.Data.Common.DataColumnMapping("PAIRE_A_bGar_Rdp_Chosen", "PAIRE_A_bGar_Rdp_Chosen"), New System.Data.Common.DataColumnMapping("PAIR_A_bGar_Indexation", "PAIR_A_bGar_Indexation"), New System.Data.Common.DataColumnMapping("PAIR_A_bGar_IndemRetro", "PAIR_A_bGar_IndemRetro"), New System.Data.Common.DataColumnMapping("PAIR_A_bGar_AssMalComp", "PAIR_A_bGar_AssMalComp"), New System.Data.Common.DataColumnMapping("PAIR_A_bGar_VIH_Prof", "PAIR_A_bGar_VIH_Prof"), New System.Data.Common.DataColumnMapping("PAIR_A_bGar_DMA", "PAIR_A_bGar_DMA"), New System.Data.Common.DataColumnMapping("PAIR_A_Gar_DMA_Mt", "PAIR_A_Gar_DMA_Mt"), New System.Data.Common.DataColumnMapping("PAIR_B_L1_MtInval_Integre_N", "PAIR_B_L1_MtInval_Integre_N"), New System.Data.Common.DataColumnMapping("PAIR_B_bPrestImposable", "PAIR_B_bPrestImposable"), New System.Data.Common.DataColumnMapping("PAIR_C_StructPrime", "PAIR_C_StructPrime"), New System.Data.Common.DataColumnMapping("PAIR_C_FGE_MtIndem", "PAIR_C_FGE_MtIndem"), New System.Data.Common.DataColumnMapping("PAIR_C_FGE_Carence", "PAIR_C_FGE_Carence"), New System.Data.Common.DataColumnMapping("PAIR_C_bGar_InvalPartiel", "PAIR_C_bGar_InvalPartiel"), New System.Data.Common.DataColumnMapping("PAIR_C_Gar_InvalPartiel_Periode", "PAIR_C_Gar_InvalPartiel_Periode"), New System.Data.Common.DataColumnMapping("PAIR_C_bGar_Assurabil", "PAIR_C_bGar_Assurabil"), New System.Data.Common.DataColumnMapping("PAIR_C_Mt_Gar_Assurabil", "PAIR_C_Mt_Gar_Assurabil"), New System.Data.Common.DataColumnMapping("PAIR_C_bGar_VIH_Prof", "PAIR_C_bGar_VIH_Prof"), New System.Data.Common.DataColumnMapping("PAIR_C_FGE_Periode_Indem", "PAIR_C_FGE_Periode_Indem"), New System.Data.Common.DataColumnMapping("PAIR_C_RestoCD", "PAIR_C_RestoCD"), New System.Data.Common.DataColumnMapping("PAIR_DtCree", "PAIR_DtCree"), New System.Data.Common.DataColumnMapping("PAIR_DtDerniereMaj", "PAIR_DtDerniereMaj")})})
        Me.da_CL_Paire.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'F_Paire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 755)
        Me.Controls.Add(Me.TStrip_Paire)
        Me.Controls.Add(Me.SplitCont_Paire)
        Me.Controls.Add(Me.lbl_Client_InfoBase)
        Me.Name = "F_Paire"
        Me.Text = "Velretro Assurance - PAIRE"
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cbo_A_GarAssurabil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_StrPrime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gBox_A_Indemnite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gBox_A_Indemnite.ResumeLayout(False)
        Me.gBox_A_Indemnite.PerformLayout()
        CType(Me.cbo_A_L4_AssVie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_L3_AssVie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_L2_AssVie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_L4_Periode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_L3_Periode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_L2_Periode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_L4_Carence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_L2_Carence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_L3_Carence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_L1_AssVie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_L1_Periode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_L1_Carence, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.cbo_A_Paire_Rdp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_DMA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_Inval_Partiel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_A_Prof_Hab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.SousAssVie_PairA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SousAssVie_PairA.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel3.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel3.PerformLayout()
        CType(Me.gbox_T10T20_Complete_PairA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_T10T20_Complete_PairA.ResumeLayout(False)
        Me.gbox_T10T20_Complete_PairA.PerformLayout()
        CType(Me.GBox_A_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_A_Print.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl10.PerformLayout()
        CType(Me.GBox_B_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_B_Print.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl11.PerformLayout()
        CType(Me.cbo_C_FGE_PeriodeIndemn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_C_FGE_Carence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_C_StrPrime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GBox_C_Avenant, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_C_Avenant.ResumeLayout(False)
        Me.GBox_C_Avenant.PerformLayout()
        CType(Me.cbo_C_GarAssurabil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_C_Inval_Partiel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.UltraTabPageControl13.PerformLayout()
        CType(Me.SousAssVie_PairC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SousAssVie_PairC.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel4.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel4.PerformLayout()
        CType(Me.gbox_T10T20_Complete_PairC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_T10T20_Complete_PairC.ResumeLayout(False)
        Me.gbox_T10T20_Complete_PairC.PerformLayout()
        CType(Me.GBox_C_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_C_Print.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.cbo_Classe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expand_GBox_Classe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expand_GBox_Classe.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        CType(Me.Expand_GBox_Rabais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expand_GBox_Rabais.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel2.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel2.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.tab_A_Paire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_A_Paire.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.tab_B_Acc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_B_Acc.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.tab_C_Frais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_C_Frais.ResumeLayout(False)
        Me.SplitCont_Paire.Panel1.ResumeLayout(False)
        Me.SplitCont_Paire.Panel2.ResumeLayout(False)
        Me.SplitCont_Paire.ResumeLayout(False)
        CType(Me.tab_Paire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_Paire.ResumeLayout(False)
        CType(Me.grd_Primes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TStrip_Paire.ResumeLayout(False)
        Me.TStrip_Paire.PerformLayout()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSet_Cl_Paire_C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1R_Paire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1R_T10T20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
