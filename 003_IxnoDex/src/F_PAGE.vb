' Holds the field state of a partial Windows Forms class, with no methods: a module name constant,
' client and page objects, loading and posting flags, five tab index constants, and availability,
' error and incompleteness flags for each guarantee. It also holds report section flags, report
' amounts and two user32 function imports. The class's other partial parts read and write these
' fields. Option Compare Text makes string comparisons with = and Like in this file
' case-insensitive.
Option Compare Text
Imports VB = Microsoft.VisualBasic
Imports IxnoDex.EC_Tbl_Desc
Imports IxnoDex.Stat
Imports IxnoDex.Const_Mod
Imports IxnoDex.Declarations
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinTabControl
Imports System.Data.OleDb
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_PAGE
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Const cMOD_NAME As String = "Forme P.A.G.E"

    Dim coT10T20_Labels As C_T10T20_Labels

    'Client
    Friend m_cClient_EC As c_Client ' Client existant
    ''' <summary>
    ''' These two page objects are Friend rather than private, so other code in the same assembly
    ''' can reach them directly. A change to their type affects callers outside this class.
    ''' </summary>
    Friend m_cpi As c_Page_Info
    Friend m_cpc As c_Page_Calc

    Dim m_NomF_Aide As String
    Dim m_b_Posting As Boolean
    ''' <summary>
    ''' Of the loading-related flags, only this one is Friend. Code outside the form can read
    ''' whether loading is under way, while the other flags stay private to the class.
    ''' </summary>
    Friend m_b_Loading As Boolean
    Dim m_b_Fin_Load As Boolean
    Dim m_b_Hos_ou_Conval_Posting As Boolean
    Dim m_b_Hos_Remb_F_Posting As Boolean
    Dim m_b_RTB_Actif As Boolean
    Dim m_bDataChanged As Boolean

    Dim m_b_SendTab As Boolean          'Boolean envoie un KeyDown.Tab => éviter Exit combo si clique sur MsgBox

    'Valeur de index des onglets du Tab
    Const m_i_tab_MG As Integer = 0
    ''' <summary>
    ''' The five tab constants take the consecutive zero-based values 0 to 4, so any new tab index
    ''' must follow 4.
    ''' </summary>
    Const m_i_tab_INV As Integer = 1
    Const m_i_tab_HOSP As Integer = 2
    Const m_i_tab_RDP As Integer = 3
    Const m_i_tab_IMPR As Integer = 4

    'Grade de la garantie de la police existante
    Dim m_b_INVAL_B_Gar_Disp_ACC_N_Integ As Boolean
    Dim m_b_INVAL_D_Gar_Disp_ACC_60ans_P As Boolean
    Dim m_b_HOSP_G_Gar_Disp_RembF_Acc As Boolean
    Dim m_b_HOSP_H_Gar_Disp_RembF_Acc_Mal As Boolean
    Dim m_b_HOSP_I_Gar_Disp_Hosp_Acc As Boolean
    Dim m_b_HOSP_J_Gar_Disp_Hosp_Acc_Mal As Boolean
    Dim m_b_HOSP_K_Gar_Disp_Deces_Mutil As Boolean
    Dim m_b_HOSP_L_Gar_Disp_Ass_Vie As Boolean
    Dim m_b_HOSP_M_Gar_Disp_Fracture As Boolean
    Dim m_b_AUT_A_Gar_Disp_Exo_Prime As Boolean
    Dim m_b_Mal_Grave_Gar_Disp As Boolean

    Dim m_Msg_MG_TAUX_non_Trouve As String

    Dim m_b_ERR_INV_Salaire As Boolean
    Dim m_b_ERR_INV_B_Mt_Inval As Boolean
    Dim m_b_ERR_INV_C_Mt_Inval As Boolean
    Dim m_b_ERR_INV_D_Mt_Inval As Boolean
    Dim m_b_ERR_INV_E_Mt_Inval As Boolean
    Dim m_b_ERR_INV_F_Mt_Inval As Boolean

    Dim m_b_INV_B_Incomplet As Boolean
    Dim m_b_INV_C_Incomplet As Boolean
    Dim m_b_INV_D_Incomplet As Boolean
    Dim m_b_INV_E_Incomplet As Boolean
    Dim m_b_INV_F_Incomplet As Boolean

    Dim m_b_HOS_K_Incomplet As Boolean  'INDEM DECES MUTILE - SELECT COMBO
    Dim m_b_HOS_M_Incomplet As Boolean  'Maladie fracture - Select Combo
    Dim m_b_ERR_MG_Cd_Maladie As Boolean
    Dim m_b_ERR_MG_Mt_1 As Boolean
    Dim m_b_ERR_MG_Mt_2 As Boolean
    Dim m_b_Err_MG_Mt_Tot_Couv As Boolean

    Dim m_b_ERR_MG_Alter_Rap_Mt_1 As Boolean
    Dim m_b_ERR_MG_Alter_Rap_Mt_2 As Boolean

    Dim m_b_ERR_SURP_Fixe_M_G As Boolean
    Dim m_b_ERR_SURP_Fixe_VIE As Boolean

    Dim m_b_Tout_A_Calculer As Boolean
    Dim m_b_CALC_T_EnCours As Boolean

    Dim m_bSaveEnabled As Boolean
    Dim m_AEC_bSoumisExiste As Boolean

    Friend m_cPageRap As c_PageRap
    Dim m_cPageRap_Info As c_PageRap_Info

    Dim m_b_Sec_Couv As Boolean
    Dim m_b_Sec_Somaire As Boolean
    Dim m_b_Sec_Resume As Boolean
    Dim m_b_Sec_DescComplete As Boolean
    Dim m_b_Sec_Alter_MG As Boolean

    ''' <summary>
    ''' Each report amount has a default field and a current field. The default keeps a value the
    ''' current amount can go back to. Decimal avoids binary rounding on money values.
    ''' </summary>
    Dim m_MG_Alter_Rap_Mt_1_Defaut As Decimal
    Dim m_MG_Alter_Rap_Mt_2_Defaut As Decimal

    Dim m_MG_Alter_Rap_Mt_1 As Decimal
    Dim m_MG_Alter_Rap_Mt_2 As Decimal
    Dim m_datPrimes As DataTable

    Dim m_cT10T20Rap As C_T10T20Rap

    ''' <summary>
    ''' These are Win32 imports declared with Declare. GetDesktopWindow returns the desktop window
    ''' handle, and GetDC takes a window handle and returns its device context. Both handles are
    ''' typed as Integer here.
    ''' </summary>
    Private Declare Function GetDesktopWindow Lib "user32" () As Integer
    Private Declare Function GetDC Lib "user32" (ByVal hwnd As Integer) As Integer

End Class
