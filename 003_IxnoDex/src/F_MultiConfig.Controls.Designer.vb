Partial Class F_MultiConfig
    Inherits System.Windows.Forms.Form

    Friend WithEvents gbox_AssurDette As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lbl_Avenants_AD As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_L2_Inval As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_L1_Inval As LS_dotNetControls.MoneyTextBox
    Friend WithEvents cbo_L2_Periode As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_L2_Carence As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_L1_Periode As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_L1_Carence As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbl_Periode_65 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_Carence_65 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_IndemInval_65 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_AssurDette As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents gbox_MaladieGrave As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cbo_CoverageType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbl_TypeCouvertures As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents opt_Conditions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents lbl_Conditions As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_MaladieGrave As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txt_MgCapAss2 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_MgCapAss1 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents lbl_MgCapAss As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gbox_Vie As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chk_Vie As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txt_VieCapAss2 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_VieCapAss1 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents lbl_VieCapAss As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnAddress As System.Windows.Forms.Button
    Friend WithEvents btnClearClient As System.Windows.Forms.Button
    Friend WithEvents tlpClient As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cbo_U_Fumeur As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_U_Sexe As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtNomClient As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider

    Friend WithEvents DsClient1 As IxnoDex.dsClient
End Class
