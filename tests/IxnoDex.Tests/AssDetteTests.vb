Imports System.IO
Imports System.Windows.Forms
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.Content
Imports PdfSharp.Pdf.Content.Objects
Imports PdfSharp.Pdf.IO
Imports Xunit

''' <summary>
''' ASSUR-DETTE (F_AssDette): the form opened for a client as fMain's btn_CalcPrime does (New, Show,
''' INIT_CLIENT), filled through its controls and handlers. Expected premiums are the seeded rates
''' of LS_Taux_2_0 read back from the tables, times the rules: amount x rate / 100 (partial
''' disability / 200), extra premium, 100 $ floor per disability line, 75 $ a year (6.75 $ a month)
''' of fees, monthly = annual x 0.09.
''' </summary>
Public Class AssDetteTests

#Region "Jobs"

    ''' <summary>
    ''' Reopening one form for a second client must clear the first client's entries, and reopening
    ''' it for the first client must reload that client's saved quote with the same figures.
    ''' </summary>
    <Fact>
    Public Sub Ouvrir_DeuxClients_LaSoumissionSauveeRevient()
        Dim frm As F_AssDette = NouvelleForme()
        Dim oClient1 As c_Client = NouveauClient("Gagnon", "H", "Non", 35)
        Dim oClient2 As c_Client = NouveauClient("Roy", "F", "Oui", 42)

        Assert.Empty(Ouvrir(frm, oClient1))
        ' The codes are read from the combo's rows in their order, so this array also fixes the
        ' order of the choices.
        Assert.Equal({"1A", "2A", "3A", "4A", "B", "C"}, frm.cbo_ClasseAD.Rows.Select(Function(r) CStr(r.Cells("Code").Value)))
        Assert.Contains("Gagnon", frm.lbl_Client_InfoBase.Text)
        SaisirClient(frm, "2A", "60000")
        SaisirStructure(frm, "A65")
        SaisirLigne(frm, 1, "1500", "030", "65")
        ' The premium and total are captured before saving so the reload at the end can be
        ' compared with exactly these figures.
        Dim dPrime As Decimal = frm.m_cProg_A.AD_L1_MtPrimeInval_An
        Dim dTotal As Decimal = frm.m_cCALC.AD__Tot_Primes_An
        Assert.True(dPrime > 0)
        Assert.Empty(Boites.Repondre(Sub() frm.tbarBtnSave_Click(frm.tbarBtnSave, EventArgs.Empty)))

        ' Another client starts a blank quote.
        Assert.Empty(Ouvrir(frm, oClient2))
        Assert.Equal(0D, frm.m_cProg_A.AD_L1_MtInval)
        Assert.Equal("", frm.cbo_ClasseAD.Text)
        Assert.Contains("Roy", frm.lbl_Client_InfoBase.Text)

        ' The first client's quote comes back, shown and priced.
        Assert.Empty(Ouvrir(frm, oClient1))
        Assert.Equal("2A", frm.cbo_ClasseAD.Text)
        ' The box shows the amount formatted without cents, so the expected text goes through the
        ' program's own formatter.
        Assert.Equal(FORMATER_Dollar_PasCenne(1500D), frm.txt_L1_Inval.Text)
        Assert.Equal("030", frm.cbo_L1_Carence.Value)
        Assert.Equal("65", frm.cbo_L1_Periode.Value)
        Assert.Equal(dPrime, frm.m_cProg_A.AD_L1_MtPrimeInval_An)
        Assert.Equal(dTotal, frm.m_cCALC.AD__Tot_Primes_An)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Two disability lines plus every rider are entered, each premium is rebuilt from the seeded
    ''' tables with the same arithmetic, and the results are compared field by field.
    ''' </summary>
    <Fact>
    Public Sub Calculer_LignesVieEtAvenants_SelonLesTaux()
        Dim frm As F_AssDette = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Pelletier", "H", "Non", 40)))
        SaisirClient(frm, "2A", "90000")
        SaisirStructure(frm, "A65")
        SaisirLigne(frm, 1, "2000", "030", "65")
        SaisirLigne(frm, 2, "1000", "090", "05")
        ' 60 % of 90 000 $ a year over 12 months gives the 4 500 $ monthly maximum, and 4 500 − 2
        ' 000 − 1 000 leaves 1 500 $ available.
        Assert.Equal(4500D, frm.m_cCALC.AD__Max_Tot)
        Assert.Equal(1500D, frm.m_cCALC.AD_SoldeDisp_Mt)
        ' All the rider controls are set inside one Repondre call, so any box they raise is
        ' answered and its text collected; the empty list shows that none appeared.
        Assert.Empty(Boites.Repondre(Sub()
                                         frm.cbo_L1_AssVie.Value = 500D
                                         frm.chk_GarAssurabilite.Checked = True
                                         frm.cbo_GarAssurabil.Value = 1000D
                                         frm.chk_Gar_Prof_Hab.Checked = True
                                         frm.cbo_Prof_Hab.Value = "05"
                                         frm.chk_Gar_InvalPart.Checked = True
                                         frm.cbo_Inval_Partiel.Value = "06M"
                                         frm.chk_Gar_VIH_Prof.Checked = True
                                     End Sub))

        ' Structure A65 gives plan DIA65, and the period codes "65" and "05" are passed to Taux as
        ' the integers 65 and 5.
        Dim dL1 As Decimal = Regle(2000, Taux("t_AssDet_InvTotRen", "ITR", "DIA65", 40, "M", "N", "2A", "030", 65))
        Dim dL2 As Decimal = Regle(1000, Taux("t_AssDet_InvTotRen", "ITR", "DIA65", 40, "M", "N", "2A", "090", 5))
        ' Life insurance has its own table keyed without class or waiting period, and it goes
        ' through Prime, not Regle, so no 100 $ floor applies.
        Dim dVie As Decimal = Prime(500, LireValeur("SELECT AV_PrimeBase FROM t_AssDet_AssVie WHERE AV_CdPlan = ? AND AV_Age = ? AND AV_CdSexe = ? AND AV_CdFumeur = ? AND AV_Periode_stb1 = ?", "DVIE", 40, "M", "N", 65), 100)
        ' The insurability guarantee rides on the line with the longest waiting period (line 2).
        Dim dGA As Decimal = Prime(1000, Taux("t_AssDet_GarAssurabil", "GA", "DGA65", 40, "M", "N", "2A", "090", 5), 100)
        ' The own-occupation rider uses period 5 on both lines, the "05" chosen in cbo_Prof_Hab,
        ' while the other riders follow each line's own period.
        Dim dPH As Decimal = Prime(2000, Taux("t_AssDet_ProfHabituel", "PH", "DPH65", 40, "M", "N", "2A", "030", 5), 100) +
                             Prime(1000, Taux("t_AssDet_ProfHabituel", "PH", "DPH65", 40, "M", "N", "2A", "090", 5), 100)
        ' Partial disability divides by 200, so at the same rate it costs half of what a rider
        ' divided by 100 costs.
        Dim dIP As Decimal = Prime(2000, Taux("t_AssDet_InvalPartiel", "INP", "DP665", 40, "M", "N", "2A", "030", 65), 200) +
                             Prime(1000, Taux("t_AssDet_InvalPartiel", "INP", "DP665", 40, "M", "N", "2A", "090", 5), 200)
        Dim dVIH As Decimal = Prime(2000, Taux("t_AssDet_VIH_Prof", "VIH", "DVH65", 40, "M", "N", "2A", "030", 65), 100) +
                              Prime(1000, Taux("t_AssDet_VIH_Prof", "VIH", "DVH65", 40, "M", "N", "2A", "090", 5), 100)
        ' The joint debt guarantee is priced although no box was ticked: at this age it is on by
        ' default.
        Dim dCC As Decimal = Prime(2000, Taux("t_AssDet_CreanceConj", "CRC", "DIE65", 40, "M", "N", "2A", "030", 65), 100) +
                             Prime(1000, Taux("t_AssDet_CreanceConj", "CRC", "DIE65", 40, "M", "N", "2A", "090", 5), 100)
        With frm.m_cProg_A
            Assert.Equal(dL1, .AD_L1_MtPrimeInval_An)
            Assert.Equal(dL2, .AD_L2_MtPrimeInval_An)
            Assert.Equal(dVie, .AD_L1_MtPrimeAssVi_An)
            Assert.Equal(dGA, .AD_GAR_GA_Prime_An)
            ' Rider premiums are stored per line, so the sums of the L1 and L2 fields are compared
            ' with the two-line sums above.
            Assert.Equal(dPH, .AD_GAR_Prof_Hab_L1_Prime_An + .AD_GAR_Prof_Hab_L2_Prime_An)
            Assert.Equal(dIP, .AD_GAR_Inv_Part_L1_Prime_An + .AD_GAR_Inv_Part_L2_Prime_An)
            Assert.Equal(dVIH, .AD_GAR_VIH_Prof_L1_Prime_An + .AD_GAR_VIH_Prof_L2_Prime_An)
            Assert.Equal(dCC, .AD_GAR_CreanceConj_L1_Prime_An + .AD_GAR_CreanceConj_L2_Prime_An)
        End With
        Dim dTotal As Decimal = dL1 + dL2 + dVie + dGA + dPH + dIP + dVIH + dCC
        Assert.True(dTotal > 0)
        ' The 75 $ yearly fee is added once on top of every premium, and the grid shows the same
        ' amount with cents.
        Assert.Equal(dTotal + 75D, frm.m_cCALC.AD__Tot_Primes_An)
        Assert.Equal(FORMATER_Dollar_AvecCenne(dTotal + 75D), LignePrimes(frm, "Prime annuelle  totale"))
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' A quote with only the age-100 line is saved and then read back straight from its table
    ''' through the form's own data adapter.
    ''' </summary>
    <Fact>
    Public Sub Sauvegarder_SoumissionRelue()
        Dim frm As F_AssDette = NouvelleForme()
        Dim oClient As c_Client = NouveauClient("Lavoie", "F", "Non", 58)
        Assert.Empty(Ouvrir(frm, oClient))
        SaisirClient(frm, "B", "50000")
        frm.txt_Titulaire.Text = "Lavoie inc."
        ' LostFocus handlers are called by hand because no focus change happens in a test.
        frm.txt_Titulaire_LostFocus(frm.txt_Titulaire, EventArgs.Empty)
        ' At 58 the age-100 block is open: a 90-day, 24-month line.
        Assert.True(frm.gBox_Inval_100ans.Enabled)
        SaisirStructure(frm, "A65")
        SaisirMontant(frm.txt_L3_Inval, AddressOf frm.txt_Lx_Inval_LostFocus, "900")
        Assert.Empty(Boites.Repondre(Sub() frm.tbarBtnSave_Click(frm.tbarBtnSave, EventArgs.Empty)))

        Dim dt As New DSet_Cl_AssDette_C.t_Client_AssDetteDataTable
        ' The select command's single parameter is the client number, and OleDb parameters bind by
        ' position, so only index 0 is set.
        frm.da_CL_AssDette.SelectCommand.Parameters(0).Value = oClient.No_Client
        frm.da_CL_AssDette.Fill(dt)
        ' Exactly one row: saving left a single quote for this client.
        Assert.Equal(1, dt.Rows.Count)
        With dt(0)
            Assert.Equal("Lavoie inc.", .ASDET_TitulaireNom)
            Assert.True(.ASDET_bTitulaire)
            ' Trim allows for a padded fixed-width class column.
            Assert.Equal("B", .ASDET_Classe.Trim)
            Assert.Equal(50000D, .ASDET_MtSalaireAnn)
            Assert.Equal(900D, .ASDET_L3_MtInval)
            Assert.Equal("090", .ASDET_L3_Carence)
            Assert.Equal("02", .ASDET_L3_Periode)
            ' Rank 8 goes with waiting period 090, the same pair that the Multi test sets by hand.
            Assert.Equal(CShort(8), .ASDET_L3_Car_Rang)
            Assert.Equal(0D, .ASDET_L1_MtInval)
            Assert.Equal("A65", .ASDET_StructPrime)
            ' Personal protection and the joint debt guarantee are saved as on without being
            ' touched; at 60, LimitesDAge finds the joint debt guarantee off.
            Assert.True(.ASDET_bProtPerso)
            Assert.True(.ASDET_bGar_CreanceConj)
        End With
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Printing with two sections ticked writes the premium report PDF, and its extracted text must
    ''' hold the product name, the client, the summary heading and the total.
    ''' </summary>
    <Fact>
    Public Sub Imprimer_SectionsChoisies_PdfDuClient()
        Dim frm As F_AssDette = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Fortin", "F", "Non", 33)))
        SaisirClient(frm, "1A", "70000")
        SaisirStructure(frm, "C10")
        SaisirLigne(frm, 1, "1800", "060", "65")
        frm.chk_Prt_Couv.Checked = True
        frm.chk_Prt_AltTableau.Checked = True
        ' Ticking the print boxes sets the section flag; it is checked before printing so that a
        ' failure points at the boxes rather than at the report.
        Assert.True(frm.m_b_Sec_SomaireTaux)

        ' No T10-T20 quote asked for: the report alone.
        Dim lstPdf As List(Of String) = NouveauxPdf(Sub() Boites.Repondre(Sub() frm.cmd_Print_A_Click(frm.cmd_Print_A, EventArgs.Empty)))
        ' NouveauxPdf gives the PDFs written during the print; Single fails if the report was
        ' written zero or several times, and the absence of any SOU_ file shows that no merge took
        ' place.
        Dim sPrimes As String = lstPdf.Single(Function(s) Path.GetFileName(s).StartsWith("PRI_"))
        Assert.DoesNotContain(lstPdf, Function(s) Path.GetFileName(s).StartsWith("SOU_"))
        Dim sTexte As String = TextePdf(sPrimes)
        Assert.Contains("ASSUR-DETTE", sTexte)
        Assert.Contains("Fortin", sTexte)
        Assert.Contains("Sommaire de la soumission", sTexte)
        ' The total is formatted with cents from the form's own figure, so the report must print
        ' the very value the form computed.
        Assert.Contains(FORMATER_Dollar_AvecCenne(frm.m_cCALC.AD__Tot_Primes_An), sTexte)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The abridged T10-T20 flag and the first capital travel with the saved quote, and with the
    ''' flag on, printing stops at the summary form.
    ''' </summary>
    <Fact>
    Public Sub AvenantT10T20_AbregeSelonLaConfigOuLaSoumissionSauvee_MontreLeSommaire()
        Dim frm As F_AssDette = NouvelleForme()
        Dim oClient As c_Client = NouveauClient("Gauthier", "F", "Non", 40)
        ' A new client: the abridged summary and its capitals as the configuration has them (seeded: not forced).
        OuvrirSoumission(frm, oClient)
        Assert.False(frm.chk_T10T20_Abregee.Checked)
        Assert.Equal(100000D, frm.txt_CapAss1.Value)

        ' Ticked as fMain's Parameters push does, saved: it comes back with the quote and printing shows the summary.
        frm.chk_T10T20_Abregee.Checked = True
        frm.txt_CapAss1.Value = 150000D
        Assert.Empty(Boites.Repondre(Sub() frm.tbarBtnSave_Click(frm.tbarBtnSave, EventArgs.Empty)))
        ' A client with no saved quote gets the configuration's default again, which shows that
        ' the flag was not simply left on the form.
        Assert.Empty(Ouvrir(frm, NouveauClient("Poirier", "H", "Non", 30)))
        Assert.False(frm.chk_T10T20_Abregee.Checked)
        Assert.Empty(Ouvrir(frm, oClient))
        Assert.True(frm.chk_T10T20_Abregee.Checked)
        Assert.Equal(150000D, frm.txt_CapAss1.Value)
        Dim lstModales As New List(Of String)
        ' FermerModales closes each modal form opened during the print and records its name;
        ' exactly one, F_SOM_T10T20, must appear.
        FermerModales(Sub() frm.cmd_Print_A_Click(frm.cmd_Print_A, EventArgs.Empty), lstModales)
        Assert.Equal({"F_SOM_T10T20"}, lstModales)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' A complete T10-T20 quote saved before the form opens is priced at print time and merged with
    ''' the premium report into one PDF.
    ''' </summary>
    <Fact>
    Public Sub AvenantT10T20_CompletSauve_PrimesCalculeesEtFusionnees()
        Dim frm As F_AssDette = NouvelleForme()
        Dim oClient As c_Client = NouveauClient("Fournier", "H", "Non", 40)
        ' The client's saved complete T10-T20 quote: T10 150 000 $ and T20 100 000 $.
        Call New C_T10T20Connexe With {.T10T20_NoClient = oClient.No_Client, .T10T20_ConnexeParentType = C_T10T20Connexe.eConnexeParentType.AssurDette,
                                       .T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Complete,
                                       .T10T20_T10 = True, .T10T20_T10_CapAss = 150000D, .T10T20_T20 = True, .T10T20_T20_CapAss = 100000D}.Save()
        OuvrirSoumission(frm, oClient)
        Dim lstPdf As List(Of String) = NouveauxPdf(Sub() Assert.Empty(Boites.Repondre(Sub() frm.cmd_Print_A_Click(frm.cmd_Print_A, EventArgs.Empty))))
        Dim sFusion As String = lstPdf.Single(Function(s) Path.GetFileName(s).StartsWith("SOU_"))
        Dim sPrimes As String = lstPdf.Single(Function(s) Path.GetFileName(s).StartsWith("PRI_"))
        Dim sT10T20 As String = lstPdf.Single(Function(s) Path.GetFileName(s).StartsWith("TempVie_"))
        ' The merged file's page count must equal the report's plus the T10-T20 document's (for
        ' example 3 + 2 = 5), which shows that both were appended in full.
        Assert.Equal(Pages(sPrimes) + Pages(sT10T20), Pages(sFusion))
        Dim sTexte As String = TextePdf(sT10T20)
        ' Each term's annual premium: capital / 1000 x the seeded rate of its band (100 000 $ to 250 000 $).
        Dim fnPrime As Func(Of String, Decimal, String) = Function(sPlan, dMilliers) FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(dMilliers *
            LireValeur("SELECT TAUX FROM t_t10t20vie WHERE CD_PLAN = ? AND AGE = 40 AND DUREE = 0 AND SEXE = 'M' AND FUMEUR = 'N' AND STB1 = '02'", sPlan)))
        ' Capitals are given in thousands, 150 for 150 000 $, so a rate of 1.20 would give 180.00
        ' $ before rounding; the rate query matches this 40-year-old non-smoking man.
        Assert.Contains(fnPrime("TV10R", 150), sTexte)
        Assert.Contains(fnPrime("TV20R", 100), sTexte)
        ' The fee row prints the monthly 6.75 $ and the annual 75 $ side by side with one space
        ' between them.
        Assert.Contains(FORMATER_Dollar_AvecCenne(6.75D) & " " & FORMATER_Dollar_AvecCenne(75D), sTexte)     ' the administration fee
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub Indemnites_LigneCorrigee_LesAutresRevalideesEtRecalculees()
        Dim frm As F_AssDette = NouvelleForme()
        OuvrirSoumission(frm, NouveauClient("Gagne", "H", "Non", 40))
        ' 2 600 $ on line 2, then line 1 is left again: the total is over the 3 000 $ maximum.
        SaisirMontant(frm.txt_L2_Inval, AddressOf frm.txt_Lx_Inval_LostFocus, "2600")
        SaisirMontant(frm.txt_L1_Inval, AddressOf frm.txt_Lx_Inval_LostFocus, "1500")
        Assert.Equal(" Le total des indemnités dépasse le maximum de " & FORMATER_Dollar_PasCenne(3000D), frm.ErrProvider.GetError(frm.txt_L1_Inval))

        ' Line 2 corrected to 800 $: line 1 is right again and priced.
        SaisirLigne(frm, 2, "800", "030", "65")
        Assert.Equal("", frm.ErrProvider.GetError(frm.txt_L1_Inval))
        Assert.Equal(Regle(1500, Taux("t_AssDet_InvTotRen", "ITR", "DIA65", 40, "M", "N", "2A", "030", 65)), frm.m_cProg_A.AD_L1_MtPrimeInval_An)
        Assert.True(frm.tbarBtnSave.Enabled)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The occupation help searches a list shown in frmAide, and a second opening must search from
    ''' the top rather than from after the last match.
    ''' </summary>
    <Fact>
    Public Sub Aide_ListeDesOccupationsCherchee_EtAidesDesAvenants()
        Dim frm As F_AssDette = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Caron", "F", "Non", 28)))

        Assert.Empty(Boites.Repondre(Sub() frm.cmd_CategEmploi_Click(frm.cmd_CategEmploi, EventArgs.Empty)))
        ' The title is matched exactly, double space after "Aide -" included.
        Assert.Equal("Velretro Assurance - Aide -  Catégorie d'emploi", frmAide.Text)
        frmAide.TextBox1.Text = "plombier"
        Assert.Empty(Boites.Repondre(Sub() frmAide.Button1.PerformClick()))
        ' The match found is the rich text box's selection, lowercased so the list's capitals do
        ' not matter.
        Assert.Equal("plombier", frmAide.RTB_Aide.SelectedText.ToLower)
        ' Opened again, the list is searched from its top.
        Assert.Empty(Boites.Repondre(Sub() frm.cmd_CategEmploi_Click(frm.cmd_CategEmploi, EventArgs.Empty)))
        frmAide.TextBox1.Text = "plombier"
        Assert.Empty(Boites.Repondre(Sub() frmAide.Button1.PerformClick()))
        Assert.Equal("plombier", frmAide.RTB_Aide.SelectedText.ToLower)

        ' One handler serves the rider help buttons and chooses by sender: Remb15 fills frmAide
        ' with its text, while GA goes to the help file and must raise no box.
        Assert.Empty(Boites.Repondre(Sub() frm.cmdHlp_GAR_Toutes_Click(frm.cmdHlp_Remb15, EventArgs.Empty)))
        Assert.Contains("Remboursement de primes aux 15 ans", frmAide.RTB_Aide.Text)

        ' The other help buttons go to the help file's topics (the viewer is a host not had here).
        Assert.Empty(Boites.Repondre(Sub() frm.cmdHlp_GAR_Toutes_Click(frm.cmdHlp_GA, EventArgs.Empty)))
        ' frmAide is a shared form, so it is hidden here to keep it out of later tests.
        frmAide.Hide()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The refusals are walked in order: no class or salary, then the per-line, multiple-of-100 and
    ''' total limits, a missing waiting period, and a total under 400 $.
    ''' </summary>
    <Fact>
    Public Sub Refus_SansClasse_MontantHorsLimites_TotalSous400()
        Dim frm As F_AssDette = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Morin", "H", "Non", 45)))

        ' No class nor salary yet: ASSUR-DETTE is refused with the form's message.
        Dim lstMsg As List(Of String) = Boites.Repondre(Sub() frm.tab_AssDette.Tabs("k_prog_a").Selected = True)
        ' One message must name both the blank category and the 12 000 $ salary threshold, and the
        ' selection stays on the client tab.
        Assert.Contains(lstMsg, Function(s) s.Contains("La catégorie d'emploi est à blanc") And s.Contains("12 000 $"))
        Assert.Equal("k_client", frm.tab_AssDette.SelectedTab.Key.ToLower)

        ' 60 % of a 30 000 $ salary leaves a 1 500 $ monthly maximum.
        SaisirClient(frm, "3A", "30000")
        Assert.Empty(Boites.Repondre(Sub() frm.tab_AssDette.Tabs("k_prog_a").Selected = True))
        SaisirStructure(frm, "A65")
        SaisirMontant(frm.txt_L1_Inval, AddressOf frm.txt_Lx_Inval_LostFocus, "2600")
        ' 2 600 is a multiple of 100 but over the 2 500 $ per-line limit, and that message wins
        ' over the total's; the error disables both save and print.
        Assert.Equal(" Le montant ne doit pas dépasser 2 500 $ par ligne ", frm.ErrProvider.GetError(frm.txt_L1_Inval))
        Assert.False(frm.tbarBtnSave.Enabled)
        Assert.False(frm.cmd_Print_A.Enabled)
        SaisirMontant(frm.txt_L1_Inval, AddressOf frm.txt_Lx_Inval_LostFocus, "1250")
        ' 1 250 is under both limits, so only the multiple-of-100 rule fails.
        Assert.Equal(" Le montant doit être un multiple de 100 $ ", frm.ErrProvider.GetError(frm.txt_L1_Inval))
        SaisirMontant(frm.txt_L1_Inval, AddressOf frm.txt_Lx_Inval_LostFocus, "1600")
        ' 1 600 passes the per-line and multiple rules but exceeds the 1 500 $ maximum, and the
        ' line stays unpriced at zero.
        Assert.Equal(" Le total des indemnités dépasse le maximum de " & FORMATER_Dollar_PasCenne(1500D), frm.ErrProvider.GetError(frm.txt_L1_Inval))
        Assert.Equal(0D, frm.m_cProg_A.AD_L1_MtPrimeInval_An)

        ' A line without its waiting period cannot go to the riders.
        SaisirMontant(frm.txt_L1_Inval, AddressOf frm.txt_Lx_Inval_LostFocus, "300")
        ' 300 $ is a valid amount, but with no waiting period set the riders tab is refused and
        ' the protection tab stays selected.
        lstMsg = Boites.Repondre(Sub() frm.tab_Prod_AssDet.Tabs("k_p_a_avenants").Selected = True)
        Assert.Contains(lstMsg, Function(s) s.Contains("Compléter le délai de carence"))
        Assert.Equal("k_p_a_protection", frm.tab_Prod_AssDet.SelectedTab.Key.ToLower)

        ' Complete but under 400 $ in all: saving is refused.
        Boites.Repondre(Sub()
                            frm.cbo_L1_Carence.Value = "030"
                            frm.cbo_L1_Periode.Value = "02"
                        End Sub)
        ' With a waiting period and a period chosen, Save is enabled; the 400 $ minimum total is
        ' enforced on saving, with exactly one message.
        Assert.True(frm.tbarBtnSave.Enabled)
        lstMsg = Boites.Repondre(Sub() frm.tbarBtnSave_Click(frm.tbarBtnSave, EventArgs.Empty))
        Assert.Equal({" ASSUR-DETTE - La somme des indemnités doit être >= à 400 $ "}, lstMsg)
        frm.Dispose()
    End Sub

#End Region

#Region "Rules"

    ''' <summary>
    ''' Each key picks its rate: plan from structure and block, age, sex, smoker flag, class,
    ''' waiting period and period.
    ''' </summary>
    <Fact>
    Public Sub Taux_SelonAgeSexeFumeurClasseStructureEtBloc()
        Dim frm As F_AssDette = NouvelleForme()

        ' Smoker woman of 44, class 4A, 10-year structure: plan DIA10, 30 % extra premium.
        Assert.Empty(Ouvrir(frm, NouveauClient("Bouchard", "F", "Oui", 44)))
        SaisirClient(frm, "4A", "100000")
        SaisirStructure(frm, "C10")
        frm.txt_SurpAssInval_PCent.Text = "30"
        ' A 30 % extra premium makes Regle multiply by 130/100, so a 250.00 $ base premium becomes
        ' 325.00 $.
        Assert.Empty(Boites.Repondre(Sub() frm.txt_Surprimes_LostFocus(frm.txt_SurpAssInval_PCent, EventArgs.Empty)))
        SaisirLigne(frm, 1, "2500", "060", "02")
        ' The client's "F" and "Oui" become the table keys "F" and "S", and structure C10 gives
        ' plan DIA10.
        Assert.Equal(Regle(2500, Taux("t_AssDet_InvTotRen", "ITR", "DIA10", 44, "F", "S", "4A", "060", 2), 30), frm.m_cProg_A.AD_L1_MtPrimeInval_An)
        ' An extra premium leaves no insurability guarantee.
        Assert.False(frm.chk_GarAssurabilite.Enabled)

        ' Non-smoker man of 59, class C (waiting periods from 60 days), level structure, age-100 block: plan DIA75.
        Assert.Empty(Ouvrir(frm, NouveauClient("Cote", "H", "Non", 59)))
        SaisirClient(frm, "C", "40000")
        ' Class C offers only the 60- and 90-day waiting periods.
        Assert.Equal({"060", "090"}, frm.cbo_L1_Carence.Rows.Select(Function(r) CStr(r.Cells("Code").Value)))
        SaisirMontant(frm.txt_L3_Inval, AddressOf frm.txt_Lx_Inval_LostFocus, "1200")
        Assert.False(frm.gBox_Inval_65ans.Enabled)
        Assert.Equal(Regle(1200, Taux("t_AssDet_InvTotRen", "ITR", "DIA75", 59, "M", "N", "C", "090", 2)), frm.m_cProg_A.AD_L3_MtPrimeInval_An)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' One form is reopened at 30, 52 and 60 to check which structures, refunds and riders each age
    ''' allows.
    ''' </summary>
    <Fact>
    Public Sub LimitesDAge_StructuresEtAvenants()
        Dim frm As F_AssDette = NouvelleForme()
        ' 30: 10-year and level structures, insurability guarantee, refund at 15 years (level only) and at 65.
        Assert.Empty(Ouvrir(frm, NouveauClient("Jeune", "H", "Non", 30)))
        Assert.Equal({"C10", "A65"}, Codes(frm.cbo_StrPrime))
        SaisirClient(frm, "1A", "80000")
        SaisirStructure(frm, "A65")
        SaisirLigne(frm, 1, "1000", "030", "65")
        Assert.True(frm.chk_GarAssurabilite.Enabled)
        Assert.True(frm.chk_GarCreanceConjointe.Checked)
        Assert.True(frm.m_cProg_A.AD_GAR_CreanceConj_ON)
        ' Commercial protection takes the joint debt guarantee off, box and quote alike; it comes back after.
        Boites.Repondre(Sub() frm.chk_ProtCommercial.Checked = True)
        ' Both the checkbox and the quote's own flag must be off, so a stale value in either fails
        ' the test.
        Assert.False(frm.chk_GarCreanceConjointe.Checked Or frm.m_cProg_A.AD_GAR_CreanceConj_ON)
        Boites.Repondre(Sub() frm.chk_ProtCommercial.Checked = False)
        ' Unticking brings the guarantee back both ticked and priced.
        Assert.True(frm.chk_GarCreanceConjointe.Checked And frm.m_cProg_A.AD_GAR_CreanceConj_L1_Prime_An > 0)
        Assert.Equal({"R15", "R65"}, Codes(frm.cbo_A_AD_Rdp))
        Assert.False(frm.gBox_Inval_100ans.Enabled)

        ' 52: level structure only, no insurability guarantee, refund at 65 only.
        Assert.Empty(Ouvrir(frm, NouveauClient("Mur", "F", "Non", 52)))
        Assert.Equal({"A65"}, Codes(frm.cbo_StrPrime))
        SaisirClient(frm, "1A", "80000")
        SaisirStructure(frm, "A65")
        SaisirLigne(frm, 1, "1000", "030", "65")
        Assert.False(frm.chk_GarAssurabilite.Enabled)
        Assert.Equal({"R65"}, Codes(frm.cbo_A_AD_Rdp))

        ' 60: no premium refund, no joint debt guarantee; the age-100 block opens while no line 1-2 exists.
        Assert.Empty(Ouvrir(frm, NouveauClient("Aine", "H", "Non", 60)))
        SaisirClient(frm, "1A", "80000")
        Assert.True(frm.gBox_Inval_100ans.Enabled)
        SaisirStructure(frm, "A65")
        SaisirLigne(frm, 1, "1000", "030", "65")
        Assert.Empty(Codes(frm.cbo_A_AD_Rdp))
        Assert.False(frm.chk_Gar_Remb15.Enabled)
        Assert.False(frm.m_cProg_A.AD_GAR_CreanceConj_ON)
        Assert.False(frm.chk_GarCreanceConjointe.Checked)
        Assert.False(frm.gBox_Inval_100ans.Enabled)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub Multi_CalcPrimeInvalidite_LigneEtAvenantsDeLaSoumissionMultiple()
        ' F_Multi prices each ASSUR-DETTE capital on a second instance flagged CallFromMulti.
        g_s_Lang = g_c_FRA
        ' A CallFromMulti form is initialized without Show or a client, and its client, quote and
        ' calculation objects are assigned directly.
        Dim frm As New F_AssDette With {.CallFromMulti = True}
        Assert.Empty(Boites.Repondre(Sub() frm.initializeAssurDette()))
        Dim oInfo As New c_AssDette
        Dim oCalc As New cCALC_AssDette
        oInfo.Clear_AD()
        oCalc.Clear_AD()
        With oInfo
            .Cli_ClasseCd = "2A" : .Cli_SalaireAnn = 50000 : .AD_StructPrime = "C10"
            .AD_GAR_GA_ON = True : .AD_GAR_GA_Mt = 500
            .AD_GAR_CreanceConj_ON = True
            .AD_GAR_Inv_Part_ON = True : .AD_GAR_Inv_Part_CdDuree = "06M"
            .AD_GAR_Prof_Hab_ON = True : .AD_GAR_Prof_Hab_CdDuree = "05"
            .AD_L1_MtInval = 1000 : .AD_L1_Carence = "090" : .AD_L1_Periode = "05"
        End With
        ' The ranks are set by hand because no combo events run here; 8 pairs with waiting period
        ' 090, as in Sauvegarder.
        oCalc.AD_L1_Inval_Car_Rang = 8
        oCalc.AD_L1_Inval_Per_Rang = 2
        frm.m_cClient_EC = NouveauClient("Multi", "F", "Non", 45)
        frm.m_cProg_A = oInfo
        frm.m_cCALC = oCalc
        Assert.Empty(Boites.Repondre(Sub() frm.CALC_PRIME_INVALIDITE(1)))

        ' The plans end in 10 because of structure C10; the insurability guarantee is priced on
        ' its 500 $ amount and the other riders on the 1 000 $ line.
        Dim dPrimes() As Decimal = {
            Regle(1000, Taux("t_AssDet_InvTotRen", "ITR", "DIA10", 45, "F", "N", "2A", "090", 5)),
            Prime(500, Taux("t_AssDet_GarAssurabil", "GA", "DGA10", 45, "F", "N", "2A", "090", 5), 100),
            Prime(1000, Taux("t_AssDet_CreanceConj", "CRC", "DIE10", 45, "F", "N", "2A", "090", 5), 100),
            Prime(1000, Taux("t_AssDet_InvalPartiel", "INP", "DP610", 45, "F", "N", "2A", "090", 5), 200),
            Prime(1000, Taux("t_AssDet_ProfHabituel", "PH", "DPH10", 45, "F", "N", "2A", "090", 5), 100)}
        Assert.Equal(dPrimes.Sum + 75D, oCalc.AD__Tot_Primes_An)
        ' Monthly figures take each premium times 0.09, rounded one by one, then summed, plus 6.75
        ' $; rounding each premium can differ by a cent from rounding the sum.
        Assert.Equal(dPrimes.Sum(Function(d) ArondirMtDecimal_2decimales(d * 0.09)) + 6.75D, oCalc.AD__Tot_Primes_Ms)
        frm.Dispose()
    End Sub

#End Region

#Region "Helpers"

    ''' <summary>
    ''' Sets the global language and the global frmAssDette, so code that reaches the form through
    ''' that global finds this instance.
    ''' </summary>
    Private Shared Function NouvelleForme() As F_AssDette
        g_s_Lang = g_c_FRA
        frmAssDette = New F_AssDette
        Return frmAssDette
    End Function

    Private Shared Function NouveauClient(ByVal sNom As String, ByVal sSexe As String, ByVal sFumeur As String, ByVal iAge As Integer) As c_Client
        ' The birth date lies iAge years and 30 days back, so an age computed from it gives the
        ' iAge stored in Age_DA and Age_PPA; each client gets a new number, so saved quotes never
        ' mix.
        Return New c_Client With {.No_Client = GET_Prochain_NoClient(), .Nom = sNom, .Prenom = "Test", .DtNais = Today.AddYears(-iAge).AddDays(-30),
                                  .Age_DA = iAge, .Age_PPA = iAge, .Sexe = sSexe, .Fumeur = sFumeur, .Adresse = "1 rue Principale",
                                  .Ville = "Québec", .Province = "QC", .CodePostal = "G1A-1A1", .Telephone = "418-555-0101", .Notes = ""}
    End Function

    ' As fMain's btn_CalcPrime: Show, then INIT_CLIENT. Returns the texts of the boxes shown.
    Private Shared Function Ouvrir(ByVal frm As F_AssDette, ByVal oClient As c_Client) As List(Of String)
        ' Show comes before INIT_CLIENT, as in fMain, and the list holds the texts of the boxes
        ' raised during both calls.
        Return Boites.Repondre(Sub()
                                   frm.Show()
                                   frm.INIT_CLIENT(oClient, False)
                               End Sub)
    End Function

    ' A quote in class 2A, 60 000 $ (3 000 $ maximum), level structure, line 1 of 1 500 $ 30/30 to 65.
    Private Shared Sub OuvrirSoumission(ByVal frm As F_AssDette, ByVal oClient As c_Client)
        Assert.Empty(Ouvrir(frm, oClient))
        SaisirClient(frm, "2A", "60000")
        SaisirStructure(frm, "A65")
        SaisirLigne(frm, 1, "1500", "030", "65")
    End Sub

    Private Shared Sub SaisirMontant(ByVal txt As TextBox, ByVal oSortie As EventHandler, ByVal sValeur As String)
        txt.Text = sValeur
        ' The handler is called directly because setting Text causes no focus change; it must
        ' raise no box.
        Assert.Empty(Boites.Repondre(Sub() oSortie(txt, EventArgs.Empty)))
    End Sub

    Private Shared Sub SaisirClient(ByVal frm As F_AssDette, ByVal sClasse As String, ByVal sSalaire As String)
        Assert.Empty(Boites.Repondre(Sub() frm.cbo_ClasseAD.Value = sClasse))
        SaisirMontant(frm.txt_SalaireAnn, AddressOf frm.txt_SalaireAnn_LostFocus, sSalaire)
    End Sub

    Private Shared Sub SaisirStructure(ByVal frm As F_AssDette, ByVal sCode As String)
        Assert.Empty(Boites.Repondre(Sub() frm.cbo_StrPrime.Value = sCode))
    End Sub

    Private Shared Sub SaisirLigne(ByVal frm As F_AssDette, ByVal iLigne As Integer, ByVal sMontant As String, ByVal sCarence As String, ByVal sPeriode As String)
        Dim txt As TextBox = If(iLigne = 1, frm.txt_L1_Inval, frm.txt_L2_Inval)
        Dim cboCar As Infragistics.Win.UltraWinGrid.UltraCombo = If(iLigne = 1, frm.cbo_L1_Carence, frm.cbo_L2_Carence)
        Dim cboPer As Infragistics.Win.UltraWinGrid.UltraCombo = If(iLigne = 1, frm.cbo_L1_Periode, frm.cbo_L2_Periode)
        SaisirMontant(txt, AddressOf frm.txt_Lx_Inval_LostFocus, sMontant)
        ' The amount is entered first, then the waiting period and period, so the line is
        ' validated before the combos are set.
        Assert.Empty(Boites.Repondre(Sub()
                                         cboCar.Value = sCarence
                                         cboPer.Value = sPeriode
                                     End Sub))
    End Sub

    Private Shared Function Codes(ByVal cbo As Infragistics.Win.UltraWinGrid.UltraCombo) As String()
        Return cbo.Rows.Select(Function(r) CStr(r.Cells("Code").Value)).ToArray
    End Function

    ' The premium grid's amount on the line of that description.
    Private Shared Function LignePrimes(ByVal frm As F_AssDette, ByVal sDesc As String) As String
        ' Filters the grid's DataTable on its bracketed Desc column and reads the first match's
        ' Prime; the description must match exactly, or indexing the empty result throws.
        Return CStr(CType(frm.grd_Primes.DataSource, DataTable).Select("[Desc] = '" & sDesc & "'")(0)("Prime"))
    End Function

    ''' <summary>Amount x rate / iDiviseur, rounded to the cent as the program rounds.</summary>
    Private Shared Function Prime(ByVal dMontant As Decimal, ByVal dTaux As Decimal, ByVal iDiviseur As Integer) As Decimal
        ' For example, 1 000 $ at rate 2.50 over 100 gives 25.00 $; partial disability passes 200
        ' as the divisor.
        Return ArondirMtDecimal_2decimales(dMontant * dTaux / iDiviseur)
    End Function

    ''' <summary>A disability line: amount x rate / 100, the extra premium, at least 100 $ a year.</summary>
    Private Shared Function Regle(ByVal dMontant As Decimal, ByVal dTaux As Decimal, Optional ByVal iSurprime As Integer = 0) As Decimal
        Dim d As Decimal = Prime(dMontant, dTaux, 100)
        ' A zero premium stays zero, so a line with no amount or no rate is not lifted to the 100
        ' $ floor.
        If d = 0 Then Return 0
        d = ArondirMtDecimal_2decimales(d * (100 + iSurprime) / 100)
        ' For example, 1 000 $ at 5.00 gives 50.00 $, raised to 100 $; 2 500 $ at 10.00 with a 30
        ' % extra premium gives 250.00 × 1.30 = 325.00 $.
        Return Math.Max(d, 100D)
    End Function

    ' The seeded rate of an ASSUR-DETTE table keyed by plan, age, sex, smoker, class, waiting period and period.
    Private Shared Function Taux(ByVal sTable As String, ByVal sPref As String, ByVal sPlan As String, ByVal iAge As Integer, ByVal sSexe As String,
                                 ByVal sFumeur As String, ByVal sClasse As String, ByVal sCarence As String, ByVal iPeriode As Integer) As Decimal
        ' Column names are built from the prefix, so ITR gives ITR_PrimeBase, ITR_CdPlan and the
        ' rest; the values follow the ? marks in order because parameters bind by position.
        Return LireValeur("SELECT " & sPref & "_PrimeBase FROM " & sTable & " WHERE " & sPref & "_CdPlan = ? AND " & sPref & "_Age = ? AND " &
                          sPref & "_CdSexe = ? AND " & sPref & "_CdFumeur = ? AND " & sPref & "_Classe_stb3 = ? AND " & sPref & "_Carence_stb2 = ? AND " &
                          sPref & "_Periode_stb1 = ?", sPlan, iAge, sSexe, sFumeur, sClasse, sCarence, iPeriode)
    End Function

#End Region

End Class
