' Defines the fields, constants and teardown for a Windows form that gathers a client's identity
' (name, birth date, age, sex, smoker status) and configuration choices for three coverage groups:
' life, critical illness and debt insurance. OleDb connections, adapters with
' select/insert/update/delete commands, and typed datasets sit beside the Infragistics and
' standard controls. Age bounds and zero-padded default codes are fixed as constants, while
' bilingual labels and messages live in string fields. Boolean flags track loading, posting back
' from the address form, whether a new client number must be fetched, and save status. Option
' Compare Text makes every string comparison with = or Like in this file ignore case.
Option Compare Text


Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolTip
Imports C1.C1Report

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_MultiConfig
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally guarantees that the base form releases its handle even if disposing the
        ' component container throws; when disposing is False (finalizer path) the managed
        ' container is left alone.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Private WithEvents lblNom As System.Windows.Forms.Label
    Private WithEvents lblPrenom As System.Windows.Forms.Label
    Private WithEvents txtPrenomClient As System.Windows.Forms.TextBox
    Private WithEvents lblDdN As System.Windows.Forms.Label
    Private WithEvents txtDateNais As System.Windows.Forms.MaskedTextBox
    Private WithEvents lblAge As System.Windows.Forms.Label
    Private WithEvents txtAge As System.Windows.Forms.TextBox
    Private WithEvents lblSexe As System.Windows.Forms.Label
    Private WithEvents lblFumeur As System.Windows.Forms.Label
    Private WithEvents lblFormatDate As System.Windows.Forms.Label
    Private WithEvents txtNoClient As System.Windows.Forms.TextBox
    Private WithEvents txtPos As System.Windows.Forms.TextBox
    Friend WithEvents lblClient As System.Windows.Forms.Label
    Friend WithEvents cbo_Client As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' These adapter, command and connection fields are Public, unlike most controls here, so code
    ''' outside the form can reach them directly.
    ''' </summary>
    Public WithEvents OleDbDAClient As System.Data.OleDb.OleDbDataAdapter
    Public WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Public WithEvents OleDbCntClient As System.Data.OleDb.OleDbConnection
    Public WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Public WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Public WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Private WithEvents ttClearClient As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents on these typed datasets lets handlers in this class subscribe to their events
    ''' with Handles clauses.
    ''' </summary>
    Friend WithEvents DSet_Cl_t_Multi_Vie1 As IxnoDex.DSet_Cl_t_Multi_Vie
    Friend WithEvents DSet_Cl_t_Multi_MG1 As IxnoDex.DSet_Cl_t_Multi_MG
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents da_CL_t_Multi_MG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents da_CL_t_Multi_Vie As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' This is a second OleDb connection, separate from OleDbCntClient, so the form can hold two
    ''' open data sources at once.
    ''' </summary>
    Friend WithEvents OleDbCntClientDev As System.Data.OleDb.OleDbConnection
    Friend WithEvents DSet_Cl_t_Multi_AssDet1 As IxnoDex.DSet_Cl_t_Multi_AssDet
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents da_CL_t_Multi_AssDet As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents UltraToolTipManager_AD As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents cmd_Avenants As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdHlp_Salaire As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' The annual salary is entered through an external money-formatting text box instead of a
    ''' plain TextBox.
    ''' </summary>
    Friend WithEvents txt_SalaireAnn As LS_dotNetControls.MoneyTextBox
    Friend WithEvents cmdHlp_Surclasse As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cbo_Classe As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbl_Classe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_SalaireAnn As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmd_CategEmploi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_DMA_Vie As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_ExoPrimes_Vie As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_Vie As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Rdp_Vie As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboRdpVie As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboRdpMg As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbl_Rdp_Mg As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdHlp_MG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chk_DMA_Mg As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_ExoPrimes_Mg As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdHlp_MgExo As Infragistics.Win.Misc.UltraButton

#Region "Constantes"

    Private Const ModuleName As String = "Multi configuration form"

    Private Const DefaultMaladieGraveConditions As Integer = 1 '1 = base(no alteration). 
    ''' <summary>
    ''' The defaults are text, so their zero padding is part of the value: the waiting codes are
    ''' three characters and the benefit codes two, and "05" is not equal to "5" when compared as
    ''' strings.
    ''' </summary>
    Private Const DefaultAssurDetteWaiting1 As String = "090"
    Private Const DefaultAssurDetteWaiting2 As String = "090"
    Private Const DefaultAssurDetteBenefit1 As String = "65"
    Private Const DefaultAssurDetteBenefit2 As String = "05"  '5 years
    'Max/min age as Integers
    Private Const mMaladieGraveMinimumAge As Integer = 18
    ''' <summary>
    ''' The minimum and maximum pairs form each coverage's age range: critical illness 18 to 65,
    ''' debt insurance 18 to 59, life 0 to 70; only the life range admits clients under 18.
    ''' </summary>
    Private Const mMaladieGraveMaximumAge As Integer = 65
    Private Const mAssurDetteMinimumAge As Integer = 18
    Private Const mAssurDetteMaximumAge As Integer = 59
    Private Const mVieMinimumAge As Integer = 0
    Private Const mVieMaximumAge As Integer = 70

#End Region

#Region "Variables"

    ''' <summary>
    ''' A selection record for the client's chosen options, held for the life of the form.
    ''' </summary>
    Private mClientSelectedOptions As SelectedOptions
    Friend mButtonClearImage As System.Drawing.Image
    Friend mClientNumber As String = ""

    ''' <summary>
    ''' These objects are built by field initializers, so each new instance of this form creates its
    ''' own address form, rider form and client object before InitializeComponent runs.
    ''' </summary>
    Private frmAddress As New F_Address
    Private frmAdRiders As New F_AD_Riders
    Private mClient As New c_Client

    Private mLabels As C_T10T20_Labels

