' A dialog that shows a grid of monthly premiums: two terms (T10 and T20) for each of three
' insured capital amounts. The caller sets the insured's data through the properties, then calls
' INIT_SCREEN. INIT_SCREEN picks French or English captions from g_s_Lang, copies the data into
' one CT10T20Taux, and runs CalcPrimes six times, writing each PrimeTotalMens into its grid label.
' The properties must be set before INIT_SCREEN, because later changes do not recompute any
' premium. The Continue button closes the form.
Option Compare Text
Public Class F_SOM_T10T20

#Region "Variables privées"
    ''' <summary>
    ''' Built in INIT_SCREEN with the language that matches g_s_Lang.
    ''' </summary>
    Private coT10T20Labels As C_T10T20_Labels
    ''' <summary>
    ''' CN_CapAss1 to CN_CapAss3 each feed both the T10 and the T20 premium label with the same
    ''' index, so CapAss2 drives lbl_T10_Cap2 and lbl_T20_Cap2.
    ''' </summary>
    Private CN_CapAss1 As Decimal
    Private CN_CapAss2 As Decimal
    Private CN_CapAss3 As Decimal
    Private CS_Prenom As String
    Private CS_Nom As String
    ''' <summary>
    ''' These fields are only read when INIT_SCREEN copies them into the calculation object.
    ''' </summary>
    Private ceSexe As eSexe
    Private cbFumeur As Boolean
    Private cdDateNaiss As Date
    Private ciAgeDA As Integer
    Private cnCapAssDMA As Decimal
    Private cbDMA As Boolean
    Private cbExoneration As Boolean
#End Region

#Region "Accesseurs"
    Public Property CapAss1() As Decimal
        Get
            Return CN_CapAss1
        End Get
        Set(ByVal Value As Decimal)
            CN_CapAss1 = Value
            ' The capital caption refreshes as soon as the value is set, but the premiums for it
            ' appear only when INIT_SCREEN runs.
            lbl_Capital1.Text = FORMATER_Dollar_PasCenne(CN_CapAss1)
        End Set
    End Property
    Public Property CapAss2() As Decimal
        Get
            Return CN_CapAss2
        End Get
        Set(ByVal Value As Decimal)
            CN_CapAss2 = Value
            lbl_Capital2.Text = FORMATER_Dollar_PasCenne(CN_CapAss2)
        End Set
    End Property
    Public Property CapAss3() As Decimal
        Get
            Return CN_CapAss3
        End Get
        Set(ByVal Value As Decimal)
            CN_CapAss3 = Value
            lbl_Capital3.Text = FORMATER_Dollar_PasCenne(CN_CapAss3)
        End Set
    End Property
    Public Property Prenom() As String
        Get
            Return CS_Prenom
        End Get
        Set(ByVal Value As String)
            CS_Prenom = Value
            ' The full caption is rebuilt from both names on each set, so either name can be
            ' assigned first. A name still unset is Nothing, which concatenates as an empty
            ' string.
            SetPrenomEtNom()
        End Set
    End Property
    Public Property Nom() As String
        Get
            Return CS_Nom
        End Get
        Set(ByVal Value As String)
            CS_Nom = Value
            SetPrenomEtNom()
        End Set
    End Property
    Public Property Sexe() As eSexe
        Get
            Return ceSexe
        End Get
        Set(ByVal Value As eSexe)
            ceSexe = Value
        End Set
    End Property
    Public Property Fumeur() As Boolean
        Get
            Return cbFumeur
        End Get
        Set(ByVal Value As Boolean)
            cbFumeur = Value
        End Set
    End Property
    Public Property DateNaiss() As Date
        Get
            Return cdDateNaiss
        End Get
        Set(ByVal Value As Date)
            cdDateNaiss = Value
        End Set
    End Property
    Public Property AgeDA() As Integer
        Get
            Return ciAgeDA
        End Get
        Set(ByVal Value As Integer)
            ciAgeDA = Value
        End Set
    End Property
    Public Property DMA() As Boolean
        Get
            Return cbDMA
        End Get
        Set(ByVal Value As Boolean)
            cbDMA = Value
        End Set
    End Property
    Public Property Exoneration() As Boolean
        Get
            Return cbExoneration
        End Get
        Set(ByVal Value As Boolean)
            cbExoneration = Value
        End Set
    End Property
    Public Property CapAssDMA() As Decimal
        Get
            Return cnCapAssDMA
        End Get
        Set(ByVal Value As Decimal)
            cnCapAssDMA = Value
        End Set
    End Property
#End Region

