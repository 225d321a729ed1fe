Partial Class F_AssDette
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_L2_Inval As System.Windows.Forms.TextBox
    Friend WithEvents TStrip_AssDette As System.Windows.Forms.ToolStrip
    Friend WithEvents tbarLblAssDette As System.Windows.Forms.ToolStripLabel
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
    Friend WithEvents txt_SurpAssVie_PCent As System.Windows.Forms.TextBox
    Friend WithEvents txt_SurpAssInval_PCent As System.Windows.Forms.TextBox
    Friend WithEvents OleDbCnn_CL_AssDette As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents da_CL_AssDette As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents cbo_ClasseAD As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_L1_Carence As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_L1_AssVie As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_L1_Periode As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_L2_Carence As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_L2_Periode As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_L2_AssVie As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_GarAssurabil As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ErrProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents cbo_Prof_Hab As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_Inval_Partiel As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents GBox_Print As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chk_Prt_Couv As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_Prt_SomaireTaux As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_Prt_ResumeProtect As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
