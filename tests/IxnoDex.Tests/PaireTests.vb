Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.Content
Imports PdfSharp.Pdf.Content.Objects
Imports PdfSharp.Pdf.IO
Imports Xunit

''' <summary>
''' PAIRE / PAIE (F_Paire): the form opened for a client as fMain's btn_CalcPrime does (New, Show,
''' INIT_CLIENT), filled through its controls and handlers. Expected premiums are the seeded rates
''' of LS_Taux_2_0 read back from the tables, times the rules: amount x rate / 100, extra premium,
''' group discount, 100 $ floor per line, 75 $ a year (6.75 $ a month) of fees.
''' </summary>
Public Class PaireTests

#Region "Jobs"

    ''' <summary>
    ''' Opens one form three times for two clients and checks that a saved quote comes back intact
    ''' while the other client starts blank. The same form instance is reused, so INIT_CLIENT has to
    ''' clear the previous client's entries.
    ''' </summary>
    <Fact>
    Public Sub Ouvrir_DeuxClients_LaSoumissionSauveeRevient()
        Dim frm As F_Paire = NouvelleForme()
        Dim oClient1 As c_Client = NouveauClient("Gagnon", "H", "Non", 35)
        Dim oClient2 As c_Client = NouveauClient("Roy", "F", "Oui", 42)

        Assert.Empty(Ouvrir(frm, oClient1))
        SaisirClient(frm, "2A", "60000")
        SaisirStructureA(frm, "A65")
        SaisirLigneA(frm, 1, "2000", "030", "65")
        SaisirMontant(frm, frm.txt_B_Inval, AddressOf frm.txt_B_Inval_LostFocus, "800")
        ' The premium is read before saving so it can be compared after reloading, which shows
        ' that reloading prices the line the same way.
        Dim dPrimeL1 As Decimal = ProgA(frm).A_L1_MtPrimeInval_An
        ' Boites.Repondre runs the action, answers each message box it raises and returns their
        ' texts; an empty list means the save raised none.
        Assert.Empty(Boites.Repondre(Sub() frm.tbarBtnSave_Click(frm.tbarBtnSave, EventArgs.Empty)))

        ' Another client starts a blank quote.
        Assert.Empty(Ouvrir(frm, oClient2))
        Assert.Equal(0D, ProgA(frm).A_L1_MtInval)
        Assert.Equal("", frm.cbo_Classe.Text)
        Assert.Contains("Roy", frm.lbl_Client_InfoBase.Text)

        ' The first client's quote comes back, shown and priced.
        Assert.Empty(Ouvrir(frm, oClient1))
        Assert.Equal("2A", frm.cbo_Classe.Text)
        ' Amounts come back through the form's own dollar formatter, so they are compared with
        ' that formatter's output rather than a literal.
        Assert.Equal(FORMATER_Dollar_PasCenne(2000D), frm.txt_A_L1_Inval.Text)
        Assert.Equal("030", frm.cbo_A_L1_Carence.Value)
        Assert.Equal(FORMATER_Dollar_PasCenne(800D), frm.txt_B_Inval.Text)
        Assert.Equal(dPrimeL1, ProgA(frm).A_L1_MtPrimeInval_An)
        ' Guards against a match where both premiums are zero.
        Assert.True(dPrimeL1 > 0)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub CalculerA_LignesVieEtAvenant_AvecSurprimesEtRabais()
        Dim frm As F_Paire = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Pelletier", "F", "Non", 40)))
        SaisirClient(frm, "1A", "90000")
        SaisirPcent(frm, frm.txt_SurpAssInval_PCent, "25")
        SaisirPcent(frm, frm.txt_SurpAssVie_PCent, "50")
        SaisirPcent(frm, frm.txt_Rabais_PCent, "10")
        SaisirStructureA(frm, "A65")
        SaisirLigneA(frm, 1, "2000", "030", "65")
        SaisirLigneA(frm, 3, "1000", "090", "05")
        frm.cbo_A_L1_AssVie.Value = 500D
        frm.chk_A_Gar_Index.Checked = True

        Dim dL1 As Decimal = Regle(2000, TauxA("t_Pair_A_Base_AccM", "ACM", "IA65N", 40, "F", "N", "1A", "030", 65), 25, 10, True)
        Dim dL3 As Decimal = Regle(1000, TauxA("t_Pair_A_Base_AccM", "ACM", "IA65I", 40, "F", "N", "1A", "090", 5), 25, 10, True)
        ' The life rider takes the life extra premium (50) instead of the disability one, and it
        ' has no 100 $ floor. Its table is keyed only by age, sex, smoker and period.
        Dim dVie As Decimal = Regle(500, LireValeur("SELECT AV_PrimeBase FROM t_Pair_A_AssVie WHERE AV_Age = ? AND AV_CdSexe = ? AND AV_CdFumeur = ? AND AV_Periode_stb1 = ?", 40, "F", "N", 65), 50, 10, False)
        ' Indexation is priced for each line with that line's own plan and period, using the
        ' disability extra premium and the discount but no floor, and the two amounts are summed.
        Dim dIdx As Decimal = Regle(2000, TauxA("t_Pair_A_Indexation", "NDX", "IN65N", 40, "F", "N", "1A", "030", 65), 25, 10, False) + _
                              Regle(1000, TauxA("t_Pair_A_Indexation", "NDX", "IN65I", 40, "F", "N", "1A", "090", 5), 25, 10, False)

        With ProgA(frm)
            Assert.Equal(dL1, .A_L1_MtPrimeInval_An)
            Assert.Equal(dL3, .A_L3_MtPrimeInval_An)
            Assert.Equal(dVie, .A_L1_MtPrimeAssVi_An)
            ' Only the sum is checked, so the split between lines is not pinned.
            Assert.Equal(dIdx, .A_GAR_Index_L1_Prime_An + .A_GAR_Index_L3_Prime_An)
        End With
        ' The annual total is every component plus the 75 $ of yearly fees.
        Assert.Equal(dL1 + dL3 + dVie + dIdx + 75D, Calc(frm).A__Tot_Primes_An)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Program B with only an amount entered, so the rate is looked up with period 2 and waiting
    ''' period 090. A male smoker client reads the table as M and S.
    ''' </summary>
    <Fact>
    Public Sub CalculerB_AccidentSeulement_AvecRabaisDeGroupe()
        Dim frm As F_Paire = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Bouchard", "H", "Oui", 30)))
        SaisirClient(frm, "3A", "45000")
        SaisirPcent(frm, frm.txt_Rabais_PCent, "15")
        SaisirMontant(frm, frm.txt_B_Inval, AddressOf frm.txt_B_Inval_LostFocus, "900")

        Dim dTaux As Decimal = LireValeur("SELECT ACC_PrimeBase FROM t_Pair_B_Base_Acc WHERE ACC_CdPlan = ? AND ACC_Age = ? AND ACC_CdSexe = ? AND ACC_CdFumeur = ? AND ACC_Periode_stb1 = ? AND ACC_Carence_stb2 = ? AND ACC_Classe_stb3 = ?", "IAN", 30, "M", "S", 2, "090", "3A")
        ' No extra premium and no floor for B. For example, a rate of 3 gives 900 x 3 / 100 =
        ' 27.00, then x 0.85 = 22.95.
        Dim dPrime As Decimal = Regle(900, dTaux, 0, 15, False)
        Assert.Equal(dPrime, ProgA(frm).B_L1_MtPrimeInval_An)
        Assert.Equal(dPrime + 75D, Calc(frm).B__Tot_Primes_An)
        ' The monthly total is 9 % of the annual premium, rounded by the program's routine, plus
        ' 6.75 $. For example, 22.95 x 0.09 = 2.0655 before rounding.
        Assert.Equal(ArondirMtDecimal_2decimales(dPrime * 0.09) + 6.75D, Calc(frm).B__Tot_Primes_Ms)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Program C, general expenses: structure C10 reads plan FG10, and period 24M reads the table's
    ''' period 24.
    ''' </summary>
    <Fact>
    Public Sub CalculerC_FraisGeneraux_AvecSurprime()
        Dim frm As F_Paire = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Cote", "F", "Non", 45)))
        SaisirClient(frm, "2A", "70000")
        SaisirPcent(frm, frm.txt_SurpAssInval_PCent, "20")
        frm.cbo_C_StrPrime.Value = "C10"
        SaisirMontant(frm, frm.txt_C_FGE, AddressOf frm.txt_C_FGE_LostFocus, "2000")
        frm.cbo_C_FGE_Carence.Value = "030"
        frm.cbo_C_FGE_PeriodeIndemn.Value = "24M"

        Dim dTaux As Decimal = LireValeur("SELECT CFG_PrimeBase FROM t_Pair_C_FraisGeneraux WHERE CFG_CdPlan = ? AND CFG_CdFumeur = ? AND CFG_CdSexe = ? AND CFG_Carence_stb2 = ? AND CFG_Classe_stb3 = ? AND CFG_Age = ? AND CFG_Periode_stb1 = ?", "FG10", "N", "F", "030", "2A", 45, 24)
        ' A 20 % extra premium, no discount, and no 100 $ floor, because C is not a disability
        ' line.
        Dim dPrime As Decimal = Regle(2000, dTaux, 20, 0, False)
        Assert.Equal(dPrime, ProgA(frm).C_FGE_Prime_An)
        Assert.Equal(dPrime + 75D, Calc(frm).C__Tot_Primes_An)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Saves a quote with a holder name, one line in structure C10 and a complete T10-T20 rider,
    ''' then reads both back from the database rather than from the form.
    ''' </summary>
    <Fact>
    Public Sub Sauvegarder_SoumissionEtAvenantT10T20Relus()
        Dim frm As F_Paire = NouvelleForme()
        Dim oClient As c_Client = NouveauClient("Lavoie", "H", "Non", 38)
        Assert.Empty(Ouvrir(frm, oClient))
        SaisirClient(frm, "4A", "52000")
        frm.txt_Titulaire.Text = "Lavoie inc."
        ' The leave handler is called directly because no real focus change happens in the test.
        frm.txt_Titulaire_LostFocus(frm.txt_Titulaire, EventArgs.Empty)
        SaisirStructureA(frm, "C10")
        SaisirLigneA(frm, 2, "1500", "060", "05")
        frm.chk_T10T20_Abregee_PairA.Checked = False
        ' The abbreviated box is cleared and the complete box ticked; the rider reloads as
        ' Complete.
        frm.chk_T10T20_Complete_PairA.Checked = True
        frm.chk_T10_PairA.Checked = True
        frm.txt_CapAssT10_PairA.Value = 150000D
        Assert.Empty(Boites.Repondre(Sub() frm.tbarBtnSave_Click(frm.tbarBtnSave, EventArgs.Empty)))

        Dim dt As New DSet_Cl_Paire_C.t_Client_PaireDataTable
        ' The adapter's first parameter is the client number, so the fill returns only this
        ' client's rows, and exactly one is expected.
        frm.da_CL_Paire.SelectCommand.Parameters(0).Value = oClient.No_Client
        frm.da_CL_Paire.Fill(dt)
        Assert.Equal(1, dt.Rows.Count)
        With dt(0)
            Assert.Equal("Lavoie inc.", .PAIR_TitulaireNom)
            Assert.Equal("4A", .PAIR_Classe)
            Assert.Equal(52000D, .PAIR_MtSalaireAnn)
            Assert.Equal("C10", .PAIR_A_StructPrime)
            Assert.Equal(1500D, .PAIR_A_L2_MtInval_Integre_N)
            Assert.Equal("060", .PAIR_A_L2_Carence)
            Assert.Equal("05", .PAIR_A_L2_Periode)
            ' The rank stored for waiting period 060 is pinned at 6.
            Assert.Equal(CShort(6), .PAIR_A_L2_Car_Rang)
        End With

        ' The rider is found by client number and parent type; PairA ties it to program A.
        Dim oT10T20 As New C_T10T20Connexe With {.T10T20_NoClient = oClient.No_Client, .T10T20_ConnexeParentType = C_T10T20Connexe.eConnexeParentType.PairA}
        Assert.True(oT10T20.Load())
        Assert.Equal(C_T10T20Connexe.eTypeSoumission.Complete, oT10T20.T10T20_TypeSoumission)
        Assert.Equal(150000D, oT10T20.T10T20_T10_CapAss)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Prints programs A, B and C and checks the PDF files written. For A, the merged file holds
    ''' exactly the premium and T10-T20 pages.
    ''' </summary>
    <Fact>
    Public Sub Imprimer_ABC_EcritLesPdf_AAvecLeT10T20()
        Dim frm As F_Paire = NouvelleForme()
        Dim oClient As c_Client = NouveauClient("Fortin", "F", "Non", 33)
        Assert.Empty(Ouvrir(frm, oClient))
        SaisirClient(frm, "2A", "65000")
        SaisirStructureA(frm, "A65")
        SaisirLigneA(frm, 1, "1800", "060", "65")
        SaisirMontant(frm, frm.txt_B_Inval, AddressOf frm.txt_B_Inval_LostFocus, "600")
        frm.cbo_C_StrPrime.Value = "A65"
        SaisirMontant(frm, frm.txt_C_FGE, AddressOf frm.txt_C_FGE_LostFocus, "1500")
        frm.cbo_C_FGE_Carence.Value = "060"
        frm.cbo_C_FGE_PeriodeIndemn.Value = "12M"

        frm.chk_A_Prt_Couv.Checked = True
        frm.chk_A_Prt_SomaireTaux.Checked = True
        frm.chk_T10T20_Abregee_PairA.Checked = False
        frm.chk_T10T20_Complete_PairA.Checked = True
        frm.chk_T10_PairA.Checked = True
        frm.txt_CapAssT10_PairA.Value = 100000D
        frm.chk_B_Prt_SomaireTaux.Checked = True
        frm.chk_C_Prt_SomaireTaux.Checked = True

        ' NouveauxPdf returns the PDF files that appear during the action, and FermerModales
        ' closes the modal windows printing opens so the call can return.
        Dim lstA As List(Of String) = NouveauxPdf(Sub() FermerModales(Sub() frm.cmd_Print_A_Click(frm.cmd_Print_A, EventArgs.Empty)))
        ' Single fails unless exactly one file has the prefix, so A must write one merged file,
        ' one premium file and one T10-T20 file.
        Dim sFusion As String = lstA.Single(Function(s) Path.GetFileName(s).StartsWith("SOU_"))
        Dim sPrimes As String = lstA.Single(Function(s) Path.GetFileName(s).StartsWith("PRI_"))
        Dim sT10T20 As String = lstA.Single(Function(s) Path.GetFileName(s).StartsWith("TempVie_"))
        ' The merged file's page count must equal the sum of its two parts, so nothing is added or
        ' dropped.
        Assert.Equal(Pages(sPrimes) + Pages(sT10T20), Pages(sFusion))
        Assert.Contains("PAIRE", TextePdf(sPrimes))
        Assert.Contains("Fortin", TextePdf(sPrimes))

        ' Each of B and C must write exactly one PDF, and its text names the program.
        Assert.Contains("accident seulement", TextePdf(NouveauxPdf(Sub() FermerModales(Sub() frm.cmd_Print_B_Click(frm.cmd_Print_B, EventArgs.Empty))).Single))
        Assert.Contains("P.A.I.E.", TextePdf(NouveauxPdf(Sub() FermerModales(Sub() frm.cmd_Print_C_Click(frm.cmd_Print_C, EventArgs.Empty))).Single))
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Checks two refusals: the A tab while class and salary are blank, and a B amount above 1 200
    ''' $.
    ''' </summary>
    <Fact>
    Public Sub Refus_SansClasse_EtMontantBHorsLimite()
        Dim frm As F_Paire = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Morin", "H", "Non", 50)))

        ' No class nor salary yet: program A is refused with the form's message.
        Dim lstMsg As List(Of String) = Boites.Repondre(Sub() frm.tab_Paire.Tabs("k_prog_a").Selected = True)
        ' Both parts of the message are required, and the test uses And, so both are evaluated.
        Assert.Contains(lstMsg, Function(s) s.Contains("La catégorie d'emploi est à blanc") And s.Contains("4 800 $"))
        ' The refused tab change leaves the client tab selected.
        Assert.Equal("k_client", frm.tab_Paire.SelectedTab.Key.ToLower)

        ' Program B: above 1 200 $ is refused, and so is its printing.
        SaisirClient(frm, "1A", "48000")
        SaisirMontant(frm, frm.txt_B_Inval, AddressOf frm.txt_B_Inval_LostFocus, "1250")
        ' The error text is compared exactly, including its leading and trailing spaces.
        Assert.Equal(" Le montant ne doit pas dépasser 1 200 $ ", frm.ErrProvider.GetError(frm.txt_B_Inval))
        ' While the B amount is in error, both printing B and saving are disabled.
        Assert.False(frm.cmd_Print_B.Enabled)
        Assert.False(frm.tbarBtnSave.Enabled)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The help buttons for class and for C show their text in the help form frmAide; A's help
    ''' buttons must run without any message box.
    ''' </summary>
    <Fact>
    Public Sub Aide_ListeDesOccupationsEtAideC_DansFAide()
        Dim frm As F_Paire = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Caron", "F", "Non", 28)))

        Assert.Empty(Boites.Repondre(Sub() frm.cmd_CategEmploi_Click(frm.cmd_CategEmploi, EventArgs.Empty)))
        ' The caption is compared in full, including the double space.
        Assert.Equal("Velretro Assurance - Aide -  Catégorie d'emploi", frmAide.Text)
        Assert.Contains("Catégorie d'emploi", frmAide.RTB_Aide.Text)

        ' One handler serves C's help buttons; the sender passed (cmdHlp_C_FGE) selects the
        ' general-expenses topic.
        Assert.Empty(Boites.Repondre(Sub() frm.cmdHlp_C_GAR_Toutes_Click(frm.cmdHlp_C_FGE, EventArgs.Empty)))
        Assert.Contains("frais généraux", frmAide.RTB_Aide.Text)

        ' Program A's help buttons go to the help file's topics (the viewer is a host not had here).
        Assert.Empty(Boites.Repondre(Sub() frm.cmdHlp_A_Toutes_Click(frm.cmdHlp_A_Index, EventArgs.Empty)))
        ' frmAide does not belong to this form, so it is hidden rather than disposed with it.
        frmAide.Hide()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Ticking A's guarantee of insurability picks the first amount of its list, 500 $.
    ''' </summary>
    <Fact>
    Public Sub GarantieAssurabiliteA_LaCocheOffreLaPremiereTranche()
        Dim frm As F_Paire = OuvrirSoumissionA(NouveauClient("Lemieux", "H", "Non", 40))
        ' Both tabs are selected first so the list is on a page that is shown and can take focus.
        frm.tab_Paire.Tabs("k_prog_a").Selected = True
        frm.tab_A_Paire.Tabs("k_p_a_avenants").Selected = True

        ' The tick focuses the list, which moves to its first row: 500 $.
        Assert.Empty(Boites.Repondre(Sub() frm.chk_A_GarAssurabilite.Checked = True))
        Assert.Equal(500D, ProgA(frm).A_GAR_GA_Mt)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Printing A with the abbreviated T10-T20 summary, then answering Continuer, must leave the
    ''' form able to take focus again.
    ''' </summary>
    <Fact>
    Public Sub ImprimerA_SommaireT10T20Continuer_LaFenetreResteUtilisable()
        Dim frm As F_Paire = OuvrirSoumissionA(NouveauClient("Paquette", "F", "Non", 40))
        frm.chk_T10T20_Abregee_PairA.Checked = True
        ' ImprimerA_Sommaire adds two texts for each summary window, so a count of 2 means one
        ' summary was shown.
        Assert.Equal(2, ImprimerA_Sommaire(frm).Count)

        ' The person goes on typing the holder's name.
        frm.tab_Paire.Tabs("k_client").Selected = True
        ' Focus returns True only if the control could take it, which fails if the form were left
        ' disabled.
        Assert.True(frm.txt_Titulaire.Focus())
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The summary's first capital comes from t_CdRomConfig, and a capital saved with the quote
    ''' replaces it on reload.
    ''' </summary>
    <Fact>
    Public Sub SommaireT10T20_CapitauxDuCdRomConfigPuisDeLaSoumission()
        Dim oClient As c_Client = NouveauClient("Dubois", "H", "Non", 40)
        Dim frm As F_Paire = OuvrirSoumissionA(oClient)
        frm.chk_T10T20_Abregee_PairA.Checked = True
        Dim lstSommaire As List(Of String) = ImprimerA_Sommaire(frm)
        Assert.Equal(FORMATER_Dollar_PasCenne(LireValeur("SELECT CapAss1T10T20 FROM t_CdRomConfig")), lstSommaire(0))
        ' The T10 premium shown must not be zero.
        Assert.NotEqual(FORMATER_Dollar_AvecCenne(0), lstSommaire(1))

        ' A capital saved with the quote comes back with it.
        frm.txt_CapAss1_PairA.Value = 300000D
        Assert.Empty(Boites.Repondre(Sub() frm.tbarBtnSave_Click(frm.tbarBtnSave, EventArgs.Empty)))
        ' Opening another client and then this one again makes the capital come from the saved
        ' quote, not from the control's last value.
        Assert.Empty(Ouvrir(frm, NouveauClient("Roy", "F", "Oui", 42)))
        Assert.Empty(Ouvrir(frm, oClient))
        Assert.Equal(300000D, frm.txt_CapAss1_PairA.Value)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The cancel-printing button must be shown at the start of printing A and hidden at the end,
    ''' and nothing else.
    ''' </summary>
    <Fact>
    Public Sub ImprimerA_AnnulerLImpressionMontrePendantLImpression()
        Dim frm As F_Paire = OuvrirSoumissionA(NouveauClient("Nadeau", "H", "Non", 40))
        Dim lstVisible As New List(Of Boolean)
        ' Each visibility change is recorded, so extra toggles would make the list longer than
        ' two.
        AddHandler frm.cmd_Print_Cancel_A.VisibleChanged, Sub() lstVisible.Add(frm.cmd_Print_Cancel_A.Visible)
        frm.tab_Paire.Tabs("k_prog_a").Selected = True
        frm.tab_A_Paire.Tabs("k_p_a_impression").Selected = True

        ' The abbreviated summary box is cleared, and this print has no timer to answer a summary
        ' window.
        frm.chk_T10T20_Abregee_PairA.Checked = False
        frm.cmd_Print_A_Click(frm.cmd_Print_A, EventArgs.Empty)
        Assert.Equal({True, False}, lstVisible)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The reclassification button opens and expands the class panel; OK collapses it again.
    ''' </summary>
    <Fact>
    Public Sub Reclassification_MontreLePanneauDesClasses()
        Dim frm As F_Paire = OuvrirSoumissionA(NouveauClient("Girard", "F", "Non", 30))
        frm.cmd_Surclasse_Click(frm.cmd_Surclasse, EventArgs.Empty)
        Assert.True(frm.Expand_GBox_Classe.Visible And frm.Expand_GBox_Classe.Expanded)
        frm.cmd_ClasseOK_Click(frm.cmd_ClasseOK, EventArgs.Empty)
        Assert.False(frm.Expand_GBox_Classe.Expanded)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' C's guarantee of insurability needs 2.5 times the general-expenses amount to reach 100 000
    ''' $. For example, 2 000 gives 5 000 and is refused, while 50 000 gives 125 000, which is one
    ''' tranche.
    ''' </summary>
    <Fact>
    Public Sub GarantieAssurabiliteC_OfferteSelonLesFraisGeneraux()
        Dim frm As F_Paire = OuvrirSoumissionA(NouveauClient("Leblanc", "H", "Non", 40))
        frm.cbo_C_StrPrime.Value = "A65"

        ' 2.5 times a small amount stays under 100 000 $: refused.
        SaisirMontant(frm, frm.txt_C_FGE, AddressOf frm.txt_C_FGE_LostFocus, "2000")
        Assert.Contains(Boites.Repondre(Sub() frm.chk_C_GarAssurabilite.Checked = True), Function(s) s.Contains("Garantie Assurabilité non disponible"))

        ' 2.5 times 50 000 $ gives one tranche of 100 000 $.
        SaisirMontant(frm, frm.txt_C_FGE, AddressOf frm.txt_C_FGE_LostFocus, "50000")
        Assert.Empty(Boites.Repondre(Sub() frm.chk_C_GarAssurabilite.Checked = True))
        ' 125 000 counts as one tranche of 100 000, not two.
        Assert.Equal(1S, ProgA(frm).C_GAR_GA_Nb_Tranches)
        frm.Dispose()
    End Sub