#Region "Méthodes privées"
    ''' <summary>
    ''' Because of Option Compare Text, "f" also selects French. Any other value, including an empty
    ''' one, gives the English caption.
    ''' </summary>
    Private Sub SetPrenomEtNom()
        If g_s_Lang = "F" Then
            lbl_NomPrenom.Text = "Une assurance vie temporaire pour " & Prenom & " " & Nom
        Else
            lbl_NomPrenom.Text = "Term life insurance for " & Prenom & " " & Nom
        End If
    End Sub
    ''' <summary>
    ''' Closing the form ends its ShowDialog and enables again the windows that the dialog had
    ''' disabled.
    ''' </summary>
    Private Sub cmd_Continue_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles cmd_Continue.Click
        ' ====================================================================================================
        ' BUT: Ferme l'écran
        ' ====================================================================================================
        Me.Close()
    End Sub
#End Region

#Region "Méthodes public"
    ''' <summary>
    ''' Runs the calculation for each pairing of term and capital. The term comes first, so T10
    ''' fills the three T10 labels before T20 fills the three T20 labels.
    ''' </summary>
    Public Function INIT_SCREEN() As Boolean
        ' ====================================================================================================
        ' BUT: Initialiser les composantes de l'écran selon les paramètres
        ' ====================================================================================================
        ' Initialise les labels
        Dim oTx10 As CT10T20Taux = New CT10T20Taux()

        ' This is the same case-insensitive test as SetPrenomEtNom, so the captions and the name
        ' line always use the same language.
        If g_s_Lang = "F" Then
            coT10T20Labels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.French)
            lblPrimeMens.Text = "Prime Mensuelle pour un capital de :"
            lblT10.Text = "Temporaire 10 ans"
            lblT20.Text = "Temporaire 20 ans"
            cmd_Continue.Text = "Continuer"
            lblAdmin.Text = "* Prime incluant le rabais de frais administratif"
            Me.Text = "Soumission T10-T20"
        Else
            coT10T20Labels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.English)
            lblPrimeMens.Text = "Monthly premium for :"
            lblT10.Text = "Term 10 years"
            lblT20.Text = "Term 20 years"
            cmd_Continue.Text = "Continue"
            lblAdmin.Text = "* Premium including the administration fee rebate"
            Me.Text = "Illustration T10-T20"
        End If

        ' Initialise la classe de calcul
        oTx10.Exoneration = Exoneration
        ' The insured's profile is copied only once. Between the six runs only T10T20 and CapAss
        ' change, so all six premiums share the same age, sex, smoker, DMA and Exoneration
        ' settings.
        oTx10.DMA = DMA
        oTx10.CapAssDMA = CapAssDMA
        oTx10.DateNaiss = DateNaiss
        oTx10.AgeDA = AgeDA
        oTx10.Sexe = Sexe
        oTx10.Fumeur = Fumeur
        oTx10.T10T20 = eT10T20.T10
        oTx10.CapAss = CapAss1
        ' CalcPrimes must follow the T10T20 and CapAss assignments. PrimeTotalMens is read right
        ' away because the next CalcPrimes on the same object replaces it.
        oTx10.CalcPrimes(False)
        lbl_T10_Cap1.Text = FORMATER_Dollar_AvecCenne(oTx10.PrimeTotalMens)

        ' Each block sets both the term and the capital before calculating, so no block depends on
        ' values left by the one before it.
        oTx10.T10T20 = eT10T20.T10
        oTx10.CapAss = CapAss2
        oTx10.CalcPrimes(False)
        lbl_T10_Cap2.Text = FORMATER_Dollar_AvecCenne(oTx10.PrimeTotalMens)

        oTx10.T10T20 = eT10T20.T10
        oTx10.CapAss = CapAss3
        oTx10.CalcPrimes(False)
        lbl_T10_Cap3.Text = FORMATER_Dollar_AvecCenne(oTx10.PrimeTotalMens)

        ' The three capitals are repeated in the same order for T20, which keeps each T20 label in
        ' line with the T10 label above it.
        oTx10.T10T20 = eT10T20.T20
        oTx10.CapAss = CapAss1
        oTx10.CalcPrimes(False)
        lbl_T20_Cap1.Text = FORMATER_Dollar_AvecCenne(oTx10.PrimeTotalMens)

        oTx10.T10T20 = eT10T20.T20
        oTx10.CapAss = CapAss2
        oTx10.CalcPrimes(False)
        lbl_T20_Cap2.Text = FORMATER_Dollar_AvecCenne(oTx10.PrimeTotalMens)

        oTx10.T10T20 = eT10T20.T20
        oTx10.CapAss = CapAss3
        oTx10.CalcPrimes(False)
        lbl_T20_Cap3.Text = FORMATER_Dollar_AvecCenne(oTx10.PrimeTotalMens)

    End Function
#End Region

    Private Sub F_SOM_T10T20_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
