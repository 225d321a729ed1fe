Partial Class F_PAGE
    Inherits System.Windows.Forms.Form

    Friend WithEvents TStrip_Page As System.Windows.Forms.ToolStrip
    Friend WithEvents tbarLblPage As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnModifer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbarLbl_SpacerBlancs As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tBar_Help As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnHideForm As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbarProgrBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lbl_Client_InfoBase As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SplitCont_Page As System.Windows.Forms.SplitContainer
    Friend WithEvents rtb_CalcPrimes As System.Windows.Forms.RichTextBox
    Friend WithEvents grd_Primes As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tab_PAGE As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GBox_MAL_1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdHlp_MAL_1_MalGrave_RetP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_MAL_1_MalGrave_Vie As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_MAL_1_MalGrave_Mt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_MAL_1_MalGrave_RetP As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_1_MalGrave_Vie As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_MAL_1_Mal_Grave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_MAL_1_Mal_Grave As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GBox_Print As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chk_Prt_AltTableau As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_Prt_DescComplet As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_Prt_ResumeProtect As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_Prt_SomaireTaux As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_Prt_Couv As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmd_Print_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdHlp_MAL_4_25_Mal As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_MAL_4_Mal As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_MAL_25_Mal As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txt_MAL_1_MalGrave_Mt As System.Windows.Forms.TextBox

End Class
