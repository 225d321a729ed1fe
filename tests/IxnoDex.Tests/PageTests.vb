Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.Content
Imports PdfSharp.Pdf.Content.Objects
Imports PdfSharp.Pdf.IO
Imports Xunit

''' <summary>
''' P.A.G.E. (F_PAGE): the form opened for a client as fMain's btn_CalcPrime does for Cd_Page
''' (M_Page.LOAD_DataTables, New F_PAGE, Show, INIT_CLIENT) and used through its controls and
''' handlers. Expected premiums are the seeded rates of LS_Taux_2_0 read back from the tables, times
''' the form's rules: disability amount x rate / 100 then the extra premium, monthly = 9 % of the
''' annual premium, critical illness amount / 1000 x rate, hospital premiums as tabulated.
''' </summary>
Public Class PageTests

#Region "Jobs"

    ''' <summary>
    ''' Reuses one form for two clients. The first client's quote is entered and saved, a second
    ''' client gets a blank quote, and reopening the first client must restore every field and give
    ''' the same premium. Every Assert.Empty around a call checks that the call showed no message
    ''' box.
    ''' </summary>
    <Fact>
    Public Sub Ouvrir_DeuxClients_LaSoumissionSauveeRevient()
        Dim frm As F_PAGE = NouvelleForme()
        Dim oClient1 As c_Client = NouveauClient("Gagnon", "H", "Non", 35)
        Dim oClient2 As c_Client = NouveauClient("Roy", "F", "Oui", 42)

        ' The carence and protection combos are filled from the rate tables loaded by
        ' NouvelleForme. Their row counts, 7 and 4, are checked right after the client is opened.
        Assert.Empty(Ouvrir(frm, oClient1))
        Assert.Equal(7, frm.cbo_INV_Acc_Carence_N_Integ.Rows.Count)
        Assert.Equal(4, frm.cbo_HOS_Remb_F_Protec.Rows.Count)
        Assert.Contains("Gagnon", frm.lbl_Client_InfoBase.Text)
        SaisirSalaire(frm, "60000")
        SaisirLigneB(frm, "1000", 30, 60)
        ' Kept so it can be compared with the premium recomputed after reload. With no extra
        ' premium, Regle is amount × rate / 100. For example, with a rate of 2.5: 1000 × 0.025 =
        ' 25.00.
        Dim dPrimeB As Decimal = frm.m_cpi.INV_B_Prime_An_Acc_N_Integ
        Assert.Equal(Regle(1000, TauxINV("B", 30, 60)), dPrimeB)
        ' Saving goes through Boites.Repondre so that any box would be answered and recorded. None
        ' is expected.
        Assert.Empty(Boites.Repondre(Sub() frm.tbarBtnSave_Click(frm.tbarBtnSave, EventArgs.Empty)))

        ' Another client starts a blank quote.
        Assert.Empty(Ouvrir(frm, oClient2))
        ' INIT_CLIENT on the same form instance must clear the previous client's entries. The
        ' check, the amount in m_cpi and the text box all come back empty.
        Assert.Contains("Roy", frm.lbl_Client_InfoBase.Text)
        Assert.False(frm.chk_INV_Acc_N_Integ.Checked)
        Assert.Equal(0D, frm.m_cpi.INV_B_MtInval_Acc_N_Integ)
        Assert.Equal("", frm.txt_INV_Acc_Indem_N_Integ.Text)

        ' The first client's quote comes back, shown and priced.
        Assert.Empty(Ouvrir(frm, oClient1))
        ' The saved row is read back into the controls. The amount is shown in dollar format, and
        ' the combos hold the stored waiting and benefit periods.
        Assert.True(frm.chk_INV_Acc_N_Integ.Checked)
        Assert.Equal(FORMATER_Dollar_PasCenne(1000D), frm.txt_INV_Acc_Indem_N_Integ.Text)
        Assert.Equal(30, CInt(frm.cbo_INV_Acc_Carence_N_Integ.Value))
        Assert.Equal(60, CInt(frm.cbo_INV_Acc_Duree_N_Integ.Value))
        Assert.Equal(FORMATER_Dollar_PasCenne(60000D), frm.txt_INV_SalaireAnn.Text)
        ' The premium is recomputed from the restored values and must equal the one computed
        ' before saving. Save also stays enabled, so the restored quote passes the form's checks.
        Assert.Equal(dPrimeB, frm.m_cpi.INV_B_Prime_An_Acc_N_Integ)
        Assert.True(frm.tbarBtnSave.Enabled)

        ' Help buttons open the P.A.G.E. help file at their topic, without error.
        Assert.Empty(Boites.Repondre(Sub() frm.cmdHlp_PAGE_Toutes_Click(frm.cmdHlp_INV_Acc_N_Integ, EventArgs.Empty)))
        ' One handler serves every help button and is told which topic to open by the sender. The
        ' disability button is passed here.
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Prices all four disability lines with separate accident and sickness extra premiums, then
    ''' adds partial disability on top of them.
    ''' </summary>
    <Fact>
    Public Sub CalculerInvalidite_LignesBaF_EtPartielle_AvecSurprimes()
        Dim frm As F_PAGE = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Pelletier", "F", "Non", 40)))
        SaisirSalaire(frm, "60000")
        ' One shared LostFocus handler reads every extra-premium box. Per the expected values, 25
        ' % applies to the accident lines B and C, and 10 % applies to the sickness lines E and F.
        SaisirTexte(frm.txt_SurpM_Inval_PC, AddressOf frm.txt_Surprime_LostFocus, "25")
        SaisirTexte(frm.txt_SurpM_Inval_Mal_PC, AddressOf frm.txt_Surprime_LostFocus, "10")

        ' B is entered first because C and F are enabled only from B's and E's amounts.
        SaisirLigneB(frm, "1200", 30, 60)
        Assert.True(frm.chk_INV_Acc_O_Integ.Enabled)          ' C needs B at its 1 200 $ maximum
        ' Checking a box raises its handlers, which may show boxes. Boites.Repondre answers them.
        Boites.Repondre(Sub() frm.chk_INV_Acc_O_Integ.Checked = True)
        SaisirTexte(frm.txt_INV_Acc_Indem_O_Integ, AddressOf frm.txt_INV_Acc_Indem_O_Integ_LostFocus, "800")
        Choisir(frm.cbo_INV_Acc_Carence_O_Integ, 30)
        Choisir(frm.cbo_INV_Acc_Duree_O_Integ, 60)

        ' E is given a 24-month benefit period while B uses 60. E's rate is therefore read at 24.
        Boites.Repondre(Sub() frm.chk_INV_Mal_N_Integ.Checked = True)
        SaisirTexte(frm.txt_INV_Mal_Indem_N_Integ, AddressOf frm.txt_INV_Mal_Indem_N_Integ_LostFocus, "1200")
        Choisir(frm.cbo_INV_Mal_Carence_N_Integ, 30)
        Choisir(frm.cbo_INV_Mal_Duree_N_Integ, 24)
        Assert.True(frm.chk_INV_Mal_O_Integ.Enabled)          ' F needs E at 1 200 $ and C
        Boites.Repondre(Sub() frm.chk_INV_Mal_O_Integ.Checked = True)
        SaisirTexte(frm.txt_INV_Mal_Indem_O_Integ, AddressOf frm.txt_INV_Mal_Indem_O_Integ_LostFocus, "800")
        Choisir(frm.cbo_INV_Mal_Carence_O_Integ, 30)
        Choisir(frm.cbo_INV_Mal_Duree_O_Integ, 24)
        ' Partial disability is checked last so that its premium covers the four lines already
        ' chosen. The salary is present, so no box is expected.
        Assert.Empty(Boites.Repondre(Sub() frm.chk_INV_InvalPart.Checked = True))

        ' Every expected annual premium uses the client's age, 40, for the age-banded lines E and
        ' F.
        With frm.m_cpi
            Assert.Equal(Regle(1200, TauxINV("B", 30, 60), 25), .INV_B_Prime_An_Acc_N_Integ)
            ' The monthly premium is 9 % of the annual premium, rounded to the cent. For example,
            ' an annual premium of 30.00 gives 2.70.
            Assert.Equal(ArondirMtDecimal_2decimales(.INV_B_Prime_An_Acc_N_Integ * 0.09), .INV_B_Prime_Ms_Acc_N_Integ)
            Assert.Equal(Regle(800, TauxINV("C", 30, 60), 25), .INV_C_Prime_An_Acc_O_Integ)
            Assert.Equal(Regle(1200, TauxINV("E", 30, 24, 40), 10), .INV_E_Prime_An_Mal_N_Integ)
            Assert.Equal(Regle(800, TauxINV("F", 30, 24, 40), 10), .INV_F_Prime_An_Mal_O_Integ)
            ' Partial disability: 6 % of each line's rate at 30 days / 5 years, on each amount.
            Dim dPart As Decimal = Partielle(1200, TauxINV("B", 30, 60), 25) + Partielle(800, TauxINV("C", 30, 60), 25) +
                                   Partielle(1200, TauxINV("E", 30, 60, 40), 10) + Partielle(800, TauxINV("F", 30, 60, 40), 10)
            ' For partial disability, E and F are priced at their 60-month rate even though 24 was
            ' chosen. For example, with a rate of 2.50: 2.50 × 0.06 = 0.15, then 1200 / 100 × 0.15
            ' = 1.80, then × 1.25 = 2.25.
            Assert.Equal(dPart, .INV_Inv_Part_Tot_Prime_Ann)
        End With
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Block 1 is priced for both terms. The T10/T20 choice switches the stored premium, then block
    ''' 2 (life) is added to the total.
    ''' </summary>
    <Fact>
    Public Sub CalculerMaladiesGraves_Blocs1Et2_ComparaisonT10T20()
        Dim frm As F_PAGE = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Cote", "F", "Non", 35)))
        ' The plan is chosen before the amount, so pricing uses its plan codes. Here those are
        ' PMG41 and PMG42 for block 1.
        Boites.Repondre(Sub() frm.chk_MAL_4_Mal.Checked = True)
        SaisirTexte(frm.txt_MAL_1_MalGrave_Mt, AddressOf frm.txt_MAL_1_MalGrave_Mt_LostFocus, "100000")
        ' 100 000 $ falls in amount band "02", which covers 99 001 to 249 999.99 in
        ' GET_CAPS_MAl_GRAVE_BANDE.
        Assert.Empty(Boites.Repondre(Sub() frm.chk_MAL_1_Mal_Grave.Checked = True))

        ' Both terms are priced side by side; the checked one (T10 first) is the premium.
        Dim dT10 As Decimal = RegleMG(100000, TauxMG("PMG41", 35, "F", "N", "02"))
        Dim dT20 As Decimal = RegleMG(100000, TauxMG("PMG42", 35, "F", "N", "02"))
        Assert.Equal(FORMATER_Dollar_AvecCenne(dT10), frm.lbl_MAL_1_Prime_REG_T10.Text)
        Assert.Equal(FORMATER_Dollar_AvecCenne(dT20), frm.lbl_MAL_1_Prime_REG_T20.Text)
        ' Right after pricing, T10 is the checked term and its premium is the one stored.
        Assert.True(frm.chk_MAL_1_Mal_Grave_T10.Checked)
        Assert.Equal(dT10, frm.m_cpi.MG_1_Prime_An_MG_Reg)
        ' T10 and T20 exclude each other. Checking T20 unchecks T10, stores "T20" and switches the
        ' stored premium to the T20 one.
        Boites.Repondre(Sub() frm.chk_MAL_1_Mal_Grave_T20.Checked = True)
        Assert.False(frm.chk_MAL_1_Mal_Grave_T10.Checked)
        Assert.Equal("T20", frm.m_cpi.MG_1_T10_20_MG_Reg)
        Assert.Equal(dT20, frm.m_cpi.MG_1_Prime_An_MG_Reg)

        ' Block 2 opens once block 1 is chosen.
        Assert.True(frm.txt_MAL_2_MalGrave_Mt.Enabled)
        ' 50 000 $ is at most 99 000, so block 2 reads band "01" of plan PM4V1.
        SaisirTexte(frm.txt_MAL_2_MalGrave_Mt, AddressOf frm.txt_MAL_2_MalGrave_Mt_LostFocus, "50000")
        Assert.Empty(Boites.Repondre(Sub() frm.chk_MAL_2_MalGrave_Vie.Checked = True))
        Assert.Equal(RegleMG(50000, TauxMG("PM4V1", 35, "F", "N", "01")), frm.m_cpi.MG_2_Prime_An_MG_VIE)
        ' The annual total is the block 1 premium at its chosen term, plus block 2, plus a flat 75
        ' $ that the form adds.
        Assert.Equal(dT20 + frm.m_cpi.MG_2_Prime_An_MG_VIE + 75D, frm.m_cpc.Tot_Primes_An)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Prices hospital lines G to M. The 20 % extra premium is applied to the daily-benefit and
    ''' reimbursement lines but, per the assertions, not to lines K, L and M.
    ''' </summary>
    <Fact>
    Public Sub CalculerHospitalisation_GaM_AvecSurprime()
        Dim frm As F_PAGE = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Bouchard", "H", "Non", 45)))
        ' Extra premium for hospitalization and reimbursement. The expected values for I, J and H
        ' are multiplied by 1.2 and rounded to the cent.
        SaisirTexte(frm.txt_SurpM_HospRemb_PC, AddressOf frm.txt_Surprime_LostFocus, "20")

        Boites.Repondre(Sub() frm.chk_HOS_Hos_Accident.Checked = True)
        Choisir(frm.cbo_HOS_Hos_IndemJr, 100)
        Assert.Equal(ArondirMtDecimal_2decimales(TauxHOS("I", 45, "PageI_MtIndemniteParJour = 100") * 1.2D), frm.m_cpi.HOS_I_Prime_An_Hosp_Acc)
        ' Accident or sickness replaces accident only.
        Boites.Repondre(Sub() frm.chk_HOS_Hos_Acc_Mal.Checked = True)
        Assert.False(frm.chk_HOS_Hos_Accident.Checked)
        Assert.Equal(0D, frm.m_cpi.HOS_I_Prime_An_Hosp_Acc)
        Assert.Equal(ArondirMtDecimal_2decimales(TauxHOS("J", 45, "PageJ_MtIndemniteParJour = 100") * 1.2D), frm.m_cpi.HOS_J_Prime_An_Hosp_Acc_M)

        ' With protection "I", H uses the individual male column. The condition "1 = 1" is passed
        ' because only the age band picks the row.
        Boites.Repondre(Sub() frm.chk_HOS_Remb_F_Acc_Mal.Checked = True)
        Choisir(frm.cbo_HOS_Remb_F_Protec, "I")
        Assert.Equal(ArondirMtDecimal_2decimales(TauxHOS("H", 45, "1 = 1", "PageH_MtPrimeIndiv_Homme") * 1.2D), frm.m_cpi.HOS_H_Prime_An_RembF_Acc_M)

        ' Save stays disabled while only the death amount is chosen. K is read by both amounts
        ' together.
        Boites.Repondre(Sub() frm.chk_HOS_Deces_Mutil.Checked = True)
        Choisir(frm.cbo_HOS_Deces_Indem, 25000)
        Assert.False(frm.tbarBtnSave.Enabled)                 ' death without dismemberment is incomplete
        Choisir(frm.cbo_HOS_Mutil_Indem, 10000)
        Assert.Equal(TauxHOS("K", 45, "PageK_MtIndemniteDeces = 25000 AND PageK_MtIndemniteMutilation = 10000"), frm.m_cpi.HOS_K_Prime_An_Deces_Mutil)

        ' Row L is picked by sex 'M', smoker 'N' and a 25 000 $ benefit. The client was created as
        ' "H" and "Non".
        Boites.Repondre(Sub() frm.chk_HOS_Ass_Vie.Checked = True)
        Choisir(frm.cbo_HOS_Ass_Vie_Indem, 25000)
        Assert.Equal(TauxHOS("L", 45, "PageL_Sexe = 'M' AND PageL_Fumeur = 'N' AND PageL_MtIndemnite = 25000"), frm.m_cpi.HOS_L_Prime_An_Ass_Vie)

        ' Protection "C" makes M read the couple column, with indemnity code 'D'.
        Boites.Repondre(Sub() frm.chk_HOS_Fracture.Checked = True)
        Choisir(frm.cbo_HOS_Fracture_Indem, "D")
        Choisir(frm.cbo_HOS_Fracture_Protec, "C")
        Assert.Equal(TauxHOS("M", 45, "PageM_CdIndemnite = 'D'", "PageM_MtPrimeCouple"), frm.m_cpi.HOS_M_Prime_An_Fracture)
        ' Save becomes enabled once every chosen hospital line is complete.
        Assert.True(frm.tbarBtnSave.Enabled)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Covers the premium waiver alone, its removal once a disability benefit exists, the premium
    ''' refund at 65, and the two policy fees in the totals.
    ''' </summary>
    <Fact>
    Public Sub CalculerExonerationEtRemboursementDePrimes_EtTotaux()
        Dim frm As F_PAGE = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Fortin", "H", "Non", 30)))
        ' 50 % extra premium applied to the waiver.
        SaisirTexte(frm.txt_SurpM_Exo_PC, AddressOf frm.txt_Surprime_LostFocus, "50")
        Boites.Repondre(Sub() frm.chk_HOS_Hos_Accident.Checked = True)
        Choisir(frm.cbo_HOS_Hos_IndemJr, 50)

        ' Premium waiver without disability: its rate on the other premiums, with its extra premium.
        Assert.True(frm.chk_HOS_Exo_Prime.Enabled)
        Assert.Empty(Boites.Repondre(Sub() frm.chk_HOS_Exo_Prime.Checked = True))
        Dim dSomme As Decimal = frm.m_cpi.HOS_I_Prime_An_Hosp_Acc
        ' The waiver is base × rate / 100 × 1.5, rounded to the cent. For example, a base of 40.00
        ' with a rate of 5 gives 3.00.
        Dim dExo As Decimal = ArondirMtDecimal_2decimales(dSomme * (LireValeur("SELECT PageExon_Taux FROM t_Page_HOS_Exoneration WHERE PageExon_NoRec = 1") / 100) * (1 + 50 / 100))
        Assert.Equal(dExo, frm.m_cpi.AUT_A_Prime_An_Exo_Prime)
        ' Total = priced lines + waiver + the standard 75 $ fee.
        Assert.Equal(dSomme + dExo + 75D, frm.m_cpc.Tot_Primes_An)

        ' A disability benefit includes the waiver; the premium refund opens with it.
        SaisirSalaire(frm, "50000")
        ' Adding disability line B must remove the separate waiver.
        SaisirLigneB(frm, "1000", 30, 60)
        ' Selecting the hospital tab and pumping messages lets the form refresh that tab. The
        ' waiver is then unchecked, its label is shown instead and its premium is zero.
        frm.tab_PAGE.Tabs("k_Hospital").Selected = True
        Application.DoEvents()
        Assert.False(frm.chk_HOS_Exo_Prime.Checked)
        Assert.True(frm.lbl_HOS_ExoPrimes.Visible)
        Assert.Equal(0D, frm.m_cpi.AUT_A_Prime_An_Exo_Prime)
        ' The refund options open only once B is chosen.
        Assert.True(frm.chk_RET_RetPrime65.Enabled)
        Assert.Empty(Boites.Repondre(Sub() frm.chk_RET_RetPrime65.Checked = True))
        dSomme = frm.m_cpi.HOS_I_Prime_An_Hosp_Acc + frm.m_cpi.INV_B_Prime_An_Acc_N_Integ
        ' Option 2 is the at-65 refund. For example, a base of 100.00 with a rate of 10 gives
        ' 10.00.
        Dim dRdp As Decimal = ArondirMtDecimal_2decimales(dSomme * TauxRDP(2) / 100)
        Assert.Equal(dRdp, frm.m_cpi.AUT_N_Prime_An_Ret_Prime)
        Assert.Equal(dSomme + dRdp + 75D, frm.m_cpc.Tot_Primes_An)
        ' The monthly total is also 9 % of the annual total.
        Assert.Equal(ArondirMtDecimal_2decimales(frm.m_cpc.Tot_Primes_An * 0.09), frm.m_cpc.Tot_Primes_Ms)

        ' The reduced policy fee replaces the standard one.
        Boites.Repondre(Sub() frm.chk_MAL_Frais_Pol_Fam.Checked = True)
        ' With the family policy fee checked, the total carries 40 $ instead of 75 $, and nothing
        ' else changes.
        Assert.Equal(dSomme + dRdp + 40D, frm.m_cpc.Tot_Primes_An)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Saves a quote touching each tab, checks the stored t_Client_Page row field by field, then
    ''' saves again and expects that same row to be updated.
    ''' </summary>
    <Fact>
    Public Sub Sauvegarder_LaLigneT_Client_PageEstRelue()
        Dim frm As F_PAGE = NouvelleForme()
        Dim oClient As c_Client = NouveauClient("Lavoie", "F", "Oui", 50)
        Assert.Empty(Ouvrir(frm, oClient))
        ' The holder box is not reached as a form member. It is found by name through the whole
        ' control tree, and Single fails if there is not exactly one match.
        Dim txtTitulaire As TextBox = CType(frm.Controls.Find("txt_Titulaire_Nom", True).Single, TextBox)
        SaisirTexte(txtTitulaire, AddressOf frm.txt_Titulaire_Nom_LostFocus, "Lavoie inc.")
        SaisirSalaire(frm, "40000")
        ' Non-default waiting and benefit periods, 14 and 24, so the stored values cannot be
        ' defaults.
        SaisirLigneB(frm, "800", 14, 24)
        ' The multiple and the fixed extra premiums for life. The fixed one is decimal, 1.5, and
        ' stored as 1.5D.
        SaisirTexte(frm.txt_SurpM_Vie_PC, AddressOf frm.txt_Surprime_LostFocus, "15")
        SaisirTexte(frm.txt_SurP_Fix_Vie, AddressOf frm.txt_Surprime_LostFocus, "1.5")
        ' Accident-only reimbursement is stored in the G columns, with protection "F".
        Boites.Repondre(Sub() frm.chk_HOS_Remb_F_Accident.Checked = True)
        Choisir(frm.cbo_HOS_Remb_F_Protec, "F")
        ' The at-65 option is stored as "a_65A".
        Boites.Repondre(Sub() frm.chk_RET_RetPrime65.Checked = True)
        ' This plan check is stored as the illness-count code "25M".
        Boites.Repondre(Sub() frm.chk_MAL_25_Mal.Checked = True)
        SaisirTexte(frm.txt_MAL_1_MalGrave_Mt, AddressOf frm.txt_MAL_1_MalGrave_Mt_LostFocus, "150000")
        Boites.Repondre(Sub() frm.chk_MAL_1_MalGrave_RetP.Checked = True)
        Boites.Repondre(Sub() frm.chk_MAL_1_MalGrave_RetP_T20.Checked = True)
        ' The save must succeed without any box.
        Assert.Empty(Boites.Repondre(Sub() frm.tbarBtnSave_Click(frm.tbarBtnSave, EventArgs.Empty)))

        ' Read through the form's own adapter, so the row is looked up by client number just as
        ' the form does it.
        Dim dt As DSet_CL_Page_C.t_Client_PageDataTable = LireSoumission(frm, oClient.No_Client)
        Assert.Equal(1, dt.Rows.Count)
        With dt(0)
            Assert.Equal("Lavoie inc.", .P_TitulaireNom)
            ' The age is stored as a Short, hence 50S.
            Assert.Equal(50S, .P_Age)
            Assert.Equal("F", .P_Sexe)
            Assert.Equal("Oui", .P_Fumeur)
            Assert.Equal(40000, .P_INV_SalaireMt)
            Assert.True(.P_INV_B_GAR_ON)
            Assert.Equal(800D, .P_INV_B_MtInval)
            Assert.Equal(14, .P_INV_B_Carence)
            Assert.Equal(24, .P_INV_B_Duree)
            Assert.True(.P_HOS_G_GAR_ON)
            Assert.Equal("F", .P_HOS_G_RembF_Protect)
            Assert.True(.P_AUT_N_GAR_Ret_Prime_ON)
            Assert.Equal("a_65A", .P_AUT_N_Ret_Prime_Option)
            Assert.Equal(15, .P_Sprime_VIE)
            Assert.Equal(1.5D, .P_Sprime_FIXE_VIE)
            Assert.Equal("25M", .P_MG_Cd_NbMaladie)
            Assert.Equal(150000D, .P_MG_Montant_1)
            Assert.True(.P_MG_1_GAR_MG_RPD)
            Assert.Equal("T20", .P_MG_1_T10_20_MG_RPD)
        End With

        ' A second save updates the same row.
        SaisirLigneB(frm, "900", 14, 24, False)
        ' False is passed because B is already checked. Only the amount changes to 900.
        Assert.Empty(Boites.Repondre(Sub() frm.tbarBtnSave_Click(frm.tbarBtnSave, EventArgs.Empty)))
        dt = LireSoumission(frm, oClient.No_Client)
        ' Still one row: the second save updated the first instead of inserting.
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(900D, dt(0).P_INV_B_MtInval)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Prints the summary and checks that the PRI_ PDF holds the client's name and that its QR
    ''' codes carry the client and total premium.
    ''' </summary>
    <Fact>
    Public Sub Imprimer_EcritPRI_AvecLeClientEtLesCodesQR()
        Dim frm As F_PAGE = NouvelleForme()
        Dim oClient As c_Client = NouveauClient("Morin", "H", "Non", 38)
        Assert.Empty(Ouvrir(frm, oClient))
        SaisirSalaire(frm, "55000")
        SaisirLigneB(frm, "1000", 30, 60)
        ' The print option is checked through Repondre, since its handler may show a box.
        Boites.Repondre(Sub() frm.chk_Prt_Couv.Checked = True)
        ' As in the program, the version that EncodeBarcode looks up is IxnoDex's (1.0.0), not the test runner's.
        GetType(ApplicationServices.ApplicationBase).GetField("m_AssemblyInfo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .SetValue(Global.IxnoDex.My.MyProject.Application, New ApplicationServices.AssemblyInfo(GetType(F_PAGE).Assembly))

        ' Receives what FermerModales closed during printing. It is not asserted in this test.
        Dim lstBoites As New List(Of String)
        Dim lstPdf As List(Of String) = NouveauxPdf(Sub() FermerModales(Sub() frm.cmd_Print_Click(frm.cmd_Print, EventArgs.Empty), lstBoites))
        ' Exactly one new file must start with PRI_.
        Dim sPrimes As String = lstPdf.Single(Function(s) Path.GetFileName(s).StartsWith("PRI_"))
        Assert.Contains("Morin", TextePdf(sPrimes))
        ' The summary's QR codes, read back one after the other: the client and the total premium.
        Dim sCodes As String = String.Concat(CodesQR(sPrimes))
        ' The QR texts are concatenated, so a field may be matched across codes. The client
        ' number, last name and the first name "Test" from NouveauClient must appear
        ' pipe-delimited.
        Assert.Contains("|" & oClient.No_Client & "|Morin|Test|", sCodes)
        ' The annual total is matched in its default ToString form between pipes.
        Assert.Contains("|" & frm.m_cpc.Tot_Primes_An.ToString & "|", sCodes)
        ' After printing, the cancel button is hidden again and the disability tab is enabled
        ' again.
        Assert.False(frm.cmd_Print_Cancel.Visible)
        Assert.True(frm.tab_PAGE.Tabs("k_Inval").Enabled)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The abridged T10/T20 rider shows F_SOM_T10T20 during printing. The complete rider writes its
    ''' own report merged into SOU_, and it is saved as a C_T10T20Connexe.
    ''' </summary>
    <Fact>
    Public Sub AvenantT10T20_AbregeOuvreLeSommaire_CompletEstFusionneEtSauve()
        Dim frm As F_PAGE = NouvelleForme()
        Dim oClient As c_Client = NouveauClient("Caron", "F", "Non", 33)
        Assert.Empty(Ouvrir(frm, oClient))
        Boites.Repondre(Sub() frm.chk_MAL_4_Mal.Checked = True)
        SaisirTexte(frm.txt_MAL_1_MalGrave_Mt, AddressOf frm.txt_MAL_1_MalGrave_Mt_LostFocus, "75000")
        Boites.Repondre(Sub() frm.chk_MAL_1_Mal_Grave.Checked = True)

        ' Abridged: the comparative summary is shown (modal) while printing.
        frm.chk_T10T20_Abregee.Checked = True
        ' Set directly, without Repondre, because no box is expected from these two checks.
        frm.chk_T10T20_Complete.Checked = False
        ' Collects the names of the modals closed during printing, so the summary form can be
        ' looked for.
        Dim lstModales As New List(Of String)
        NouveauxPdf(Sub() FermerModales(Sub() frm.cmd_Print_Click(frm.cmd_Print, EventArgs.Empty), lstModales))
        Assert.Contains("F_SOM_T10T20", lstModales)

        ' Complete: the T10 premiums are computed and their report merged after the P.A.G.E. pages.
        frm.chk_T10T20_Abregee.Checked = False
        frm.chk_T10T20_Complete.Checked = True
        ' T10 with a 150 000 $ capital, which is later read back from the saved rider.
        frm.chk_T10.Checked = True
        frm.txt_CapAssT10.Value = 150000D
        ' Nothing is passed for the list because the modals closed here are not checked.
        Dim lstPdf As List(Of String) = NouveauxPdf(Sub() FermerModales(Sub() frm.cmd_Print_Click(frm.cmd_Print, EventArgs.Empty), Nothing))
        Dim sFusion As String = lstPdf.Single(Function(s) Path.GetFileName(s).StartsWith("SOU_"))
        Dim sPrimes As String = lstPdf.Single(Function(s) Path.GetFileName(s).StartsWith("PRI_"))
        Dim sT10T20 As String = lstPdf.Single(Function(s) Path.GetFileName(s).StartsWith("TempVie_"))
        ' SOU_ has exactly the pages of PRI_ followed by those of TempVie_.
        Assert.Equal(Pages(sPrimes) + Pages(sT10T20), Pages(sFusion))
        Assert.Contains("Caron", TextePdf(sT10T20))

        ' The rider is saved with the quote. It is keyed by client number and the Page parent
        ' type, and Load returns True only if it is found.
        Assert.Empty(Boites.Repondre(Sub() frm.tbarBtnSave_Click(frm.tbarBtnSave, EventArgs.Empty)))
        Dim oT10T20 As New C_T10T20Connexe With {.T10T20_NoClient = oClient.No_Client, .T10T20_ConnexeParentType = C_T10T20Connexe.eConnexeParentType.Page}
        Assert.True(oT10T20.Load())
        Assert.Equal(C_T10T20Connexe.eTypeSoumission.Complete, oT10T20.T10T20_TypeSoumission)
        Assert.Equal(150000D, oT10T20.T10T20_T10_CapAss)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Entries outside the form's limits: the exact error-provider texts (spaces included), the
    ''' disabled buttons, zero premiums, and no PDF.
    ''' </summary>
    <Fact>
    Public Sub Refus_MontantsHorsLimitesEtSalaireManquant_AvecLesMessagesDeLaForme()
        Dim frm As F_PAGE = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Ouellet", "H", "Non", 36)))

        ' Partial disability without the annual salary of an employed client.
        SaisirLigneB(frm, "1000", 30, 60)
        ' Partial disability is enabled as soon as B exists, even with no salary entered.
        Assert.True(frm.chk_INV_InvalPart.Enabled)
        ' The box text is returned, the check is undone and the error is attached to the salary
        ' box.
        Dim lstMsg As List(Of String) = Boites.Repondre(Sub() frm.chk_INV_InvalPart.Checked = True)
        Assert.Contains("Corriger le Salaire annuel et re-sélectionner l'Invalidité partielle !", lstMsg)
        Assert.False(frm.chk_INV_InvalPart.Checked)
        Assert.Equal(" Le salaire annuel est obligatoire ", frm.Err_Provider.GetError(frm.txt_INV_SalaireAnn))

        ' Sickness (non-integrated) below its minimum, then above the accident benefit.
        SaisirSalaire(frm, "45000")
        Boites.Repondre(Sub() frm.chk_INV_Mal_N_Integ.Checked = True)
        ' 350 $ is below the 400 $ minimum. Both Save and Print are disabled while the error
        ' stands.
        SaisirTexte(frm.txt_INV_Mal_Indem_N_Integ, AddressOf frm.txt_INV_Mal_Indem_N_Integ_LostFocus, "350")
        Assert.Equal(" MINIMUM 400 $ ", frm.Err_Provider.GetError(frm.txt_INV_Mal_Indem_N_Integ))
        Assert.False(frm.tbarBtnSave.Enabled)
        Assert.False(frm.cmd_Print.Enabled)
        ' 1100 $ passes the minimum but exceeds B's 1000 $. The error text changes and E is left
        ' unpriced.
        SaisirTexte(frm.txt_INV_Mal_Indem_N_Integ, AddressOf frm.txt_INV_Mal_Indem_N_Integ_LostFocus, "1100")
        Assert.Equal(" Le montant ne peut excéder le montant de la garantie Accident (non intégrée) ", frm.Err_Provider.GetError(frm.txt_INV_Mal_Indem_N_Integ))
        Assert.Equal(0D, frm.m_cpi.INV_E_Prime_An_Mal_N_Integ)

        ' Accident (non-integrated) outside 400 $ to 1 200 $.
        SaisirTexte(frm.txt_INV_Acc_Indem_N_Integ, AddressOf frm.txt_INV_Acc_Indem_N_Integ_LostFocus, "1300")
        ' 1300 $ is above B's 1200 $ maximum. The message ends with that maximum in dollar format.
        Assert.Equal(" Le montant doit être entre 400 $ et " & FORMATER_Dollar_PasCenne(1200D), frm.Err_Provider.GetError(frm.txt_INV_Acc_Indem_N_Integ))

        ' Printing is refused while errors remain: no PDF is written.
        Assert.Empty(NouveauxPdf(Sub() FermerModales(Sub() frm.cmd_Print_Click(frm.cmd_Print, EventArgs.Empty), Nothing)))
        ' Disposed at the end so the next test starts a new form.
        frm.Dispose()
    End Sub

#End Region

#Region "Rules"

    ''' <summary>
    ''' Calls the module's rate functions directly, without a client.
    ''' </summary>
    <Fact>
    Public Sub Taux_ParTrancheDAge_DureeEtCarence()
        ' A form is built only for LOAD_DataTables. The calls below read the loaded tables.
        NouvelleForme().Dispose()
        ' Both are passed to every call. bErr is read afterwards to see whether the lookup failed.
        Dim dTaux As Decimal
        Dim bErr As Boolean

        ' B and C: by benefit period and waiting period only.
        Assert.Equal(Regle(1000, TauxINV("B", 1, 12)), PAGE_CALC_INV_B_Prime_Acc_N_Integ(1000, 1, 12, dTaux, bErr))
        Assert.False(bErr)
        ' The two key pairs must give different rates, or the test could not tell which row was
        ' read.
        Assert.Equal(Regle(1000, TauxINV("B", 30, 650)), PAGE_CALC_INV_B_Prime_Acc_N_Integ(1000, 30, 650, dTaux, bErr))
        Assert.NotEqual(TauxINV("B", 1, 12), TauxINV("B", 30, 650))

        ' E, F and hospital: the age band too (29 and 30 fall in two bands).
        Assert.Equal(Regle(1000, TauxINV("E", 30, 60, 29)), PAGE_CALC_INV_E_Mal_N_Integ(1000, 30, 60, 29, dTaux, bErr))
        Assert.Equal(Regle(1000, TauxINV("E", 30, 60, 30)), PAGE_CALC_INV_E_Mal_N_Integ(1000, 30, 60, 30, dTaux, bErr))
        Assert.NotEqual(TauxINV("E", 30, 60, 29), TauxINV("E", 30, 60, 30))
        Assert.Equal(TauxHOS("I", 29, "PageI_MtIndemniteParJour = 150"), PAGE_CALC_HOS_I_Hosp_Acc(150, 29, dTaux, bErr))
        Assert.Equal(TauxHOS("I", 30, "PageI_MtIndemniteParJour = 150"), PAGE_CALC_HOS_I_Hosp_Acc(150, 30, dTaux, bErr))

        ' A waiting period with no rate: the module's message, no premium.
        Dim lstMsg As List(Of String) = Boites.Repondre(Sub() Assert.Equal(0D, PAGE_CALC_INV_B_Prime_Acc_N_Integ(1000, 5, 60, dTaux, bErr)))
        Assert.True(bErr)
        Assert.Contains(lstMsg, Function(s) s.Contains("Taux introuvable"))
    End Sub

    <Fact>
    Public Sub MaladiesGraves_BandesDeMontant_TauxEnfant_EtChargeInvalidite()
        ' Band boundaries: up to 99 000 is "01", 99 001 up to 249 999.99 is "02", and 250 000 is
        ' "03".
        Assert.Equal("01", GET_CAPS_MAl_GRAVE_BANDE(99000D))
        Assert.Equal("02", GET_CAPS_MAl_GRAVE_BANDE(99001D))
        Assert.Equal("02", GET_CAPS_MAl_GRAVE_BANDE(249999.99D))
        Assert.Equal("03", GET_CAPS_MAl_GRAVE_BANDE(250000D))

        Dim frm As F_PAGE = NouvelleForme()
        Dim bErr As Boolean
        Dim dTaux As Decimal
        ' Under 18 the child rates apply, whatever the smoker status.
        Assert.Empty(Ouvrir(frm, NouveauClient("Gauthier", "H", "Oui", 10)))
        Boites.Repondre(Sub() frm.chk_MAL_25_Mal.Checked = True)
        ' Called directly with amount, coverage "REG" and term "T20". Plan PMG52 and band "03" are
        ' expected for 250 000 $.
        Assert.Equal(RegleMG(250000, TauxMG("PMG52", 10, "M", "C", "03")), frm.CALC_MG_PRIMES_UNE_A_La_Fois(250000, "REG", "T20", bErr, dTaux))
        Assert.False(bErr)

        ' With the accident disability benefit: 5 % more, then the multiple and flat extra premiums.
        Assert.Empty(Ouvrir(frm, NouveauClient("Bergeron", "F", "Non", 30)))
        ' The plan is checked before B, so the 5 % disability charge is added to an existing plan.
        Boites.Repondre(Sub() frm.chk_MAL_4_Mal.Checked = True)
        SaisirSalaire(frm, "40000")
        SaisirLigneB(frm, "500", 30, 60)
        SaisirTexte(frm.txt_SurpM_M_G_PC, AddressOf frm.txt_Surprime_LostFocus, "25")
        SaisirTexte(frm.txt_SurP_Fix_M_G, AddressOf frm.txt_Surprime_LostFocus, "2.5")
        ' The base × 1.05 is multiplied by 1.25 and rounded to four decimals. Then the flat part,
        ' 99 × 2.5 × 1.05 = 259.875 before rounding, is added. For example, a base of 200.00
        ' becomes 210.00 and then 262.50.
        Dim dAttendu As Decimal = RegleMG(99000, TauxMG("PM4R1", 30, "F", "N", "01")) * 1.05D
        dAttendu = Arondir_4decimales(dAttendu * (1 + 25 / 100))
        dAttendu = ArondirMtDecimal_2decimales(dAttendu + ArondirMtDecimal_2decimales((99000D / 1000) * 2.5D * 1.05D))
        ' The "RPD"/"T10" call is expected to use plan PM4R1, band "01".
        Assert.Equal(dAttendu, frm.CALC_MG_PRIMES_UNE_A_La_Fois(99000, "RPD", "T10", bErr, dTaux))
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Checks the two refund options: each disables the other, each needs B, and neither is offered
    ''' at 55.
    ''' </summary>
    <Fact>
    Public Sub RemboursementDePrimes_OptionsExclusives_De15a50Ans()
        Dim frm As F_PAGE = NouvelleForme()
        Assert.Empty(Ouvrir(frm, NouveauClient("Tremblay", "F", "Non", 45)))
        Assert.False(frm.chk_RET_RetPrime.Enabled)                ' needs the accident benefit B
        SaisirSalaire(frm, "50000")
        SaisirLigneB(frm, "1000", 30, 60)
        ' Both options open once B exists for a 45-year-old.
        Assert.True(frm.chk_RET_RetPrime.Enabled)
        Assert.True(frm.chk_RET_RetPrime65.Enabled)

        ' Every-15-years refund: stored as "au_10A", priced with option 1 on B, and the at-65
        ' option is disabled.
        Boites.Repondre(Sub() frm.chk_RET_RetPrime.Checked = True)
        Assert.False(frm.chk_RET_RetPrime65.Enabled)
        Assert.Equal("au_10A", frm.m_cpi.AUT_N_Ret_Prime_Option)
        Dim dSomme As Decimal = frm.m_cpi.INV_B_Prime_An_Acc_N_Integ
        Assert.Equal(ArondirMtDecimal_2decimales(dSomme * TauxRDP(1) / 100), frm.m_cpi.AUT_N_Prime_An_Ret_Prime)

        ' Unchecking re-enables the other option and zeroes the refund premium.
        Boites.Repondre(Sub() frm.chk_RET_RetPrime.Checked = False)
        Assert.True(frm.chk_RET_RetPrime65.Enabled)
        Assert.Equal(0D, frm.m_cpi.AUT_N_Prime_An_Ret_Prime)

        ' At 55 the accident benefit is offered, the premium refund is not.
        Assert.Empty(Ouvrir(frm, NouveauClient("Simard", "H", "Non", 55)))
        SaisirSalaire(frm, "50000")
        SaisirLigneB(frm, "1000", 30, 60)
        ' B is still priced at 55, so only the age closes the refund.
        Assert.True(frm.m_cpi.INV_B_Prime_An_Acc_N_Integ > 0)
        Assert.False(frm.chk_RET_RetPrime.Enabled)
        Assert.False(frm.chk_RET_RetPrime65.Enabled)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' At 62, B is closed and line D (60 and over) is priced without age. Row 3 of B's duration
    ''' combo is hidden below 12 500 $.
    ''' </summary>
    <Fact>
    Public Sub Invalidite_AccidentAvant60_Plus60Ans_EtDureeA65AnsSelonSalaire()
        Dim frm As F_PAGE = NouvelleForme()
        ' Above 60, D is offered in place of B.
        Assert.Empty(Ouvrir(frm, NouveauClient("Lemieux", "H", "Non", 62)))
        Assert.False(frm.chk_INV_Acc_N_Integ.Enabled)
        Assert.True(frm.chk_INV_Acc_60_P.Enabled)
        SaisirSalaire(frm, "30000")
        Boites.Repondre(Sub() frm.chk_INV_Acc_60_P.Checked = True)
        SaisirTexte(frm.txt_INV_Acc_60_P, AddressOf frm.txt_INV_Acc_60_P_LostFocus, "300")
        Choisir(frm.cbo_INV_Acc_Carence_60_P, 30)
        Choisir(frm.cbo_INV_Acc_Duree_60_P, 24)
        ' D is read by waiting and benefit period only.
        Assert.Equal(Regle(300, TauxINV("D", 30, 24)), frm.m_cpi.INV_D_Prime_An_Acc_60_P)
        SaisirTexte(frm.txt_INV_Acc_60_P, AddressOf frm.txt_INV_Acc_60_P_LostFocus, "600")
        ' 600 $ is outside D's 100 $ to 500 $ range.
        Assert.Equal(" Le montant doit être entre 100 $ et 500 $", frm.Err_Provider.GetError(frm.txt_INV_Acc_60_P))

        ' To age 65 needs 40 weeks a year and a salary of at least 12 500 $.
        Assert.Empty(Ouvrir(frm, NouveauClient("Paquette", "F", "Non", 40)))
        SaisirSalaire(frm, "12000")
        ' Row 3 of the duration combo is hidden at 12 000 $ and shown at 12 500 $.
        Assert.True(frm.cbo_INV_Acc_Duree_N_Integ.Rows(3).Hidden)
        SaisirSalaire(frm, "12500")
        Assert.False(frm.cbo_INV_Acc_Duree_N_Integ.Rows(3).Hidden)
        frm.Dispose()
    End Sub

