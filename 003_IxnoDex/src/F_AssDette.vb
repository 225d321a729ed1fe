' Declares the state of a Windows Forms partial class: the controls, data components and two
' report objects, then private constants and fields that the class's other parts read and set.
' Option Compare Text makes string comparisons with =, <> and Like in this file ignore letter
' case, so any string test added here behaves the same way. The WithEvents controls let handlers
' in other parts of the class bind through Handles clauses. The Boolean flags start False and the
' Decimal limits start at zero until code assigns them.
Option Compare Text

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraMessageBox
Imports LS_dotNetControls
Imports C1.C1Report
Imports System.Drawing.Imaging


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds components added by the designer so they can be disposed along with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend exposes each control to other code in the same assembly, and WithEvents lets any part
    ''' of this partial class attach handlers with Handles clauses.
    ''' </summary>
    Friend WithEvents chk_Prt_DescComplet As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_Prt_AltTableau As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_Remb15 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_ProfHab As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_VIH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_IndemRetro As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_ProlongInv As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents grd_Primes As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmd_CategEmploi As System.Windows.Forms.Button
    Friend WithEvents tbarProgrBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tBar_Help As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdHlp_AssVie As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_TravDomicil As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' An OleDbCommand does nothing by itself; it runs only when executed directly or when assigned
    ''' as a data adapter's InsertCommand.
    ''' </summary>
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents gBox_Inval_100ans As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lbl_Carence_100 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cbo_L3_AssVie As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmdHlp_Inval100 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Periode_100 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_IndemInval_100 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_L3_Inval As System.Windows.Forms.TextBox
    Friend WithEvents lbl_AssVie_100 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DSet_Cl_AssDette_C1 As IxnoDex.DSet_Cl_AssDette_C
    Friend WithEvents lbl_L3_Periode As System.Windows.Forms.Label
    Friend WithEvents lbl_L3_Carence As System.Windows.Forms.Label
    Friend WithEvents gbox_TypeProtection As System.Windows.Forms.GroupBox
    Friend WithEvents chk_ProtMultiLogement As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ProtCommercial As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ProtPersonnel As System.Windows.Forms.CheckBox
    Friend WithEvents cmdHlp_StrPrime As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cbo_StrPrime As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbl_PrimeStruct As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdHlp_Salaire As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_Surclasse As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_GCC As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_GarCreanceConjointe As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_Trans100 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_DroitTransform As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    ''' <summary>
    ''' Kept apart from C1R_T10T20, so each C1Report instance holds its own report definition and
    ''' the two can be laid out and rendered independently.
    ''' </summary>
    Friend WithEvents C1R_AssDette As C1.C1Report.C1Report
    Friend WithEvents chk_ProtMedecin As System.Windows.Forms.CheckBox
    Friend WithEvents cmd_Print_Cancel_A As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmd_Print_A As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgBar_Print As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents SousAssVie As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel3 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents lbl_Avenants_T10T20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_DMA_CapAss As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_DMA As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_exo_primes As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents gbox_T10T20_Complete As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lbl_CapAssT20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_CapAssT10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_T10 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_T20 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_T10T20_Complete As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lbl_CapAss As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_T10T20_Abregee As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txt_CapAss1 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAss3 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAss2 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_DMA_CapAss As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAssT10 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAssT20 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents C1R_T10T20 As C1.C1Report.C1Report
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents cbo_A_AD_Rdp As Infragistics.Win.UltraWinGrid.UltraCombo

#Region "Déclaration Variables, Constantes, Propriétés, Évènements"

    ''' <summary>
    ''' GetDC returns a device context for a window handle, and GetDesktopWindow supplies the
    ''' desktop's handle. Each context obtained must be given back with ReleaseDC on the same
    ''' handle, or the GDI resource stays held. Handles are passed as Int32 in these declarations.
    ''' </summary>
    Private Declare Function GetDesktopWindow Lib "user32" () As Int32
    Private Declare Function GetDC Lib "user32" (ByVal hWnd As Int32) As Int32
    Private Declare Function ReleaseDC Lib "user32" (ByVal hWnd As Int32, ByVal hDC As Int32) As Int32
    Private Const cMOD_NAME As String = "Forme AssDette"

    Private Const sPROD_ID As String = "1"
    Private Const sENCODING_VERSION As String = "1"

    ''' <summary>
    ''' The suffixes come in French and English pairs, and each begins with a space, so it can be
    ''' appended directly after other text without adding a separator.
    ''' </summary>
    Private Const c_s_cbo_Rdp15_fr As String = " aux 15 ans"
    Private Const c_s_cbo_Rdp15_en As String = " 15-year"

    ''' <summary>
    ''' Same pairing as the suffixes above; keep the leading space if the wording is edited, or the
    ''' joined text runs together.
    ''' </summary>
    Private Const c_s_cbo_Rdp65_fr As String = " à 65 ans"
    Private Const c_s_cbo_Rdp65_en As String = " at age 65"

    Private m_NomF_AideAD As String

    ''' <summary>
    ''' Like every Boolean field in this class, these start False when the form is created and stay
    ''' so until code sets them.
    ''' </summary>
    Private m_b_Posting As Boolean
    Private m_b_LOAD_CBO_Ass_Vie As Boolean
    Private m_b_LOAD_CBO_GAR_Assurabil As Boolean

    Private m_b_INV65_Actif As Boolean
    Private m_b_INV100_Actif As Boolean

    ''' <summary>
    ''' Decimal keeps these maximum amounts exact in base ten, avoiding the binary rounding of
    ''' Double; both are 0 until assigned.
    ''' </summary>
    Private m_d_Mt_MAX_INV65 As Decimal
    Private m_d_Mt_MAX_INV100 As Decimal
    Private m_bDataChanged As Boolean

    ''' <summary>
    ''' One error flag per validated input. The L1, L2 and L3 flags line up one to one with the
    ''' incomplete flags below.
    ''' </summary>
    Private m_b_ERR_Rabais_Groupe As Boolean
    Private m_b_ERR_Salaire As Boolean
    Private m_b_ERR_L1_Mt_Inval As Boolean
    Private m_b_ERR_L2_Mt_Inval As Boolean
    Private m_b_ERR_L3_Mt_Inval As Boolean

    'sert à la validation des salaires à l'assurance invalidité
    Private m_b_L1_Incomplet As Boolean
    Private m_b_L2_Incomplet As Boolean
    Private m_b_L3_Incomplet As Boolean


    ''' <summary>
    ''' Fixed indexes 0 and 1. If the order of the items they refer to changes, these values must
    ''' change with it.
    ''' </summary>
    Private Const m_ci_tab_Client As Integer = 0
    Private Const m_ci_tab_Prog_A As Integer = 1

    Private m_bSaveEnabled As Boolean

    Private m_AEC_bSoumisExiste As Boolean
    'pour des avantages de garanties particulières
    Private m_b_Gar_Remb_Disp As Boolean
    Private m_b_Gar_GA_Disp As Boolean


    ''' <summary>
    ''' At class level, Dim declares a Private field, so this and the fields that follow have the
    ''' same access as the Private ones above.
    ''' </summary>
    Dim m_s_errTitulaire As String

    Dim m_cT10T20Rap As C_T10T20Rap

    ''' <summary>
    ''' Both Booleans start False, like the other flags in the class.
    ''' </summary>
    Dim bFirstSection As Boolean
    Dim b_PC_Impr As Boolean

    Dim coT10T20_Labels As C_T10T20_Labels

#End Region

End Class