#Region " class level variables"

    Private mSelectedClient As SelectedClient
    ''' <summary>
    ''' French and English label pairs are fixed literals rather than resources; the display text
    ''' must match these values exactly, allowing for case under Option Compare Text.
    ''' </summary>
    Private mSexMaleFrench As String = "Homme"
    Private mSexFemaleFrench As String = "Femme"
    Private mSexMaleEnglish As String = "Male"
    Private mSexFemaleEnglish As String = "Female"
    Private mYesFrench As String = "Oui"
    Private mNoFrench As String = "Non"
    Private mYesEnglish As String = "Yes"
    Private mNoEnglish As String = "No"
    Private mCriticalFrench As String = "Maladies graves"
    Private mCriticalLifeFrench As String = "Maladies graves - Vie"
    Private mCriticalRdpFrench As String = "Maladies graves - RDP décès"
    Private mCriticalEnglish As String = "Critical illness"
    Private mCriticalLifeEnglish As String = "Critical illness - Life"
    Private mCriticalRdpEnglish As String = "Critical illness - ROP death"
    ''' <summary>
    ''' Leading spaces are part of these period labels, two in each French short period and one in
    ''' each English one, so lists built from them line up and comparisons must include the spaces.
    ''' </summary>
    Private mPeriod02french As String = "  2 ans"
    Private mPeriod05French As String = "  5 ans"
    Private mPeriod65French As String = "Jusqu'à 65 ans"
    Private mPeriod02English As String = " 2 years"
    Private mPeriod05English As String = " 5 years"
    Private mPeriod65English As String = " to age 65"
    Private mReturnOfPremium15French As String = "aux 15 ans"
    Private mReturnOfPremium65French As String = " à 65 ans"
    Private mReturnOfPremium15English As String = "15-year"
    Private mReturnOfPremium65English As String = "at age 65"
    Private mErrorLastName As String = ""
    Private mErrorFirstName As String = ""
    Private mTextPPA As String = ""
    Private mDateFormat As String = ""
    Private mDateMask As String = ""
    Private mDateError As String = ""
    Private mErrorBirthdayChange As String = ""
    Private mAge As String = ""
    Private mAgeError100 As String = ""
    Private mAgeError110 As String = ""
    Private mAgeErrorNeg As String = ""
    Private mErrorMessage As String = ""
    Private mTitreMessageBox As String = ""
    Private mClientRequired As String = ""
    Private mNameRequired As String = ""
    Private mFirstNameRequired As String = ""

    Private mInsertedRow As String = ""
    Private mError As String = ""
    Private mSameClient As String = ""

    ''' <summary>
    ''' Validation messages for each coverage group, one per required field: amount for all three
    ''' groups, condition and type for critical illness, waiting and benefit periods for debt
    ''' insurance.
    ''' </summary>
    Private mAtLeastOneAmountVie As String = ""
    Private mAtLeastOneAmountMG As String = ""
    Private mAtLeastOneConditionMG As String = ""
    Private mAtLeastOneTypeMG As String = ""
    Private mAtLeastOneAmountAD As String = ""
    Private mAtLeastOneWaitingPeriodAD As String = ""
    Private mAtLeastOneBenefitPeriodAD As String = ""

    Private mClasseB As String = ""
    Private mClasseC As String = ""

    Private mAgeErrorAD As String = ""
    Private mAge18ErrorMG As String = ""
    Private mAgeErrorMG As String = ""
    Private mAgeErrorVie As String = ""

    Private mWarningReselectRDP As String = ""
    Private mWarningReselectCond As String = ""
    Private mWarningExoMg As String = ""
    Private mTitleVie As String = ""
    Private mTitleMg As String = ""

    Private mTableClient As New DataTable
    Private mDateNaisssance As Date
    ''' <summary>
    ''' For a Date field, Nothing means Date.MinValue (January 1 of year 1), so this initializer has
    ''' the same effect as leaving the field unset.
    ''' </summary>
    Private mDateNaissanceActuel As Date = Nothing
    Private mAgeHorsLimites As Boolean
    Private mVieExist As Boolean = False
    Private mMaladieGraveExist As Boolean = False
    Private mAssurDetteExist As Boolean = False
    ''' <summary>
    ''' Set while returning from the address form so that handlers can tell a post-back from a user
    ''' edit.
    ''' </summary>
    Private mPosting As Boolean = False 'Used when coming back from Address form.
    'Flag for the "-1" special case (a new client was inserted or not)
    Private mGetNewClientNumber As Boolean = False
    'Flag for Loading form
    Private mLoading As Boolean = True
    'Flag for end of loading process
    Private mEndLoad As Boolean = False
    'Flag for saving status
    Private mClientSauverOk As Boolean = False

    ''' <summary>
    ''' Int16 caps this age at 32767, ample for any age that passes the range checks above.
    ''' </summary>
    Private mAgePPA As Int16 = 0
    ''' <summary>
    ''' The array stays Nothing until it is sized, so any read must first check that it has been
    ''' allocated.
    ''' </summary>
    Private mIndexNoClient() As Int32

    'Flag to indicate gender and smoker status
    Private mSexe As String = "H"
    Private mSmoker As String = "Non"

#End Region

#End Region

    ''' <summary>
    ''' Field initializers, including the address form, rider form, client object and client table,
    ''' run before InitializeComponent creates the controls, so they already exist when the control
    ''' setup begins.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
