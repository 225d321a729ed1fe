' Holds the fields and constants of the F_Paire form, shared by every part of the partial class:
' designer controls for programs A and C (check editors, labels, money text boxes, combos), a
' C1Report, an OleDb data adapter with four commands, and Boolean flags. No logic lives here;
' other parts of the class read and set these members. Option Compare Text makes the default
' string comparisons in this source file case-insensitive, without changing the setting of other
' files of the class.
Option Compare Text

Imports System.Data.OleDb
Imports C1.C1Report

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' The standard designer container; components added to it are disposed with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer


    Friend WithEvents chk_T10T20_Complete_PairA As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lbl_CapAss_PairA As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_T10T20_Abregee_PairA As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    ''' <summary>
    ''' WithEvents lets handlers in the partial class react to this report's events by name.
    ''' </summary>
    Friend WithEvents C1R_T10T20 As C1.C1Report.C1Report
    Friend WithEvents SousAssVie_PairC As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel4 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents txt_DMA_CapAss_PairC As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAss3_PairC As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAss2_PairC As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAss1_PairC As LS_dotNetControls.MoneyTextBox
    Friend WithEvents lbl_Avenants_T10T20_PairC As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_DMA_CapAss_PairC As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_DMA_PairC As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_exo_primes_PairC As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents gbox_T10T20_Complete_PairC As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txt_CapAssT20_PairC As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAssT10_PairC As LS_dotNetControls.MoneyTextBox
    Friend WithEvents lbl_CapAssT20_PairC As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_CapAssT10_PairC As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_T10_PairC As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_T20_PairC As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_T10T20_Complete_PairC As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lbl_CapAss_PairC As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_T10T20_Abregee_PairC As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_C_RestoCD As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cbo_C_FGE_PeriodeIndemn As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_A_Paire_Rdp As Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' Named for the select, insert, update and delete slots of da_CL_Paire.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents da_CL_Paire As System.Data.OleDb.OleDbDataAdapter
#End Region

    ''' <summary>
    ''' Module name kept as a constant so it stays the same everywhere it is used.
    ''' </summary>
    Private Const cMOD_NAME As String = "Forme Paire"
    ''' <summary>
    ''' Product IDs and encoding versions come in pairs for A, B and C, and are stored as strings
    ''' rather than numbers.
    ''' </summary>
    Private Const sPROD_A_ID As String = "4"
    Private Const sENCODING_A_VERSION As String = "1"
    Private Const sPROD_B_ID As String = "5"
    Private Const sENCODING_B_VERSION As String = "1"
    Private Const sPROD_C_ID As String = "6"
    Private Const sENCODING_C_VERSION As String = "1"
    ''' <summary>
    ''' French and English suffix pairs; each starts with a space so it can be appended directly
    ''' after other text.
    ''' </summary>
    Private Const c_s_cbo_Rdp15_fr As String = " aux 15 ans"
    Private Const c_s_cbo_Rdp15_en As String = " 15-year"
    Private Const c_s_cbo_Rdp65_fr As String = " à 65 ans"
    Private Const c_s_cbo_Rdp65_en As String = " at age 65"
    ''' <summary>
    ''' Handles are declared as Integer, which limits them to 32-bit values.
    ''' </summary>
    Private Declare Function GetDesktopWindow Lib "user32" () As Integer
    ''' <summary>
    ''' Each device context obtained from GetDC must be released with ReleaseDC on the same window
    ''' handle.
    ''' </summary>
    Private Declare Function GetDC Lib "user32" (ByVal hwnd As Integer) As Integer
    Private Declare Function ReleaseDC Lib "user32" (ByVal hwnd As Integer, ByVal hdc As Integer) As Integer

    ''' <summary>
    ''' Class-level Dim is Private, and every Boolean here starts as False until code sets it.
    ''' </summary>
    Dim m_b_Posting As Boolean
    Dim m_b_LOAD_A_CBO_Ass_Vie As Boolean
    Dim m_b_LOAD_A_CBO_GAR_Assurabil As Boolean
    Dim m_b_LOAD_C_CBO_GAR_Assurabil As Boolean
    Dim m_bDataChanged As Boolean

    'Déclaration des indicateurs d'erreur
    Dim m_b_ERR_Rabais_Groupe As Boolean
    ''' <summary>
    ''' Error flags keep one entry each for lines L1 to L4 of program A, but only line L1 of program
    ''' B.
    ''' </summary>
    Dim m_b_ERR_Salaire As Boolean
    Dim m_b_ERR_A_L1_Mt_Inval As Boolean
    Dim m_b_ERR_A_L2_Mt_Inval As Boolean
    Dim m_b_ERR_A_L3_Mt_Inval As Boolean
    Dim m_b_ERR_A_L4_Mt_Inval As Boolean
    ''' <summary>
    ''' Kept separate from the invalid-amount flags, so a line can be incomplete without having a
    ''' bad amount.
    ''' </summary>
    Dim m_b_A_L1_Incomplet As Boolean
    Dim m_b_A_L2_Incomplet As Boolean
    Dim m_b_A_L3_Incomplet As Boolean
    Dim m_b_A_L4_Incomplet As Boolean
    Dim m_b_ERR_B_L1_Mt_Inval As Boolean

    Dim m_b_ERR_C_Mt_FGE As Boolean
    'Variable pour impressions T10 et T20
    Dim m_cT10T20Rap As C_T10T20Rap

    'Constantes pour les onglets du contrôle tab_Paire
    Const m_ci_tab_Client As Integer = 0
    ''' <summary>
    ''' These indices must follow the tab order of tab_Paire: 0 for the client, then 1, 2 and 3 for
    ''' programs A, B and C.
    ''' </summary>
    Const m_ci_tab_Prog_A As Integer = 1
    Const m_ci_tab_Prog_B As Integer = 2
    Const m_ci_tab_Prog_C As Integer = 3

    Dim m_bSaveEnabled As Boolean

    Dim m_AEC_bSoumisExiste As Boolean

    Dim m_b_A_Gar_REMB_10_Disp As Boolean
    Dim m_b_A_Gar_GA_Disp As Boolean
    Dim m_b_C_Gar_GA_Disp As Boolean  '2007-11-22


    ''' <summary>
    ''' Program A has five section flags, B has three and C has five; B has no ResumeProtect or
    ''' AltTableau flag.
    ''' </summary>
    Dim m_b_A_Sec_Couv As Boolean
    Dim m_b_A_Sec_SomaireTaux As Boolean
    Dim m_b_A_Sec_ResumeProtect As Boolean
    Dim m_b_A_Sec_DescComplet As Boolean
    Dim m_b_A_Sec_AltTableau As Boolean

    'Drapeaux de sécurité pour la forme de Saisie
    Dim m_b_B_Sec_Couv As Boolean
    Dim m_b_B_Sec_SomaireTaux As Boolean
    Dim m_b_B_Sec_DescComplet As Boolean

    Dim m_b_C_Sec_Couv As Boolean
    Dim m_b_C_Sec_SomaireTaux As Boolean
    Dim m_b_C_Sec_ResumeProtect As Boolean
    Dim m_b_C_Sec_DescComplet As Boolean
    Dim m_b_C_Sec_AltTableau As Boolean

    ''' <summary>
    ''' Holds the labels used for the T10 and T20 output; it stays Nothing until assigned.
    ''' </summary>
    Dim coT10T20_Labels As C_T10T20_Labels

    ' 23 nov. 2005
    Dim bFirstSection As Boolean

    ' 6 déc. 02
    ' REPORT
    Dim b_PC_Impr As Boolean
    ' 22 nov 02
    ' Déclarer les fonction dt_Paire comme variable globales

    ' 20 oct 2005
    ' FGE avec PI

    ' FGE sans PI

End Class
