Imports IxnoDex.EC_CheminDAcces
Imports IxnoDex.CI_Form
Imports RB = IxnoDex.EC_RessourcesBase
Imports PB = IxnoDex.Produit.Base
Imports IxnoDex.CSp.Sp
Imports C = IxnoDex.TO_NOM_CONSTANTES.CH_DB_PAIRE
Imports IxnoDex.TO_NOM_CONSTANTES


Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form

#Region "Attributes"

    Private m_cProg_A As New cPaire_A                   '-- Utilité d'accès aux fonctions principales du programme
    Private m_cClient_EC As New c_Client                '-- Classe permettant de déterminer si un client est un EC  
    Private m_cCALC As New cCALC_Paire
    Private m_RepActuel As New c_Representant

    '-- Utilisés afin de déterminer si le I_Form est en cours de chargement
    Private m_b_Loading As Boolean = True
    Private m_b_Fin_Load As Boolean = False

    '-- Utiliser pour savoir si l'utilisateur a cliquer" a tout calculé"
    Private m_b_A_Tout_A_Calculer As Boolean = False
    Private m_b_CALC_A_T_EnCours As Boolean = False
    Private m_b_RTB_Actif As Boolean = False
    Private m_B_A_GAR_GA_Bloquee As Boolean = False

    Private m_datPrimes As New DataTable

#End Region

#Region "Table des produit (informatisée)"

    Private dt_Paire_Principal As New DataTable
    Private dt_Paire_Protections As New DataTable
    Private dt_Paire_Avenants As New DataTable

    ''' <summary>
    ''' Each comparison table is its own instance, so changes to one never show in another.
    ''' </summary>
    Private dt_Paire_Compar_Paire_Int_65_Idem As New DataTable
    Private dt_Paire_Compar_Paire_Int_65_1 As New DataTable
    Private dt_Paire_Compar_Paire_Int_5_Idem As New DataTable
    Private dt_Paire_Compar_Paire_Int_5_1 As New DataTable
    Private dt_Paire_Compar_Paire_Int_2_Idem As New DataTable
    Private dt_Paire_Compar_Paire_Int_2_1 As New DataTable

    Private dt_Paire_Compar_Paire_NInt_65_Idem As New DataTable
    Private dt_Paire_Compar_Paire_NInt_65_1 As New DataTable
    Private dt_Paire_Compar_Paire_NInt_5_Idem As New DataTable
    Private dt_Paire_Compar_Paire_NInt_5_1 As New DataTable
    Private dt_Paire_Compar_Paire_NInt_2_Idem As New DataTable
    Private dt_Paire_Compar_Paire_NInt_2_1 As New DataTable

#End Region

    ''' <summary>
    ''' Bound 18 gives 19 elements, indices 0 through 18.
    ''' </summary>
    Private tblMtPrimesMensCompStr(18) As stMtPrimesMensCompStr       '-- Décèle la structure d'information relative à la prime 

    'Requise par le Concepteur Windows Form

    ''' <summary>
    ''' Field initializers above run before this body, so the tables and helper objects already
    ''' exist when InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        '-- Ceci effectue un appel requis pour le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization. The field
        ' may be Nothing, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called on every path, including finalization, so the base form still releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
