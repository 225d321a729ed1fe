Partial Class F_PAGE
    Inherits System.Windows.Forms.Form

    Friend WithEvents GBox_MAL_2 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents GBox_MAL_2_Panel As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents lbl_MAL_1_T20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_MAL_1_T10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_MAL_1_Mal_Grave_T10 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_1_MalGrave_RetP_T10 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_1_MalGrave_Vie_T10 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_1_MalGrave_RetP_T20 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_1_MalGrave_Vie_T20 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_1_Mal_Grave_T20 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_2_MalGrave_RetP_T20 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_2_MalGrave_Vie_T20 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_2_Mal_Grave_T20 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_2_MalGrave_RetP_T10 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_2_MalGrave_Vie_T10 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_2_Mal_Grave_T10 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lbl_MAL_2_T20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_MAL_2_T10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_MAL_2_MalGrave_Mt As System.Windows.Forms.TextBox
    Friend WithEvents cmdHlp_MAL_2_MalGrave_RetP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_MAL_2_MalGrave_Vie As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_MAL_2_MalGrave_Mt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_MAL_2_MalGrave_RetP As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_2_MalGrave_Vie As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_MAL_2_Mal_Grave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_MAL_2_Mal_Grave As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_MAL_Frais_Pol_Fam As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_MAL_Frais_Pol_Fam As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chk_INV_40_SemAnn As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txt_INV_SalaireAnn As System.Windows.Forms.TextBox
    Friend WithEvents lbl_INV_SalaireAnn As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents opt_INV_EmploiRem As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents lbl_INV_EmploiRem As Infragistics.Win.Misc.UltraLabel
End Class
