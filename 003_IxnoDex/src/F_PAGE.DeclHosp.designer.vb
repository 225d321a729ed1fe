Partial Class F_PAGE
    Inherits System.Windows.Forms.Form

    Friend WithEvents chk_INV_InvalPart As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lbl_INV_InvalPart_Car_1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cbo_INV_Mal_Duree_O_Integ As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_INV_Mal_Carence_O_Integ As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_INV_Acc_Duree_60_P As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_INV_Acc_Carence_60_P As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_INV_Acc_Duree_O_Integ As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_INV_Acc_Carence_O_Integ As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents GBox_HOS_Hosp As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cbo_HOS_Hos_IndemJr As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chk_HOS_Hos_Accident As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_HOS_Hosp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_HOS_Hos_Acc_Mal As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents GBox_HOS_Remb_F As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cbo_HOS_Remb_F_Protec As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chk_HOS_Remb_F_Accident As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_HOS_Remb_F As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_HOS_Remb_F_Acc_Mal As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lbl_HOS_Hosp_Indem_Journ As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_HOS_Remb_F_Protec As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GBox_HOS_Autre_3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lbl_HOS_Deces As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cbo_HOS_Deces_Indem As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmdHlp_HOS_Deces As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_HOS_Deces_Mutil As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lbl_HOS_Mutil As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cbo_HOS_Mutil_Indem As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbl_HOS_Autre_Protec As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cbo_HOS_Fracture_Protec As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_HOS_Fracture_Indem As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmdHlp_HOS_Fracture As Infragistics.Win.Misc.UltraButton

End Class
