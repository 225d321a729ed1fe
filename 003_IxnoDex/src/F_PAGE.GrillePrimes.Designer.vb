Partial Class F_PAGE
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_PAGE))
        Dim grd_Primes_DisplayLayout_GroupByBox_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'grd_Primes_DisplayLayout_GroupByBox_Appearance
        '
        grd_Primes_DisplayLayout_GroupByBox_Appearance.BackColor = System.Drawing.SystemColors.ControlLightLight
        grd_Primes_DisplayLayout_GroupByBox_Appearance.BackColor2 = System.Drawing.SystemColors.Control
        grd_Primes_DisplayLayout_GroupByBox_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        grd_Primes_DisplayLayout_GroupByBox_Appearance.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grd_Primes.DisplayLayout.GroupByBox.PromptAppearance = grd_Primes_DisplayLayout_GroupByBox_Appearance
        Me.grd_Primes.DisplayLayout.MaxColScrollRegions = 1
        Me.grd_Primes.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grd_Primes.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grd_Primes.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.grd_Primes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd_Primes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Me.grd_Primes.DisplayLayout.Override.CardAreaAppearance = Appearance1
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Appearance2.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grd_Primes.DisplayLayout.Override.CellAppearance = Appearance2
        Me.grd_Primes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grd_Primes.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.grd_Primes.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Left
        Me.grd_Primes.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.grd_Primes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grd_Primes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.grd_Primes.DisplayLayout.Override.RowAppearance = Appearance11
        Me.grd_Primes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grd_Primes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance4
        Me.grd_Primes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.grd_Primes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grd_Primes.Location = New System.Drawing.Point(2, 418)
        Me.grd_Primes.Margin = New System.Windows.Forms.Padding(2)
        Me.grd_Primes.Name = "grd_Primes"
        Me.grd_Primes.Size = New System.Drawing.Size(150, 60)
        Me.grd_Primes.TabIndex = 2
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
        Me.rtb_CalcPrimes.TabIndex = 1
        Me.rtb_CalcPrimes.TabStop = False
        Me.rtb_CalcPrimes.Text = " SPLITTER " & Global.Microsoft.VisualBasic.ChrW(10) & "Modifié" & Global.Microsoft.VisualBasic.ChrW(10) & " 2008-02-06"
        Me.rtb_CalcPrimes.WordWrap = False
        '
        'Err_Provider
        '
        Me.Err_Provider.ContainerControl = Me
        '
        'OleDbCnn_CL_PAGE
        '
        Me.OleDbCnn_CL_PAGE.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\Documents and Settings\utilisateur" & _
            "\Mes documents\Visual Studio 2005\Projects\IxnoDex\IxnoDex\bin\Debug\L" & _
            "S_CLIENT_2_0.mdb"
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbCnn_CL_PAGE
        Me.OleDbSelectCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("P_NoClient", System.Data.OleDb.OleDbType.[Integer], 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "P_NoClient", System.Data.DataRowVersion.Current, "1015")})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbCnn_CL_PAGE
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("P_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "P_NoClient"), New System.Data.OleDb.OleDbParameter("P_TitulaireNom", System.Data.OleDb.OleDbType.VarWChar, 0, "P_TitulaireNom"), New System.Data.OleDb.OleDbParameter("P_Age", System.Data.OleDb.OleDbType.SmallInt, 0, "P_Age"), New System.Data.OleDb.OleDbParameter("P_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, "P_Sexe"), New System.Data.OleDb.OleDbParameter("P_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, "P_Fumeur"), New System.Data.OleDb.OleDbParameter("P_MG_Cd_NbMaladie", System.Data.OleDb.OleDbType.VarWChar, 0, "P_MG_Cd_NbMaladie"), New System.Data.OleDb.OleDbParameter("P_MG_Montant_1", System.Data.OleDb.OleDbType.Currency, 0, "P_MG_Montant_1"), New System.Data.OleDb.OleDbParameter("P_MG_1_GAR_MG_Reg", System.Data.OleDb.OleDbType.[Boolean], 0, "P_MG_1_GAR_MG_Reg"), New System.Data.OleDb.OleDbParameter("P_MG_1_T10_20_MG_Reg", System.Data.OleDb.OleDbType.VarWChar, 0, "P_MG_1_T10_20_MG_Reg"), New System.Data.OleDb.OleDbParameter("P_MG_1_GAR_MG_VIE", System.Data.OleDb.OleDbType.[Boolean], 0, "P_MG_1_GAR_MG_VIE"), New System.Data.OleDb.OleDbParameter("P_MG_1_T10_20_MG_VIE", System.Data.OleDb.OleDbType.VarWChar, 0, "P_MG_1_T10_20_MG_VIE"), New System.Data.OleDb.OleDbParameter("P_MG_1_GAR_MG_RPD", System.Data.OleDb.OleDbType.[Boolean], 0, "P_MG_1_GAR_MG_RPD"), New System.Data.OleDb.OleDbParameter("P_MG_1_T10_20_MG_RPD", System.Data.OleDb.OleDbType.VarWChar, 0, "P_MG_1_T10_20_MG_RPD"), New System.Data.OleDb.OleDbParameter("P_MG_Montant_2", System.Data.OleDb.OleDbType.Currency, 0, "P_MG_Montant_2"), New System.Data.OleDb.OleDbParameter("P_MG_2_GAR_MG_Reg", System.Data.OleDb.OleDbType.[Boolean], 0, "P_MG_2_GAR_MG_Reg"), New System.Data.OleDb.OleDbParameter("P_MG_2_T10_20_MG_Reg", System.Data.OleDb.OleDbType.VarWChar, 0, "P_MG_2_T10_20_MG_Reg"), New System.Data.OleDb.OleDbParameter("P_MG_2_GAR_MG_VIE", System.Data.OleDb.OleDbType.[Boolean], 0, "P_MG_2_GAR_MG_VIE"), New System.Data.OleDb.OleDbParameter("P_MG_2_T10_20_MG_VIE", System.Data.OleDb.OleDbType.VarWChar, 0, "P_MG_2_T10_20_MG_VIE"), New System.Data.OleDb.OleDbParameter("P_MG_2_GAR_MG_RPD", System.Data.OleDb.OleDbType.[Boolean], 0, "P_MG_2_GAR_MG_RPD"), New System.Data.OleDb.OleDbParameter("P_MG_2_T10_20_MG_RPD", System.Data.OleDb.OleDbType.VarWChar, 0, "P_MG_2_T10_20_MG_RPD"), New System.Data.OleDb.OleDbParameter("P_MG_GAR_FraisPol_Reduit", System.Data.OleDb.OleDbType.[Boolean], 0, "P_MG_GAR_FraisPol_Reduit"), New System.Data.OleDb.OleDbParameter("P_MG_Alter_Rap_Mt_1", System.Data.OleDb.OleDbType.Currency, 0, "P_MG_Alter_Rap_Mt_1"), New System.Data.OleDb.OleDbParameter("P_MG_Alter_Rap_Mt_2", System.Data.OleDb.OleDbType.Currency, 0, "P_MG_Alter_Rap_Mt_2"), New System.Data.OleDb.OleDbParameter("P_INV_Emploi_Remun_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_INV_Emploi_Remun_ON"), New System.Data.OleDb.OleDbParameter("P_INV_Emploi_40_Sem", System.Data.OleDb.OleDbType.[Boolean], 0, "P_INV_Emploi_40_Sem"), New System.Data.OleDb.OleDbParameter("P_INV_Emploi_Impot_Src", System.Data.OleDb.OleDbType.[Boolean], 0, "P_INV_Emploi_Impot_Src"), New System.Data.OleDb.OleDbParameter("P_INV_SalaireMt", System.Data.OleDb.OleDbType.[Integer], 0, "P_INV_SalaireMt"), New System.Data.OleDb.OleDbParameter("P_INV_B_GAR_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_INV_B_GAR_ON"), New System.Data.OleDb.OleDbParameter("P_INV_B_MtInval", System.Data.OleDb.OleDbType.Currency, 0, "P_INV_B_MtInval"), New System.Data.OleDb.OleDbParameter("P_INV_B_Carence", System.Data.OleDb.OleDbType.[Integer], 0, "P_INV_B_Carence"), New System.Data.OleDb.OleDbParameter("P_INV_B_Duree", System.Data.OleDb.OleDbType.[Integer], 0, "P_INV_B_Duree"), New System.Data.OleDb.OleDbParameter("P_INV_C_GAR_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_INV_C_GAR_ON"), New System.Data.OleDb.OleDbParameter("P_INV_C_MtInval", System.Data.OleDb.OleDbType.Currency, 0, "P_INV_C_MtInval"), New System.Data.OleDb.OleDbParameter("P_INV_C_Carence", System.Data.OleDb.OleDbType.[Integer], 0, "P_INV_C_Carence"), New System.Data.OleDb.OleDbParameter("P_INV_C_Duree", System.Data.OleDb.OleDbType.[Integer], 0, "P_INV_C_Duree"), New System.Data.OleDb.OleDbParameter("P_INV_D_GAR_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_INV_D_GAR_ON"), New System.Data.OleDb.OleDbParameter("P_INV_D_MtInval", System.Data.OleDb.OleDbType.Currency, 0, "P_INV_D_MtInval"), New System.Data.OleDb.OleDbParameter("P_INV_D_Carence", System.Data.OleDb.OleDbType.[Integer], 0, "P_INV_D_Carence"), New System.Data.OleDb.OleDbParameter("P_INV_D_Duree", System.Data.OleDb.OleDbType.[Integer], 0, "P_INV_D_Duree"), New System.Data.OleDb.OleDbParameter("P_INV_E_GAR_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_INV_E_GAR_ON"), New System.Data.OleDb.OleDbParameter("P_INV_E_MtInval", System.Data.OleDb.OleDbType.Currency, 0, "P_INV_E_MtInval"), New System.Data.OleDb.OleDbParameter("P_INV_E_Carence", System.Data.OleDb.OleDbType.[Integer], 0, "P_INV_E_Carence"), New System.Data.OleDb.OleDbParameter("P_INV_E_Duree", System.Data.OleDb.OleDbType.[Integer], 0, "P_INV_E_Duree"), New System.Data.OleDb.OleDbParameter("P_INV_F_GAR_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_INV_F_GAR_ON"), New System.Data.OleDb.OleDbParameter("P_INV_F_MtInval", System.Data.OleDb.OleDbType.Currency, 0, "P_INV_F_MtInval"), New System.Data.OleDb.OleDbParameter("P_INV_F_Carence", System.Data.OleDb.OleDbType.[Integer], 0, "P_INV_F_Carence"), New System.Data.OleDb.OleDbParameter("P_INV_F_Duree", System.Data.OleDb.OleDbType.[Integer], 0, "P_INV_F_Duree"), New System.Data.OleDb.OleDbParameter("P_INV_Inv_Part_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_INV_Inv_Part_ON"), New System.Data.OleDb.OleDbParameter("P_HOS_J_GAR_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_HOS_J_GAR_ON"), New System.Data.OleDb.OleDbParameter("P_HOS_J_Hosp_Indem_Jour", System.Data.OleDb.OleDbType.[Integer], 0, "P_HOS_J_Hosp_Indem_Jour"), New System.Data.OleDb.OleDbParameter("P_HOS_I_GAR_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_HOS_I_GAR_ON"), New System.Data.OleDb.OleDbParameter("P_HOS_I_Hosp_Indem_Jour", System.Data.OleDb.OleDbType.[Integer], 0, "P_HOS_I_Hosp_Indem_Jour"), New System.Data.OleDb.OleDbParameter("P_HOS_H_GAR_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_HOS_H_GAR_ON"), New System.Data.OleDb.OleDbParameter("P_HOS_H_RembF_Protect", System.Data.OleDb.OleDbType.VarWChar, 0, "P_HOS_H_RembF_Protect"), New System.Data.OleDb.OleDbParameter("P_HOS_G_GAR_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_HOS_G_GAR_ON"), New System.Data.OleDb.OleDbParameter("P_HOS_G_RembF_Protect", System.Data.OleDb.OleDbType.VarWChar, 0, "P_HOS_G_RembF_Protect"), New System.Data.OleDb.OleDbParameter("P_HOS_K_GAR_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_HOS_K_GAR_ON"), New System.Data.OleDb.OleDbParameter("P_HOS_K_Deces_Indem", System.Data.OleDb.OleDbType.[Integer], 0, "P_HOS_K_Deces_Indem"), New System.Data.OleDb.OleDbParameter("P_HOS_K_Mutil_Indem", System.Data.OleDb.OleDbType.[Integer], 0, "P_HOS_K_Mutil_Indem"), New System.Data.OleDb.OleDbParameter("P_HOS_L_GAR_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_HOS_L_GAR_ON"), New System.Data.OleDb.OleDbParameter("P_HOS_L_Ass_Vie_Indem", System.Data.OleDb.OleDbType.[Integer], 0, "P_HOS_L_Ass_Vie_Indem"), New System.Data.OleDb.OleDbParameter("P_HOS_M_GAR_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_HOS_M_GAR_ON"), New System.Data.OleDb.OleDbParameter("P_HOS_M_Fracture_CdIndem", System.Data.OleDb.OleDbType.VarWChar, 0, "P_HOS_M_Fracture_CdIndem"), New System.Data.OleDb.OleDbParameter("P_HOS_M_Fracture_Protect", System.Data.OleDb.OleDbType.VarWChar, 0, "P_HOS_M_Fracture_Protect"), New System.Data.OleDb.OleDbParameter("P_AUT_A_GAR_Exo_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_AUT_A_GAR_Exo_ON"), New System.Data.OleDb.OleDbParameter("P_AUT_N_GAR_Ret_Prime_ON", System.Data.OleDb.OleDbType.[Boolean], 0, "P_AUT_N_GAR_Ret_Prime_ON"), New System.Data.OleDb.OleDbParameter("P_AUT_N_Ret_Prime_Option", System.Data.OleDb.OleDbType.VarWChar, 0, "P_AUT_N_Ret_Prime_Option"), New System.Data.OleDb.OleDbParameter("P_Sprime_INVAL", System.Data.OleDb.OleDbType.[Integer], 0, "P_Sprime_INVAL"), New System.Data.OleDb.OleDbParameter("P_Sprime_VIE", System.Data.OleDb.OleDbType.[Integer], 0, "P_Sprime_VIE"), New System.Data.OleDb.OleDbParameter("P_Sprime_M_G", System.Data.OleDb.OleDbType.[Integer], 0, "P_Sprime_M_G"), New System.Data.OleDb.OleDbParameter("P_Sprime_EXO", System.Data.OleDb.OleDbType.[Integer], 0, "P_Sprime_EXO"), New System.Data.OleDb.OleDbParameter("P_Sprime_FIXE_VIE", System.Data.OleDb.OleDbType.Currency, 0, "P_Sprime_FIXE_VIE"), New System.Data.OleDb.OleDbParameter("P_Sprime_FIXE_M_G", System.Data.OleDb.OleDbType.Currency, 0, "P_Sprime_FIXE_M_G"), New System.Data.OleDb.OleDbParameter("P_DtCree", System.Data.OleDb.OleDbType.[Date], 0, "P_DtCree"), New System.Data.OleDb.OleDbParameter("P_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, "P_DtDerniereMaj"), New System.Data.OleDb.OleDbParameter("P_Sprime_INVAL_MAL", System.Data.OleDb.OleDbType.[Integer], 0, "P_Sprime_INVAL_MAL"), New System.Data.OleDb.OleDbParameter("P_Sprime_HOSP_REMB", System.Data.OleDb.OleDbType.[Integer], 0, "P_Sprime_HOSP_REMB")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbCnn_CL_PAGE

    End Sub

End Class
