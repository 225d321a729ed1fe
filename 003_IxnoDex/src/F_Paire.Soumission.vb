Option Compare Text

Imports System.IO
Imports C1.C1Report

Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form

#Region "Soumission : lecture et sauvegarde"
    Private Function LIRE_Col(ByVal dr As DataRow, ByVal sCol As String, ByVal oDefaut As Object) As Object
        ' Returns the column's value, or oDefaut when the cell holds DBNull. The default's type
        ' matters: callers convert the result with CInt, CDec, CBool or ToString, so 0, 0D, False
        ' or "" makes a null cell come out as zero, false or an empty string. A column name not in
        ' the table makes dr(sCol) throw, and the caller's Try catches it.
        If IsDBNull(dr(sCol)) Then Return oDefaut
        Return dr(sCol)
    End Function

    ''' <summary>
    ''' Reads the client's saved quote from t_Client_Paire into m_cProg_A. m_AEC_bSoumisExiste tells
    ''' whether one was found.
    ''' </summary>
    Public Sub GET_SOUMISSION_Paire()
        Dim dt As DSet_Cl_Paire_C.t_Client_PaireDataTable = DSet_Cl_Paire_C1.t_Client_Paire
        Dim dr As DataRow
        Try
            ' Both objects are reset before the query, and the client number is copied back in, so
            ' when no row is found the form is left with an empty quote for this client.
            m_AEC_bSoumisExiste = False
            m_cProg_A.Clear_A()
            m_cProg_A.Clear_B()
            m_cProg_A.Clear_C()
            m_cCALC.Clear_A()
            m_cCALC.Clear_B()
            m_cCALC.Clear_C()
            m_cProg_A.Cli_NoClient = m_cClient_EC.No_Client

            ' The table is emptied first so that the Fill leaves only the row of the current
            ' client. The select command's first parameter is the client number.
            dt.Clear()
            da_CL_Paire.SelectCommand.Parameters(0).Value = m_cClient_EC.No_Client
            da_CL_Paire.Fill(dt)
            ' No saved row leaves m_AEC_bSoumisExiste False and the objects cleared by the steps
            ' above.
            If dt.Rows.Count = 0 Then Exit Sub

            dr = dt.Rows(0)
            ' The flag is set before the fields are read. If a conversion further down throws, the
            ' Catch shows the message and the flag stays True, with only part of m_cProg_A filled.
            m_AEC_bSoumisExiste = True
            With m_cProg_A
                .Cli_Titulaire = LIRE_Col(dr, "PAIR_TitulaireNom", "").ToString
                ' Code columns are trimmed, so trailing blanks in the stored value do not stop
                ' later comparisons or combo lookups from matching.
                .Cli_ClasseCd = Trim(LIRE_Col(dr, "PAIR_Classe", "").ToString)
                .Cli_SalaireAnn = CInt(LIRE_Col(dr, "PAIR_MtSalaireAnn", 0))
                .Cli_TravDomicile = CBool(LIRE_Col(dr, "PAIR_bTravailDomicile", False))
                .Cli_SprimeInvalPcent = CInt(LIRE_Col(dr, "PAIR_SurprimAsInval_Pc", 0))
                .Cli_SprimeAssViePcent = CInt(LIRE_Col(dr, "PAIR_SurprimAsVie_Pc", 0))
                .Cli_RabaisGrp = LIRE_Col(dr, "PAIR_Rabais_Groupe", "").ToString
                .Cli_RabaisPcent = CInt(LIRE_Col(dr, "PAIR_Rabais_Pc", 0))
                .Cli_RIG_ON = CBool(LIRE_Col(dr, "PAIR_A_RIG", False))

                .A_StructPrime = Trim(LIRE_Col(dr, "PAIR_A_StructPrime", "").ToString)
                .A_PrestImposab = CBool(LIRE_Col(dr, "PAIR_A_bPrestImposable", False))

                .A_L1_MtInval = CDec(LIRE_Col(dr, "PAIR_A_L1_MtInval_Integre_N", 0D))
                .A_L1_Carence = Trim(LIRE_Col(dr, "PAIR_A_L1_Carence", "").ToString)
                .A_L1_Periode = Trim(LIRE_Col(dr, "PAIR_A_L1_Periode", "").ToString)
                .A_L1_MtAssVie = CDec(LIRE_Col(dr, "PAIR_A_L1_MtAss_Vie", 0D))
                .A_L2_MtInval = CDec(LIRE_Col(dr, "PAIR_A_L2_MtInval_Integre_N", 0D))
                .A_L2_Carence = Trim(LIRE_Col(dr, "PAIR_A_L2_Carence", "").ToString)
                .A_L2_Periode = Trim(LIRE_Col(dr, "PAIR_A_L2_Periode", "").ToString)
                .A_L2_MtAssVie = CDec(LIRE_Col(dr, "PAIR_A_L2_MtAss_Vie", 0D))
                .A_L3_MtInval = CDec(LIRE_Col(dr, "PAIR_A_L3_MtInval_Integre_O", 0D))
                .A_L3_Carence = Trim(LIRE_Col(dr, "PAIR_A_L3_Carence", "").ToString)
                .A_L3_Periode = Trim(LIRE_Col(dr, "PAIR_A_L3_Periode", "").ToString)
                .A_L3_MtAssVie = CDec(LIRE_Col(dr, "PAIR_A_L3_MtAss_Vie", 0D))
                .A_L4_MtInval = CDec(LIRE_Col(dr, "PAIR_A_L4_MtInval_Integre_O", 0D))
                .A_L4_Carence = Trim(LIRE_Col(dr, "PAIR_A_L4_Carence", "").ToString)
                .A_L4_Periode = Trim(LIRE_Col(dr, "PAIR_A_L4_Periode", "").ToString)
                .A_L4_MtAssVie = CDec(LIRE_Col(dr, "PAIR_A_L4_MtAss_Vie", 0D))

                .A_GAR_GA_ON = CBool(LIRE_Col(dr, "PAIR_A_bGar_Assurabil", False))
                .A_GAR_GA_Mt = CDec(LIRE_Col(dr, "PAIR_A_Mt_Gar_Assurabil", 0D))
                .A_GAR_Prof_Hab_ON = CBool(LIRE_Col(dr, "PAIR_A_bGar_ProfHabit", False))
                .A_GAR_Prof_Hab_CdDuree = Trim(LIRE_Col(dr, "PAIR_A_Gar_ProfHabit_Periode", "").ToString)
                .A_GAR_Inv_Part_ON = CBool(LIRE_Col(dr, "PAIR_A_bGar_InvalPartiel", False))
                .A_GAR_Inv_Part_CdDuree = Trim(LIRE_Col(dr, "PAIR_A_Gar_InvalPartiel_Periode", "").ToString)
                .A_GAR_Inv_Resid_ON = CBool(LIRE_Col(dr, "PAIR_A_bGar_InvalResiduel", False))
                ' The column name here starts with PAIRE, unlike its neighbours.
                ' SAVE_SOUMISSION_Paire writes the same column.
                .A_GAR_Rdp_Chosen = Trim(LIRE_Col(dr, "PAIRE_A_bGar_Rdp_Chosen", "").ToString)
                ' No refund flag is read from the row; it is derived from the chosen refund code.
                ' For example, "" gives False and any non-blank code gives True.
                .A_GAR_Remb_10_ON = (.A_GAR_Rdp_Chosen <> "")
                .A_GAR_Index_ON = CBool(LIRE_Col(dr, "PAIR_A_bGar_Indexation", False))
                .A_GAR_IndemRetro_ON = CBool(LIRE_Col(dr, "PAIR_A_bGar_IndemRetro", False))
                .A_GAR_AssM_Comp_ON = CBool(LIRE_Col(dr, "PAIR_A_bGar_AssMalComp", False))
                .A_GAR_VIH_Prof_ON = CBool(LIRE_Col(dr, "PAIR_A_bGar_VIH_Prof", False))
                .A_GAR_DMA_ON = CBool(LIRE_Col(dr, "PAIR_A_bGar_DMA", False))
                .A_GAR_DMA_Mt = CDec(LIRE_Col(dr, "PAIR_A_Gar_DMA_Mt", 0D))

                .B_L1_MtInval = CDec(LIRE_Col(dr, "PAIR_B_L1_MtInval_Integre_N", 0D))
                .B_PrestImposab = CBool(LIRE_Col(dr, "PAIR_B_bPrestImposable", False))

                .C_StructPrime = Trim(LIRE_Col(dr, "PAIR_C_StructPrime", "").ToString)
                .C_FGE_MtInval = CDec(LIRE_Col(dr, "PAIR_C_FGE_MtIndem", 0D))
                .C_FGE_Carence = Trim(LIRE_Col(dr, "PAIR_C_FGE_Carence", "").ToString)
                .C_GAR_Inv_Part_ON = CBool(LIRE_Col(dr, "PAIR_C_bGar_InvalPartiel", False))
                .C_GAR_Inv_Part_CdDuree = Trim(LIRE_Col(dr, "PAIR_C_Gar_InvalPartiel_Periode", "").ToString)
                .C_GAR_GA_ON = CBool(LIRE_Col(dr, "PAIR_C_bGar_Assurabil", False))
                .C_GAR_GA_Mt = CDec(LIRE_Col(dr, "PAIR_C_Mt_Gar_Assurabil", 0D))
                .C_GAR_VIH_Prof_ON = CBool(LIRE_Col(dr, "PAIR_C_bGar_VIH_Prof", False))
                .C_FGE_PeriodeIndemn = Trim(LIRE_Col(dr, "PAIR_C_FGE_Periode_Indem", "").ToString)
                .C_FGE_RestoCD_ON = CBool(LIRE_Col(dr, "PAIR_C_RestoCD", False))
            End With

            ' The carence and period ranks of the four program A lines are kept in m_cCALC, not in
            ' m_cProg_A. SAVE_SOUMISSION_Paire reads them back from m_cCALC.
            With m_cCALC
                .A_L1_Inval_Car_Rang = CShort(LIRE_Col(dr, "PAIR_A_L1_Car_Rang", 0))
                .A_L1_Inval_Per_Rang = CShort(LIRE_Col(dr, "PAIR_A_L1_Per_Rang", 0))
                .A_L2_Inval_Car_Rang = CShort(LIRE_Col(dr, "PAIR_A_L2_Car_Rang", 0))
                .A_L2_Inval_Per_Rang = CShort(LIRE_Col(dr, "PAIR_A_L2_Per_Rang", 0))
                .A_L3_Inval_Car_Rang = CShort(LIRE_Col(dr, "PAIR_A_L3_Car_Rang", 0))
                .A_L3_Inval_Per_Rang = CShort(LIRE_Col(dr, "PAIR_A_L3_Per_Rang", 0))
                .A_L4_Inval_Car_Rang = CShort(LIRE_Col(dr, "PAIR_A_L4_Car_Rang", 0))
                .A_L4_Inval_Per_Rang = CShort(LIRE_Col(dr, "PAIR_A_L4_Per_Rang", 0))
            End With

        Catch ex As Exception
            ' Errors are shown and not rethrown, so the caller carries on with whatever was loaded
            ' before the failure.
            MsgBox("Forme Paire" & vbCrLf & " Sub GET_SOUMISSION_Paire()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Writes m_cProg_A to the client's row of t_Client_Paire through da_CL_Paire, adding the row
    ''' for a first save.
    ''' </summary>
    Public Sub SAVE_SOUMISSION_Paire()
        ' There is no Try here, so a failed Fill or Update reaches the caller, and
        ' m_AEC_bSoumisExiste is not set on that path.
        Dim dt As DSet_Cl_Paire_C.t_Client_PaireDataTable = DSet_Cl_Paire_C1.t_Client_Paire
        Dim dr As DSet_Cl_Paire_C.t_Client_PaireRow
        Dim bNouveau As Boolean = False

        ' The table is refilled from the database so that an existing row is updated in place
        ' rather than a second row being added.
        dt.Clear()
        da_CL_Paire.SelectCommand.Parameters(0).Value = m_cClient_EC.No_Client
        da_CL_Paire.Fill(dt)
        ' On a first save a new typed row is made. It gets the client number and creation time
        ' only here; it joins the table at the end, after every field is set.
        If dt.Rows.Count = 0 Then
            bNouveau = True
            dr = dt.Newt_Client_PaireRow()
            dr.PAIR_NoClient = m_cClient_EC.No_Client
            dr.PAIR_DtCree = Now
        Else
            dr = CType(dt.Rows(0), DSet_Cl_Paire_C.t_Client_PaireRow)
        End If

        With m_cProg_A
            ' The holder flag follows the name. For example, "  " trims to "" and stores False,
            ' while "Tremblay" stores True with the trimmed name.
            dr.PAIR_bTitulaire = (Trim(.Cli_Titulaire) <> "")
            dr.PAIR_TitulaireNom = Trim(.Cli_Titulaire)
            ' Age, sex and smoker status come from the current client object, not from m_cProg_A.
            ' They are stored but are not read back by GET_SOUMISSION_Paire.
            dr.PAIR_Age = CShort(m_cClient_EC.Age_DA)
            dr.PAIR_Sexe = m_cClient_EC.Sexe
            dr.PAIR_Fumeur = m_cClient_EC.Fumeur
            dr.PAIR_Classe = Trim(.Cli_ClasseCd)
            dr.PAIR_MtSalaireAnn = .Cli_SalaireAnn
            dr.PAIR_bTravailDomicile = .Cli_TravDomicile
            dr.PAIR_SurprimAsInval_Pc = CShort(.Cli_SprimeInvalPcent)
            dr.PAIR_SurprimAsVie_Pc = CShort(.Cli_SprimeAssViePcent)
            ' Appending "" turns a Nothing string into "" before Trim, so the column receives a
            ' string rather than a null. The same idiom is used on the other text fields below.
            dr.PAIR_Rabais_Groupe = Trim(.Cli_RabaisGrp & "")
            dr.PAIR_Rabais_Pc = CShort(.Cli_RabaisPcent)
            dr.PAIR_A_RIG = .Cli_RIG_ON

            dr.PAIR_A_StructPrime = .A_StructPrime & ""
            dr.PAIR_A_bPrestImposable = .A_PrestImposab
            dr.PAIR_A_L1_MtInval_Integre_N = .A_L1_MtInval
            dr.PAIR_A_L1_Carence = .A_L1_Carence & ""
            ' Ranks come from m_cCALC, which matches where GET_SOUMISSION_Paire puts them on load.
            dr.PAIR_A_L1_Car_Rang = m_cCALC.A_L1_Inval_Car_Rang
            dr.PAIR_A_L1_Periode = .A_L1_Periode & ""
            dr.PAIR_A_L1_Per_Rang = m_cCALC.A_L1_Inval_Per_Rang
            dr.PAIR_A_L1_MtAss_Vie = .A_L1_MtAssVie
            dr.PAIR_A_L2_MtInval_Integre_N = .A_L2_MtInval
            dr.PAIR_A_L2_Carence = .A_L2_Carence & ""
            dr.PAIR_A_L2_Car_Rang = m_cCALC.A_L2_Inval_Car_Rang
            dr.PAIR_A_L2_Periode = .A_L2_Periode & ""
            dr.PAIR_A_L2_Per_Rang = m_cCALC.A_L2_Inval_Per_Rang
            dr.PAIR_A_L2_MtAss_Vie = .A_L2_MtAssVie
            dr.PAIR_A_L3_MtInval_Integre_O = .A_L3_MtInval
            dr.PAIR_A_L3_Carence = .A_L3_Carence & ""
            dr.PAIR_A_L3_Car_Rang = m_cCALC.A_L3_Inval_Car_Rang
            dr.PAIR_A_L3_Periode = .A_L3_Periode & ""
            dr.PAIR_A_L3_Per_Rang = m_cCALC.A_L3_Inval_Per_Rang
            dr.PAIR_A_L3_MtAss_Vie = .A_L3_MtAssVie
            dr.PAIR_A_L4_MtInval_Integre_O = .A_L4_MtInval
            dr.PAIR_A_L4_Carence = .A_L4_Carence & ""
            dr.PAIR_A_L4_Car_Rang = m_cCALC.A_L4_Inval_Car_Rang
            dr.PAIR_A_L4_Periode = .A_L4_Periode & ""
            dr.PAIR_A_L4_Per_Rang = m_cCALC.A_L4_Inval_Per_Rang
            dr.PAIR_A_L4_MtAss_Vie = .A_L4_MtAssVie

            dr.PAIR_A_bGar_Assurabil = .A_GAR_GA_ON
            dr.PAIR_A_Mt_Gar_Assurabil = .A_GAR_GA_Mt
            dr.PAIR_A_bGar_ProfHabit = .A_GAR_Prof_Hab_ON
            dr.PAIR_A_Gar_ProfHabit_Periode = .A_GAR_Prof_Hab_CdDuree & ""
            dr.PAIR_A_bGar_InvalPartiel = .A_GAR_Inv_Part_ON
            dr.PAIR_A_Gar_InvalPartiel_Periode = .A_GAR_Inv_Part_CdDuree & ""
            dr.PAIR_A_bGar_InvalResiduel = .A_GAR_Inv_Resid_ON
            dr.PAIRE_A_bGar_Rdp_Chosen = .A_GAR_Rdp_Chosen & ""
            dr.PAIR_A_bGar_Indexation = .A_GAR_Index_ON
            dr.PAIR_A_bGar_IndemRetro = .A_GAR_IndemRetro_ON
            dr.PAIR_A_bGar_AssMalComp = .A_GAR_AssM_Comp_ON
            dr.PAIR_A_bGar_VIH_Prof = .A_GAR_VIH_Prof_ON
            dr.PAIR_A_bGar_DMA = .A_GAR_DMA_ON
            dr.PAIR_A_Gar_DMA_Mt = .A_GAR_DMA_Mt

            dr.PAIR_B_L1_MtInval_Integre_N = .B_L1_MtInval
            dr.PAIR_B_bPrestImposable = .B_PrestImposab

            dr.PAIR_C_StructPrime = .C_StructPrime & ""
            dr.PAIR_C_FGE_MtIndem = .C_FGE_MtInval
            dr.PAIR_C_FGE_Carence = .C_FGE_Carence & ""
            dr.PAIR_C_bGar_InvalPartiel = .C_GAR_Inv_Part_ON
            dr.PAIR_C_Gar_InvalPartiel_Periode = .C_GAR_Inv_Part_CdDuree & ""
            dr.PAIR_C_bGar_Assurabil = .C_GAR_GA_ON
            dr.PAIR_C_Mt_Gar_Assurabil = .C_GAR_GA_Mt
            dr.PAIR_C_bGar_VIH_Prof = .C_GAR_VIH_Prof_ON
            dr.PAIR_C_FGE_Periode_Indem = .C_FGE_PeriodeIndemn & ""
            dr.PAIR_C_RestoCD = .C_FGE_RestoCD_ON
        End With
        ' The last-update time is refreshed on every save, for new and existing rows alike.
        dr.PAIR_DtDerniereMaj = Now

        ' Only a new row is added to the table. The adapter's Update then inserts added rows and
        ' updates modified ones, according to each row's state.
        If bNouveau Then dt.Addt_Client_PaireRow(dr)
        da_CL_Paire.Update(dt)
        ' The flag is reached only when Update did not throw, so it marks that a saved quote now
        ' exists for the client.
        m_AEC_bSoumisExiste = True
    End Sub
#End Region

#Region "Soumission : affichage"
    Public Sub CLEAR_CONTROLS_Init_NouvelleSoumis()
        ' The previous posting flag is kept and restored in Finally, so a caller that had already
        ' raised it still sees it raised afterwards.
        Dim bOldPosting As Boolean = m_b_Posting
        Try
            m_b_Posting = True
            m_cProg_A.Clear_A()
            m_cProg_A.Clear_B()
            m_cProg_A.Clear_C()
            m_cCALC.Clear_A()
            m_cCALC.Clear_B()
            m_cCALC.Clear_C()
            m_cProg_A.Cli_NoClient = m_cClient_EC.No_Client

            ' The error flags and the error provider marks are cleared together, so no warning
            ' icon is left beside an empty field.
            m_b_ERR_Salaire = False
            m_b_ERR_Rabais_Groupe = False
            m_b_ERR_B_L1_Mt_Inval = False
            ErrProvider.SetError(txt_SalaireAnn, "")
            ErrProvider.SetError(txt_Rabais_PCent, "")
            ErrProvider.SetError(cbo_Classe, "")
            ErrProvider.SetError(txt_B_Inval, "")

            ' Client - titulaire
            txt_Titulaire.Text = ""
            ' Both Value and Text are reset, so the combo shows nothing even when its text did not
            ' come from a list item.
            cbo_Classe.Value = ""
            cbo_Classe.Text = ""
            lbl_ClasseChoisie.Text = ""
            txt_SalaireAnn.Text = ""
            chk_TravDomicil.Checked = False
            txt_Rabais_Groupe.Text = ""
            txt_Rabais_PCent.Text = "0"
            txt_SurpAssInval_PCent.Text = "0"
            txt_SurpAssVie_PCent.Text = "0"
            chk_RIG.Checked = False
            m_B_A_GAR_GA_Bloquee = False

            ' Programme A
            CLEAR_CONTROLS_Init_A_PAIRE()
            ' With no premium structure chosen yet, the four amount boxes stay disabled.
            ' AFFICHER_Tab_A_PAIRE enables them only when a structure is set.
            cbo_A_StrPrime.Enabled = True
            txt_A_L1_Inval.Enabled = False
            txt_A_L2_Inval.Enabled = False
            txt_A_L3_Inval.Enabled = False
            txt_A_L4_Inval.Enabled = False
            chk_A_Gar_InvalResid.Enabled = True
            ' The balance and maximum are recalculated from the cleared object, so their labels no
            ' longer show the previous quote's figures.
            CALC_A_Solde_Disponible()
            AFFICHER_A_MT_Max()

            ' Programme B
            txt_B_Inval.Text = ""
            chk_B_PrestationImposable.Checked = False

            ' Programme C
            CLEAR_CONTROLS_Init_C_PAIE()
            AFFICHER_C_Max_FGE()

            ' The premium grid and the detail text are emptied, so nothing from the previous
            ' client can be printed.
            m_datPrimes.Clear()
            rtb_CalcPrimes.Clear()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub CLEAR_CONTROLS_Init_NouvelleSoumis()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_Posting = bOldPosting
            ' Runs after the error flags are reset, so the save and print buttons follow the
            ' cleared state.
            SET_SAVE_PRINT_SELON_ERR()
        End Try
    End Sub

    ''' <summary>
    ''' Shows a saved quote: client tab, programs A, B and C, then every premium.
    ''' </summary>
    Public Sub AFFICHER_SOUMISSION_Existante()
        Try
            ' The posting flag is forced to False in Finally, whatever its value was before this
            ' call.
            m_b_Posting = True
            Me.Cursor = Cursors.WaitCursor

            tab_Paire.Tabs(0).Selected = True

            ' Every amount and rebate error flag is cleared first. The validation calls below set
            ' again only those that still apply.
            m_b_ERR_A_L1_Mt_Inval = False
            m_b_ERR_A_L2_Mt_Inval = False
            m_b_ERR_A_L3_Mt_Inval = False
            m_b_ERR_A_L4_Mt_Inval = False
            m_b_ERR_B_L1_Mt_Inval = False
            m_b_ERR_C_Mt_FGE = False
            m_b_ERR_Rabais_Groupe = False

            ' The client tab is filled first. It sets the salary error, the class and the lock on
            ' the program A insurability rider, and the program A display and maximum come after
            ' it.
            AFFICHER_Tab__CLIENT_TITULAIRE()
            SET_GAR_A_Disp()
            SET_GAR_C_Disp()
            TRAITER_A_MAX_Classe_Salaire()

            AFFICHER_Tab_A_PAIRE()
            AFFICHER_Tab_B_PAIRE()
            ' Program B's amount is validated only when it is positive, so an empty program B does
            ' not raise an error.
            If m_cProg_A.B_L1_MtInval > 0 Then VALIDER_B_Mt_INVALIDITE(m_cProg_A.B_L1_MtInval.ToString, txt_B_Inval)
            AFFICHER_Tab_C_PAIRE()

            ' Premiums are calculated only after every tab has been filled from m_cProg_A.
            CALC_A_TOUT()
            CALC_B_Inval()
            CALC_C_TOUT()
            AFFICHER_B_RTB()
            AFFICHER_C_RTB()
            ' AFFICHER_A_RTB runs last and rebuilds m_datPrimes for program A, so the grid holds
            ' program A's rows once this method ends.
            AFFICHER_A_RTB()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub AFFICHER_SOUMISSION_Existante()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            Me.Cursor = Cursors.Default
            m_b_Posting = False
            SET_SAVE_PRINT_SELON_ERR()
        End Try
    End Sub

    Public Sub AFFICHER_Tab__CLIENT_TITULAIRE()
        Try
            With m_cProg_A
                txt_Titulaire.Text = .Cli_Titulaire
                cbo_Classe.Value = Trim(.Cli_ClasseCd)
                lbl_ClasseChoisie.Text = Trim(.Cli_ClasseCd)
                ' The salary box is usable only when a class code is set.
                txt_SalaireAnn.Enabled = (Trim(.Cli_ClasseCd) <> "")
                ' A salary of 0 shows an empty box rather than a formatted amount.
                If .Cli_SalaireAnn > 0 Then
                    txt_SalaireAnn.Text = FORMATER_Dollar_PasCenne(.Cli_SalaireAnn)
                Else
                    txt_SalaireAnn.Text = ""
                End If
                ' Any annual salary under 4800 counts as an error. For example, 0 or 4799 sets the
                ' flag, and 4800 clears it.
                m_b_ERR_Salaire = (.Cli_SalaireAnn < 4800)
                chk_TravDomicil.Checked = .Cli_TravDomicile
                ' The residual disability rider of program A cannot be changed while the
                ' work-at-home option is checked.
                chk_A_Gar_InvalResid.Enabled = Not .Cli_TravDomicile
                txt_Rabais_Groupe.Text = .Cli_RabaisGrp
                txt_Rabais_PCent.Text = .Cli_RabaisPcent.ToString
                txt_SurpAssInval_PCent.Text = .Cli_SprimeInvalPcent.ToString
                txt_SurpAssVie_PCent.Text = .Cli_SprimeAssViePcent.ToString
                chk_RIG.Checked = .Cli_RIG_ON
                ' The rebates and extra premiums group opens when any percentage is above 0 or the
                ' RIG option is on. For example, a 10% rebate opens it.
                Expand_GBox_Rabais.Expanded = (.Cli_RabaisPcent > 0 Or .Cli_SprimeInvalPcent > 0 Or .Cli_SprimeAssViePcent > 0 Or .Cli_RIG_ON)
                ' The RIG option also locks program A's insurability rider.
                m_B_A_GAR_GA_Bloquee = .Cli_RIG_ON
                ' Program A's tab opens only with a class code and a salary that passed the check
                ' above.
                tab_A_Paire.Enabled = (Trim(.Cli_ClasseCd) <> "" And Not m_b_ERR_Salaire)
            End With
            ' The partial disability combos are loaded after the class and work-at-home values are
            ' on screen.
            LOAD_A_CBO_GAR_InvalPartiel()
            LOAD_C_CBO_GAR_InvalPartiel()
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub AFFICHER_Tab__CLIENT_TITULAIRE()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub AFFICHER_Tab_A_PAIRE()
        Dim i As Integer
        Dim dMtGA As Decimal
        Try
            With m_cProg_A
                cbo_A_StrPrime.Value = .A_StructPrime
                chk_A_PrestationImposable.Checked = .A_PrestImposab

                For i = 1 To 4
                    ' sCar and sPer are reset to "" on each pass by their initializers; dMt relies
                    ' on GET_A_LIGNE to set it through its ByRef argument.
                    Dim dMt As Decimal, sCar As String = "", sPer As String = ""
                    GET_A_LIGNE(i, dMt, sCar, sPer)
                    ' Each amount box is enabled only when a premium structure is set, whether or
                    ' not the line has an amount.
                    A_Txt_Inval(i).Enabled = (Trim(.A_StructPrime) <> "")
                    ' A line with a positive amount is restored in this order: amount, enabling,
                    ' carence, period, then the life insurance choices loaded for that amount,
                    ' validation and the incomplete-line check. A line of 0 is cleared and
                    ' disabled.
                    If dMt > 0 Then
                        A_Txt_Inval(i).Text = FORMATER_Dollar_PasCenne(dMt)
                        AUTORISER_A_LIGNE_Base(True, i)
                        A_Cbo_Carence(i).Value = sCar
                        A_Cbo_Periode(i).Value = sPer
                        LOAD_A_CBO_Ass_Vie(i, dMt)
                        VALIDER_A_Mt_INVALIDITE(dMt.ToString, A_Txt_Inval(i), i)
                        VERIF_A_LIGNE_Inval_Incomplete(i)
                    Else
                        CLEAR_A_LIGNE_Base(i)
                        AUTORISER_A_LIGNE_Base(False, i)
                    End If
                Next
                ' The balance is recalculated once, after all four lines hold their amounts.
                CALC_A_Solde_Disponible()
                AFFICHER_A_MT_Max()

                ' Garantie d'assurabilité
                If .A_GAR_GA_ON And SET_A_GAR_GA_ENABLED() Then
                    ' The saved amount is kept aside and put back after CALC_A_GAR_GA_NbTranches,
                    ' so the stored amount is what the combo shows, whatever that call does to
                    ' A_GAR_GA_Mt.
                    dMtGA = .A_GAR_GA_Mt
                    CALC_A_GAR_GA_NbTranches()
                    .A_GAR_GA_Mt = dMtGA
                    chk_A_GarAssurabilite.Checked = True
                    cbo_A_GarAssurabil.Enabled = True
                    cbo_A_GarAssurabil.Value = dMtGA
                    Afficher_A_GA_Tranche()
                Else
                    ' When the rider cannot be shown, its flag is turned off in m_cProg_A as well,
                    ' so the next save writes False.
                    .A_GAR_GA_ON = False
                    chk_A_GarAssurabilite.Checked = False
                    cbo_A_GarAssurabil.Enabled = False
                    lbl_A_GA_Tranche.Text = ""
                End If

                ' Avenants
                chk_A_Gar_Prof_Hab.Checked = .A_GAR_Prof_Hab_ON
                cbo_A_Prof_Hab.Value = .A_GAR_Prof_Hab_CdDuree
                cbo_A_Prof_Hab.Enabled = .A_GAR_Prof_Hab_ON
                chk_A_Gar_InvalPart.Checked = .A_GAR_Inv_Part_ON
                cbo_A_Inval_Partiel.Value = .A_GAR_Inv_Part_CdDuree
                cbo_A_Inval_Partiel.Enabled = .A_GAR_Inv_Part_ON
                chk_A_Gar_InvalResid.Checked = .A_GAR_Inv_Resid_ON
                chk_A_Gar_Index.Checked = .A_GAR_Index_ON
                chk_A_Gar_IndemRetro.Checked = .A_GAR_IndemRetro_ON
                chk_A_Gar_AssM_Comp.Checked = .A_GAR_AssM_Comp_ON
                chk_A_Gar_VIH_Prof.Checked = .A_GAR_VIH_Prof_ON
                chk_A_Gar_DMA.Checked = .A_GAR_DMA_ON
                cbo_A_DMA.Enabled = .A_GAR_DMA_ON
                ' The DMA combo is given a value only when an amount was saved; otherwise it keeps
                ' its current value.
                If .A_GAR_DMA_Mt > 0 Then cbo_A_DMA.Value = .A_GAR_DMA_Mt

                ' The refund combo is loaded before its value is set, so the saved code can be
                ' matched against the list.
                LOAD_A_CBO_RDP()
                chk_A_Gar_Rdp.Checked = .A_GAR_Remb_10_ON
                cbo_A_Paire_Rdp.Value = .A_GAR_Rdp_Chosen
                cbo_A_Paire_Rdp.Enabled = .A_GAR_Remb_10_ON
            End With

            ' The riders' availability is adjusted last, once every line's carence and period is
            ' on screen.
            SET_GAR_A_Disp_Selon_Carencee()
            SET_GAR_A_Disp_Selon_Periode()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub AFFICHER_Tab_A_PAIRE()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Grille et détail des primes"
    Private Sub AJOUTER_Prime(ByVal sDesc As String, ByVal dPrime As Decimal)
        ' Each grid row has two cells: the description and the premium formatted with cents.
        m_datPrimes.Rows.Add(New Object() {sDesc, FORMATER_Dollar_AvecCenne(dPrime)})
    End Sub

    ''' <summary>
    ''' Rebuilds the premium grid of one program: title, coverages, riders, fee and totals.
    ''' </summary>
    Public Sub AFFICHER_Primes(ByVal sProg As String)
        ' The character with code 9679 is placed in front of the two heading rows, so they stand
        ' apart from the detail rows.
        Dim s_Caract_Gras As String = System.Convert.ToChar(9679).ToString
        Dim sInvTot As String = "", sPrimeAn As String = "", sAvenants As String = "", sVie As String = ""
        Dim sGA As String = "", sPH As String = "", sIP As String = "", sIR As String = "", sIN As String = ""
        Dim sRT As String = "", sAMC As String = "", sVIH As String = "", sDMA As String = ""
        Dim sR15 As String = "", sR65 As String = "", sFrais As String = "", sTotAn As String = "", sTotMs As String = ""
        Dim sTitre As String = ""
        Dim dTot_An As Decimal, dTot_Ms As Decimal
        Dim i As Integer

        Try
            ' Labels exist only for "F" and "A". Any other language leaves every label "", and the
            ' rows are still added.
            Select Case g_s_Lang
                Case "F"
                    sInvTot = s_Caract_Gras & "  Invalidité totale" : sPrimeAn = "Prime annuelle" : sAvenants = s_Caract_Gras & "  Avenants"
                    sVie = "Assurance vie" : sGA = "Garantie d'assurabilité" : sPH = "Profession habituelle"
                    sIP = "Invalidité partielle" : sIR = "Invalidité résiduelle" : sIN = "Indexation des indemnités"
                    sRT = "Indemnité rétroactive" : sAMC = "Assurance maladie complémentaire" : sVIH = "VIH professionnel"
                    sDMA = "DMA" : sR15 = "Remboursement primes aux 15 ans" : sR65 = "Remboursement primes à 65 ans"
                    sFrais = "Frais administratifs" : sTotAn = "Prime annuelle  totale" : sTotMs = "Prime mensuelle totale"
                Case "A"
                    sInvTot = s_Caract_Gras & "  Total disability" : sPrimeAn = "Annual premium" : sAvenants = s_Caract_Gras & "  Riders"
                    sVie = "Life insurance" : sGA = "Guaranteed insurability" : sPH = "Regular occupation"
                    sIP = "Partial disability" : sIR = "Residual disability" : sIN = "Indexation of disability benefit"
                    sRT = "Retroactive benefit" : sAMC = "Supplemental health insurance" : sVIH = "Occupational HIV"
                    sDMA = "Death, dismemberment" : sR15 = "15-year premium refund" : sR65 = "Premium refund at age 65"
                    sFrais = "Administrative fees" : sTotAn = "Total annual  premium" : sTotMs = "Total monthly premium"
            End Select

            ' The grid is emptied before the program is checked, so an unknown program leaves it
            ' with no rows.
            m_datPrimes.Clear()
            Select Case sProg
                Case "A"
                    sTitre = "PAIRE"
                    dTot_An = m_cCALC.A__Tot_Primes_An
                    dTot_Ms = m_cCALC.A__Tot_Primes_Ms
                Case "B"
                    sTitre = "PAIRE " & IIf(g_s_Lang = g_c_ANG, "accident coverage only", "accident seulement").ToString
                    dTot_An = m_cCALC.B__Tot_Primes_An
                    dTot_Ms = m_cCALC.B__Tot_Primes_Ms
                Case "C"
                    sTitre = "P.A.I.E."
                    dTot_An = m_cCALC.C__Tot_Primes_An
                    dTot_Ms = m_cCALC.C__Tot_Primes_Ms
                Case Else
                    Exit Sub
            End Select

            ' The title row is always present. A total of 0 or less stops here, so a program with
            ' no premium shows only its title.
            m_datPrimes.Rows.Add(New Object() {sTitre, ""})
            If dTot_An <= 0 Then Exit Sub

            m_datPrimes.Rows.Add(New Object() {sInvTot, sPrimeAn})
            m_datPrimes.Rows.Add(New Object() {"", ""})

            With m_cProg_A
                Select Case sProg
                    Case "A"
                        For i = 1 To 4
                            ' Only complete lines are listed. Each description joins amount,
                            ' carence and period with three spaces, and the premium shown is that
                            ' line's own annual premium.
                            If A_Ligne_Complete(i) Then
                                Dim dMt As Decimal, sCar As String = "", sPer As String = ""
                                GET_A_LIGNE(i, dMt, sCar, sPer)
                                Dim dPrime As Decimal
                                Select Case i
                                    Case 1 : dPrime = .A_L1_MtPrimeInval_An
                                    Case 2 : dPrime = .A_L2_MtPrimeInval_An
                                    Case 3 : dPrime = .A_L3_MtPrimeInval_An
                                    Case Else : dPrime = .A_L4_MtPrimeInval_An
                                End Select
                                AJOUTER_Prime(FORMATER_Dollar_PasCenne(dMt) & "   " & GET_Desc_CARENCE(sCar) & "   " & GET_Desc_Periode(sPer), dPrime)
                            End If
                        Next
                        m_datPrimes.Rows.Add(New Object() {"", ""})
                        m_datPrimes.Rows.Add(New Object() {sAvenants, ""})
                        m_datPrimes.Rows.Add(New Object() {"", ""})
                        ' The life insurance row appears only when the four lines' insured amounts
                        ' add up to more than 0. Its premium is the sum of the four lines' life
                        ' premiums.
                        If .A_L1_MtAssVie + .A_L2_MtAssVie + .A_L3_MtAssVie + .A_L4_MtAssVie > 0 Then
                            AJOUTER_Prime(sVie, .A_L1_MtPrimeAssVi_An + .A_L2_MtPrimeAssVi_An + .A_L3_MtPrimeAssVi_An + .A_L4_MtPrimeAssVi_An)
                        End If
                        ' The insurability rider needs both the flag and a positive premium, so a
                        ' rider that is on but free is not listed.
                        If .A_GAR_GA_ON And .A_GAR_GA_Prime_An > 0 Then AJOUTER_Prime(sGA, .A_GAR_GA_Prime_An)
                        If .A_GAR_Prof_Hab_ON Then AJOUTER_Prime(sPH, .A_GAR_Prof_Hab_L1_Prime_An + .A_GAR_Prof_Hab_L2_Prime_An + .A_GAR_Prof_Hab_L3_Prime_An + .A_GAR_Prof_Hab_L4_Prime_An)
                        If .A_GAR_Inv_Part_ON Then AJOUTER_Prime(sIP, .A_GAR_Inv_Part_L1_Prime_An + .A_GAR_Inv_Part_L2_Prime_An + .A_GAR_Inv_Part_L3_Prime_An + .A_GAR_Inv_Part_L4_Prime_An)
                        If .A_GAR_Inv_Resid_ON Then AJOUTER_Prime(sIR, .A_GAR_Inv_Resid_L1_Prime_An + .A_GAR_Inv_Resid_L2_Prime_An + .A_GAR_Inv_Resid_L3_Prime_An + .A_GAR_Inv_Resid_L4_Prime_An)
                        ' The refund row is labelled as the 15-year refund when the chosen code
                        ' equals g_c_Rdp_15. Any other code gets the age 65 label.
                        If .A_GAR_Remb_10_ON Then AJOUTER_Prime(IIf(.A_GAR_Rdp_Chosen = g_c_Rdp_15, sR15, sR65).ToString, .A_GAR_Remb_10_Prime_An)
                        If .A_GAR_Index_ON Then AJOUTER_Prime(sIN, .A_GAR_Index_L1_Prime_An + .A_GAR_Index_L2_Prime_An + .A_GAR_Index_L3_Prime_An + .A_GAR_Index_L4_Prime_An)
                        If .A_GAR_IndemRetro_ON Then AJOUTER_Prime(sRT, .A_GAR_IndemRetro_L1_Prime_An + .A_GAR_IndemRetro_L2_Prime_An + .A_GAR_IndemRetro_L3_Prime_An + .A_GAR_IndemRetro_L4_Prime_An)
                        If .A_GAR_AssM_Comp_ON Then AJOUTER_Prime(sAMC, .A_GAR_AssM_Comp_Prime_An)
                        If .A_GAR_VIH_Prof_ON Then AJOUTER_Prime(sVIH, .A_GAR_VIH_Prof_L1_Prime_An + .A_GAR_VIH_Prof_L2_Prime_An + .A_GAR_VIH_Prof_L3_Prime_An + .A_GAR_VIH_Prof_L4_Prime_An)
                        If .A_GAR_DMA_ON Then AJOUTER_Prime(sDMA, .A_GAR_DMA_Prime_An)
                    Case "B"
                        ' Program B always shows carence code "090", and its period text comes
                        ' from the label on its tab.
                        AJOUTER_Prime(FORMATER_Dollar_PasCenne(.B_L1_MtInval) & "   " & GET_Desc_CARENCE("090") & "   " & lbl_B_Periode_NbMois.Text, .B_L1_MtPrimeInval_An)
                    Case "C"
                        ' Program C takes its period text from the combo, not from the stored
                        ' code.
                        AJOUTER_Prime(FORMATER_Dollar_PasCenne(.C_FGE_MtInval) & "   " & GET_Desc_CARENCE(.C_FGE_Carence) & "   " & cbo_C_FGE_PeriodeIndemn.Text, .C_FGE_Prime_An)
                        m_datPrimes.Rows.Add(New Object() {"", ""})
                        m_datPrimes.Rows.Add(New Object() {sAvenants, ""})
                        m_datPrimes.Rows.Add(New Object() {"", ""})
                        If .C_GAR_Inv_Part_ON Then AJOUTER_Prime(sIP, .C_GAR_Inv_Part_Prime_An)
                        If .C_GAR_GA_ON And .C_GAR_GA_Prime_An > 0 Then AJOUTER_Prime(sGA, .C_GAR_GA_Prime_An)
                        If .C_GAR_VIH_Prof_ON Then AJOUTER_Prime(sVIH, .C_GAR_VIH_Prof_Prime_An)
                End Select
            End With

            m_datPrimes.Rows.Add(New Object() {"", ""})
            ' The same yearly administrative fee row is added for all three programs.
            AJOUTER_Prime(sFrais, c_A_Mt_FraisAdmin_An)
            m_datPrimes.Rows.Add(New Object() {"", ""})
            ' The closing totals are the values picked for the program above, not a sum of the
            ' rows just listed.
            AJOUTER_Prime(sTotAn, dTot_An)
            AJOUTER_Prime(sTotMs, dTot_Ms)

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub AFFICHER_Primes()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as AFFICHER_C_RTB, for program A; the text box lists each line's rate.
    ''' </summary>
    Public Sub AFFICHER_A_RTB()
        Dim i As Integer
        Dim dTaux As Decimal
        Dim dPrime As Decimal

        ' Totals are calculated before the grid is rebuilt, so the grid's total rows are current.
        CALC_A_TOT_Primes()
        AFFICHER_Primes("A")

        ' The grid is always rebuilt, but the detail text box is filled only when m_b_RTB_Actif is
        ' True.
        If m_b_RTB_Actif = False Then Exit Sub

        With rtb_CalcPrimes
            .Clear()
            .AcceptsTab = True
        End With
        RTB_AppendLine("PAIRE", True)
        For i = 1 To 4
            Dim dMt As Decimal, sCar As String = "", sPer As String = ""
            GET_A_LIGNE(i, dMt, sCar, sPer)
            ' Here every line with a positive amount is listed, while the grid lists only lines
            ' that A_Ligne_Complete accepts.
            If dMt > 0 Then
                With m_cProg_A
                    Select Case i
                        Case 1 : dTaux = m_cCALC.A_L1_Inval_Taux : dPrime = .A_L1_MtPrimeInval_An
                        Case 2 : dTaux = m_cCALC.A_L2_Inval_Taux : dPrime = .A_L2_MtPrimeInval_An
                        Case 3 : dTaux = m_cCALC.A_L3_Inval_Taux : dPrime = .A_L3_MtPrimeInval_An
                        Case Else : dTaux = m_cCALC.A_L4_Inval_Taux : dPrime = .A_L4_MtPrimeInval_An
                    End Select
                End With
                ' Each line is written as the amount, carence and period texts run together, then
                ' a tab and the rate from m_cCALC, then a tab and the annual premium.
                RTB_AppendLine(" L" & i.ToString & " : " & FORMATER_Dollar_PasCenne(dMt) & GET_Desc_CARENCE(sCar) & GET_Desc_Periode(sPer) & _
                               vbTab & dTaux.ToString & vbTab & FORMATER_Dollar_AvecCenne(dPrime), False)
            End If
        Next
        RTB_AppendLine(FORMATER_Dollar_AvecCenne(m_cCALC.A__Tot_Primes_An) & " / " & FORMATER_Dollar_AvecCenne(m_cCALC.A__Tot_Primes_Ms), True)
    End Sub
#End Region

#Region "Impression"
    Public Sub cmd_Print_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Print_A.Click
        Dim sMsg_ChoisirSect As String = ""
        Try
            ' The quote must pass VALIDER_ABC_Save_Rap before anything is printed.
            If VALIDER_ABC_Save_Rap() = False Then Exit Sub

            Select Case g_s_Lang
                Case ("F")
                    sMsg_ChoisirSect = " Choisir au moins une section S.V.P. "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case ("A")
                    sMsg_ChoisirSect = " Please select one or more section(s) "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            ' Interdire impression si aucune prime
            CALC_A_TOT_Primes()
            ' A zero annual total ends the click with no message. The Finally block still resets
            ' the buttons and cursor.
            If m_cCALC.A__Tot_Primes_An = 0 Then Exit Sub

            ' At least one section must be checked, or the user is asked to choose one.
            If m_b_A_Sec_Couv Or m_b_A_Sec_SomaireTaux Or m_b_A_Sec_ResumeProtect Or m_b_A_Sec_DescComplet Or m_b_A_Sec_AltTableau Then
                ' The T10/T20 choices are handled first, and a False result stops the print.
                If Not ManageT10T20_PairA() Then Exit Sub
                ' The button and navigation stay locked while the report is built. Finally unlocks
                ' them on every path, including errors.
                cmd_Print_A.Enabled = False
                Rap_Lock_Nav(True)
                RAP__A_Main()
            Else
                MsgBox(sMsg_ChoisirSect, MsgBoxStyle.Exclamation, s_Titre_Mbox)
            End If

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub cmd_Print_A_Click()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            Rap_Lock_Nav(False)
            cmd_Print_A.Enabled = True
            ProgBar_A_Print.Visible = False
            Me.Cursor = Cursors.Default
            zCollectGarbage()
        End Try
    End Sub

    Public Sub cmd_Print_Cancel_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Print_Cancel_A.Click
        ' Drops the print choices of program A.
        chk_A_Prt_Couv.Checked = False
        chk_A_Prt_SomaireTaux.Checked = False
        chk_A_Prt_ResumeProtect.Checked = False
        chk_A_Prt_DescComplet.Checked = False
        chk_A_Prt_AltTableau.Checked = False
        chk_T10T20_Abregee_PairA.Checked = False
        chk_T10T20_Complete_PairA.Checked = False
        ' The progress bar is hidden and navigation is unlocked, so the form is usable again after
        ' the choices are dropped.
        ProgBar_A_Print.Visible = False
        Rap_Lock_Nav(False)
    End Sub

    ''' <summary>
    ''' Prints program A, merged with the T10/T20 report when one is chosen, and opens the PDF.
    ''' </summary>
    Public Sub RAP__A_Main()
        Dim sFichPrime As String
        Dim sFichT10T20 As String
        Dim sFichMerge As String

        ' Program A's totals are recalculated just before rendering.
        TOTAUX_Prog_A_Re_CALCULER_Avant_Print()
        sFichPrime = RAP_PAIRE_Rendre("A", m_b_A_Sec_Couv, m_b_A_Sec_SomaireTaux, m_b_A_Sec_ResumeProtect, m_b_A_Sec_DescComplet, m_b_A_Sec_AltTableau)
        ' An empty path means rendering failed and its message has already been shown, so nothing
        ' is merged or opened.
        If sFichPrime = "" Then Exit Sub

        sFichT10T20 = RAP_T10T20_Main_PairA()
        ' The T10/T20 file is merged only when its path is not blank; otherwise the premium PDF is
        ' opened alone.
        If Trim(sFichT10T20) <> "" Then
            sFichMerge = MergeRapports_PairA(sFichPrime, sFichT10T20)
        Else
            sFichMerge = sFichPrime
        End If

        ' On affiche le resultat
        Process.Start(sFichMerge)
    End Sub

    Public Sub RAP__B_Main()
        Dim sFich As String
        ' Program B has no protection summary or alternative quote section, so False is passed for
        ' both.
        sFich = RAP_PAIRE_Rendre("B", m_b_B_Sec_Couv, m_b_B_Sec_SomaireTaux, False, m_b_B_Sec_DescComplet, False)
        If sFich <> "" Then Process.Start(sFich)
    End Sub

    Public Sub RAP__C_Main()
        Dim sFich As String
        sFich = RAP_PAIRE_Rendre("C", m_b_C_Sec_Couv, m_b_C_Sec_SomaireTaux, m_b_C_Sec_ResumeProtect, m_b_C_Sec_DescComplet, m_b_C_Sec_AltTableau)
        If sFich <> "" Then Process.Start(sFich)
    End Sub

    ''' <summary>
    ''' Renders the chosen sections of one program through C1R_Paire to a PDF in the temp folder
    ''' and returns its path ("" on failure). Each section is a subreport bound to the premium grid.
    ''' </summary>
    Private Function RAP_PAIRE_Rendre(ByVal sProg As String, ByVal bCouv As Boolean, ByVal bSomaire As Boolean, _
                                      ByVal bResume As Boolean, ByVal bDesc As Boolean, ByVal bAlter As Boolean) As String
        Dim sFich As String = ""
        Dim nPages As Integer
        Dim oRep As c_Representant
        Dim sNomClient As String
        ' The two arrays are parallel: entry i of bSections decides whether the subreport named in
        ' entry i of sSections is shown and bound.
        Dim sSections() As String = {"sub_PageCouverture", "sub_Sommaire", "sub_Resume_Prot", "sub_Desc_Complete", "sub_Soum_Alter"}
        Dim bSections() As Boolean = {bCouv, bSomaire, bResume, bDesc, bAlter}
        Dim i As Integer

        Me.Cursor = Cursors.WaitCursor
        Try
            ' Totals are recalculated for the requested program. Any value other than "A" or "B"
            ' is treated as program C.
            If sProg = "A" Then
                CALC_A_TOT_Primes()
            ElseIf sProg = "B" Then
                CALC_B_TOT_Primes()
            Else
                CALC_C_TOT_Primes()
            End If
            ' The grid is rebuilt for this program before it is copied into the subreports.
            AFFICHER_Primes(sProg)
            oRep = frmRep.GET_RepActuel()
            sNomClient = Trim(m_cClient_EC.Nom) & ", " & Trim(m_cClient_EC.Prenom)

            With C1R_Paire
                ' The data source's connection and record source are emptied, so the data come
                ' only from the recordsets assigned below.
                .DataSource.ConnectionString = ""
                .DataSource.RecordSource = ""
                ' The report header is shown only when the cover page section is chosen.
                .Sections.Header.Visible = bCouv
                For i = 0 To sSections.Length - 1
                    With .Fields(sSections(i))
                        .Visible = bSections(i)
                        If bSections(i) Then
                            .Subreport.DataSource.ConnectionString = ""
                            .Subreport.DataSource.RecordSource = ""
                            ' Each visible subreport gets its own copy of the grid table, so later
                            ' changes to m_datPrimes do not change a rendered section.
                            .Subreport.DataSource.Recordset = m_datPrimes.Copy
                            .Subreport.Fields("lblClientNom").Text = sNomClient
                            .Subreport.Fields("lblTitulaire").Text = m_cProg_A.Cli_Titulaire
                            .Subreport.Fields("lblRepNom").Text = Trim(oRep.Nom) & ", " & Trim(oRep.Prenom)
                        End If
                    End With
                Next

                ' The first render gives the page count. The count and the formatted date are then
                ' written into the page footer before RenderToFile writes the file.
                .Render()
                nPages = .GetPageCount
                .Sections.PageFooter.Fields("PR_txt_Date").Value = Get_Date_Formatee()
                .Sections.PageFooter.Fields("PR_txt_Page2").Value = nPages.ToString

                ' The file goes to the user's temp folder, and its name is built from the current
                ' time down to the second.
                sFich = Path.GetTempPath & Date.Now.ToString("PRI_dd_M_yyyy_HH_mm_ss") & ".pdf"
                .RenderToFile(sFich, FileFormatEnum.PDFEmbedFonts)
                .Clear()
            End With

        Catch ex As Exception
            ' Any failure returns "" after the message, and callers test for "" before using the
            ' path.
            sFich = ""
            MsgBox("Forme Paire" & vbCrLf & " Function RAP_PAIRE_Rendre()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return sFich
    End Function
#End Region

End Class
