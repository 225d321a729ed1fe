Partial Class F_Paire
    Inherits System.Windows.Forms.Form
#Region "Déclaration des variables"
    Friend WithEvents chk_A_GarAssurabilite As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_A_Gar_Prof_Hab As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_A_Gar_Rdp As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_A_Gar_VIH_Prof As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_A_Gar_DMA As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_A_Gar_Index As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_A_Gar_IndemRetro As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_A_Gar_AssM_Comp As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lbl_B_IndemMens As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_B_MaxMin As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_C_FGE As System.Windows.Forms.TextBox
    Friend WithEvents lbl_C_Indem_FGE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_C_StructPrime As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_C_Carence As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GBox_C_Avenant As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chk_C_Gar_VIH_Prof As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_C_GarAssurabilite As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_C_InvalPartielle As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_C_Gar_InvalPart As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraToolTip_Mgr As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents cmd_Surclasse As System.Windows.Forms.Button
    Friend WithEvents cmdHlp_A_Inval_N As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_A_L2_Inval As System.Windows.Forms.TextBox
    Friend WithEvents txt_A_L4_Inval As System.Windows.Forms.TextBox
    Friend WithEvents cmdHlp_A_Inval_I As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_A_Periode_L3L4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_A_IndemInval_Integre As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_A_IntegreOui As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_A_L3_Inval As System.Windows.Forms.TextBox
    Friend WithEvents lbl_A_AssVie_L3L4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_B_Periode As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdHlp_B_Inval As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_B_Carence As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_B_TitreInval As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_B_Periode_NbMois As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_B_Carence_NbJours As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_C_FGE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdHlp_C_FGE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_C_Periode_FGE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_C_Avenant_Per As Infragistics.Win.Misc.UltraLabel
#End Region
End Class