#End Region

#Region "Rules"

    ''' <summary>
    ''' The benefit maximum for A is the smaller of the class maximum for the client's age and the
    ''' salary maximum for class 2A. Each is read from its table with the same bounds the form uses.
    ''' </summary>
    <Fact>
    Public Sub MaximumParClasseEtSalaire_LimiteLesLignes()
        Dim frm As F_Paire = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Ouellet", "H", "Non", 36)))
        SaisirClient(frm, "2A", "30000")

        Dim dClasse As Decimal = LireValeur("SELECT APM_MtPrestMaxClasse FROM t_Pair_Prest_Max_Classe WHERE APM_CdClasse = ? AND APM_NbAgeMin <= ? AND APM_NbAgeMax >= ?", "2A", 36, 36)
        ' The salary bands are inclusive at both ends, and the column is chosen by class and by
        ' the taxable flag, N or O.
        Dim dSalN As Decimal = LireValeur("SELECT PMS_2A_MtMax_Imp_N FROM t_Pair_Prest_MAX_Salaire WHERE PMS_SalMin <= ? AND PMS_SalMax >= ?", 30000, 30000)
        Dim dSalO As Decimal = LireValeur("SELECT PMS_2A_MtMax_Imp_O FROM t_Pair_Prest_MAX_Salaire WHERE PMS_SalMin <= ? AND PMS_SalMax >= ?", 30000, 30000)
        Assert.Equal(Math.Min(dClasse, dSalN), Calc(frm).A__Max_Tot)

        ' A taxable benefit reads the other salary column.
        frm.chk_A_PrestationImposable.Checked = True
        ' Ticking taxable benefit switches only the salary column; the class limit stays the same.
        Assert.Equal(Math.Min(dClasse, dSalO), Calc(frm).A__Max_Tot)

        ' A line above what is left of the maximum is refused.
        Dim dMax As Decimal = Calc(frm).A__Max_Tot
        SaisirStructureA(frm, "A65")
        ' The amount is formatted with no decimals, the way a user types it, and is 10 $ above the
        ' maximum.
        SaisirLigneA(frm, 1, (dMax + 10D).ToString("0"), "030", "65")
        Assert.Equal(" Le montant dépasse le maximum ( " & FORMATER_Dollar_PasCenne(dMax) & " ) ", frm.ErrProvider.GetError(frm.txt_A_L1_Inval))
        ' A refused line is priced at zero, not at the 100 $ floor.
        Assert.Equal(0D, ProgA(frm).A_L1_MtPrimeInval_An)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The waiting period and the period choose the rate and enable or disable the riders.
    ''' </summary>
    <Fact>
    Public Sub CarenceEtPeriode_ChoisissentTauxEtAvenants()
        Dim frm As F_Paire = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Gauthier", "H", "Non", 44)))
        SaisirClient(frm, "3A", "80000")
        SaisirStructureA(frm, "C10")

        ' A 2-year period on every line leaves no indexation; a 30-day waiting period no retroactive benefit.
        SaisirLigneA(frm, 1, "1000", "030", "02")
        Assert.False(frm.chk_A_Gar_Index.Enabled)
        Assert.False(frm.chk_A_Gar_IndemRetro.Enabled)
        ' Structure C10 with waiting period 030 reads plan IA10N, and period "02" is read as 2 in
        ' the table.
        Assert.Equal(Regle(1000, TauxA("t_Pair_A_Base_AccM", "ACM", "IA10N", 44, "M", "N", "3A", "030", 2), 0, 0, True), ProgA(frm).A_L1_MtPrimeInval_An)

        ' A 90-day, 5-year line opens both; the retroactive benefit is priced on that line only.
        SaisirLigneA(frm, 2, "1000", "090", "05")
        Assert.True(frm.chk_A_Gar_Index.Enabled)
        Assert.True(frm.chk_A_Gar_IndemRetro.Enabled)
        frm.chk_A_Gar_IndemRetro.Checked = True
        With ProgA(frm)
            Assert.Equal(0D, .A_GAR_IndemRetro_L1_Prime_An)
            Assert.Equal(Regle(1000, TauxA("t_Pair_A_IndemRetro", "IR", "PR10N", 44, "M", "N", "3A", "090", 5), 0, 0, False), .A_GAR_IndemRetro_L2_Prime_An)
        End With
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Checks CALC_A_RABAIS directly, then the 100 $ floor on a small line.
    ''' </summary>
    <Fact>
    Public Sub RabaisDeGroupe_EtPrimeMinimaleParLigne()
        Dim frm As F_Paire = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Bergeron", "F", "Non", 25)))
        SaisirClient(frm, "1A", "50000")
        ' With no discount entered, the amount passes through unchanged.
        Assert.Equal(1000D, frm.CALC_A_RABAIS(1000D))
        SaisirPcent(frm, frm.txt_Rabais_PCent, "12")
        Assert.Equal(880D, frm.CALC_A_RABAIS(1000D))
        ' 333.33 x 0.88 = 293.3304 before the program rounds it to the cent.
        Assert.Equal(ArondirMtDecimal_2decimales(333.33D * 0.88), frm.CALC_A_RABAIS(333.33D))

        ' The smallest line still costs 100 $ a year.
        SaisirStructureA(frm, "A65")
        SaisirLigneA(frm, 4, "400", "090", "02")
        ' bLigne is False and the floor is applied in the assertion instead, which gives the same
        ' result as passing True.
        Dim dBrut As Decimal = Regle(400, TauxA("t_Pair_A_Base_AccM", "ACM", "IA65I", 25, "F", "N", "1A", "090", 2), 0, 12, False)
        Assert.Equal(Math.Max(dBrut, 100D), ProgA(frm).A_L4_MtPrimeInval_An)
        frm.Dispose()
    End Sub

