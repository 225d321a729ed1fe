Imports System.Data.Common
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.Content
Imports PdfSharp.Pdf.Content.Objects
Imports PdfSharp.Pdf.IO
Imports Xunit

''' <summary>
''' The multiple quote (F_Multi) as fMain opens it: two client panels (F_MultiConfig), the summary
''' grids (F_MultiSummary) priced from the seeded rates, the save, the printouts and the refusals;
''' then the rules of CTempMgTaux and of the grids they rest on.
''' </summary>
Public Class MultiTests

#Region "Helpers"

    ''' <summary>fMain started and the multiple quote opened by choosing "VIE temporaire" in the product list.</summary>
    Private Shared Function OuvrirMulti() As F_Multi
        Dim frmPrincipal As fMain = Demarrer()
        If frmMulti IsNot Nothing Then frmMulti.Hide()
        Boites.Repondre(Sub() frmPrincipal.cbo_U_Produit.Value = "Cd_AssDette")
        Boites.Repondre(Sub() frmPrincipal.cbo_U_Produit.Value = "Cd_VieTmp")
        ' The runner gives each test the machine's culture: the form's language sets it back as fMain does.
        Boites.Repondre(Sub() frmMulti.InitializeLanguage())
        Return frmMulti
    End Function

    Private Shared Function Panneau(ByVal frm As F_Multi, ByVal n As Integer) As F_MultiConfig
        Return CType(If(n = 1, frm.SplitCont_Config.Panel1, frm.SplitCont_Config.Panel2).Controls(0), F_MultiConfig)
    End Function

    Private Shared Function Sommaire(ByVal frm As F_Multi, ByVal n As Integer) As F_MultiSummary
        Return CType(If(n = 1, frm.SplitCont_Summary.Panel1, frm.SplitCont_Summary.Panel2).Controls(0), F_MultiSummary)
    End Function

    ''' <summary>A control the form keeps Private (WithEvents: a property), such as the birth date.</summary>
    Private Shared Function Prive(Of T)(ByVal cfg As F_MultiConfig, ByVal sNom As String) As T
        Return CType(GetType(F_MultiConfig).GetProperty(sNom, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(cfg), T)
    End Function

    Private Shared Sub ChoisirClient(ByVal cfg As F_MultiConfig, ByVal sNom As String, ByVal sPrenom As String)
        Dim iIndex As Integer = cfg.cbo_Client.Items.IndexOf(sNom & ", " & sPrenom)
        Assert.True(iIndex > 0, sNom & " absent de la liste")
        Assert.Empty(Boites.Repondre(Sub() cfg.cbo_Client.SelectedIndex = iIndex))
    End Sub

    ''' <summary>A client made in f_Client and chosen in panel 1 of the multiple quote, term life checked.</summary>
    Private Shared Function MultiVie(ByVal sNom As String, ByVal sPrenom As String, ByVal dNais As Date, Optional ByVal sSexe As String = "H") As F_Multi
        Demarrer()
        CreerClient(sNom, sPrenom, dNais, sSexe)
        Dim frm As F_Multi = OuvrirMulti()
        RetourConfiguration(frm)
        ChoisirClient(Panneau(frm, 1), sNom, sPrenom)
        Panneau(frm, 1).chk_Vie.Checked = True
        Return frm
    End Function

    Private Shared Function AllerAuSommaire(ByVal frm As F_Multi) As List(Of String)
        Return Boites.Repondre(Sub() frm.tab_Multi.SelectedTab = frm.tab_Multi.Tabs(1))
    End Function

    Private Shared Sub RetourConfiguration(ByVal frm As F_Multi)
        Boites.Repondre(Sub() frm.tab_Multi.SelectedTab = frm.tab_Multi.Tabs(0))
    End Sub

    ''' <summary>Leaving a money box: its own validation runs.</summary>
    Private Shared Sub Quitter(ByVal txt As LS_dotNetControls.MoneyTextBox)
        GetType(Control).GetMethod("OnValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(txt, {New System.ComponentModel.CancelEventArgs})
    End Sub

    Private Shared Function Connexion(ByVal iMdb As Short) As DbConnection
        Dim cnx As DbConnection = CType(Activator.CreateInstance(GetType(F_Multi).Assembly.GetType("System.Data.OleDb.OleDbConnection"), GET_ConnectString_MDB(iMdb)), DbConnection)
        cnx.Open()
        Return cnx
    End Function

    ''' <summary>The rows a query returns, read through the program's database layer.</summary>
    Private Shared Function Lire(ByVal iMdb As Short, ByVal sSql As String, ByVal ParamArray oValeurs() As Object) As DataTable
        Using cnx As DbConnection = Connexion(iMdb)
            Using cmd As DbCommand = cnx.CreateCommand()
                cmd.CommandText = sSql
                For Each oValeur As Object In oValeurs
                    Dim oParam As DbParameter = cmd.CreateParameter()
                    oParam.Value = oValeur
                    cmd.Parameters.Add(oParam)
                Next
                Dim dt As New DataTable
                dt.Load(cmd.ExecuteReader())
                Return dt
            End Using
        End Using
    End Function

    ''' <summary>The seeded TAUX of a term table (issue rate, DUREE 0, band STB1) or of a rider table.</summary>
    Private Shared Function Taux(ByVal sTable As String, ByVal sPlan As String, ByVal iAge As Integer, ByVal sSexe As String, ByVal sFumeur As String, Optional ByVal sBande As String = Nothing) As Decimal
        Dim dt As DataTable
        If sBande Is Nothing Then
            dt = Lire(1, "SELECT TAUX FROM " & sTable & " WHERE AGE = ? AND CD_PLAN = ? AND SEXE = ? AND FUMEUR = ?", iAge, sPlan, sSexe, sFumeur)
        Else
            dt = Lire(1, "SELECT TAUX FROM " & sTable & " WHERE AGE = ? AND DUREE = 0 AND CD_PLAN = ? AND SEXE = ? AND FUMEUR = ? AND STB1 = ?", iAge, sPlan, sSexe, sFumeur, sBande)
        End If
        Assert.Equal(1, dt.Rows.Count)
        Return CDec(dt.Rows(0)(0))
    End Function

    ''' <summary>Annual premium per 1000 of capital at the rate; the month is 9 % of it, plus 9 % of the fee.</summary>
    Private Shared Function PrimeAnnuelle(ByVal dCapAss As Decimal, ByVal dTaux As Decimal) As Decimal
        Return ArrondirMtDecimal_2decimalesT10T20(dCapAss / 1000D * dTaux)
    End Function

    Private Shared Function PrimeMensuelle(ByVal dPrimeAn As Decimal) As Decimal
        Dim oConfig As New C_CdRomConfig
        oConfig.LoadConfig()
        Return ArrondirMtDecimal_2decimalesT10T20(dPrimeAn * 0.09D) + ArrondirMtDecimal_2decimalesT10T20(oConfig.FraisAdminStandAlone * 0.09D)
    End Function

    ''' <summary>The newest file of the temp folder with this prefix, written since dDepuis.</summary>
    Private Shared Function FichierTemp(ByVal sPrefixe As String, ByVal dDepuis As Date) As String
        Return New DirectoryInfo(Path.GetTempPath).GetFiles(sPrefixe & "*.pdf").Where(Function(f) f.LastWriteTime >= dDepuis) _
            .OrderByDescending(Function(f) f.LastWriteTime).Select(Function(f) f.FullName).FirstOrDefault
    End Function

    ''' <summary>
    ''' Two clients made in f_Client and chosen in the two panels. Client 1 (man, non-smoker):
    ''' term life and critical illness at their default capitals. Client 2 (woman, made a smoker in
    ''' the panel): term life and ASSUR-DETTE (class 1A, salary 60 000, lines at 500 $).
    ''' </summary>
    Private Class DeuxClients
        Public frm As F_Multi
        Public sNom1, sNom2 As String
        Public dNais1 As Date = #6/15/1980#
        Public dNais2 As Date = #3/10/1990#
        Public iNo1, iNo2 As Integer

        Public Sub New()
            Demarrer()
            sNom1 = NomUnique("Multun")
            sNom2 = NomUnique("Multdeux")
            iNo1 = CreerClient(sNom1, "Paul", dNais1, "H")
            iNo2 = CreerClient(sNom2, "Lise", dNais2, "F")
            frm = OuvrirMulti()
            RetourConfiguration(frm)

            Dim cfg1 As F_MultiConfig = Panneau(frm, 1)
            ChoisirClient(cfg1, sNom1, "Paul")
            cfg1.chk_Vie.Checked = True
            cfg1.chk_MaladieGrave.Checked = True

            Dim cfg2 As F_MultiConfig = Panneau(frm, 2)
            ChoisirClient(cfg2, sNom2, "Lise")
            cfg2.cbo_U_Fumeur.Value = "Oui"
            cfg2.chk_Vie.Checked = True
            cfg2.chk_AssurDette.Checked = True
            cfg2.cbo_Classe.Value = "1A"
            cfg2.txt_SalaireAnn.Text = "60000"
            Quitter(cfg2.txt_SalaireAnn)
        End Sub

        ''' <summary>The summary built, then T10 / capital 1 and T75 / capital 2 critical illness chosen for
        ''' client 1, T80 / capital 1 and the level ASSUR-DETTE of line 1 for client 2.</summary>
        Public Sub Choisir()
            Assert.Empty(AllerAuSommaire(frm))
            With Sommaire(frm, 1)
                Assert.Empty(Boites.Repondre(Sub() .grdVie.CurrentCell = .grdVie.Item(1, 0)))
                Assert.Empty(Boites.Repondre(Sub() .grdMaladieGrave.CurrentCell = .grdMaladieGrave.Item(6, 1)))
            End With
            With Sommaire(frm, 2)
                Assert.Empty(Boites.Repondre(Sub() .grdVie.CurrentCell = .grdVie.Item(6, 0)))
                Assert.Empty(Boites.Repondre(Sub() .grdAssurDette.CurrentCell = .grdAssurDette.Item(2, 0)))
            End With
        End Sub
    End Class

#End Region

#Region "Jobs"

    <Fact>
    Public Sub Ouverture_DepuisLaListeDeProduits_DeuxPanneauxClients()
        Dim frm As F_Multi = OuvrirMulti()

        Assert.True(frm.Visible)
        Assert.Equal("Client #1 :", Panneau(frm, 1).lblClient.Text)
        Assert.Equal("Client #2 :", Panneau(frm, 2).lblClient.Text)
        Assert.Equal("Insérer un nouveau client...", Panneau(frm, 1).cbo_Client.Items(0))
        Assert.IsType(Of F_MultiSummary)(Sommaire(frm, 2))
    End Sub

    <Fact>
    Public Sub Sommaire_PrimesVieMgAssurDette_TauxDeLaBase_ChoixAdditionnes()
        Dim o As New DeuxClients
        Dim iAge1 As Integer = CALC_AGE_DA(o.dNais1)
        Dim iAge2 As Integer = CALC_AGE_DA(o.dNais2)
        o.Choisir()

        ' Client 1, man non-smoker: life 100 000 (band 02) T10, critical illness 50 000 (band 01) T75, 25 illnesses, life type.
        Dim dVieT10 As Decimal = PrimeAnnuelle(100000D, Taux("t_t10t20vie", "TV10R", iAge1, "M", "N", "02"))
        Dim dMgT75 As Decimal = PrimeAnnuelle(50000D, Taux("t_tmg", "T75V5", iAge1, "M", "N", "01"))
        ' Client 2, woman smoker: life 100 000 T80.
        Dim dVie2T80 As Decimal = PrimeAnnuelle(100000D, Taux("t_t10t20vie", "TV80N", iAge2, "F", "S", "02"))

        With Sommaire(o.frm, 1)
            Assert.Equal(dVieT10, .VieCapital1T10.PrimeVie)
            Assert.Equal(FORMATER_Dollar_AvecCenne(PrimeMensuelle(dVieT10)), .grdVie.Item(1, 0).Value)
            Assert.Equal(dMgT75, .MgCapital2T75.PrimeMg)
            Assert.Equal(FORMATER_Dollar_AvecCenne(PrimeMensuelle(dMgT75)), .grdMaladieGrave.Item(6, 1).Value)
            Assert.Equal(FORMATER_Dollar_AvecCenne(PrimeMensuelle(dVieT10) + PrimeMensuelle(dMgT75)), .lblMonthlyPrime.Text)
            Assert.Equal(CapitalType.Capital2, .ClientSelectedOptions.MgInsuredCapital)
        End With
        With Sommaire(o.frm, 2)
            Assert.Equal(dVie2T80, .VieCapital1T80.PrimeVie)
            Assert.Equal(0, .grdMaladieGrave.Rows.Count)
            ' ASSUR-DETTE: one row per line of 500 $, priced by F_AssDette; the level premium is chosen.
            Assert.Equal(2, .grdAssurDette.Rows.Count)
            Dim dAd As Decimal = .AssurDetteCapital1CalculNiv.AD__Tot_Primes_Ms
            Assert.True(dAd >= 12D)
            Assert.Equal(FORMATER_Dollar_AvecCenne(dAd), .grdAssurDette.Item(2, 0).Value)
            Assert.Equal(FORMATER_Dollar_AvecCenne(PrimeMensuelle(dVie2T80) + dAd), .lblMonthlyPrime.Text)
        End With
    End Sub

    <Fact>
    Public Sub Sauvegarde_ClientsEtChoix_RelusAuRetour()
        Dim o As New DeuxClients
        o.Choisir()

        Assert.Equal({"Mise à jour complétée avec succès."}, Boites.Repondre(Sub() o.frm.tbarBtnSave.PerformClick()))

        Dim rVie As DataRow = Lire(0, "SELECT * FROM t_Multi_Vie WHERE NoClient = ?", o.iNo1).Rows(0)
        Assert.Equal(100000D, CDec(rVie("CapAss1")))
        Assert.True(CBool(rVie("T10")))
        Assert.Equal(CapitalType.Capital1, CType(CInt(rVie("SelectCapAss")), CapitalType))
        Dim rMg As DataRow = Lire(0, "SELECT * FROM t_Multi_MG WHERE NoClient = ?", o.iNo1).Rows(0)
        Assert.Equal("25M", rMg("MG_Cd_NbMaladie").ToString)
        Assert.True(CBool(rMg("MG_GAR_MG_VIE")) And CBool(rMg("T75")))
        Assert.Equal(CapitalType.Capital2, CType(CInt(rMg("SelectCapAss")), CapitalType))
        Dim rAd As DataRow = Lire(0, "SELECT * FROM t_Multi_AssDet WHERE NoClient = ?", o.iNo2).Rows(0)
        Assert.Equal("1_A65", rAd("StructPrime").ToString)
        Assert.Equal("1A", rAd("Classe").ToString.Trim)
        Assert.Equal(60000D, CDec(rAd("MtSalaireAnn")))
        Assert.Equal("Oui", LireClient(o.iNo2).Cl_Fumeur)
        Assert.Equal(0, Lire(0, "SELECT * FROM t_Multi_AssDet WHERE NoClient = ?", o.iNo1).Rows.Count)

        ' Load back: both panels cleared, then the clients chosen again.
        RetourConfiguration(o.frm)
        Dim cfg1 As F_MultiConfig = Panneau(o.frm, 1)
        Dim cfg2 As F_MultiConfig = Panneau(o.frm, 2)
        cfg1.RefreshConfiguration()
        cfg2.RefreshConfiguration()
        Assert.False(cfg1.chk_Vie.Checked)
        ChoisirClient(cfg1, o.sNom1, "Paul")
        ChoisirClient(cfg2, o.sNom2, "Lise")
        Assert.True(cfg1.chk_Vie.Checked And cfg1.chk_MaladieGrave.Checked)
        Assert.Equal(50000D, cfg1.txt_MgCapAss2.Value)
        Assert.Equal(6, cfg1.ClientSelectedOptions.MaladieGraveColumn)
        Assert.True(cfg2.chk_AssurDette.Checked)
        Assert.Equal("Oui", cfg2.cbo_U_Fumeur.Value)
        Assert.Equal(2, cfg2.ClientSelectedOptions.AssurDetteColumn)

        ' The rebuilt summary shows the saved choices again.
        Assert.Empty(AllerAuSommaire(o.frm))
        Assert.True(Sommaire(o.frm, 1).grdVie.Item(1, 0).Selected)
        Assert.True(Sommaire(o.frm, 2).grdAssurDette.Item(2, 0).Selected)
    End Sub

    <Fact>
    Public Sub Sauvegarde_RemboursementDePrimesVie_RevientAuRetour()
        Dim sNom As String = NomUnique("Multrdp")
        Dim frm As F_Multi = MultiVie(sNom, "Anne", Today.AddYears(-30).AddDays(-30), "F")
        Dim cfg As F_MultiConfig = Panneau(frm, 1)
        cfg.cboRdpVie.Value = "15"
        Assert.Empty(AllerAuSommaire(frm))
        Assert.Empty(Boites.Repondre(Sub() Sommaire(frm, 1).grdVie.CurrentCell = Sommaire(frm, 1).grdVie.Item(2, 1)))
        Dim sTotal As String = Sommaire(frm, 1).lblMonthlyPrime.Text
        Assert.Equal({"Mise à jour complétée avec succès."}, Boites.Repondre(Sub() frm.tbarBtnSave.PerformClick()))

        ' Clear, the client chosen again: the refund row and its choice come back in the summary.
        RetourConfiguration(frm)
        cfg.btnClearClient.PerformClick()
        ChoisirClient(cfg, sNom, "Anne")
        Assert.Empty(AllerAuSommaire(frm))
        Assert.Equal(sTotal, Sommaire(frm, 1).lblMonthlyPrime.Text)
        RetourConfiguration(frm)
        cfg.RefreshConfiguration()
    End Sub

    <Fact>
    Public Sub Impression_SommaireMultiSum_EtSoumissionsDetaillees()
        Dim o As New DeuxClients
        o.Choisir()
        Dim dDebut As Date = Now.AddSeconds(-1)

        ' Only the step that opens the PDF may complain (no PDF viewer here).
        Assert.All(Boites.Repondre(Sub() o.frm.TStrip_ImpSummary.PerformClick()), Sub(s) Assert.Contains("Sub PrintSummaryReport()", s))
        Dim sSommaire As String = FichierTemp("MultiSum_", dDebut)
        Assert.NotNull(sSommaire)
        Dim sTexte As String = TextePdf(sSommaire)
        Assert.Contains("Paul " & o.sNom1, sTexte)
        Assert.Contains("Lise " & o.sNom2, sTexte)
        Assert.Contains(CStr(Sommaire(o.frm, 1).grdVie.Item(1, 0).Value), sTexte)

        ' All the detailed quotes, the three sections chosen in the print options.
        Dim oOptions As New Timer With {.Interval = 150}
        AddHandler oOptions.Tick, Sub()
                                      For Each f As Form In Application.OpenForms
                                          If TypeOf f Is F_PrintOptions Then f.DialogResult = DialogResult.OK : Exit For
                                      Next
                                  End Sub
        oOptions.Start()
        Try
            Assert.All(Boites.Repondre(Sub() o.frm.TStrip_ImpAll.PerformClick()), Sub(s) Assert.Contains("Sub PrintDetailedReports()", s))
        Finally
            oOptions.Stop()
        End Try
        Assert.NotNull(FichierTemp("TempVie_", dDebut))
        Assert.NotNull(FichierTemp("TempMg_", dDebut))
        Assert.NotNull(FichierTemp("PRI_", dDebut))
        Dim sDetail As String = FichierTemp("SOU_", dDebut)
        Assert.NotNull(sDetail)
        Assert.True(PdfReader.Open(sDetail, PdfDocumentOpenMode.Import).PageCount >= 4)
        sTexte = TextePdf(sDetail)
        Assert.Contains(o.sNom1 & ", Paul", sTexte)
        Assert.Contains(o.sNom2 & ", Lise", sTexte)
    End Sub

    <Fact>
    Public Sub Refus_CapitalHorsLimites_ClientSansDateDeNaissance()
        Dim frm As F_Multi = MultiVie(NomUnique("Multrefus"), "Marc", #2/20/1975#)
        Dim cfg As F_MultiConfig = Panneau(frm, 1)

        cfg.txt_VieCapAss1.Text = "3 000 000"
        Quitter(cfg.txt_VieCapAss1)
        Dim lstTextes As List(Of String) = AllerAuSommaire(frm)
        Assert.Single(lstTextes)
        Assert.StartsWith("Vous n'avez pas complété la soumission correctement : ", lstTextes(0))
        Assert.Contains("(1- Capital assuré)", lstTextes(0))
        Assert.Equal("K_Client", frm.tab_Multi.SelectedTab.Key)

        cfg.txt_VieCapAss1.Text = "100000"
        Quitter(cfg.txt_VieCapAss1)
        Prive(Of MaskedTextBox)(cfg, "txtDateNais").Text = ""
        Assert.Equal({"SVP corrigez toutes les erreurs et regénérer le sommaire à nouveau."}, AllerAuSommaire(frm))
        Assert.Equal("K_Client", frm.tab_Multi.SelectedTab.Key)
        cfg.RefreshConfiguration()
    End Sub

#End Region

#Region "Rules"

    ''' <summary>
    ''' CTempMgTaux picks the plan T{term}{M|V|R}{4|5} from the term, the coverage type and the number
    ''' of illnesses, the band from the capital (blank under 25 000, 01, 02 from 100 000, 03 from
    ''' 250 000) and smoker C under 18; the premium is the capital per 1000 times that rate.
    ''' </summary>
    <Theory>
    <InlineData(eTempMG.T10, "04M", "MG", 24000, 40, "T10M4", " ", "N")>
    <InlineData(eTempMG.T15, "04M", "MGV", 25000, 40, "T15V4", "01", "N")>
    <InlineData(eTempMG.T20, "25M", "MGRDP", 100000, 40, "T20R5", "02", "N")>
    <InlineData(eTempMG.T30, "25M", "MGV", 99000, 40, "T30V5", "01", "N")>
    <InlineData(eTempMG.T75, "25M", "MG", 250000, 40, "T75M5", "03", "N")>
    <InlineData(eTempMG.T25, "25M", "MGV", 50000, 10, "T25V5", "01", "C")>
    Public Sub CTempMgTaux_CodeDePlanEtBande(ByVal eTerme As eTempMG, ByVal sNbMaladies As String, ByVal sType As String, ByVal dCapAss As Decimal,
                                             ByVal iAge As Integer, ByVal sPlan As String, ByVal sBande As String, ByVal sFumeur As String)
        Dim oMg As New CTempMgTaux With {.AgeDA = iAge, .Sexe = eSexe.Femme, .Fumeur = False, .TempMG = eTerme, .NbMaladies = sNbMaladies,
            .TypeRegular = (sType = "MG"), .TypeVie = (sType = "MGV"), .TypeRDP = (sType = "MGRDP"), .CapAss = dCapAss}
        Assert.True(oMg.CalcPrimes(True))
        Assert.Equal(PrimeAnnuelle(dCapAss, Taux("t_tmg", sPlan, iAge, "F", sFumeur, sBande)), oMg.PrimeMg)
    End Sub

    <Fact>
    Public Sub CTempMgTaux_SansTypeDeCouverture_NonAssurable()
        Dim oMg As New CTempMgTaux With {.AgeDA = 40, .Sexe = eSexe.Homme, .TempMG = eTempMG.T10, .NbMaladies = "25M", .CapAss = 50000}
        Assert.False(oMg.CalcPrimes())
        Assert.Equal(0D, oMg.PrimeMg)
        Assert.Throws(Of NonAssurableException)(Sub() oMg.CalcPrimes(True))
    End Sub

    ''' <summary>
    ''' The riders of the critical illness term by age: the waiver up to 64, the return of premium
    ''' after 15 years by term (T15 60, T20 55, T25 50, T30 45, T75 60, never T10) and at 65 up to 50.
    ''' A rider on is the accumulated premium times its rate (plus 7.50 / 75.00).
    ''' </summary>
    <Theory>
    <InlineData(eTempMG.T20, "EXO", 64, True)>
    <InlineData(eTempMG.T20, "EXO", 65, False)>
    <InlineData(eTempMG.T10, "15", 30, False)>
    <InlineData(eTempMG.T15, "15", 60, True)>
    <InlineData(eTempMG.T15, "15", 61, False)>
    <InlineData(eTempMG.T20, "15", 55, True)>
    <InlineData(eTempMG.T20, "15", 56, False)>
    <InlineData(eTempMG.T25, "15", 50, True)>
    <InlineData(eTempMG.T25, "15", 51, False)>
    <InlineData(eTempMG.T30, "15", 45, True)>
    <InlineData(eTempMG.T30, "15", 46, False)>
    <InlineData(eTempMG.T75, "15", 60, True)>
    <InlineData(eTempMG.T75, "15", 61, False)>
    <InlineData(eTempMG.T30, "65", 50, True)>
    <InlineData(eTempMG.T30, "65", 51, False)>
    Public Sub CTempMgTaux_LimitesDAgeDesAvenants(ByVal eTerme As eTempMG, ByVal sAvenant As String, ByVal iAge As Integer, ByVal bPrime As Boolean)
        Dim oMg As New CTempMgTaux With {.AgeDA = iAge, .Sexe = eSexe.Homme, .TempMG = eTerme, .NbMaladies = "25M", .TypeRegular = True, .CapAss = 50000,
            .Exoneration = (sAvenant = "EXO"), .RDP = (sAvenant <> "EXO"), .RdpOption = If(sAvenant = "EXO", "", sAvenant)}
        Assert.True(oMg.CalcPrimes(True))
        Dim dAvenant As Decimal = If(sAvenant = "EXO", oMg.PrimeExo, oMg.PrimeRdp)
        If Not bPrime Then
            Assert.Equal(0D, dAvenant)
        ElseIf sAvenant = "EXO" Then
            Assert.Equal(ArrondirMtDecimal_2decimalesT10T20(oMg.PrimeMg * Taux("t_tmgexo", "TMEPA", iAge, "M", "N") / 10000D + 7.5D), dAvenant)
        Else
            Assert.Equal(ArrondirMtDecimal_2decimalesT10T20(oMg.PrimeMg * Taux("t_tmgrdp", If(sAvenant = "15", "TMRP1", "TMRP6"), iAge, "M", "N") / 100D + 75D), dAvenant)
        End If
    End Sub

    ''' <summary>
    ''' Under 12 $ a month (fee included) a premium shows N/D, in the grid and in the printed summary,
    ''' and choosing it selects nothing: a child of one year insured for 50 000 $ on T10.
    ''' </summary>
    <Fact>
    Public Sub Sommaire_PrimeSousLeMinimum_ND_NonChoisie()
        Dim frm As F_Multi = MultiVie(NomUnique("Multenfant"), "Leo", Today.AddYears(-1).AddDays(-10))
        Dim cfg As F_MultiConfig = Panneau(frm, 1)
        cfg.txt_VieCapAss1.Text = "50000"
        Quitter(cfg.txt_VieCapAss1)
        Assert.Empty(AllerAuSommaire(frm))

        With Sommaire(frm, 1)
            Assert.True(.VieCapital1T10.PrimeTotalMens < 12D And .VieCapital1T10.PrimeVie > 0D)
            Assert.Equal("N/D", .grdVie.Item(1, 0).Value)
            Assert.True(.VieCapital1T80.PrimeTotalMens >= 12D)
            Assert.Equal(FORMATER_Dollar_AvecCenne(.VieCapital1T80.PrimeTotalMens), .grdVie.Item(6, 0).Value)
            Assert.Empty(Boites.Repondre(Sub() .grdVie.CurrentCell = .grdVie.Item(1, 0)))
            Assert.Equal(0, .ClientSelectedOptions.VieColumn)
            Assert.Equal(FORMATER_Dollar_AvecCenne(0), .lblMonthlyPrime.Text)
        End With
        Dim dDebut As Date = Now.AddSeconds(-1)
        Assert.All(Boites.Repondre(Sub() frm.TStrip_ImpSummary.PerformClick()), Sub(s) Assert.Contains("Sub PrintSummaryReport()", s))
        Assert.Contains("N/D", TextePdf(FichierTemp("MultiSum_", dDebut)))
        RetourConfiguration(frm)
        cfg.RefreshConfiguration()
    End Sub

    ''' <summary>A press on the life option already chosen, then two other choices in turn: the last one is counted.</summary>
    <Fact>
    Public Sub Sommaire_PressionSurLeChoix_PuisAutresChoix_DernierCompte()
        Dim frm As F_Multi = MultiVie(NomUnique("Multreclic"), "Eve", #4/2/1985#)
        Assert.Empty(AllerAuSommaire(frm))
        With Sommaire(frm, 1)
            Assert.Empty(Boites.Repondre(Sub() .grdVie.CurrentCell = .grdVie.Item(1, 0)))
            GetType(DataGridView).GetMethod("OnCellMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(.grdVie,
                {New DataGridViewCellMouseEventArgs(1, 0, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))})
            Boites.Repondre(Sub() .grdVie.CurrentCell = .grdVie.Item(2, 0))
            Assert.Empty(Boites.Repondre(Sub() .grdVie.CurrentCell = .grdVie.Item(3, 0)))
            Assert.Equal(3, .ClientSelectedOptions.VieColumn)
            Assert.Equal(.grdVie.Item(3, 0).Value, .lblMonthlyPrime.Text)
        End With
        RetourConfiguration(frm)
        Panneau(frm, 1).RefreshConfiguration()
    End Sub

#End Region

End Class
