Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est obligatoire pour le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_AssDette))
        'dataAdapter
        da_CL_AssDette.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "t_Client_AssDet", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ASDET_NoClient", "ASDET_NoClient"), New System.Data.Common.DataColumnMapping("ASDET_bTitulaire", "ASDET_bTitulaire"), New System.Data.Common.DataColumnMapping("ASDET_TitulaireNom", "ASDET_TitulaireNom"), New System.Data.Common.DataColumnMapping("ASDET_Age", "ASDET_Age"), New System.Data.Common.DataColumnMapping("ASDET_Sexe", "ASDET_Sexe"), New System.Data.Common.DataColumnMapping("ASDET_Fumeur", "ASDET_Fumeur"), New System.Data.Common.DataColumnMapping("ASDET_Classe", "ASDET_Classe"), New System.Data.Common.DataColumnMapping("ASDET_MtSalaireAnn", "ASDET_MtSalaireAnn"), New System.Data.Common.DataColumnMapping("ASDET_bTravailDomicile", "ASDET_bTravailDomicile"), New System.Data.Common.DataColumnMapping("ASDET_SurprimAsInval_Pc", "ASDET_SurprimAsInval_Pc"), New System.Data.Common.DataColumnMapping("ASDET_SurprimAsVie_Pc", "ASDET_SurprimAsVie_Pc"), New System.Data.Common.DataColumnMapping("ASDET_StructPrime", "ASDET_StructPrime"), New System.Data.Common.DataColumnMapping("ASDET_L1_MtInval", "ASDET_L1_MtInval"), New System.Data.Common.DataColumnMapping("ASDET_L1_Carence", "ASDET_L1_Carence"), New System.Data.Common.DataColumnMapping("ASDET_L1_Car_Rang", "ASDET_L1_Car_Rang"), New System.Data.Common.DataColumnMapping("ASDET_L1_Periode", "ASDET_L1_Periode"), New System.Data.Common.DataColumnMapping("ASDET_L1_Per_Rang", "ASDET_L1_Per_Rang"), New System.Data.Common.DataColumnMapping("ASDET_L1_MtAss_Vie", "ASDET_L1_MtAss_Vie"), New System.Data.Common.DataColumnMapping("ASDET_L2_MtInval", "ASDET_L2_MtInval"), New System.Data.Common.DataColumnMapping("ASDET_L2_Carence", "ASDET_L2_Carence"), New System.Data.Common.DataColumnMapping("ASDET_L2_Car_Rang", "ASDET_L2_Car_Rang"), New System.Data.Common.DataColumnMapping("ASDET_L2_Periode", "ASDET_L2_Periode"), New System.Data.Common.DataColumnMapping("ASDET_L2_Per_Rang", "ASDET_L2_Per_Rang"), New System.Data.Common.DataColumnMapping("ASDET_L2_MtAss_Vie", "ASDET_L2_MtAss_Vie"), New System.Data.Common.DataColumnMapping("ASDET_L3_MtInval", "ASDET_L3_MtInval"), New System.Data.Common.DataColumnMapping("ASDET_L3_Carence", "ASDET_L3_Carence"), New System.Data.Common.DataColumnMapping("ASDET_L3_Car_Rang", "ASDET_L3_Car_Rang"), New System.Data.Common.DataColumnMapping("ASDET_L3_Periode", "ASDET_L3_Periode"), New System.Data.Common.DataColumnMapping("ASDET_L3_Per_Rang", "ASDET_L3_Per_Rang"), New System.Data.Common.DataColumnMapping("ASDET_L3_MtAss_Vie", "ASDET_L3_MtAss_Vie"), New System.Data.Common.DataColumnMapping("ASDET_bGar_Assurabil", "ASDET_bGar_Assurabil"), New System.Data.Common.DataColumnMapping("ASDET_Mt_Gar_Assurabil", "ASDET_Mt_Gar_Assurabil"), New System.Data.Common.DataColumnMapping("ASDET_bGar_ProfHabit", "ASDET_bGar_ProfHabit"), New System.Data.Common.DataColumnMapping("ASDET_Gar_ProfHabit_Periode", "ASDET_Gar_ProfHabit_Periode"), New System.Data.Common.DataColumnMapping("ASDET_bGar_InvalPartiel", "ASDET_bGar_InvalPartiel"), New System.Data.Common.DataColumnMapping("ASDET_Gar_InvalPartiel_Periode", "ASDET_Gar_InvalPartiel_Periode"), New System.Data.Common.DataColumnMapping("ASDET_bGar_Rdp_Chosen", "ASDET_bGar_Rdp_Chosen"), New System.Data.Common.DataColumnMapping("ASDET_bGar_IndemRetro", "ASDET_bGar_IndemRetro"), New System.Data.Common.DataColumnMapping("ASDET_bGar_VIH_Prof", "ASDET_bGar_VIH_Prof"), New System.Data.Common.DataColumnMapping("ASDET_bGar_ProlongInv", "ASDET_bGar_ProlongInv"), New System.Data.Common.DataColumnMapping("ASDET_Gar_ProlongInv_Mt", "ASDET_Gar_ProlongInv_Mt"), New System.Data.Common.DataColumnMapping("ASDET_DtCree", "ASDET_DtCree"), New System.Data.Common.DataColumnMapping("ASDET_DtDerniereMaj", "ASDET_DtDerniereMaj"), New System.Data.Common.DataColumnMapping("ASDET_bProtPerso", "ASDET_bProtPerso"), New System.Data.Common.DataColumnMapping("ASDET_bProtCom", "ASDET_bProtCom"), New System.Data.Common.DataColumnMapping("ASDET_bProtMulti", "ASDET_bProtMulti"), New System.Data.Common.DataColumnMapping("ASDET_bGar_CreanceConj", "ASDET_bGar_CreanceConj"), New System.Data.Common.DataColumnMapping("ASDET_bDroit_Transform", "ASDET_bDroit_Transform"), New System.Data.Common.DataColumnMapping("ASDET_bProtMedecin", "ASDET_bProtMedecin")})})
        Me.da_CL_AssDette.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.CommandText = resources.GetString("OleDbInsertCommand.CommandText")
        Me.OleDbInsertCommand.Connection = Me.OleDbCnn_CL_AssDette
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ASDET_NoClient", System.Data.OleDb.OleDbType.[Integer], 0, "ASDET_NoClient"), New System.Data.OleDb.OleDbParameter("ASDET_bTitulaire", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bTitulaire"), New System.Data.OleDb.OleDbParameter("ASDET_TitulaireNom", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_TitulaireNom"), New System.Data.OleDb.OleDbParameter("ASDET_Age", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_Age"), New System.Data.OleDb.OleDbParameter("ASDET_Sexe", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_Sexe"), New System.Data.OleDb.OleDbParameter("ASDET_Fumeur", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_Fumeur"), New System.Data.OleDb.OleDbParameter("ASDET_Classe", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_Classe"), New System.Data.OleDb.OleDbParameter("ASDET_MtSalaireAnn", System.Data.OleDb.OleDbType.[Currency], 0, "ASDET_MtSalaireAnn"), New System.Data.OleDb.OleDbParameter("ASDET_bTravailDomicile", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bTravailDomicile"), New System.Data.OleDb.OleDbParameter("ASDET_SurprimAsInval_Pc", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_SurprimAsInval_Pc"), New System.Data.OleDb.OleDbParameter("ASDET_SurprimAsVie_Pc", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_SurprimAsVie_Pc"), New System.Data.OleDb.OleDbParameter("ASDET_StructPrime", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_StructPrime"), New System.Data.OleDb.OleDbParameter("ASDET_L1_MtInval", System.Data.OleDb.OleDbType.[Currency], 0, "ASDET_L1_MtInval"), New System.Data.OleDb.OleDbParameter("ASDET_L1_Carence", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_L1_Carence"), New System.Data.OleDb.OleDbParameter("ASDET_L1_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_L1_Car_Rang"), New System.Data.OleDb.OleDbParameter("ASDET_L1_Periode", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_L1_Periode"), New System.Data.OleDb.OleDbParameter("ASDET_L1_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_L1_Per_Rang"), New System.Data.OleDb.OleDbParameter("ASDET_L1_MtAss_Vie", System.Data.OleDb.OleDbType.[Currency], 0, "ASDET_L1_MtAss_Vie"), New System.Data.OleDb.OleDbParameter("ASDET_L2_MtInval", System.Data.OleDb.OleDbType.[Currency], 0, "ASDET_L2_MtInval"), New System.Data.OleDb.OleDbParameter("ASDET_L2_Carence", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_L2_Carence"), New System.Data.OleDb.OleDbParameter("ASDET_L2_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_L2_Car_Rang"), New System.Data.OleDb.OleDbParameter("ASDET_L2_Periode", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_L2_Periode"), New System.Data.OleDb.OleDbParameter("ASDET_L2_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_L2_Per_Rang"), New System.Data.OleDb.OleDbParameter("ASDET_L2_MtAss_Vie", System.Data.OleDb.OleDbType.[Currency], 0, "ASDET_L2_MtAss_Vie"), New System.Data.OleDb.OleDbParameter("ASDET_L3_MtInval", System.Data.OleDb.OleDbType.[Currency], 0, "ASDET_L3_MtInval"), New System.Data.OleDb.OleDbParameter("ASDET_L3_Carence", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_L3_Carence"), New System.Data.OleDb.OleDbParameter("ASDET_L3_Car_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_L3_Car_Rang"), New System.Data.OleDb.OleDbParameter("ASDET_L3_Periode", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_L3_Periode"), New System.Data.OleDb.OleDbParameter("ASDET_L3_Per_Rang", System.Data.OleDb.OleDbType.SmallInt, 0, "ASDET_L3_Per_Rang"), New System.Data.OleDb.OleDbParameter("ASDET_L3_MtAss_Vie", System.Data.OleDb.OleDbType.[Currency], 0, "ASDET_L3_MtAss_Vie"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_Assurabil", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bGar_Assurabil"), New System.Data.OleDb.OleDbParameter("ASDET_Mt_Gar_Assurabil", System.Data.OleDb.OleDbType.[Currency], 0, "ASDET_Mt_Gar_Assurabil"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_ProfHabit", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bGar_ProfHabit"), New System.Data.OleDb.OleDbParameter("ASDET_Gar_ProfHabit_Periode", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_Gar_ProfHabit_Periode"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_InvalPartiel", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bGar_InvalPartiel"), New System.Data.OleDb.OleDbParameter("ASDET_Gar_InvalPartiel_Periode", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_Gar_InvalPartiel_Periode"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_Rdp_Chosen", System.Data.OleDb.OleDbType.VarWChar, 0, "ASDET_bGar_Rdp_Chosen"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_IndemRetro", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bGar_IndemRetro"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_VIH_Prof", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bGar_VIH_Prof"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_ProlongInv", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bGar_ProlongInv"), New System.Data.OleDb.OleDbParameter("ASDET_Gar_ProlongInv_Mt", System.Data.OleDb.OleDbType.[Currency], 0, "ASDET_Gar_ProlongInv_Mt"), New System.Data.OleDb.OleDbParameter("ASDET_DtCree", System.Data.OleDb.OleDbType.[Date], 0, "ASDET_DtCree"), New System.Data.OleDb.OleDbParameter("ASDET_DtDerniereMaj", System.Data.OleDb.OleDbType.[Date], 0, "ASDET_DtDerniereMaj"), New System.Data.OleDb.OleDbParameter("ASDET_bProtPerso", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bProtPerso"), New System.Data.OleDb.OleDbParameter("ASDET_bProtCom", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bProtCom"), New System.Data.OleDb.OleDbParameter("ASDET_bProtMulti", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bProtMulti"), New System.Data.OleDb.OleDbParameter("ASDET_bGar_CreanceConj", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bGar_CreanceConj"), New System.Data.OleDb.OleDbParameter("ASDET_bDroit_Transform", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bDroit_Transform"), New System.Data.OleDb.OleDbParameter("ASDET_bProtMedecin", System.Data.OleDb.OleDbType.[Boolean], 0, "ASDET_bProtMedecin")})
        '
        'ErrProvider
        '
        Me.ErrProvider.ContainerControl = Me
        '
        'DSet_Cl_AssDette_C1
        '
        Me.DSet_Cl_AssDette_C1.DataSetName = "DSet_Cl_AssDette_C"
        Me.DSet_Cl_AssDette_C1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'C1R_AssDette
        '
        Me.C1R_AssDette.ReportDefinition = resources.GetString("C1R_AssDette.ReportDefinition")
        Me.C1R_AssDette.ReportName = ""
        '
        'C1R_T10T20
        '
        Me.C1R_T10T20.ReportDefinition = resources.GetString("C1R_T10T20.ReportDefinition")
        Me.C1R_T10T20.ReportName = ""
        '
        'F_AssDette
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 731)
        Me.Controls.Add(Me.TStrip_AssDette)
        Me.Controls.Add(Me.SplitCont_AssDette)
        Me.Controls.Add(Me.lbl_Client_InfoBase)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_AssDette"
        Me.Text = "Velretro Assurance - ASSUR-DETTE"
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cbo_StrPrime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gBox_Inval_100ans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gBox_Inval_100ans.ResumeLayout(False)
        Me.gBox_Inval_100ans.PerformLayout()
        CType(Me.cbo_L3_AssVie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_GarAssurabil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gBox_Inval_65ans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gBox_Inval_65ans.ResumeLayout(False)
        Me.gBox_Inval_65ans.PerformLayout()
        CType(Me.cbo_L2_AssVie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_L2_Periode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_L2_Carence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_L1_AssVie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_L1_Periode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_L1_Carence, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.cbo_A_AD_Rdp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Inval_Partiel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Prof_Hab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.SousAssVie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SousAssVie.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel3.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel3.PerformLayout()
        CType(Me.gbox_T10T20_Complete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_T10T20_Complete.ResumeLayout(False)
        Me.gbox_T10T20_Complete.PerformLayout()
        CType(Me.GBox_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_Print.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.gbox_TypeProtection.ResumeLayout(False)
        Me.gbox_TypeProtection.PerformLayout()
        CType(Me.cbo_ClasseAD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expand_GBox_Classe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expand_GBox_Classe.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        CType(Me.Expand_GBox_Rabais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expand_GBox_Rabais.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel2.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel2.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.tab_Prod_AssDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_Prod_AssDet.ResumeLayout(False)
        Me.SplitCont_AssDette.Panel1.ResumeLayout(False)
        Me.SplitCont_AssDette.Panel2.ResumeLayout(False)
        Me.SplitCont_AssDette.ResumeLayout(False)
        CType(Me.tab_AssDette, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_AssDette.ResumeLayout(False)
        CType(Me.grd_Primes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TStrip_AssDette.ResumeLayout(False)
        Me.TStrip_AssDette.PerformLayout()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSet_Cl_AssDette_C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1R_AssDette, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1R_T10T20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
