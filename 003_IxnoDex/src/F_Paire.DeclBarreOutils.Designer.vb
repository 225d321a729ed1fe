Partial Class F_Paire
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdHlp_C_GA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_C_VIH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TStrip_Paire As System.Windows.Forms.ToolStrip
    Friend WithEvents tbarLblPaire As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnModifer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbarLbl_SpacerBlancs As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tbarBtnHideForm As System.Windows.Forms.ToolStripButton
    Friend WithEvents lbl_Surprime As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_SurP_AssVie As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_SurP_AssInval As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_RabaisPourCent As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_RabaisTitre As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_RabaisGroupe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_SurpAssVie_PCent As System.Windows.Forms.TextBox
    Friend WithEvents txt_SurpAssInval_PCent As System.Windows.Forms.TextBox
    Friend WithEvents txt_Rabais_Groupe As System.Windows.Forms.TextBox
    Friend WithEvents txt_Rabais_PCent As System.Windows.Forms.TextBox
    Friend WithEvents OleDbCnn_CL_Paire As System.Data.OleDb.OleDbConnection
    Friend WithEvents cbo_Classe As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_StrPrime As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_L1_Carence As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_L1_AssVie As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_L1_Periode As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_L3_Carence As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_L2_Carence As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_L3_Periode As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_L2_Periode As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_L4_Carence As Infragistics.Win.UltraWinGrid.UltraCombo

End Class
