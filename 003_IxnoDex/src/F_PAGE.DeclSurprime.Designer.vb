Partial Class F_PAGE
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "

    Friend WithEvents chk_HOS_Fracture As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cbo_HOS_Ass_Vie_Indem As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmdHlp_HOS_Ass_Vie As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_HOS_Ass_Vie As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_HOS_Exo_Prime As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_HOS_Exo_Prime As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lbl_HOS_ExoPrimes As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_HOS_Deces_Indem_2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_HOS_Deces_Indem_1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Err_Provider As System.Windows.Forms.ErrorProvider
    Friend WithEvents Help_Provider As System.Windows.Forms.HelpProvider

    Friend WithEvents GBox_RET_Retour As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdHlp_RET_RetPrime As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_RET_RetPrime As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents GBox_Surprime As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents GBox_Surprime_Panel As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents txt_SurpM_M_G_PC As System.Windows.Forms.TextBox
    Friend WithEvents lbl_SurpM_M_G As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_SurpM_Vie_PC As System.Windows.Forms.TextBox
    Friend WithEvents txt_SurpM_Inval_PC As System.Windows.Forms.TextBox
    Friend WithEvents lbl_SurpM_Vie As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_SurpM_Inval As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_SurP_Multiple As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GBox_Titulaire As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents GBox_Titulaire_Panel As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents lbl_Titulaire_Nom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_INV_InvalPart_Car_2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_INV_InvalPart_Dure_1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_INV_InvalPart_Dure_2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_SurpM_Exo_PC As System.Windows.Forms.TextBox
    Friend WithEvents lbl_SurpM_Exo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_SurP_Fixe_T_1000 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_SurP_Fixe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_SurP_MultPCent As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_SurP_Fix_M_G As System.Windows.Forms.TextBox
    Friend WithEvents lbl_SurP_Fix_M_G As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_SurP_Fix_Vie As System.Windows.Forms.TextBox
    Friend WithEvents lbl_SurP_Fix_Vie As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_Rap_MG_1_CompareMt As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Imp_MG_MtCompares As Infragistics.Win.Misc.UltraLabel
#End Region 
End Class
