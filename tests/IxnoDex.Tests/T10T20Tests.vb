Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' T10-T20 (F_T10T20): opened for a client made in f_Client, by fMain's btn_CalcPrime with the product
''' code Cd_T10T20 (the combo does not offer it), and used through its controls and handlers. Expected
''' premiums are the seeded rates of LS_Taux_2_0 read back from the tables, times CT10T20Taux's rules:
''' life = capital / 1000 x rate, DMA = capital / 1000 x rate / 100, waiver = (life + DMA) x rate / 10000
''' + 7.50 $, 75 $ of admin fee once, monthly = 9 % of the annual.
''' </summary>
Public Class T10T20Tests

#Region "Jobs"

    <Fact>
    Public Sub Ouvrir_ParFMain_DeuxClients_CapitauxDuCdRom()
        ' The main form is started first; the CD-ROM config is loaded separately so the default
        ' capitals expected below come from the same config values rather than from literals.
        Dim frmPrincipal As fMain = Demarrer()
        Dim oConfig As New C_CdRomConfig
        oConfig.LoadConfig()
        Dim sNom1 As String = NomUnique("Tremblay")
        ' Client aged 40, male by default ("H"); Ouvrir fails the test if any message box appears
        ' while the quote opens.
        Ouvrir(frmPrincipal, sNom1, 40)
        Assert.True(frmT10T20.Visible)
        Assert.Same(frmPrincipal, frmT10T20.MdiParent)
        Assert.Contains(sNom1, frmT10T20.lbl_Client_InfoBase.Text)
        ' Comparison capitals 1 and 3 are preset from the config when the quote opens.
        Assert.Equal(oConfig.T10T20_CAPASS1, frmT10T20.txt_CapAss1.Value)
        Assert.Equal(oConfig.T10T20_CAPASS3, frmT10T20.txt_CapAss3.Value)
        ' A T10 quote is entered for the first client so the second opening can prove the form was
        ' reset.
        Cocher(frmT10T20.chk_T10)
        Saisir(frmT10T20.txt_CapAssT10, "100000")

        ' Another client gets a blank quote in the same form.
        Dim sNom2 As String = NomUnique("Roy")
        ' The second client is a woman aged 52 and opens into the same form instance, which the
        ' label checks confirm.
        Ouvrir(frmPrincipal, sNom2, 52, "F")
        Assert.Contains(sNom2, frmT10T20.lbl_Client_InfoBase.Text)
        Assert.Contains("Femme", frmT10T20.lbl_Client_InfoBase.Text)
        ' Neither the checkbox nor the capital of the first client's quote carries over to the new
        ' client.
        Assert.False(frmT10T20.chk_T10.Checked)
        Assert.Equal(0D, frmT10T20.txt_CapAssT10.Value)
        Assert.Equal(oConfig.T10T20_CAPASS2, frmT10T20.txt_CapAss2.Value)
    End Sub

    <Fact>
    Public Sub Calculer_T10EtT20_AvecExonerationEtDMA()
        ' Male non-smoker aged 40, matching the "M", "N" arguments of the rate lookups below.
        Ouvrir(Demarrer(), NomUnique("Gagnon"), 40)
        With frmT10T20
            Cocher(.chk_T10) : Saisir(.txt_CapAssT10, "250000")
            Cocher(.chk_T20) : Saisir(.txt_CapAssT20, "150000")
            Cocher(.chk_DMA) : Saisir(.txt_DMA_CapAss, "100000")
            Cocher(.chk_ExoPrimes)
        End With
        ' 250000 / 1000 = 250 times the rate; band "02" because 250000 is the top of the
        ' 100000–250000 band, as BandesDeMontant shows.
        Dim dT10 As Decimal = Arrondir(250 * TauxVie("TV10R", 40, "M", "N", "02"))
        Dim dT20 As Decimal = Arrondir(150 * TauxVie("TV20R", 40, "M", "N", "02"))
        ' The DMA rate is per 1000 of capital and then divided by 100.
        Dim dDMA As Decimal = Arrondir(100 * Taux("t_t10t20dma", "TVDMA", 40, "M", "N") / 100)
        ' Each plan's waiver is charged on that plan's life premium plus the DMA premium, so the
        ' DMA premium counts in both waivers.
        Dim dExoT10 As Decimal = Arrondir((dT10 + dDMA) * Taux("t_t10t20exo", "TVEPA", 40, "M", "N") / 10000 + 7.5D)
        Dim dExoT20 As Decimal = Arrondir((dT20 + dDMA) * Taux("t_t10t20exo", "TVEPA", 40, "M", "N") / 10000 + 7.5D)
        With Rapport()
            Assert.Equal(dT10, .T10T20_PrimeVieT10Annuel)
            Assert.Equal(dT20, .T10T20_PrimeVieT20Annuel)
            Assert.Equal(dDMA, .T10T20_PrimeDMAAnnuel)
            Assert.Equal(dExoT10, .T10T20_PrimeExoT10Annuel)
            Assert.Equal(dExoT20, .T10T20_PrimeExoT20Annuel)
            ' Monthly is 9 % of the rounded annual, then rounded again to the cent.
            Assert.Equal(Arrondir(dT10 * 0.09D), .T10T20_PrimeVieT10Mens)
        End With
        ' The displayed total holds all five premiums plus a single 75 $ admin fee.
        Assert.Contains(FORMATER_Dollar_AvecCenne(dT10 + dT20 + dDMA + dExoT10 + dExoT20 + 75D), frmT10T20.rtb_CalcPrimes.Text)
    End Sub

    <Fact>
    Public Sub Sauvegarder_EtRelire_DansTClientT10T20()
        Dim frmPrincipal As fMain = Demarrer()
        Dim sNom As String = NomUnique("Lavoie")
        ' Age 35 with T20 at 300000 puts the quote in band "03", above 250000.
        Dim iNoClient As Integer = Ouvrir(frmPrincipal, sNom, 35)
        With frmT10T20
            Cocher(.chk_T20) : Saisir(.txt_CapAssT20, "300000")
            Cocher(.chk_DMA) : Saisir(.txt_DMA_CapAss, "200000")
            Assert.Empty(Boites.Repondre(Sub() .cmdSave.PerformClick()))
        End With

        ' A fresh dataset filled through the form's own adapter shows what was stored, not what
        ' the form holds in memory.
        Dim ds As New DSet_Cl_t_Client_T10T20
        frmT10T20.da_CL_t_Client_T10T20.Fill(ds)
        With ds.t_Client_T10T20.FindByT10T20_NoClient(iNoClient)
            Assert.True(.T10T20_T20)
            Assert.False(.T10T20_T10)
            Assert.Equal(300000D, .T10T20_T20_CapAss)
            Assert.True(.T10T20_DMA)
            Assert.Equal(200000D, .T10T20_DMA_CapAss)
            ' The stored age is a Short, equal to the issue age computed from the birth date.
            Assert.Equal(CShort(35), .T10T20_Age)
        End With

        ' Another client, then the first one again: its quote comes back, priced.
        Ouvrir(frmPrincipal, NomUnique("Morin"), 45)
        Assert.False(frmT10T20.chk_T20.Checked)
        ' Selecting the first client again in the client form's combo; any boxes this raises are
        ' answered and ignored.
        Boites.Repondre(Sub() frmCli.tbarCboClient.SelectedIndex = frmCli.tbarCboClient.Items.IndexOf(sNom & ", Test"))
        ' Recalculating reloads the saved row for the reselected client and prices it.
        Assert.Empty(CalculerPrimes(frmPrincipal))
        Assert.True(frmT10T20.chk_T20.Checked)
        Assert.Equal(300000D, frmT10T20.txt_CapAssT20.Value)
        Assert.Equal(200000D, frmT10T20.txt_DMA_CapAss.Value)
        Assert.Equal(Arrondir(300 * TauxVie("TV20R", 35, "M", "N", "03")), Rapport().T10T20_PrimeVieT20Annuel)
    End Sub

    <Fact>
    Public Sub Imprimer_Pdf_RenouvellementEtExigences()
        Dim sNom As String = NomUnique("Fortin")
        Ouvrir(Demarrer(), sNom, 33)
        With frmT10T20
            ' 600000 at age 33 is band "03".
            Cocher(.chk_T10) : Saisir(.txt_CapAssT10, "600000")
            .tab_T10T20.Tabs("K_Impression").Selected = True
            .chk_Prt_Couv.Checked = True
            .chk_Prt_SommaireTaux.Checked = True
        End With
        ' The PDF the print click writes is found by its write time and the client's name.
        Dim sTexte As String = TextePdf(NouveauPdf(Sub() Assert.Empty(Boites.Repondre(Sub() frmT10T20.cmd_Print.PerformClick())), sNom))
        ' The first-year annual premium plus the 75 $ fee must appear in the PDF.
        Assert.Contains(FORMATER_Dollar_AvecCenne(Arrondir(600 * TauxVie("TV10R", 33, "M", "N", "03")) + 75D), sTexte)
        ' Renewal at 43, 53 ...: the rate for 10 and 20 years since issue.
        For Each iDuree As Integer In {10, 20}
            ' Renewal rates use DUREE 10 and 20, where the first year uses DUREE 0, all at issue
            ' age 33.
            Dim dVie As Decimal = Arrondir(600 * LireValeur("SELECT TAUX FROM t_t10t20vie WHERE CD_PLAN = 'TV10R' AND AGE = ? AND DUREE = ? AND SEXE = 'M' AND FUMEUR = 'N' AND STB1 = '03'", 33, iDuree))
            Assert.Contains(FORMATER_Dollar_AvecCenne(dVie + 75D), sTexte)
        Next
        Assert.Contains("Examen paramédical et analyses", sTexte)
    End Sub

    <Fact>
    Public Sub Refus_CapitalHorsLimites_EtDMASuperieurAuxCapitaux()
        Dim iNoClient As Integer = Ouvrir(Demarrer(), NomUnique("Cote"), 30)
        Dim lstTextes As List(Of String)
        With frmT10T20
            ' 3000000 is over the 2000000 maximum, so saving is refused with a range message whose
            ' amounts have no cents.
            Cocher(.chk_T10) : Saisir(.txt_CapAssT10, "3000000")
            lstTextes = Boites.Repondre(Sub() .cmdSave.PerformClick())
            Assert.Contains(lstTextes, Function(s) s.Contains("T10 doit être compris entre " & FORMATER_Dollar_PasCenne(50000) & " et " & FORMATER_Dollar_PasCenne(2000000)))

            Saisir(.txt_CapAssT10, "100000")
            ' T10 is now valid, but the DMA of 150000 exceeds the 100000 of total capital.
            Cocher(.chk_DMA) : Saisir(.txt_DMA_CapAss, "150000")
            lstTextes = Boites.Repondre(Sub() .cmdSave.PerformClick())
            Assert.Contains(lstTextes, Function(s) s.Contains("Le montant de DMA ne peut pas être supérieur au total des capitaux assurés."))
            ' The same message is also set on the DMA box through the form's ErrorProvider.
            Assert.Equal("Le montant de DMA ne peut pas être supérieur au total des capitaux assurés.", .Err_Provider.GetError(.txt_DMA_CapAss))

            ' The print tab is refused too.
            Boites.Repondre(Sub() .tab_T10T20.Tabs("K_Impression").Selected = True)
            ' Leaving the main tab is refused while the quote is invalid, so the selection stays
            ' on K_T10T20.
            Assert.Equal("K_T10T20", .tab_T10T20.SelectedTab.Key)
        End With
        Dim ds As New DSet_Cl_t_Client_T10T20
        frmT10T20.da_CL_t_Client_T10T20.Fill(ds)
        ' Neither refused save wrote a row for this client.
        Assert.Null(ds.t_Client_T10T20.FindByT10T20_NoClient(iNoClient))
    End Sub

    <Fact>
    Public Sub Capital_SaisiEtQuitte_RecalculeLaPrime()
        Ouvrir(Demarrer(), NomUnique("Bouchard"), 40)
        Cocher(frmT10T20.chk_T10)
        ' Validating and leaving the box is enough to reprice; no button is pressed.
        Saisir(frmT10T20.txt_CapAssT10, "250000")
        Assert.Equal(Arrondir(250 * TauxVie("TV10R", 40, "M", "N", "02")), Rapport().T10T20_PrimeVieT10Annuel)
    End Sub

    <Fact>
    Public Sub Comparatifs_Coche_MontreLesCapitaux()
        Ouvrir(Demarrer(), NomUnique("Caron"), 40)
        Cocher(frmT10T20.chk_T10) : Saisir(frmT10T20.txt_CapAssT10, "100000")
        frmT10T20.tab_T10T20.Tabs("K_Impression").Selected = True
        Cocher(frmT10T20.chk_Comparatifs)
        Assert.True(frmT10T20.txt_CapAss1.Visible And frmT10T20.txt_CapAss3.Visible)
    End Sub

#End Region

#Region "Rules"

    <Fact>
    Public Sub BandesDeMontant_ChoisissentLeTaux()
        ' Each case pairs a capital with its expected band: 99000 is still "01", 100000 starts
        ' "02", 250000 ends "02", and 251000 falls in "03".
        For Each oCas As Object() In {New Object() {50000D, "01"}, New Object() {99000D, "01"}, New Object() {100000D, "02"}, New Object() {250000D, "02"}, New Object() {251000D, "03"}}
            Dim oTaux As CT10T20Taux = Taux10T20(eT10T20.T10, 45, CDec(oCas(0)))
            ' CalcPrimes returns True when pricing succeeds.
            Assert.True(oTaux.CalcPrimes(True))
            Assert.Equal(Arrondir(CDec(oCas(0)) / 1000 * TauxVie("TV10R", 45, "M", "N", CStr(oCas(1)))), oTaux.PrimeVie)
        Next
    End Sub

    <Fact>
    Public Sub Arrondi_AuCentLePlusProche()
        ' 12.345 rounds to 12.35, so halves go away from zero (banker's rounding would give
        ' 12.34).
        Assert.Equal(12.35D, ArrondirMtDecimal_2decimalesT10T20(12.345D))
        Assert.Equal(12.34D, ArrondirMtDecimal_2decimalesT10T20(12.3449D))
        ' 123.61 × 0.09 = 11.1249, which rounds to 11.12.
        Assert.Equal(11.12D, ArrondirMtDecimal_2decimalesT10T20(123.61D * 0.09D))
    End Sub

    <Fact>
    Public Sub Avenants_LimitesDAge_DMAAvant71_ExonerationAvant65()
        ' Age at the end of the contract (issue age + years since issue) decides.
        For Each oCas As Object() In {New Object() {64, 0, True, True}, New Object() {65, 0, True, False}, New Object() {70, 0, True, False}, New Object() {61, 10, False, False}, New Object() {50, 10, True, True}}
            ' Each case is issue age, years since issue, DMA expected, waiver expected; e.g. 61 +
            ' 10 = 71 drops both riders, while 50 + 10 = 60 keeps both.
            Dim oTaux As CT10T20Taux = Taux10T20(eT10T20.T10, CInt(oCas(0)), 100000D)
            oTaux.Duree = CInt(oCas(1))
            oTaux.DMA = True : oTaux.CapAssDMA = 100000D
            oTaux.Exoneration = True
            Assert.True(oTaux.CalcPrimes(True))
            Assert.Equal(CBool(oCas(2)), oTaux.PrimeDMA > 0)
            Assert.Equal(CBool(oCas(3)), oTaux.PrimeExo > 0)
        Next
        ' No life rate past 70: not insurable.
        Assert.Throws(Of NonAssurableException)(Sub() Taux10T20(eT10T20.T10, 71, 100000D).CalcPrimes(True))
    End Sub

    <Fact>
    Public Sub FraisAdministratifs_UneFoisSurLeDernierPlan_DansLeTotal()
        ' Female aged 28, so the rate lookups below use "F".
        Ouvrir(Demarrer(), NomUnique("Pelletier"), 28, "F")
        With frmT10T20
            Cocher(.chk_T10) : Saisir(.txt_CapAssT10, "100000")
            Cocher(.chk_ExoPrimes)
        End With
        Assert.Equal(75D, Rapport().T10T20_FraisAdminAnnuel)
        ' Monthly fee 6.75 = 9 % of 75.
        Assert.Equal(6.75D, Rapport().T10T20_FraisAdminMens)

        ' Both plans: the fee is charged once in the total.
        Cocher(frmT10T20.chk_T20) : Saisir(frmT10T20.txt_CapAssT20, "100000")
        ' Removing the waiver leaves only the two life premiums and the fee in the total.
        Cocher(frmT10T20.chk_ExoPrimes, False)
        Dim dVie As Decimal = Arrondir(100 * TauxVie("TV10R", 28, "F", "N", "02")) + Arrondir(100 * TauxVie("TV20R", 28, "F", "N", "02"))
        ' The fee is counted once, not once per plan: 75, not 150.
        Assert.Contains("Prime annuelle totale : " & FORMATER_Dollar_AvecCenne(dVie + 75D), frmT10T20.rtb_CalcPrimes.Text)

        ' The total (the default member) holds the fee with the premiums.
        Dim oTaux As CT10T20Taux = Taux10T20(eT10T20.T20, 28, 100000D)
        ' On the class itself the fee is set by hand through Frais.
        oTaux.Frais = 75D
        oTaux.CalcPrimes(True)
        ' The default member with True gives the annual total; with no DMA and no waiver set, that
        ' is life plus the fee.
        Assert.Equal(oTaux.PrimeVie + 75D, oTaux(True))
        Assert.Equal(oTaux.PrimeVieMens + 6.75D, oTaux.PrimeTotalMens)
    End Sub

#End Region

#Region "Helpers"

    ' A new client made in f_Client, then fMain's btn_CalcPrime with it.
    Private Shared Function Ouvrir(ByVal frmPrincipal As fMain, ByVal sNom As String, ByVal iAge As Integer, Optional ByVal sSexe As String = "H") As Integer
        ' Birth date 30 days past the iAge-th birthday, so the age by last birthday is iAge on
        ' whatever day the test runs.
        Dim iNoClient As Integer = CreerClient(sNom, "Test", Today.AddYears(-iAge).AddDays(-30), sSexe)
        Assert.Empty(CalculerPrimes(frmPrincipal))
        ' The client number is returned so tests can find the saved row.
        Return iNoClient
    End Function

    ' fMain's btn_CalcPrime for the product code Cd_T10T20 (the combo does not offer it); the product the combo chose is put back after.
    Private Shared Function CalculerPrimes(ByVal frmPrincipal As fMain) As List(Of String)
        ' m_cd_ProdChoisi is private, so it is read and replaced through reflection.
        Dim oChamp As FieldInfo = GetType(fMain).GetField("m_cd_ProdChoisi", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim sProduit As Object = oChamp.GetValue(frmPrincipal)
        oChamp.SetValue(frmPrincipal, "Cd_T10T20")
        Try
            ' The click handler is called directly, and any boxes it shows are collected into the
            ' returned list.
            Return Boites.Repondre(Sub() frmPrincipal.btn_CalcPrime_Click(frmPrincipal.btn_CalcPrime, EventArgs.Empty))
        Finally
            ' Restored in Finally so the combo's product is put back even if the handler throws.
            oChamp.SetValue(frmPrincipal, sProduit)
        End Try
    End Function

    Private Shared Sub Cocher(ByVal chk As CheckBox, Optional ByVal bCoche As Boolean = True)
        ' Setting Checked runs the form's change handlers; any box they show fails the test.
        Assert.Empty(Boites.Repondre(Sub() chk.Checked = bCoche))
    End Sub

    ' Typed in, then the box is left (its check on leaving runs, then it loses the focus).
    Private Shared Sub Saisir(ByVal txt As LS_dotNetControls.MoneyTextBox, ByVal sMontant As String)
        txt.Text = sMontant
        ' Validating is raised first through the protected method, since a test has no real focus
        ' to leave; Cancel on the args is not checked.
        GetType(Control).GetMethod("OnValidating", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(txt, {New CancelEventArgs})
        ' LostFocus follows, completing the sequence of leaving the box.
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(txt, {EventArgs.Empty})
    End Sub

    Private Shared Function Rapport() As C_T10T20Rap
        ' The form keeps its computed premiums in the private m_cT10T20Rap field, read here
        ' through reflection.
        Return CType(GetType(F_T10T20).GetField("m_cT10T20Rap", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frmT10T20), C_T10T20Rap)
    End Function

    Private Shared Function Taux10T20(ByVal ePlan As eT10T20, ByVal iAge As Integer, ByVal dCapital As Decimal) As CT10T20Taux
        ' Male non-smoker is fixed so results match the "M", "N" lookups.
        Return New CT10T20Taux With {.T10T20 = ePlan, .AgeDA = iAge, .Sexe = eSexe.Homme, .Fumeur = False, .CapAss = dCapital}
    End Function

    Private Shared Function Arrondir(ByVal d As Decimal) As Decimal
        ' The application's own rounding is used so expected values agree with it to the cent.
        Return ArrondirMtDecimal_2decimalesT10T20(d)
    End Function

    Private Shared Function TauxVie(ByVal sPlan As String, ByVal iAge As Integer, ByVal sSexe As String, ByVal sFumeur As String, ByVal sBande As String) As Decimal
        ' DUREE = 0 selects first-year rates; the ? parameters are filled in order.
        Return LireValeur("SELECT TAUX FROM t_t10t20vie WHERE CD_PLAN = ? AND AGE = ? AND DUREE = 0 AND SEXE = ? AND FUMEUR = ? AND STB1 = ?", sPlan, iAge, sSexe, sFumeur, sBande)
    End Function

    Private Shared Function Taux(ByVal sTable As String, ByVal sPlan As String, ByVal iAge As Integer, ByVal sSexe As String, ByVal sFumeur As String) As Decimal
        ' The DMA and waiver tables are queried without band or duration.
        Return LireValeur("SELECT TAUX FROM " & sTable & " WHERE CD_PLAN = ? AND AGE = ? AND SEXE = ? AND FUMEUR = ?", sPlan, iAge, sSexe, sFumeur)
    End Function

    ' The T10/T20 PDF the action writes in the temp folder (others may write there too): the new one with the client's name.
    Private Shared Function NouveauPdf(ByVal oAction As Action, ByVal sNom As String) As String
        ' The start time is taken one second early so a file time coarser than Date.Now is not
        ' missed.
        Dim dtDebut As Date = Date.Now.AddSeconds(-1)
        oAction()
        ' Single fails unless exactly one recent TempVie PDF holds the client's name, so files
        ' from others in the temp folder are excluded.
        Return Directory.GetFiles(Path.GetTempPath, "TempVie_*.pdf").Single(Function(s) File.GetLastWriteTime(s) >= dtDebut AndAlso TextePdf(s).Contains(sNom))
    End Function

#End Region

End Class
