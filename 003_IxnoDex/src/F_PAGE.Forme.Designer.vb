Partial Class F_PAGE
     Inherits System.Windows.Forms.Form

#Region " Code généré par le Concepteur Windows Form "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart11()

        'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
        'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
        'Ne la modifiez pas à l'aide de l'éditeur de code.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_PAGE))
        '
        'DA_CL_Page
        '
        Me.DA_CL_Page.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "t_Client_Page", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("P_NoClient", "P_NoClient"), New System.Data.Common.DataColumnMapping("P_TitulaireNom", "P_TitulaireNom"), New System.Data.Common.DataColumnMapping("P_Age", "P_Age"), New System.Data.Common.DataColumnMapping("P_Sexe", "P_Sexe"), New System.Data.Common.DataColumnMapping("P_Fumeur", "P_Fumeur"), New System.Data.Common.DataColumnMapping("P_MG_Cd_NbMaladie", "P_MG_Cd_NbMaladie"), New System.Data.Common.DataColumnMapping("P_MG_Montant_1", "P_MG_Montant_1"), New System.Data.Common.DataColumnMapping("P_MG_1_GAR_MG_Reg", "P_MG_1_GAR_MG_Reg"), New System.Data.Common.DataColumnMapping("P_MG_1_T10_20_MG_Reg", "P_MG_1_T10_20_MG_Reg"), New System.Data.Common.DataColumnMapping("P_MG_1_GAR_MG_VIE", "P_MG_1_GAR_MG_VIE"), New System.Data.Common.DataColumnMapping("P_MG_1_T10_20_MG_VIE", "P_MG_1_T10_20_MG_VIE"), New System.Data.Common.DataColumnMapping("P_MG_1_GAR_MG_RPD", "P_MG_1_GAR_MG_RPD"), New System.Data.Common.DataColumnMapping("P_MG_1_T10_20_MG_RPD", "P_MG_1_T10_20_MG_RPD"), New System.Data.Common.DataColumnMapping("P_MG_Montant_2", "P_MG_Montant_2"), New System.Data.Common.DataColumnMapping("P_MG_2_GAR_MG_Reg", "P_MG_2_GAR_MG_Reg"), New System.Data.Common.DataColumnMapping("P_MG_2_T10_20_MG_Reg", "P_MG_2_T10_20_MG_Reg"), New System.Data.Common.DataColumnMapping("P_MG_2_GAR_MG_VIE", "P_MG_2_GAR_MG_VIE"), New System.Data.Common.DataColumnMapping("P_MG_2_T10_20_MG_VIE", "P_MG_2_T10_20_MG_VIE"), New System.Data.Common.DataColumnMapping("P_MG_2_GAR_MG_RPD", "P_MG_2_GAR_MG_RPD"), New System.Data.Common.DataColumnMapping("P_MG_2_T10_20_MG_RPD", "P_MG_2_T10_20_MG_RPD"), New System.Data.Common.DataColumnMapping("P_MG_GAR_FraisPol_Reduit", "P_MG_GAR_FraisPol_Reduit"), New System.Data.Common.DataColumnMapping("P_MG_Alter_Rap_Mt_1", "P_MG_Alter_Rap_Mt_1"), New System.Data.Common.DataColumnMapping("P_MG_Alter_Rap_Mt_2", "P_MG_Alter_Rap_Mt_2"), New System.Data.Common.DataColumnMapping("P_INV_Emploi_Remun_ON", "P_INV_Emploi_Remun_ON"), New System.Data.Common.DataColumnMapping("P_INV_Emploi_40_Sem", "P_INV_Emploi_40_Sem"), New System.Data.Common.DataColumnMapping("P_INV_Emploi_Impot_Src", "P_INV_Emploi_Impot_Src"), New System.Data.Common.DataColumnMapping("P_INV_SalaireMt", "P_INV_SalaireMt"), New System.Data.Common.DataColumnMapping("P_INV_B_GAR_ON", "P_INV_B_GAR_ON"), New System.Data.Common.DataColumnMapping("P_INV_B_MtInval", "P_INV_B_MtInval"), New System.Data.Common.DataColumnMapping("P_INV_B_Carence", "P_INV_B_Carence"), New System.Data.Common.DataColumnMapping("P_INV_B_Duree", "P_INV_B_Duree"), New System.Data.Common.DataColumnMapping("P_INV_C_GAR_ON", "P_INV_C_GAR_ON"), New System.Data.Common.DataColumnMapping("P_INV_C_MtInval", "P_INV_C_MtInval"), New System.Data.Common.DataColumnMapping("P_INV_C_Carence", "P_INV_C_Carence"), New System.Data.Common.DataColumnMapping("P_INV_C_Duree", "P_INV_C_Duree"), New System.Data.Common.DataColumnMapping("P_INV_D_GAR_ON", "P_INV_D_GAR_ON"), New System.Data.Common.DataColumnMapping("P_INV_D_MtInval", "P_INV_D_MtInval"), New System.Data.Common.DataColumnMapping("P_INV_D_Carence", "P_INV_D_Carence"), New System.Data.Common.DataColumnMapping("P_INV_D_Duree", "P_INV_D_Duree"), New System.Data.Common.DataColumnMapping("P_INV_E_GAR_ON", "P_INV_E_GAR_ON"), New System.Data.Common.DataColumnMapping("P_INV_E_MtInval", "P_INV_E_MtInval"), New System.Data.Common.DataColumnMapping("P_INV_E_Carence", "P_INV_E_Carence"), New System.Data.Common.DataColumnMapping("P_INV_E_Duree", "P_INV_E_Duree"), New System.Data.Common.DataColumnMapping("P_INV_F_GAR_ON", "P_INV_F_GAR_ON"), New System.Data.Common.DataColumnMapping("P_INV_F_MtInval", "P_INV_F_MtInval"), New System.Data.Common.DataColumnMapping("P_INV_F_Carence", "P_INV_F_Carence"), New System.Data.Common.DataColumnMapping("P_INV_F_Duree", "P_INV_F_Duree"), New System.Data.Common.DataColumnMapping("P_INV_Inv_Part_ON", "P_INV_Inv_Part_ON"), New System.Data.Common.DataColumnMapping("P_HOS_J_GAR_ON", "P_HOS_J_GAR_ON"), New System.Data.Common.DataColumnMapping("P_HOS_J_Hosp_Indem_Jour", "P_HOS_J_Hosp_Indem_Jour"), New System.Data.Common.DataColumnMapping("P_HOS_I_GAR_ON", "P_HOS_I_GAR_ON"), New System.Data.Common.DataColumnMapping("P_HOS_I_Hosp_Indem_Jour", "P_HOS_I_Hosp_Indem_Jour"), New System.Data.Common.DataColumnMapping("P_HOS_H_GAR_ON", "P_HOS_H_GAR_ON"), New System.Data.Common.DataColumnMapping("P_HOS_H_RembF_Protect", "P_HOS_H_RembF_Protect"), New System.Data.Common.DataColumnMapping("P_HOS_G_GAR_ON", "P_HOS_G_GAR_ON"), New System.Data.Common.DataColumnMapping("P_HOS_G_RembF_Protect", "P_HOS_G_RembF_Protect"), New System.Data.Common.DataColumnMapping("P_HOS_K_GAR_ON", "P_HOS_K_GAR_ON"), New System.Data.Common.DataColumnMapping("P_HOS_K_Deces_Indem", "P_HOS_K_Deces_Indem"), New System.Data.Common.DataColumnMapping("P_HOS_K_Mutil_Indem", "P_HOS_K_Mutil_Indem"), New System.Data.Common.DataColumnMapping("P_HOS_L_GAR_ON", "P_HOS_L_GAR_ON"), New System.Data.Common.DataColumnMapping("P_HOS_L_Ass_Vie_Indem", "P_HOS_L_Ass_Vie_Indem"), New System.Data.Common.DataColumnMapping("P_HOS_M_GAR_ON", "P_HOS_M_GAR_ON"), New System.Data.Common.DataColumnMapping("P_HOS_M_Fracture_CdIndem", "P_HOS_M_Fracture_CdIndem"), New System.Data.Common.DataColumnMapping("P_HOS_M_Fracture_Protect", "P_HOS_M_Fracture_Protect"), New System.Data.Common.DataColumnMapping("P_AUT_A_GAR_Exo_ON", "P_AUT_A_GAR_Exo_ON"), New System.Data.Common.DataColumnMapping("P_AUT_N_GAR_Ret_Prime_ON", "P_AUT_N_GAR_Ret_Prime_ON"), New System.Data.Common.DataColumnMapping("P_AUT_N_Ret_Prime_Option", "P_AUT_N_Ret_Prime_Option"), New System.Data.Common.DataColumnMapping("P_Sprime_INVAL", "P_Sprime_INVAL"), New System.Data.Common.DataColumnMapping("P_Sprime_VIE", "P_Sprime_VIE"), New System.Data.Common.DataColumnMapping("P_Sprime_M_G", "P_Sprime_M_G"), New System.Data.Common.DataColumnMapping("P_Sprime_EXO", "P_Sprime_EXO"), New System.Data.Common.DataColumnMapping("P_Sprime_FIXE_VIE", "P_Sprime_FIXE_VIE"), New System.Data.Common.DataColumnMapping("P_Sprime_FIXE_M_G", "P_Sprime_FIXE_M_G"), New System.Data.Common.DataColumnMapping("P_DtCree", "P_DtCree"), New System.Data.Common.DataColumnMapping("P_DtDerniereMaj", "P_DtDerniereMaj"), New System.Data.Common.DataColumnMapping("P_Sprime_INVAL_MAL", "P_Sprime_INVAL_MAL"), New System.Data.Common.DataColumnMapping("P_Sprime_HOSP_REMB", "P_Sprime_HOSP_REMB")})})
        Me.DA_CL_Page.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'DSet_CL_Page_C1
        '
        Me.DSet_CL_Page_C1.DataSetName = "DSet_CL_Page_C"
        Me.DSet_CL_Page_C1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'C1R_Page
        '
        Me.C1R_Page.ReportDefinition = resources.GetString("C1R_Page.ReportDefinition")
        Me.C1R_Page.ReportName = "C1Report1"
        '
        'C1R_T10T20
        '
        Me.C1R_T10T20.ReportDefinition = resources.GetString("C1R_T10T20.ReportDefinition")
        Me.C1R_T10T20.ReportName = ""
        '
        'F_PAGE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(974, 843)
        Me.Controls.Add(Me.SplitCont_Page)
        Me.Controls.Add(Me.lbl_Client_InfoBase)
        Me.Controls.Add(Me.TStrip_Page)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "F_PAGE"
        Me.UltraTabPageControl11.ResumeLayout(False)
        CType(Me.GBox_MAL_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_MAL_2.ResumeLayout(False)
        Me.GBox_MAL_2_Panel.ResumeLayout(False)
        Me.GBox_MAL_2_Panel.PerformLayout()
        CType(Me.GBox_MAL_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_MAL_1.ResumeLayout(False)
        Me.GBox_MAL_1.PerformLayout()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.GBox_INV_InvalPart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_INV_InvalPart.ResumeLayout(False)
        CType(Me.GBox_INV_Maladie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_INV_Maladie.ResumeLayout(False)
        Me.GBox_INV_Maladie.PerformLayout()
        CType(Me.cbo_INV_Mal_Duree_O_Integ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_INV_Mal_Carence_O_Integ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_INV_Mal_Duree_N_Integ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_INV_Mal_Carence_N_Integ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opt_INV_EmploiRem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GBox_INV_Accident, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_INV_Accident.ResumeLayout(False)
        Me.GBox_INV_Accident.PerformLayout()
        CType(Me.cbo_INV_Acc_Duree_60_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_INV_Acc_Carence_60_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_INV_Acc_Duree_O_Integ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_INV_Acc_Carence_O_Integ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_INV_Acc_Duree_N_Integ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_INV_Acc_Carence_N_Integ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.GBox_HOS_Autre_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_HOS_Autre_3.ResumeLayout(False)
        Me.GBox_HOS_Autre_3.PerformLayout()
        CType(Me.cbo_HOS_Fracture_Protec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_HOS_Fracture_Indem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_HOS_Ass_Vie_Indem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_HOS_Mutil_Indem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_HOS_Deces_Indem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GBox_HOS_Remb_F, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_HOS_Remb_F.ResumeLayout(False)
        Me.GBox_HOS_Remb_F.PerformLayout()
        CType(Me.cbo_HOS_Remb_F_Protec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GBox_HOS_Hosp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_HOS_Hosp.ResumeLayout(False)
        Me.GBox_HOS_Hosp.PerformLayout()
        CType(Me.cbo_HOS_Hos_IndemJr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.GBox_RET_Retour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_RET_Retour.ResumeLayout(False)
        Me.UltraTabPageControl13.ResumeLayout(False)
        CType(Me.SousAssVie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SousAssVie.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel3.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel3.PerformLayout()
        CType(Me.gbox_T10T20_Complete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_T10T20_Complete.ResumeLayout(False)
        Me.gbox_T10T20_Complete.PerformLayout()
        CType(Me.GBox_Titulaire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_Titulaire.ResumeLayout(False)
        Me.GBox_Titulaire_Panel.ResumeLayout(False)
        Me.GBox_Titulaire_Panel.PerformLayout()
        CType(Me.GBox_Surprime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_Surprime.ResumeLayout(False)
        Me.GBox_Surprime_Panel.ResumeLayout(False)
        Me.GBox_Surprime_Panel.PerformLayout()
        CType(Me.GBox_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_Print.ResumeLayout(False)
        Me.GBox_Print.PerformLayout()
        Me.TStrip_Page.ResumeLayout(False)
        Me.TStrip_Page.PerformLayout()
        Me.SplitCont_Page.Panel1.ResumeLayout(False)
        Me.SplitCont_Page.Panel2.ResumeLayout(False)
        Me.SplitCont_Page.ResumeLayout(False)
        CType(Me.tab_PAGE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_PAGE.ResumeLayout(False)
        CType(Me.grd_Primes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err_Provider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSet_CL_Page_C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1R_Page, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1R_T10T20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