#End Region

#Region "Helpers"

    ''' <summary>
    ''' The language is set to French before the form is built, and the global frmPaire is pointed
    ''' at the new form so code using that global reaches it.
    ''' </summary>
    Private Shared Function NouvelleForme() As F_Paire
        g_s_Lang = g_c_FRA
        frmPaire = New F_Paire
        Return frmPaire
    End Function

    ''' <summary>
    ''' Each client gets the next free number. The birth date is set iAge years and 30 days back so
    ''' the computed age is iAge, and both age fields are set to the same value.
    ''' </summary>
    Private Shared Function NouveauClient(ByVal sNom As String, ByVal sSexe As String, ByVal sFumeur As String, ByVal iAge As Integer) As c_Client
        Return New c_Client With {.No_Client = GET_Prochain_NoClient(), .Nom = sNom, .Prenom = "Test", .DtNais = Today.AddYears(-iAge).AddDays(-30),
                                  .Age_DA = iAge, .Age_PPA = iAge, .Sexe = sSexe, .Fumeur = sFumeur, .Adresse = "1 rue Principale",
                                  .Ville = "Québec", .Province = "QC", .CodePostal = "G1A-1A1", .Telephone = "418-555-0101", .Notes = ""}
    End Function

    ' As fMain's btn_CalcPrime: Show, then INIT_CLIENT. Returns the texts of the boxes shown.
    Private Shared Function Ouvrir(ByVal frm As F_Paire, ByVal oClient As c_Client) As List(Of String)
        ' Show comes before INIT_CLIENT, in that order, and any message boxes from either are
        ' answered and returned.
        Return Boites.Repondre(Sub()
                                   frm.Show()
                                   frm.INIT_CLIENT(oClient)
                               End Sub)
    End Function

    ''' <summary>
    ''' Sets the text and then calls the leave handler directly, failing the test if the handler
    ''' raises any message box. The frm parameter is not used.
    ''' </summary>
    Private Shared Sub SaisirMontant(ByVal frm As F_Paire, ByVal txt As TextBox, ByVal oSortie As EventHandler, ByVal sValeur As String)
        txt.Text = sValeur
        Assert.Empty(Boites.Repondre(Sub() oSortie(txt, EventArgs.Empty)))
    End Sub

    Private Shared Sub SaisirClient(ByVal frm As F_Paire, ByVal sClasse As String, ByVal sSalaire As String)
        ' The class is set inside Repondre because the change can raise boxes. The salary box's
        ' GotFocus handler runs before the new text is set, as it would when a user enters the
        ' box.
        Assert.Empty(Boites.Repondre(Sub() frm.cbo_Classe.Value = sClasse))
        frm.txt_SalaireAnn_GotFocus(frm.txt_SalaireAnn, EventArgs.Empty)
        SaisirMontant(frm, frm.txt_SalaireAnn, AddressOf frm.txt_SalaireAnn_LostFocus, sSalaire)
    End Sub

    ''' <summary>
    ''' The discount box has its own leave handler, and every other box passed here is treated as an
    ''' extra-premium box.
    ''' </summary>
    Private Shared Sub SaisirPcent(ByVal frm As F_Paire, ByVal txt As TextBox, ByVal sPcent As String)
        txt.Text = sPcent
        Assert.Empty(Boites.Repondre(Sub()
                                         If txt Is frm.txt_Rabais_PCent Then
                                             frm.txt_Rabais_PCent_LostFocus(txt, EventArgs.Empty)
                                         Else
                                             frm.txt_Surprime_PCent_LostFocus(txt, EventArgs.Empty)
                                         End If
                                     End Sub))
    End Sub

    Private Shared Sub SaisirStructureA(ByVal frm As F_Paire, ByVal sCode As String)
        Assert.Empty(Boites.Repondre(Sub() frm.cbo_A_StrPrime.Value = sCode))
    End Sub

    ''' <summary>
    ''' Picks line iLigne (1 to 4) from parallel arrays of controls; any other value throws.
    ''' </summary>
    Private Shared Sub SaisirLigneA(ByVal frm As F_Paire, ByVal iLigne As Integer, ByVal sMontant As String, ByVal sCarence As String, ByVal sPeriode As String)
        Dim txt As TextBox = {frm.txt_A_L1_Inval, frm.txt_A_L2_Inval, frm.txt_A_L3_Inval, frm.txt_A_L4_Inval}(iLigne - 1)
        Dim cboCar As Infragistics.Win.UltraWinGrid.UltraCombo = {frm.cbo_A_L1_Carence, frm.cbo_A_L2_Carence, frm.cbo_A_L3_Carence, frm.cbo_A_L4_Carence}(iLigne - 1)
        Dim cboPer As Infragistics.Win.UltraWinGrid.UltraCombo = {frm.cbo_A_L1_Periode, frm.cbo_A_L2_Periode, frm.cbo_A_L3_Periode, frm.cbo_A_L4_Periode}(iLigne - 1)
        txt.Text = sMontant
        ' The texts returned here are not checked, so a line the form refuses can still be
        ' entered. The amount is validated before the waiting period and period are set.
        Boites.Repondre(Sub()
                            frm.txt_A_Lx_Inval_LostFocus(txt, EventArgs.Empty)
                            cboCar.Value = sCarence
                            cboPer.Value = sPeriode
                        End Sub)
    End Sub

    ' A new form opened for the client with a quote: class 2A, salary 60 000, structure A65, line 1 of
    ' 2 000 $ (30 days, to 65), its coverage to print.
    Private Shared Function OuvrirSoumissionA(ByVal oClient As c_Client) As F_Paire
        ' Both the client and the quote steps must raise no message box.
        Dim frm As F_Paire = NouvelleForme()
        Assert.Empty(Ouvrir(frm, oClient))
        SaisirClient(frm, "2A", "60000")
        SaisirStructureA(frm, "A65")
        SaisirLigneA(frm, 1, "2000", "030", "65")
        frm.chk_A_Prt_Couv.Checked = True
        Return frm
    End Function

    ' Prints A; the T10-T20 summary it shows is answered by Continuer. Returns its first capital and T10 premium.
    Private Shared Function ImprimerA_Sommaire(ByVal frm As F_Paire) As List(Of String)
        ' While printing runs its modal loop, the timer checks every 300 ms for summary windows,
        ' records their first capital and T10 premium, and presses Continuer.
        Dim lstSommaire As New List(Of String)
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   ' ToList copies the open forms first, because pressing
                                   ' Continuer can close a form and change Application.OpenForms
                                   ' during the loop.
                                   For Each f As F_SOM_T10T20 In Application.OpenForms.OfType(Of F_SOM_T10T20).ToList
                                       lstSommaire.AddRange({f.lbl_Capital1.Text, f.lbl_T10_Cap1.Text})
                                       f.cmd_Continue.PerformClick()
                                   Next
                               End Sub
            t.Start()
            ' Disposing the timer at the end of the Using block stops further ticks once printing
            ' returns.
            Assert.Empty(Boites.Repondre(Sub() frm.cmd_Print_A_Click(frm.cmd_Print_A, EventArgs.Empty)))
        End Using
        Return lstSommaire
    End Function

    Private Shared Function ProgA(ByVal frm As F_Paire) As cPaire_A
        ' Reads the private field through reflection; if the field is renamed, GetField returns
        ' Nothing and the call throws.
        Return CType(GetType(F_Paire).GetField("m_cProg_A", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), cPaire_A)
    End Function

    Private Shared Function Calc(ByVal frm As F_Paire) As cCALC_Paire
        Return CType(GetType(F_Paire).GetField("m_cCALC", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), cCALC_Paire)
    End Function

    ''' <summary>
    ''' Amount x rate / 100, then the extra premium and the group discount, each rounded to the
    ''' cent as the program rounds; a disability line costs at least 100 $.
    ''' </summary>
    Private Shared Function Regle(ByVal dMontant As Decimal, ByVal dTaux As Decimal, ByVal iSurprime As Integer, ByVal iRabais As Integer, ByVal bLigne As Boolean) As Decimal
        ' Each step is rounded to the cent before the next, so the order is base, then extra
        ' premium, then discount, as in the program.
        Dim d As Decimal = ArondirMtDecimal_2decimales(dMontant * dTaux / 100)
        If iSurprime > 0 Then d = ArondirMtDecimal_2decimales(d * (100 + iSurprime) / 100)
        If iRabais > 0 Then d = ArondirMtDecimal_2decimales(d * (100 - iRabais) / 100)
        ' The 100 $ floor is applied after the discount. For example, 33.75 becomes 100 when
        ' bLigne is True and stays 33.75 otherwise.
        If bLigne And d < 100 Then d = 100
        Return d
    End Function

    ' The seeded rate of a program A table keyed by plan, age, sex, smoker, class, waiting period and period.
    Private Shared Function TauxA(ByVal sTable As String, ByVal sPref As String, ByVal sPlan As String, ByVal iAge As Integer, ByVal sSexe As String,
                                  ByVal sFumeur As String, ByVal sClasse As String, ByVal sCarence As String, ByVal iPeriode As Integer) As Decimal
        ' The column names are built from the prefix, and the positional ? parameters are bound in
        ' the order given. Class is passed before waiting period, which differs from this method's
        ' own argument order.
        Return LireValeur("SELECT " & sPref & "_PrimeBase FROM " & sTable & " WHERE " & sPref & "_CdPlan = ? AND " & sPref & "_Age = ? AND " &
                          sPref & "_CdSexe = ? AND " & sPref & "_CdFumeur = ? AND " & sPref & "_Classe_stb3 = ? AND " & sPref & "_Carence_stb2 = ? AND " &
                          sPref & "_Periode_stb1 = ?", sPlan, iAge, sSexe, sFumeur, sClasse, sCarence, iPeriode)
    End Function

#End Region

End Class