#End Region

#Region "Helpers"

    ' As fMain's btn_CalcPrime for the product Cd_Page: the rate tables, then the form.
    Private Shared Function NouvelleForme() As F_PAGE
        ' French is set before loading, so the form's texts match the French messages asserted.
        g_s_Lang = g_c_FRA
        ' The rate tables are loaded before the form is built. Each test calls this again.
        M_Page.LOAD_DataTables()
        ' Also stored in frmPage, as the program does.
        frmPage = New F_PAGE
        Return frmPage
    End Function

    ' A client made in f_Client as a person would, then taken from it as fMain does (GET_ClientActuel).
    Private Shared Function NouveauClient(ByVal sNom As String, ByVal sSexe As String, ByVal sFumeur As String, ByVal iAge As Integer) As c_Client
        ' Called before frmCli is used to create the client.
        Principal.Demarrer()
        With frmCli
            ' A new client record is started before its fields are filled.
            .tbarBtnNewClient.PerformClick()
            .txtNomClient.Text = sNom
            .txtPrenomClient.Text = "Test"
            .cbo_U_Sexe.Value = sSexe
            .cbo_U_Fumeur.Value = sFumeur
            ' The birth date is today minus iAge years and 60 more days. For example, iAge 35
            ' makes the client 35, two months past the birthday.
            .txtDateNais.Text = Format(Today.AddYears(-iAge).AddDays(-60), "ddMMyyyy")
            ' The client must save without any box.
            Assert.Empty(Boites.Repondre(Sub() .tbarBtnSave.PerformClick()))
            Return .GET_ClientActuel
        End With
    End Function

    ' Show, then INIT_CLIENT. Returns the texts of the boxes shown.
    Private Shared Function Ouvrir(ByVal frm As F_PAGE, ByVal oClient As c_Client) As List(Of String)
        ' Show comes before INIT_CLIENT. Both run inside Repondre, so the boxes either raises are
        ' answered and returned.
        Return Boites.Repondre(Sub()
                                   frm.Show()
                                   frm.INIT_CLIENT(oClient)
                               End Sub)
    End Function

    ' Typing in a text box then leaving it: entering it shows the plain amount, leaving it validates.
    ' A box that cannot take the focus (a hidden tab or group) gets its leaving handler called.
    Private Shared Sub SaisirTexte(ByVal txt As TextBox, ByVal oSortie As EventHandler, ByVal sValeur As String)
        ' The whole sequence runs inside Repondre because entering, leaving and the handler may
        ' each show boxes.
        Boites.Repondre(Sub()
                            txt.Focus()
                            ' Pumping messages runs the enter handlers before the text is typed.
                            Application.DoEvents()
                            txt.Text = sValeur
                            ' Moving the focus to the premium grid makes the box leave normally.
                            If txt.Focused Then
                                CType(txt.FindForm(), F_PAGE).grd_Primes.Focus()
                                Application.DoEvents()
                            End If
                            ' The handler is called directly when the box still has the focus or
                            ' its text is unchanged. For example, a box on a hidden tab never gets
                            ' focus and still holds "800".
                            If txt.Focused Or txt.Text = sValeur Then oSortie(txt, EventArgs.Empty)
                        End Sub)
    End Sub

    Private Shared Sub Choisir(ByVal cbo As UltraCombo, ByVal oValeur As Object)
        ' Setting Value raises the combo's handlers, and Repondre answers any box they show.
        Boites.Repondre(Sub() cbo.Value = oValeur)
    End Sub

    Private Shared Sub SaisirSalaire(ByVal frm As F_PAGE, ByVal sSalaire As String)
        ' The salary's focus handler is called directly before typing, as entering the box would
        ' do.
        frm.txt_INV_SalaireAnn_GotFocus(frm.txt_INV_SalaireAnn, EventArgs.Empty)
        SaisirTexte(frm.txt_INV_SalaireAnn, AddressOf frm.txt_INV_SalaireAnn_LostFocus, sSalaire)
    End Sub

    Private Shared Sub SaisirLigneB(ByVal frm As F_PAGE, ByVal sMontant As String, ByVal iCarence As Integer, ByVal iDuree As Integer, Optional ByVal bCocher As Boolean = True)
        ' bCocher is False when B is already checked and only its values change.
        If bCocher Then Boites.Repondre(Sub() frm.chk_INV_Acc_N_Integ.Checked = True)
        SaisirTexte(frm.txt_INV_Acc_Indem_N_Integ, AddressOf frm.txt_INV_Acc_Indem_N_Integ_LostFocus, sMontant)
        Choisir(frm.cbo_INV_Acc_Carence_N_Integ, iCarence)
        Choisir(frm.cbo_INV_Acc_Duree_N_Integ, iDuree)
    End Sub

    ' Disability: amount x rate / 100 rounded to the cent, then the extra premium in percent.
    Private Shared Function Regle(ByVal dMontant As Decimal, ByVal dTaux As Decimal, Optional ByVal iSurprime As Integer = 0) As Decimal
        ' The amount × rate / 100 is rounded, then the extra premium is applied without rounding
        ' again. For example, 1000 × 0.025 = 25.00, then × 1.25 = 31.25.
        Dim d As Decimal = ArondirMtDecimal_2decimales(dMontant * (dTaux / 100))
        Return d * (1 + iSurprime / 100)
    End Function

    ' Partial disability: 6 % of the line's rate, on the amount, then the extra premium.
    Private Shared Function Partielle(ByVal dMontant As Decimal, ByVal dTaux As Decimal, ByVal iSurprime As Integer) As Decimal
        ' Six percent of the rate is rounded to two decimals first. For example, 2.50 gives 0.15,
        ' then 1200 / 100 × 0.15 = 1.80, then × 1.25 = 2.25.
        Dim d As Decimal = ArondirMtDecimal_2decimales((dMontant / 100) * Math.Round(CDec(dTaux * 0.06), 2))
        Return ArondirMtDecimal_2decimales(d * (1 + iSurprime / 100))
    End Function

    ' Critical illness: amount / 1000 x rate, rounded to the cent.
    Private Shared Function RegleMG(ByVal dMontant As Decimal, ByVal dTaux As Decimal) As Decimal
        ' Rounded twice, as the form does. For example, 100 000 / 1000 × 1.234 = 123.40.
        Return ArondirMtDecimal_2decimales(ArondirMtDecimal_2decimales((dMontant / 1000) * dTaux))
    End Function

    ' The seeded rate of a disability line (B to F); E and F by age band too.
    Private Shared Function TauxINV(ByVal sLigne As String, ByVal iCarence As Integer, ByVal iDuree As Integer, Optional ByVal iAge As Integer = -1) As Decimal
        ' Maps a line letter to its table. A letter outside B to F raises KeyNotFoundException.
        Dim sTable As String = New Dictionary(Of String, String) From {{"B", "t_Page_INV_B_Acc_N_Integ"}, {"C", "t_Page_INV_C_Acc_O_Integ"},
            {"D", "t_Page_INV_D_Acc_60ans"}, {"E", "t_Page_INV_E_Mal_N_Integ"}, {"F", "t_Page_INV_F_Mal_O_Integ"}}(sLigne)
        ' Line D reads _MtPrime. The others read _MtPrime_Plus.
        Dim sCol As String = "Page" & sLigne & IIf(sLigne = "D", "_MtPrime", "_MtPrime_Plus")
        ' The ? placeholders are filled in order by the values passed to LireValeur.
        Dim sSql As String = "SELECT " & sCol & " FROM " & sTable & " WHERE Page" & sLigne & "_NbCarence = ? AND Page" & sLigne & "_NbDuree = ?"
        ' With the default age of -1, the row is matched by waiting and benefit period only.
        If iAge < 0 Then Return LireValeur(sSql, iCarence, iDuree)
        ' The age is passed twice, once for each band bound: min ≤ age ≤ max.
        Return LireValeur(sSql & " AND Page" & sLigne & "_NbAgeMin <= ? AND Page" & sLigne & "_NbAgeMax >= ?", iCarence, iDuree, iAge, iAge)
    End Function

    ' A hospital table's premium for an age (G to M), its other keys given as a condition.
    Private Shared Function TauxHOS(ByVal sLigne As String, ByVal iAge As Integer, ByVal sCondition As String, Optional ByVal sCol As String = "") As Decimal
        ' Maps letters H to M to their tables. Any other letter raises KeyNotFoundException.
        Dim sTable As String = New Dictionary(Of String, String) From {{"H", "t_Page_HOS_H_RembF_Acc_Mal"}, {"I", "t_Page_HOS_I_Hos_Acc"},
            {"J", "t_Page_HOS_J_Hos_Acc_Mal"}, {"K", "t_Page_HOS_K_Aut_Deces"}, {"L", "t_Page_HOS_L_Aut_Ass_VIE"}, {"M", "t_Page_HOS_M_Aut_Fracture"}}(sLigne)
        ' An empty sCol means the line's _MtPrime column.
        If sCol = "" Then sCol = "Page" & sLigne & "_MtPrime"
        ' Only the age is bound as a parameter. sCondition is inserted into the SQL as given.
        Return LireValeur("SELECT " & sCol & " FROM " & sTable & " WHERE Page" & sLigne & "_NbAgeMin <= ? AND Page" & sLigne & "_NbAgeMax >= ? AND " & sCondition, iAge, iAge)
    End Function

    Private Shared Function TauxMG(ByVal sPlan As String, ByVal iAge As Integer, ByVal sSexe As String, ByVal sFumeur As String, ByVal sBande As String) As Decimal
        ' Reads the row with MG_Duree = 0. Sex is coded "F"/"M" and smoker "N"/"C" by the callers.
        Return LireValeur("SELECT MG_PrimeBase FROM t_Page_Mal_Grave_Obsolete WHERE MG_CdPlan = ? AND MG_Age = ? AND MG_CdSexe = ? AND MG_CdFumeur = ? AND MG_Bande_stb1 = ? AND MG_Duree = 0",
                          sPlan, iAge, sSexe, sFumeur, sBande)
    End Function

    ' The premium refund rate of an option (1 = every 15 years, 2 = at 65), as of December 1st 2010.
    Private Shared Function TauxRDP(ByVal iOption As Integer) As Decimal
        ' The option number is matched against PageN_NbOption.
        Return LireValeur("SELECT PageN_TauxAu1erDec2010 FROM t_Page_RET_N_RetPrime WHERE PageN_NbOption = ?", iOption)
    End Function

    ' The saved quote of a client, read back through the form's adapter.
    Private Shared Function LireSoumission(ByVal frm As F_PAGE, ByVal iNoClient As Integer) As DSet_CL_Page_C.t_Client_PageDataTable
        ' The adapter's first select parameter is set to the client number, then it fills a new
        ' table.
        Dim dt As New DSet_CL_Page_C.t_Client_PageDataTable
        frm.DA_CL_Page.SelectCommand.Parameters(0).Value = iNoClient
        frm.DA_CL_Page.Fill(dt)
        Return dt
    End Function

    ' The texts of the QR codes drawn in a PDF (XObjects of subtype Image, RGB as the report writes them), in order.
    Private Shared Function CodesQR(ByVal sFichier As String) As List(Of String)
        Dim lstCodes As New List(Of String)
        ' Import mode opens the file for reading only.
        For Each oPage As PdfPage In PdfReader.Open(sFichier, PdfDocumentOpenMode.Import).Pages
            ' Pages without XObject resources have no images and are skipped.
            Dim oXObjets As PdfDictionary = oPage.Resources.Elements.GetDictionary("/XObject")
            If oXObjets Is Nothing Then Continue For
            For Each sCle As String In oXObjets.Elements.Keys
                ' Entries that are not dictionaries, or not images, are skipped.
                Dim oObjet As PdfDictionary = TryCast(oXObjets.Elements.GetObject(sCle), PdfDictionary)
                If oObjet Is Nothing OrElse oObjet.Elements.GetName("/Subtype") <> "/Image" Then Continue For
                ' The unfiltered stream bytes are read as 24-bit RGB at the image's declared width
                ' and height.
                Dim oSource As New ZXing.RGBLuminanceSource(oObjet.Stream.UnfilteredValue, oObjet.Elements.GetInteger("/Width"),
                                                            oObjet.Elements.GetInteger("/Height"), ZXing.RGBLuminanceSource.BitmapFormat.RGB24)
                ' A failed read adds "", so each image keeps its position in the list.
                Dim oCode As ZXing.Result = New ZXing.QrCode.QRCodeReader().decode(New ZXing.BinaryBitmap(New ZXing.Common.HybridBinarizer(oSource)))
                lstCodes.Add(If(oCode Is Nothing, "", oCode.Text))
            Next
        Next
        ' Codes appear in page order, then in the order of the page's resource keys.
        Return lstCodes
    End Function

#End Region

End Class
