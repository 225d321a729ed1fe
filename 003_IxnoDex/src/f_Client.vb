' Declares the designer part of a partial Windows Forms class: a toolbar, text, masked and combo
' boxes, error providers, a deletion grid with its buttons, and an OleDb connection with select,
' insert, update and delete commands feeding one data adapter and a dsClient instance. Below them
' sit the form's own state fields (a table and view, flags and default codes), which start at
' fixed values. The constructor must run InitializeComponent before any control field is used.
' Text comparison makes string =, <, > and Like in this file ignore case, following the system
' locale.
Option Compare Text

Imports System.Data.OleDb
Imports Infragistics.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f_Client
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the component container is disposed here, and only on an explicit dispose; on a
        ' finalizer call (disposing False) managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must run on every path so the form's own window handle and child controls
        ' are released.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls with Handles clauses; each
    ''' field is Nothing until assigned.
    ''' </summary>
    Friend WithEvents TStrip_Client As System.Windows.Forms.ToolStrip
    Friend WithEvents tbarLblClient As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnNewClient As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarLblChoixClient As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tbarCboClient As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnModifer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarLbl_Blancs_2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tbarBtnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbarBtnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbarLbl_Blancs_1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblTitre As System.Windows.Forms.Label
    Friend WithEvents tlpClient As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblNom As System.Windows.Forms.Label
    Friend WithEvents lblPrenom As System.Windows.Forms.Label
    Friend WithEvents lblSexe As System.Windows.Forms.Label
    Friend WithEvents lblFumeur As System.Windows.Forms.Label
    Friend WithEvents txtNomClient As System.Windows.Forms.TextBox
    Friend WithEvents txtPrenomClient As System.Windows.Forms.TextBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents lblDdN As System.Windows.Forms.Label
    Friend WithEvents lblAge As System.Windows.Forms.Label
    Friend WithEvents lblAdresse As System.Windows.Forms.Label
    Friend WithEvents lblVille As System.Windows.Forms.Label
    Friend WithEvents lblProvince As System.Windows.Forms.Label
    Friend WithEvents lblCodePostal As System.Windows.Forms.Label
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents txtAdresse As System.Windows.Forms.TextBox
    Friend WithEvents txtVille As System.Windows.Forms.TextBox
    Friend WithEvents txtProvince As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents NomErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents PrenomErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtCodePostal As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtTelephone As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtDateNais As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' The four commands and the connection are separate fields, so their SQL and parameters can be
    ''' set independently of the adapter that uses them.
    ''' </summary>
    Friend WithEvents OleDbCntClient As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDAClient As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DsClient1 As dsClient
    Friend WithEvents lblFormatDate As System.Windows.Forms.Label
    Friend WithEvents DateNaisErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtNoClient As System.Windows.Forms.TextBox
    Friend WithEvents txtPos As System.Windows.Forms.TextBox
    Friend WithEvents cmd_Quit_Delete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmd_Delete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_Cli_Del As System.Windows.Forms.TextBox
    Friend WithEvents grd_Cli_Del As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cbo_U_Sexe As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbo_U_Fumeur As Infragistics.Win.UltraWinGrid.UltraCombo

    Const cMOD_NAME As String = "Forme Client"
    ''' <summary>
    ''' Both objects are created empty with the form and are not linked to each other or to any data
    ''' here.
    ''' </summary>
    Private m_tbl_Client As New DataTable
    Private m_dvw_Client As New DataView
    ''' <summary>
    ''' Stays Nothing until an array is assigned, so code reading it must check for Nothing first.
    ''' </summary>
    Private m_aIndexNoClient As Integer()
    ''' <summary>
    ''' Friend rather than Private, so other code in the same assembly can read or set this flag.
    ''' </summary>
    Friend bNouvClient_A_Sauver As Boolean = False
    Public bClientSauverOk As Boolean
    Private m_NbClientDeleted As Integer
    ''' <summary>
    ''' Default codes used until changed, "H" and "Non"; with Option Compare Text, a comparison with
    ''' "h" or "NON" is also equal.
    ''' </summary>
    Private m_CdSexe As String = "H"
    Private m_CdFumeur As String = "Non"
    Private m_DateNais As Date
    Private m_Age_PPA As Short = 0
    ''' <summary>
    ''' Two fields on one line: m_b_Posting starts False, and only m_b_Loading starts True.
    ''' </summary>
    Private m_b_Posting As Boolean, m_b_Loading As Boolean = True
    Private m_b_Fin_Load As Boolean = False
    Private m_b_AgeHorsLimites As Boolean
    ''' <summary>
    ''' Converting Nothing to Date gives Date.MinValue (1 January of year 1), so this field holds
    ''' that value until it is set.
    ''' </summary>
    Private m_dDateNaisActuel As Date = CDate(Nothing)
    Private bGetNewClientNumber As Boolean = False

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent runs, so it comes first in the
    ''' constructor, before any other form code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
