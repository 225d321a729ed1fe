Partial Class F_AssDette
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_Client_InfoBase As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SplitCont_AssDette As System.Windows.Forms.SplitContainer
    Friend WithEvents tab_AssDette As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tab_Prod_AssDet As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents rtb_CalcPrimes As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl_Titulaire As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_Classe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Expand_GBox_Classe As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents chk_TravDomicil As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txt_Titulaire As System.Windows.Forms.TextBox
    Friend WithEvents cmd_ClasseCancel As System.Windows.Forms.Button
    Friend WithEvents cmd_ClasseOK As System.Windows.Forms.Button
    Friend WithEvents lbl_cboProfession As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_ClasseChoisie As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_SalaireAnn As System.Windows.Forms.TextBox
    Friend WithEvents lbl_SalaireAnn As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Expand_GBox_Rabais As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel2 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents lbl_A_MaxIndem As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gBox_Inval_65ans As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lbl_AssVie_65 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_L1_Inval As System.Windows.Forms.TextBox
    Friend WithEvents lbl_IndemInval_65 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_Carence_65 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_Periode_65 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_Gar_InvalPart As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_InvalPartielle As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_GA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_GarAssurabilite As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_Gar_Prof_Hab As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_Gar_Remb15 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_Gar_VIH_Prof As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_Gar_ProlongInv As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_Gar_IndemRetro As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraToolTip_Mgr As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents cmdHlp_Inval65 As Infragistics.Win.Misc.UltraButton
End Class
