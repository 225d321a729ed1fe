Partial Class F_PAGE
    Inherits System.Windows.Forms.Form

    Friend WithEvents GBox_INV_Accident As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cbo_INV_Acc_Duree_N_Integ As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_INV_Acc_Carence_N_Integ As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txt_INV_Acc_60_P As System.Windows.Forms.TextBox
    Friend WithEvents txt_INV_Acc_Indem_O_Integ As System.Windows.Forms.TextBox
    Friend WithEvents txt_INV_Acc_Indem_N_Integ As System.Windows.Forms.TextBox
    Friend WithEvents cmdHlp_INV_Acc_60_P As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_INV_Acc_O_Integ As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_INV_Acc_60_P As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_INV_Acc_O_Integ As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_INV_Acc_N_Integ As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_INV_Acc_N_Integ As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_INV_ImpotSource As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents GBox_INV_Maladie As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cbo_INV_Mal_Duree_N_Integ As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_INV_Mal_Carence_N_Integ As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txt_INV_Mal_Indem_O_Integ As System.Windows.Forms.TextBox
    Friend WithEvents txt_INV_Mal_Indem_N_Integ As System.Windows.Forms.TextBox
    Friend WithEvents cmdHlp_INV_Mal_O_Integ As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_INV_Mal_O_Integ As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_INV_Mal_N_Integ As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_INV_Mal_N_Integ As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lbl_INV_ExoPrimes As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_INV_Duree As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_INV_Carence As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_INV_Indem_Mens As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GBox_INV_InvalPart As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdHlp_INV_InvPart As Infragistics.Win.Misc.UltraButton
End Class
