' Declares a two-client form: a toolbar with a progress bar, a two-page tab control with split
' containers, an OleDb adapter with its connection and four commands, and two C1 reports. It also
' holds a configuration form, a summary form and a client object for each of the two clients, plus
' shared report objects, state flags and message texts. Dispose releases the component container
' before the base form. Option Compare Text makes string comparisons with operators in this file
' ignore case.
Option Compare Text

Imports BelneLin
Imports Bytescout.BarCode
Imports C1.C1Report

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_Multi
    Inherits System.Windows.Forms.Form

    'Multi-Soumission principal form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' is not touched; components may also be Nothing if the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TStrip_Multi As System.Windows.Forms.ToolStrip
    Friend WithEvents tbarLblMulti As System.Windows.Forms.ToolStripLabel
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
    Friend WithEvents tab_Multi As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents SplitCont_Config As System.Windows.Forms.SplitContainer
    Friend WithEvents DsClient1 As IxnoDex.dsClient
    Friend WithEvents OleDbDAClient As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCntClient As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents SplitCont_Summary As System.Windows.Forms.SplitContainer
    Friend WithEvents TStrip_Summary As System.Windows.Forms.ToolStrip
    Friend WithEvents TStrip_ImpAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents TStrip_ImpSummary As System.Windows.Forms.ToolStripButton
    Friend WithEvents C1R_Multi As C1.C1Report.C1Report
    Friend WithEvents C1R_Temporary As C1.C1Report.C1Report

#Region "Constant definitions"

    Private Const ModuleName As String = "Multi main form "

    ''' <summary>
    ''' Zero-based tab indices: 0 for configuration and 1 for summary.
    ''' </summary>
    Private Const mConfigurationTab As Integer = 0
    Private Const mSummaryTab As Integer = 1

    ''' <summary>
    ''' The client and capital keys are strings, so they compare against text values; "1" selects
    ''' the first of each pair and "2" the second.
    ''' </summary>
    Private Const mFirstClient As String = "1"
    Private Const mSecondClient As String = "2"

    Private Const mFirstCapital As String = "1"
    Private Const mSecondCapital As String = "2"

#End Region

#Region "Dimensions"

    ''' <summary>
    ''' Each pair of forms is created by a field initializer, so all of them exist before the
    ''' constructor body calls InitializeComponent.
    ''' </summary>
    Private frmConfiguration1 As New F_MultiConfig
    Private frmConfiguration2 As New F_MultiConfig

    Private frmSummary1 As New F_MultiSummary
    Private frmSummary2 As New F_MultiSummary

    Private frmPrintOptions As New F_PrintOptions

    ''' <summary>
    ''' One c_Client per client, matching mFirstClient and mSecondClient.
    ''' </summary>
    Private mClient1 As New c_Client
    Private mClient2 As New c_Client

    Private mCdRomConfiguration As New C_CdRomConfig

    ''' <summary>
    ''' No New here, so these report and label objects stay Nothing until assigned.
    ''' </summary>
    Private mLabels As C_T10T20_Labels

    Private mVieReport As C_T10T20Rap 'ViE report (# 08-017-B)
    Private mMgReport As CTempMgRap

    ''' <summary>
    ''' mLoading starts True and mProcessing starts False.
    ''' </summary>
    Private mLoading As Boolean = True
    Private mProcessing As Boolean = False

    'Added(2008-07-08)(# 08-177-C)
    Private mReportCompleted As Boolean = True

    ''' <summary>
    ''' These message texts start empty, so any use before assignment shows a blank message.
    ''' </summary>
    Private mNoSummary As String = ""
    Private mNoSelection As String = ""
    Private mContinue As String = ""
    Private mMinimalAmount As String = ""
    Private mSuccessfulUpdate As String = ""
    Private mNotAvailable As String = ""
    Private mWithRDP15 As String = ""
    Private mWithRDP65 As String = ""

#End Region

    ''' <summary>
    ''' Field initializers, including the New instances above, run before InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
