Option Compare Text

Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form

    ''' <summary>
    ''' These are built before the constructor body, so they already exist when InitializeComponent
    ''' fires events.
    ''' </summary>
    Friend m_cProg_A As New c_AssDette                      'Class contenant programme avec tt le détail des réponses
    Friend m_cClient_EC As New c_Client

    Friend m_cCALC As New cCALC_AssDette                    'Class contenant toutes les décl.  var. pour n'importe quel €. Avec mt ou en t.
    Private m_b_CallFromMulti As Boolean = False          'Peut être appelée d'un autre form (donc mode multi-lignes)
    Private m_FraisAdmin_An As Decimal = 75


    Friend m_b_Loading As Boolean = True                    'Si le Form_Load n'est pas terminé, ne pas effectuer le SSTab1_Click, car pas réinstancié
    Private m_b_Fin_Load As Boolean = False                 'Indique que l'instanciation dans Form load est terminée et efectue le ps OPT_click
    Private m_b_Tout_A_Calculer As Boolean = False          'Indique qu'on doit tout calculer car fonction pas à jour
    Private m_b_CALC_T_EnCours As Boolean = False           'Empêche de faire des boucles en cascade en appelant CALC_TOT (qui appelle SSTAB_click )
    Private m_b_RTB_Actif As Boolean = False                'Active l'affichage de la case de compar et dans le updt des alerte dde réescrire les calculs

    Private m_datPrimes As New DataTable
    'Counter
    Private iCmptGF As Long = 0                             'Compteur des grilles de protection
    Private iCmptLF As Long = 0                             'Compteur des grilles de Lignes


    Private dt_AsDet_Protections As New DataTable
    Private dt_AsDet_Avenants As New DataTable
    Private dt_AsDet_Compar As New DataTable

    Private m_dt_AsDet_ExigencesSel As New DataTable
    Private m_dt_AsDet_ExigencesSelVie As New DataTable
    Private m_dt_AsDet_ValAssVie As New DataTable
    Private m_dt_AsDet_CharteVie1 As New DataTable
    Private m_dt_AsDet_CharteVie2 As New DataTable

    'TYPES
    Private tblMtPrimesMensComp(6) As stMtPrimesMensComp                            'Table avec les montants de primes
    ''' <summary>
    ''' (6) is the upper bound, so both tables hold 7 entries, indexes 0 to 6; keep the two sizes
    ''' the same.
    ''' </summary>
    Private tblMtPrimesMensCompStr(6) As stMtPrimesMensCompStr                      'Table avec les montants de primes en String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only on an explicit dispose are the components released; from the finalizer, managed
        ' objects are left alone. components stays Nothing if the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is always disposed last, whatever the branch above did.
        MyBase.Dispose(disposing)
    End Sub

End Class
