Partial Class F_Paire
    Inherits System.Windows.Forms.Form

    Friend WithEvents cbo_A_L4_Periode As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_L3_AssVie As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_L2_AssVie As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_L4_AssVie As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_GarAssurabil As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbl_A_GA_Tranche As System.Windows.Forms.Label
    Friend WithEvents ErrProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents cbo_A_Prof_Hab As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_DMA As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_Inval_Partiel As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents GBox_A_Print As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chk_A_Prt_Couv As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_A_Prt_SomaireTaux As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_A_Prt_ResumeProtect As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_A_Prt_DescComplet As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmd_Print_A As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmd_Print_Cancel_A As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_A_Prt_AltTableau As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_A_Remb10 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_A_InvalResid As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_A_ProfHab As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_A_VIH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_A_MalComp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_A_IndemRetro As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_A_Index As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_A_DMA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_C_NoteInvisible As Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As Windows.Forms.ToolStripSeparator
    Friend WithEvents grd_Primes As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmd_CategEmploi As Windows.Forms.Button
    Friend WithEvents tbarProgrBar As Windows.Forms.ToolStripProgressBar
    Friend WithEvents txt_B_Inval As Windows.Forms.TextBox
    Friend WithEvents cmdHlp_C_StrPrime As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GBox_B_Print As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmd_Print_B As Infragistics.Win.Misc.UltraButton
End Class
