Option Compare Text
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class F_PAGE
    Inherits System.Windows.Forms.Form

#Region "DECL"
    ' Frais administratifs lus une fois de t_CdRomConfig
    Dim m_Frais_Admin_Standard As Decimal
    ''' <summary>
    ''' Used instead of m_Frais_Admin_Standard by CALC_TOT_Primes when the reduced policy fee box
    ''' (MG__GAR_FraisPol_Reduit) is set; neither fee is charged when the summed premiums are zero.
    ''' </summary>
    Dim m_Frais_Admin_Reduit As Decimal
#End Region

#Region "LOAD"

    ''' <summary>
    ''' Builds the form's working objects, reads the administrative fees, fills the lists and
    ''' configures the premium grid, then applies the language. m_b_Loading stays True for the whole
    ''' run so that event handlers fired by these assignments return at once.
    ''' </summary>
    Public Sub F_PAGE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Names the current step; on an exception the message box shows it, so a failure can be
        ' traced to a single stage of the load.
        Dim sEtape As String = ""
        Try
            ' Handlers such as the tab, name and surcharge events test this flag and return early,
            ' so no calculation or model update runs while controls are being set up.
            m_b_Loading = True

            sEtape = "Objets"
            ' A client object given to the form beforehand is kept; a new c_Client is created only
            ' when none exists yet.
            If m_cClient_EC Is Nothing Then m_cClient_EC = New c_Client
            ' m_cpi holds the quote inputs and computed premiums, and m_cpc holds rates and
            ' totals; both are rebuilt on each load, so nothing from an earlier quote carries
            ' over.
            m_cpi = New c_Page_Info
            m_cpi.Clear()
            m_cpc = New c_Page_Calc
            m_cPageRap = New c_PageRap
            m_cPageRap_Info = New c_PageRap_Info
            m_cPageRap_Info.Clear()

            ' The three columns are strings because AJOUTER_Prime_Grille stores already formatted
            ' dollar amounts, not numbers; their order (description, monthly, annual) must match
            ' the column widths and alignments set below.
            m_datPrimes = New DataTable
            With m_datPrimes
                .Columns.Add("Desc", GetType(String))
                .Columns.Add("Prime_Ms", GetType(String))
                .Columns.Add("Prime_An", GetType(String))
            End With

            sEtape = "Timer"
            ' The timer is created with a 100 ms interval and wired to TIMER_EventProcessor, but
            ' this method does not start it.
            phTimer = New System.Windows.Forms.Timer
            phTimer.Interval = 100
            AddHandler phTimer.Tick, AddressOf TIMER_EventProcessor

            sEtape = "Get ConnectionString"
            ' The data adapters used by GET_SOUMISSION_Page and SAVE_SOUMISSION_PAGE go through
            ' this connection, so it must be set before either runs.
            OleDbCnn_CL_PAGE.ConnectionString = GET_ConnectString_MDB(0)

            sEtape = "Frais administratifs"
            ' The configuration is read once here; later changes to it are not seen until the form
            ' loads again.
            Dim oDefSession As New C_CdRomConfig
            oDefSession.LoadConfig()
            m_Frais_Admin_Standard = oDefSession.FraisAdminStandAlone
            m_Frais_Admin_Reduit = oDefSession.FraisAdminComplementaire

            sEtape = "LOAD_CBO"
            ' The lists must be filled before INIT_Langue, which calls AFFICHER_CBO_Langue on
            ' these combos to pick the description column for the current language.
            LOAD_CBO_INV_Duree()
            LOAD_CBO_INV_Carence()
            LOAD_CBO_HOSP()

            ' Le montant maximum de la garantie B (double-clic sur le montant)
            m_cpc.INV_B_Mt_Max_Acc_N_Integ = 1200

            ' Montants comparés par défaut (soumission alternative maladies graves)
            m_MG_Alter_Rap_Mt_1_Defaut = 50000
            ' Keeping the defaults apart lets AFFICHER_SOUMISSION__Existante fall back to them
            ' when a saved quote holds zero for a compared amount.
            m_MG_Alter_Rap_Mt_2_Defaut = 25000
            ' The current compared amounts start at the defaults; SAVE_SOUMISSION_PAGE writes
            ' these current values, not the defaults, into m_cpi.
            m_MG_Alter_Rap_Mt_1 = m_MG_Alter_Rap_Mt_1_Defaut
            m_MG_Alter_Rap_Mt_2 = m_MG_Alter_Rap_Mt_2_Defaut

            ' Sections à imprimer selon les choix du concepteur
            m_b_Sec_Couv = chk_Prt_Couv.Checked
            ' These flags copy the checkboxes' designer state at load time; chk_Prt_CheckedChanged
            ' keeps them in step afterwards.
            m_b_Sec_Somaire = chk_Prt_SomaireTaux.Checked
            m_b_Sec_Resume = chk_Prt_ResumeProtect.Checked
            m_b_Sec_DescComplete = chk_Prt_DescComplet.Checked
            m_b_Sec_Alter_MG = chk_Prt_AltTableau.Checked

            sEtape = "Grille des primes"
            With grd_Primes
                ' The grid must be bound before Bands(0) is configured, because the band's three
                ' columns come from the DataTable's columns.
                .DataSource = m_datPrimes
                .Dock = DockStyle.Fill
                .BringToFront()
                .DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
                With .DisplayLayout.Bands(0)
                    ' Grille en lecture seule, sans en-têtes
                    .ColHeadersVisible = False
                    ' Adding, deleting and editing are all turned off because every row is rebuilt
                    ' from the calculations by AFTICHER_RTB; a user edit would be lost on the next
                    ' refresh anyway.
                    .Override.AllowAddNew = AllowAddNew.No
                    .Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
                    .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
                    ' Column indexes follow the DataTable order: 0 is the description, 1 the
                    ' monthly premium, 2 the annual premium.
                    .Columns(0).Width = 230
                    .Columns(1).Width = 95
                    .Columns(2).Width = 95
                    ' Only the two amount columns are right-aligned so that the formatted dollar
                    ' figures line up.
                    .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With
            End With

            ' Set just before INIT_Langue, which exits early until this flag is True; calling
            ' INIT_Langue earlier would leave the labels untranslated.
            m_b_Fin_Load = True

            ' Runs while m_b_Loading is still True, so label and combo changes here cannot trigger
            ' recalculations.
            INIT_Langue()

        Catch ex As Exception
            ' Errors are shown rather than rethrown, so the form can open partly initialised; the
            ' step name tells which stage failed.
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub F_PAGE_Load()" & vbNewLine & " Etape = " & sEtape & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            ' Reset in Finally so handlers work again even after a failed load.
            m_b_Loading = False
        End Try

    End Sub

#End Region

#Region "INIT_Langue"

    ''' <summary>
    ''' Sets every caption, tooltip and tab title for g_s_Lang, creates the language-bound label and
    ''' report objects, and reformats amounts whose display depends on the language. It is called at
    ''' the end of F_PAGE_Load and can be called again when the language changes.
    ''' </summary>
    Friend Sub INIT_Langue()

        ' The caller's posting state is saved and restored in Finally, so a nested call from a
        ' handler that already set m_b_Posting does not clear it too soon.
        Dim bOldPosting As Boolean = m_b_Posting

        ' Avant la fin du Load les contrôles ne sont pas prêts
        If Not m_b_Fin_Load Then Exit Sub

        ' Assigning texts and combo values can fire change events; with m_b_Posting True those
        ' handlers skip their model updates.
        m_b_Posting = True
        Try
            ' Only the French and English constants are handled; any other value of g_s_Lang
            ' leaves every caption as it was but still runs the combo and amount refresh below.
            Select Case g_s_Lang
                Case g_c_FRA
                    Me.Text = "Velretro Assurance - P.A.G.E."
                    ' The label set and the report object are recreated for the language, so any
                    ' text they built earlier in the other language is replaced.
                    coT10T20_Labels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.French)
                    m_cT10T20Rap = New C_T10T20Rap(C_T10T20_Labels.eLanguage.French)
                    ' AFFICHER_HELP_PAGE joins this file name to the application folder, so the
                    ' help file opened follows the language chosen here.
                    m_NomF_Aide = "LS_Aide_PAGE_f.chm"
                    ' Kept in a field so the critical illness calculation can report a missing
                    ' rate in the current language.
                    m_Msg_MG_TAUX_non_Trouve = "Maladies graves - taux introuvable"

                    tbarBtnSave.ToolTipText = " Sauvegarder "
                    tbarBtnHideForm.ToolTipText = " Fermer P.A.G.E. "
                    tBar_Help.ToolTipText = " Aide "
                    ' Tabs are found by key; these keys must match the ones used in Rap_LockNav
                    ' and tab_PAGE_SelectedTabChanging, or the lookup fails and the Catch reports
                    ' it.
                    tab_PAGE.Tabs("K_MalGrave").Text = "Maladies graves"
                    tab_PAGE.Tabs("k_Inval").Text = "Invalidité"
                    tab_PAGE.Tabs("k_Hospital").Text = "Hospitalisation ..."
                    tab_PAGE.Tabs("k_RetPrime").Text = "Remb. primes"
                    tab_PAGE.Tabs("K_Impression").Text = "Impression"

                    chk_MAL_4_Mal.Text = " 4 maladies   "
                    chk_MAL_25_Mal.Text = " 25 maladies   "
                    lbl_MAL_1_MalGrave_Mt.Text = "Montant"
                    lbl_MAL_2_MalGrave_Mt.Text = "Montant"
                    chk_MAL_1_Mal_Grave.Text = "Maladies graves "
                    chk_MAL_2_Mal_Grave.Text = "Maladies graves "
                    chk_MAL_1_MalGrave_Vie.Text = "Maladies graves - assurance vie"
                    chk_MAL_2_MalGrave_Vie.Text = "Maladies graves - assurance vie"
                    chk_MAL_1_MalGrave_RetP.Text = "Maladies graves - retour de primes au décès"
                    chk_MAL_2_MalGrave_RetP.Text = "Maladies graves - retour de primes au décès"
                    GBox_MAL_2.Text = "Protections additionnelles"
                    chk_MAL_Frais_Pol_Fam.Text = "Frais de police réduit"
                    cmd_MG_Annuler.Text = "Annuler maladies graves"
                    lbl_MG_Somme_Couv_ERR.Text = "La somme des couvertures dépasse 1 000 000 $ "

                    GBox_INV_Accident.Text = " Invalidité Totale - Accident "
                    GBox_INV_Maladie.Text = " Invalidité Totale - Maladie "
                    GBox_INV_InvalPart.Text = " Invalidité partielle"
                    lbl_INV_EmploiRem.Text = "Emploi rémunéré ?"
                    lbl_INV_SalaireAnn.Text = "Salaire annuel:"
                    chk_INV_40_SemAnn.Text = "Pendant au moins 40 semaines par année"
                    chk_INV_ImpotSource.Text = "Retenue d'impôt à la source"
                    lbl_INV_Indem_Mens.Text = "Indemnité mensuelle"
                    lbl_INV_Carence.Text = "Délai de carence"
                    lbl_INV_Duree.Text = "Durée"
                    chk_INV_Acc_N_Integ.Text = "Accident (non intégrée)"
                    chk_INV_Acc_O_Integ.Text = "Accident (intégrée)"
                    chk_INV_Acc_60_P.Text = "Accident - 60 ans et plus (non intégrée)"
                    chk_INV_Mal_N_Integ.Text = "Maladie (non intégrée)"
                    chk_INV_Mal_O_Integ.Text = "Maladie (intégrée)"
                    chk_INV_InvalPart.Text = "Invalidité partielle"
                    lbl_INV_InvalPart_Car_1.Text = "Délai de carence"
                    lbl_INV_InvalPart_Car_2.Text = "30 jours "
                    lbl_INV_InvalPart_Dure_1.Text = "Durée"
                    lbl_INV_InvalPart_Dure_2.Text = "6 mois"
                    lbl_INV_ExoPrimes.Text = " Exonération des primes incluse d'office "

                    GBox_HOS_Hosp.Text = " Hospitalisation ou convalescence "
                    GBox_HOS_Remb_F.Text = " Remboursement de frais "
                    chk_HOS_Hos_Accident.Text = "à la suite d'un accident"
                    chk_HOS_Hos_Acc_Mal.Text = "à la suite d'un accident ou d'une maladie"
                    chk_HOS_Remb_F_Accident.Text = "à la suite d'un accident"
                    chk_HOS_Remb_F_Acc_Mal.Text = "à la suite d'un accident ou d'une maladie"
                    lbl_HOS_Hosp_Indem_Journ.Text = "Indemnité journalière"
                    lbl_HOS_Remb_F_Protec.Text = "Protection"
                    chk_HOS_Deces_Mutil.Text = "Décès - Mutilation / Perte usage"
                    lbl_HOS_Deces.Text = "Décès:"
                    lbl_HOS_Mutil.Text = "Mutilation:"
                    lbl_HOS_Deces_Indem_1.Text = "Indemnité"
                    lbl_HOS_Deces_Indem_2.Text = "Indemnité"
                    chk_HOS_Ass_Vie.Text = "Assurance vie"
                    chk_HOS_Fracture.Text = "Indemnité en cas de fracture jusqu'à"
                    lbl_HOS_Autre_Protec.Text = "Protection"
                    chk_HOS_Exo_Prime.Text = "Exonération des primes"
                    lbl_HOS_ExoPrimes.Text = " Exonération des primes incluse d'office avec la garantie d'invalidité"

                    GBox_RET_Retour.Text = "  Remboursement des primes "
                    chk_RET_RetPrime.Text = "Remboursement de primes aux 15 ans"
                    chk_RET_RetPrime65.Text = "Remboursement de primes à 65 ans"

                    GBox_Print.Text = " Choix des sections à imprimer "
                    chk_Prt_Couv.Text = "Page couverture"
                    chk_Prt_SomaireTaux.Text = "Sommaire de la soumission ( taux )"
                    chk_Prt_ResumeProtect.Text = "Résumé des protections choisies"
                    chk_Prt_DescComplet.Text = "Description complète de toutes les garanties "
                    chk_Prt_AltTableau.Text = "Soumission alternative maladies graves."
                    lbl_Imp_MG_MtCompares.Text = "Montants comparés:"
                    cmd_Print.Text = "Imprimer ..."
                    cmd_Print_Cancel.Text = "Annuler l'impression"

                    GBox_Titulaire.Text = " Titulaire "
                    lbl_Titulaire_Nom.Text = "Nom:"
                    GBox_Surprime.Text = " Surprime "
                    lbl_SurP_Multiple.Text = "Surprime multiple "
                    lbl_SurP_MultPCent.Text = "(en pourcentage)"
                    lbl_SurpM_Inval.Text = "Invalidité  accident:"
                    lbl_SurpM_Inval_Mal.Text = "Invalidité  maladie:"
                    lbl_SurpM_Vie.Text = "Vie  :"
                    lbl_SurpM_M_G.Text = "Maladies graves  :"
                    lbl_SurpM_Exo.Text = "Exonération :"
                    lbl_SurpM_HospRemb.Text = "Hospitalisation / Remb. de frais :"
                    lbl_SurP_Fixe.Text = "Surprime fixe"
                    lbl_SurP_Fixe_T_1000.Text = "( taux / 1 000 $)"
                    lbl_SurP_Fix_Vie.Text = "Vie :"
                    lbl_SurP_Fix_M_G.Text = "Maladies graves :"

                    SousAssVie.Text = " Soumission Assurance vie"
                    chk_T10T20_Abregee.Text = "Soumission abrégée"
                    chk_T10T20_Complete.Text = "Soumission complète"
                    chk_T10.Text = "Temporaire 10 ans"
                    chk_T20.Text = "Temporaire 20 ans"

                ' Mirror of the French branch: every control set there gets its English text here,
                ' so a control added to one branch must be added to the other as well.
                Case g_c_ANG
                    Me.Text = "Velretro Assurance - P.A.G.E."
                    coT10T20_Labels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.English)
                    m_cT10T20Rap = New C_T10T20Rap(C_T10T20_Labels.eLanguage.English)
                    m_NomF_Aide = "LS_Aide_PAGE_a.chm"
                    m_Msg_MG_TAUX_non_Trouve = "Critical illness - rate not found"

                    tbarBtnSave.ToolTipText = " Save "
                    tbarBtnHideForm.ToolTipText = " Close P.A.G.E. "
                    tBar_Help.ToolTipText = " Help "
                    tab_PAGE.Tabs("K_MalGrave").Text = "Critical illness"
                    tab_PAGE.Tabs("k_Inval").Text = "Disability"
                    tab_PAGE.Tabs("k_Hospital").Text = "Hospitalization ..."
                    tab_PAGE.Tabs("k_RetPrime").Text = "Premium refund"
                    tab_PAGE.Tabs("K_Impression").Text = "Printing"

                    chk_MAL_4_Mal.Text = " 4 illnesses   "
                    chk_MAL_25_Mal.Text = " 25 illnesses   "
                    lbl_MAL_1_MalGrave_Mt.Text = "Benefit amount"
                    lbl_MAL_2_MalGrave_Mt.Text = "Benefit amount"
                    chk_MAL_1_Mal_Grave.Text = "Critical illness "
                    chk_MAL_2_Mal_Grave.Text = "Critical illness "
                    chk_MAL_1_MalGrave_Vie.Text = "Critical illness - life insurance"
                    chk_MAL_2_MalGrave_Vie.Text = "Critical illness - life insurance"
                    chk_MAL_1_MalGrave_RetP.Text = "Critical illness - return of premium at death"
                    chk_MAL_2_MalGrave_RetP.Text = "Critical illness - return of premium at death"
                    GBox_MAL_2.Text = "Additional coverage"
                    chk_MAL_Frais_Pol_Fam.Text = "Reduced policy fee"
                    cmd_MG_Annuler.Text = "Cancel critical illness"
                    lbl_MG_Somme_Couv_ERR.Text = "The sum of the coverages exceeds $1,000,000 "

                    GBox_INV_Accident.Text = " Total Disability - Accident "
                    GBox_INV_Maladie.Text = " Total Disability - Sickness "
                    GBox_INV_InvalPart.Text = " Partial disability"
                    lbl_INV_EmploiRem.Text = "Gainful employment ?"
                    lbl_INV_SalaireAnn.Text = "Annual salary:"
                    chk_INV_40_SemAnn.Text = "At least 40 weeks a year"
                    chk_INV_ImpotSource.Text = "Tax withheld at source"
                    lbl_INV_Indem_Mens.Text = "Monthly benefit"
                    lbl_INV_Carence.Text = "Waiting period"
                    lbl_INV_Duree.Text = "Benefit period"
                    chk_INV_Acc_N_Integ.Text = "Accident (non-integrated)"
                    chk_INV_Acc_O_Integ.Text = "Accident (integrated)"
                    chk_INV_Acc_60_P.Text = "Accident - age 60 and over (non-integrated)"
                    chk_INV_Mal_N_Integ.Text = "Sickness (non-integrated)"
                    chk_INV_Mal_O_Integ.Text = "Sickness (integrated)"
                    chk_INV_InvalPart.Text = "Partial disability"
                    lbl_INV_InvalPart_Car_1.Text = "Waiting period"
                    lbl_INV_InvalPart_Car_2.Text = "30 days "
                    lbl_INV_InvalPart_Dure_1.Text = "Benefit period"
                    lbl_INV_InvalPart_Dure_2.Text = "6 months"
                    lbl_INV_ExoPrimes.Text = " Premium waiver included "

                    GBox_HOS_Hosp.Text = " Hospitalization or convalescence "
                    GBox_HOS_Remb_F.Text = " Reimbursement of expenses "
                    chk_HOS_Hos_Accident.Text = "as a result of an accident"
                    chk_HOS_Hos_Acc_Mal.Text = "as a result of an accident or a sickness"
                    chk_HOS_Remb_F_Accident.Text = "as a result of an accident"
                    chk_HOS_Remb_F_Acc_Mal.Text = "as a result of an accident or a sickness"
                    lbl_HOS_Hosp_Indem_Journ.Text = "Daily benefit"
                    lbl_HOS_Remb_F_Protec.Text = "Coverage"
                    chk_HOS_Deces_Mutil.Text = "Death - Dismemberment / Loss of use"
                    lbl_HOS_Deces.Text = "Death:"
                    lbl_HOS_Mutil.Text = "Dismemberment:"
                    lbl_HOS_Deces_Indem_1.Text = "Benefit"
                    lbl_HOS_Deces_Indem_2.Text = "Benefit"
                    chk_HOS_Ass_Vie.Text = "Life insurance"
                    chk_HOS_Fracture.Text = "Fracture benefit up to"
                    lbl_HOS_Autre_Protec.Text = "Coverage"
                    chk_HOS_Exo_Prime.Text = "Premium waiver"
                    lbl_HOS_ExoPrimes.Text = " Premium waiver included with the disability benefit"

                    GBox_RET_Retour.Text = "  Refund of premiums "
                    chk_RET_RetPrime.Text = "15-year premium refund"
                    chk_RET_RetPrime65.Text = "Premium refund at age 65"

                    GBox_Print.Text = " Sections to print "
                    chk_Prt_Couv.Text = "Cover page"
                    chk_Prt_SomaireTaux.Text = "Summary of the quote ( rates )"
                    chk_Prt_ResumeProtect.Text = "Summary of the chosen coverages"
                    chk_Prt_DescComplet.Text = "Complete description of all benefits "
                    chk_Prt_AltTableau.Text = "Alternative critical illness quote."
                    lbl_Imp_MG_MtCompares.Text = "Compared amounts:"
                    cmd_Print.Text = "Print ..."
                    cmd_Print_Cancel.Text = "Cancel printing"

                    GBox_Titulaire.Text = " Policyholder "
                    lbl_Titulaire_Nom.Text = "Name:"
                    GBox_Surprime.Text = " Extra premium "
                    lbl_SurP_Multiple.Text = "Multiple extra premium "
                    lbl_SurP_MultPCent.Text = "(in percentage)"
                    lbl_SurpM_Inval.Text = "Disability - Accident:"
                    lbl_SurpM_Inval_Mal.Text = "Disability - Sickness:"
                    lbl_SurpM_Vie.Text = "Life  :"
                    lbl_SurpM_M_G.Text = "Critical illness  :"
                    lbl_SurpM_Exo.Text = "Premium Waiver :"
                    lbl_SurpM_HospRemb.Text = "Hospitalization / Reimb. of expenses :"
                    lbl_SurP_Fixe.Text = "Flat extra premium"
                    lbl_SurP_Fixe_T_1000.Text = "( rate / $1,000)"
                    lbl_SurP_Fix_Vie.Text = "Life :"
                    lbl_SurP_Fix_M_G.Text = "Critical illness :"

                    SousAssVie.Text = " Life insurance quote"
                    chk_T10T20_Abregee.Text = "Abridged quote"
                    chk_T10T20_Complete.Text = "Complete quote"
                    chk_T10.Text = "10-year term"
                    chk_T20.Text = "20-year term"
            End Select

            ' Listes déroulantes : colonne de description selon la langue
            For Each oCbo As UltraCombo In New UltraCombo() {cbo_INV_Acc_Carence_N_Integ, cbo_INV_Acc_Duree_N_Integ, _
                                                               cbo_INV_Acc_Carence_O_Integ, cbo_INV_Acc_Duree_O_Integ, _
                                                               cbo_INV_Acc_Carence_60_P, cbo_INV_Acc_Duree_60_P, _
                                                               cbo_INV_Mal_Carence_N_Integ, cbo_INV_Mal_Duree_N_Integ, _
                                                               cbo_INV_Mal_Carence_O_Integ, cbo_INV_Mal_Duree_O_Integ, _
                                                               cbo_HOS_Hos_IndemJr, cbo_HOS_Remb_F_Protec, cbo_HOS_Deces_Indem, _
                                                               cbo_HOS_Mutil_Indem, cbo_HOS_Ass_Vie_Indem, cbo_HOS_Fracture_Indem, _
                                                               cbo_HOS_Fracture_Protec}
                ' Each listed combo switches its shown description column to the language; a combo
                ' left out of this array would keep the previous language's descriptions.
                AFFICHER_CBO_Langue(oCbo)
            Next

            ' The client label is refreshed only once a client number above zero is set.
            If m_cClient_EC.No_Client > 0 Then AFFICHER_CLIENT_Label()
            ' Les montants formatés changent de forme avec la langue
            If m_cpi.INV_SalaireMt > 0 Then txt_INV_SalaireAnn.Text = FORMATER_Dollar_PasCenne(m_cpi.INV_SalaireMt)
            ' Dollar formatting follows the language, so the salary and the two compared amounts
            ' are rewritten in the new format; the salary is skipped when it is zero so the box
            ' stays empty.
            txt_Rap_MG_1_CompareMt.Text = FORMATER_Dollar_PasCenne(m_MG_Alter_Rap_Mt_1)
            txt_Rap_MG_2_CompareMt.Text = FORMATER_Dollar_PasCenne(m_MG_Alter_Rap_Mt_2)
            ' Rebuilds the premium grid so that its descriptions, taken from the captions just
            ' set, appear in the new language.
            AFFICHER_RTB()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub INIT_Langue()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            ' Restores the saved state rather than forcing False, keeping an outer caller's
            ' posting mode intact.
            m_b_Posting = bOldPosting
        End Try

    End Sub

#End Region

#Region "SOUMISSION - lire, sauver, afficher"

    ''' <summary>
    ''' Lit la soumission du client dans t_Client_Page par DA_CL_Page. Une seule ligne = soumission
    ''' existante, copiée dans m_cpi.
    ''' </summary>
    Public Sub GET_SOUMISSION_Page()

        Try
            ' Reset first so that a failed or empty read leaves the quote marked as new for
            ' SAVE_SOUMISSION_PAGE.
            m_AEC_bSoumisExiste = False
            DSet_CL_Page_C1.Clear()
            ' The query is filtered by client number; the table is cleared just before so rows
            ' from another client cannot remain.
            DA_CL_Page.SelectCommand.Parameters("P_NoClient").Value = m_cClient_EC.No_Client
            DA_CL_Page.Fill(DSet_CL_Page_C1.t_Client_Page)

            ' Only exactly one row counts as an existing quote; with zero rows m_cpi keeps its
            ' current contents and only Cli_NoClient is set below.
            If DSet_CL_Page_C1.t_Client_Page.Rows.Count = 1 Then
                ' Clearing before copying makes every field not read from the row start from its
                ' Clear() value.
                m_cpi.Clear()
                With DSet_CL_Page_C1.t_Client_Page.Rows(0)
                    m_cpi.Cli_NoClient = CInt(.Item("P_NoClient"))
                    m_cpi.Cli_Titulaire = .Item("P_TitulaireNom").ToString

                    m_cpi.MG_Cd_NbMaladie = .Item("P_MG_Cd_NbMaladie").ToString
                    ' LIRE_Dec and LIRE_Bool turn database nulls into 0 or False, so columns left
                    ' empty in older rows load as "not chosen" instead of throwing.
                    m_cpi.MG_Montant_1 = LIRE_Dec(.Item("P_MG_Montant_1"))
                    m_cpi.MG_1__GAR_MG_Reg = LIRE_Bool(.Item("P_MG_1_GAR_MG_Reg"))
                    m_cpi.MG_1_T10_20_MG_Reg = .Item("P_MG_1_T10_20_MG_Reg").ToString
                    m_cpi.MG_1__GAR_MG_VIE = LIRE_Bool(.Item("P_MG_1_GAR_MG_VIE"))
                    m_cpi.MG_1_T10_20_MG_VIE = .Item("P_MG_1_T10_20_MG_VIE").ToString
                    m_cpi.MG_1__GAR_MG_RPD = LIRE_Bool(.Item("P_MG_1_GAR_MG_RPD"))
                    m_cpi.MG_1_T10_20_MG_RPD = .Item("P_MG_1_T10_20_MG_RPD").ToString
                    m_cpi.MG_Montant_2 = LIRE_Dec(.Item("P_MG_Montant_2"))
                    m_cpi.MG_2__GAR_MG_Reg = LIRE_Bool(.Item("P_MG_2_GAR_MG_Reg"))
                    m_cpi.MG_2_T10_20_MG_Reg = .Item("P_MG_2_T10_20_MG_Reg").ToString
                    m_cpi.MG_2__GAR_MG_VIE = LIRE_Bool(.Item("P_MG_2_GAR_MG_VIE"))
                    m_cpi.MG_2_T10_20_MG_VIE = .Item("P_MG_2_T10_20_MG_VIE").ToString
                    m_cpi.MG_2__GAR_MG_RPD = LIRE_Bool(.Item("P_MG_2_GAR_MG_RPD"))
                    m_cpi.MG_2_T10_20_MG_RPD = .Item("P_MG_2_T10_20_MG_RPD").ToString
                    m_cpi.MG__GAR_FraisPol_Reduit = LIRE_Bool(.Item("P_MG_GAR_FraisPol_Reduit"))
                    m_cpi.MG_Alter_Rap_Mt_1 = LIRE_Dec(.Item("P_MG_Alter_Rap_Mt_1"))
                    m_cpi.MG_Alter_Rap_Mt_2 = LIRE_Dec(.Item("P_MG_Alter_Rap_Mt_2"))

                    m_cpi.INV_Emploi_Remun = LIRE_Bool(.Item("P_INV_Emploi_Remun_ON"))
                    m_cpi.INV_Emploi_40_Sem = LIRE_Bool(.Item("P_INV_Emploi_40_Sem"))
                    m_cpi.INV_Emploi_Impot_Src = LIRE_Bool(.Item("P_INV_Emploi_Impot_Src"))
                    ' Whole-number fields pass through LIRE_Dec first, so a null becomes 0 before
                    ' CInt; CInt rounds a fractional value, for example 2.5 becomes 2 under
                    ' banker's rounding.
                    m_cpi.INV_SalaireMt = CInt(LIRE_Dec(.Item("P_INV_SalaireMt")))
                    m_cpi.INV_B__GAR_Acc_N_Integ_ON = LIRE_Bool(.Item("P_INV_B_GAR_ON"))
                    m_cpi.INV_B_MtInval_Acc_N_Integ = LIRE_Dec(.Item("P_INV_B_MtInval"))
                    m_cpi.INV_B_Carence_Acc_N_Integ = CInt(LIRE_Dec(.Item("P_INV_B_Carence")))
                    m_cpi.INV_B_Duree_Acc_N_Integ = CInt(LIRE_Dec(.Item("P_INV_B_Duree")))
                    m_cpi.INV_C__GAR_Acc_O_Integ_ON = LIRE_Bool(.Item("P_INV_C_GAR_ON"))
                    m_cpi.INV_C_MtInval_Acc_O_Integ = LIRE_Dec(.Item("P_INV_C_MtInval"))
                    m_cpi.INV_C_Carence_Acc_O_Integ = CInt(LIRE_Dec(.Item("P_INV_C_Carence")))
                    m_cpi.INV_C_Duree_Acc_O_Integ = CInt(LIRE_Dec(.Item("P_INV_C_Duree")))
                    m_cpi.INV_D__GAR_Acc_60_P_ON = LIRE_Bool(.Item("P_INV_D_GAR_ON"))
                    m_cpi.INV_D_MtInval_Acc_60_P = LIRE_Dec(.Item("P_INV_D_MtInval"))
                    m_cpi.INV_D_Carence_Acc_60_P = CInt(LIRE_Dec(.Item("P_INV_D_Carence")))
                    m_cpi.INV_D_Duree_Acc_60_P = CInt(LIRE_Dec(.Item("P_INV_D_Duree")))
                    m_cpi.INV_E__GAR_Mal_N_Integ_ON = LIRE_Bool(.Item("P_INV_E_GAR_ON"))
                    m_cpi.INV_E_MtInval_Mal_N_Integ = LIRE_Dec(.Item("P_INV_E_MtInval"))
                    m_cpi.INV_E_Carence_Mal_N_Integ = CInt(LIRE_Dec(.Item("P_INV_E_Carence")))
                    m_cpi.INV_E_Duree_Mal_N_Integ = CInt(LIRE_Dec(.Item("P_INV_E_Duree")))
                    m_cpi.INV_F__GAR_Mal_O_Integ_ON = LIRE_Bool(.Item("P_INV_F_GAR_ON"))
                    m_cpi.INV_F_MtInval_Mal_O_Integ = LIRE_Dec(.Item("P_INV_F_MtInval"))
                    m_cpi.INV_F_Carence_Mal_O_Integ = CInt(LIRE_Dec(.Item("P_INV_F_Carence")))
                    m_cpi.INV_F_Duree_Mal_O_Integ = CInt(LIRE_Dec(.Item("P_INV_F_Duree")))
                    m_cpi.INV_Inv_Part_GAR_ON = LIRE_Bool(.Item("P_INV_Inv_Part_ON"))

                    m_cpi.HOS_J__GAR_Hosp_Acc_Mal = LIRE_Bool(.Item("P_HOS_J_GAR_ON"))
                    m_cpi.HOS_J_Hosp_Indem_Jour = CInt(LIRE_Dec(.Item("P_HOS_J_Hosp_Indem_Jour")))
                    m_cpi.HOS_I__GAR_Hosp_Acc = LIRE_Bool(.Item("P_HOS_I_GAR_ON"))
                    m_cpi.HOS_I_Hosp_Indem_Jour = CInt(LIRE_Dec(.Item("P_HOS_I_Hosp_Indem_Jour")))
                    m_cpi.HOS_H__GAR_RembF_Acc_Mal = LIRE_Bool(.Item("P_HOS_H_GAR_ON"))
                    ' Code-type fields are read with ToString, so a null gives an empty string,
                    ' which the display code treats as no choice.
                    m_cpi.HOS_H_RembF_Protect = .Item("P_HOS_H_RembF_Protect").ToString
                    m_cpi.HOS_G__GAR_RembF_Acc = LIRE_Bool(.Item("P_HOS_G_GAR_ON"))
                    m_cpi.HOS_G_RembF_Protect = .Item("P_HOS_G_RembF_Protect").ToString
                    m_cpi.HOS_K__GAR_Deces_Mutil = LIRE_Bool(.Item("P_HOS_K_GAR_ON"))
                    m_cpi.HOS_K_Deces_Indem = CInt(LIRE_Dec(.Item("P_HOS_K_Deces_Indem")))
                    m_cpi.HOS_K_Mutil_Indem = CInt(LIRE_Dec(.Item("P_HOS_K_Mutil_Indem")))
                    m_cpi.HOS_L__GAR_Ass_Vie = LIRE_Bool(.Item("P_HOS_L_GAR_ON"))
                    m_cpi.HOS_L_Ass_Vie_Indem = CInt(LIRE_Dec(.Item("P_HOS_L_Ass_Vie_Indem")))
                    m_cpi.HOS_M__GAR_Fracture = LIRE_Bool(.Item("P_HOS_M_GAR_ON"))
                    m_cpi.HOS_M_Fracture_CdIndem = .Item("P_HOS_M_Fracture_CdIndem").ToString
                    m_cpi.HOS_M_Fracture_Protect = .Item("P_HOS_M_Fracture_Protect").ToString
                    m_cpi.AUT_A__GAR_Exo_Prime = LIRE_Bool(.Item("P_AUT_A_GAR_Exo_ON"))
                    m_cpi.AUT_N__GAR_Ret_Prime = LIRE_Bool(.Item("P_AUT_N_GAR_Ret_Prime_ON"))
                    m_cpi.AUT_N_Ret_Prime_Option = .Item("P_AUT_N_Ret_Prime_Option").ToString

                    m_cpi.Sprime_INVAL_Acc = CInt(LIRE_Dec(.Item("P_Sprime_INVAL")))
                    m_cpi.Sprime_INVAL_Mal = CInt(LIRE_Dec(.Item("P_Sprime_INVAL_MAL")))
                    m_cpi.Sprime_VIE = CInt(LIRE_Dec(.Item("P_Sprime_VIE")))
                    m_cpi.Sprime_M_G = CInt(LIRE_Dec(.Item("P_Sprime_M_G")))
                    m_cpi.Sprime_EXO = CInt(LIRE_Dec(.Item("P_Sprime_EXO")))
                    m_cpi.Sprime_HOSP_REMB = CInt(LIRE_Dec(.Item("P_Sprime_HOSP_REMB")))
                    m_cpi.Sprime_FIXE_VIE = LIRE_Dec(.Item("P_Sprime_FIXE_VIE"))
                    m_cpi.Sprime_FIXE_M_G = LIRE_Dec(.Item("P_Sprime_FIXE_M_G"))
                End With
                ' Marks that a row exists; SAVE_SOUMISSION_PAGE then updates that row instead of
                ' adding one.
                m_AEC_bSoumisExiste = True
            End If

            ' Set even when no row was found, so a new quote is tied to the current client.
            m_cpi.Cli_NoClient = m_cClient_EC.No_Client
            ' The T10/T20 data is read after the main quote whether or not a row was found.
            initT10T20()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub GET_SOUMISSION_Page()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' Returns 0 for Nothing or DBNull; any other value goes through CDec, which throws on text
    ''' that is not numeric.
    ''' </summary>
    Private Function LIRE_Dec(ByVal oValeur As Object) As Decimal
        If oValeur Is Nothing OrElse IsDBNull(oValeur) Then Return 0
        Return CDec(oValeur)
    End Function

    ''' <summary>
    ''' Returns False for Nothing or DBNull; otherwise CBool converts, so a numeric column gives
    ''' True for any non-zero value.
    ''' </summary>
    Private Function LIRE_Bool(ByVal oValeur As Object) As Boolean
        If oValeur Is Nothing OrElse IsDBNull(oValeur) Then Return False
        Return CBool(oValeur)
    End Function

    ''' <summary>
    ''' Écrit m_cpi dans t_Client_Page : la ligne lue par GET_SOUMISSION_Page est modifiée, sinon une
    ''' nouvelle ligne est ajoutée. L'avenant T10/T20 est sauvé ensuite.
    ''' </summary>
    Public Sub SAVE_SOUMISSION_PAGE()

        Dim oRow As DSet_CL_Page_C.t_Client_PageRow
        Dim bNouveau As Boolean
        Try
            ' Refreshed before writing so the row is keyed to the client shown now, even if m_cpi
            ' was filled for another one.
            m_cpi.Cli_NoClient = m_cClient_EC.No_Client
            ' The compared amounts live in form fields while editing; they are copied into m_cpi
            ' here so they are saved with the rest of the quote.
            m_cpi.MG_Alter_Rap_Mt_1 = m_MG_Alter_Rap_Mt_1
            m_cpi.MG_Alter_Rap_Mt_2 = m_MG_Alter_Rap_Mt_2

            With DSet_CL_Page_C1.t_Client_Page
                ' Relies on GET_SOUMISSION_Page having filled the table for this client: an empty
                ' table means a new row, otherwise row 0 is updated in place.
                bNouveau = (.Rows.Count = 0)
                If bNouveau Then
                    ' A new row gets its client key and creation date here; these two columns are
                    ' not touched when an existing row is updated.
                    oRow = .Newt_Client_PageRow
                    oRow.P_NoClient = m_cClient_EC.No_Client
                    oRow.P_DtCree = Now
                Else
                    ' Only the first row is used, matching GET_SOUMISSION_Page, which treats a
                    ' single row as the client's quote.
                    oRow = CType(.Rows(0), DSet_CL_Page_C.t_Client_PageRow)
                End If
            End With

            With oRow
                .P_TitulaireNom = m_cpi.Cli_Titulaire
                ' Age, sex and smoker status are copied from the client at save time, so the row
                ' records the profile the premiums were calculated for.
                .P_Age = CShort(m_cClient_EC.Age_PPA)
                .P_Sexe = m_cClient_EC.Sexe
                .P_Fumeur = m_cClient_EC.Fumeur

                .P_MG_Cd_NbMaladie = m_cpi.MG_Cd_NbMaladie
                .P_MG_Montant_1 = m_cpi.MG_Montant_1
                .P_MG_1_GAR_MG_Reg = m_cpi.MG_1__GAR_MG_Reg
                .P_MG_1_T10_20_MG_Reg = m_cpi.MG_1_T10_20_MG_Reg
                .P_MG_1_GAR_MG_VIE = m_cpi.MG_1__GAR_MG_VIE
                .P_MG_1_T10_20_MG_VIE = m_cpi.MG_1_T10_20_MG_VIE
                .P_MG_1_GAR_MG_RPD = m_cpi.MG_1__GAR_MG_RPD
                .P_MG_1_T10_20_MG_RPD = m_cpi.MG_1_T10_20_MG_RPD
                .P_MG_Montant_2 = m_cpi.MG_Montant_2
                .P_MG_2_GAR_MG_Reg = m_cpi.MG_2__GAR_MG_Reg
                .P_MG_2_T10_20_MG_Reg = m_cpi.MG_2_T10_20_MG_Reg
                .P_MG_2_GAR_MG_VIE = m_cpi.MG_2__GAR_MG_VIE
                .P_MG_2_T10_20_MG_VIE = m_cpi.MG_2_T10_20_MG_VIE
                .P_MG_2_GAR_MG_RPD = m_cpi.MG_2__GAR_MG_RPD
                .P_MG_2_T10_20_MG_RPD = m_cpi.MG_2_T10_20_MG_RPD
                .P_MG_GAR_FraisPol_Reduit = m_cpi.MG__GAR_FraisPol_Reduit
                .P_MG_Alter_Rap_Mt_1 = m_cpi.MG_Alter_Rap_Mt_1
                .P_MG_Alter_Rap_Mt_2 = m_cpi.MG_Alter_Rap_Mt_2

                .P_INV_Emploi_Remun_ON = m_cpi.INV_Emploi_Remun
                .P_INV_Emploi_40_Sem = m_cpi.INV_Emploi_40_Sem
                .P_INV_Emploi_Impot_Src = m_cpi.INV_Emploi_Impot_Src
                .P_INV_SalaireMt = m_cpi.INV_SalaireMt
                .P_INV_B_GAR_ON = m_cpi.INV_B__GAR_Acc_N_Integ_ON
                .P_INV_B_MtInval = m_cpi.INV_B_MtInval_Acc_N_Integ
                .P_INV_B_Carence = m_cpi.INV_B_Carence_Acc_N_Integ
                .P_INV_B_Duree = m_cpi.INV_B_Duree_Acc_N_Integ
                .P_INV_C_GAR_ON = m_cpi.INV_C__GAR_Acc_O_Integ_ON
                .P_INV_C_MtInval = m_cpi.INV_C_MtInval_Acc_O_Integ
                .P_INV_C_Carence = m_cpi.INV_C_Carence_Acc_O_Integ
                .P_INV_C_Duree = m_cpi.INV_C_Duree_Acc_O_Integ
                .P_INV_D_GAR_ON = m_cpi.INV_D__GAR_Acc_60_P_ON
                .P_INV_D_MtInval = m_cpi.INV_D_MtInval_Acc_60_P
                .P_INV_D_Carence = m_cpi.INV_D_Carence_Acc_60_P
                .P_INV_D_Duree = m_cpi.INV_D_Duree_Acc_60_P
                .P_INV_E_GAR_ON = m_cpi.INV_E__GAR_Mal_N_Integ_ON
                .P_INV_E_MtInval = m_cpi.INV_E_MtInval_Mal_N_Integ
                .P_INV_E_Carence = m_cpi.INV_E_Carence_Mal_N_Integ
                .P_INV_E_Duree = m_cpi.INV_E_Duree_Mal_N_Integ
                .P_INV_F_GAR_ON = m_cpi.INV_F__GAR_Mal_O_Integ_ON
                .P_INV_F_MtInval = m_cpi.INV_F_MtInval_Mal_O_Integ
                .P_INV_F_Carence = m_cpi.INV_F_Carence_Mal_O_Integ
                .P_INV_F_Duree = m_cpi.INV_F_Duree_Mal_O_Integ
                .P_INV_Inv_Part_ON = m_cpi.INV_Inv_Part_GAR_ON

                .P_HOS_J_GAR_ON = m_cpi.HOS_J__GAR_Hosp_Acc_Mal
                .P_HOS_J_Hosp_Indem_Jour = m_cpi.HOS_J_Hosp_Indem_Jour
                .P_HOS_I_GAR_ON = m_cpi.HOS_I__GAR_Hosp_Acc
                .P_HOS_I_Hosp_Indem_Jour = m_cpi.HOS_I_Hosp_Indem_Jour
                .P_HOS_H_GAR_ON = m_cpi.HOS_H__GAR_RembF_Acc_Mal
                .P_HOS_H_RembF_Protect = m_cpi.HOS_H_RembF_Protect
                .P_HOS_G_GAR_ON = m_cpi.HOS_G__GAR_RembF_Acc
                .P_HOS_G_RembF_Protect = m_cpi.HOS_G_RembF_Protect
                .P_HOS_K_GAR_ON = m_cpi.HOS_K__GAR_Deces_Mutil
                .P_HOS_K_Deces_Indem = m_cpi.HOS_K_Deces_Indem
                .P_HOS_K_Mutil_Indem = m_cpi.HOS_K_Mutil_Indem
                .P_HOS_L_GAR_ON = m_cpi.HOS_L__GAR_Ass_Vie
                .P_HOS_L_Ass_Vie_Indem = m_cpi.HOS_L_Ass_Vie_Indem
                .P_HOS_M_GAR_ON = m_cpi.HOS_M__GAR_Fracture
                .P_HOS_M_Fracture_CdIndem = m_cpi.HOS_M_Fracture_CdIndem
                .P_HOS_M_Fracture_Protect = m_cpi.HOS_M_Fracture_Protect
                .P_AUT_A_GAR_Exo_ON = m_cpi.AUT_A__GAR_Exo_Prime
                .P_AUT_N_GAR_Ret_Prime_ON = m_cpi.AUT_N__GAR_Ret_Prime
                .P_AUT_N_Ret_Prime_Option = m_cpi.AUT_N_Ret_Prime_Option

                .P_Sprime_INVAL = m_cpi.Sprime_INVAL_Acc
                .P_Sprime_INVAL_MAL = m_cpi.Sprime_INVAL_Mal
                .P_Sprime_VIE = m_cpi.Sprime_VIE
                .P_Sprime_M_G = m_cpi.Sprime_M_G
                .P_Sprime_EXO = m_cpi.Sprime_EXO
                .P_Sprime_HOSP_REMB = m_cpi.Sprime_HOSP_REMB
                .P_Sprime_FIXE_VIE = m_cpi.Sprime_FIXE_VIE
                .P_Sprime_FIXE_M_G = m_cpi.Sprime_FIXE_M_G
                ' The update date is stamped on each save, whether the row is new or existing.
                .P_DtDerniereMaj = Now
            End With

            ' The row is added to the table only after all its columns are set, so the table never
            ' holds a half-filled new row.
            If bNouveau Then DSet_CL_Page_C1.t_Client_Page.Rows.Add(oRow)

            ' Sends the insert or update through the adapter's commands; an exception goes to the
            ' Catch and the steps after it are skipped, including the T10/T20 save.
            DA_CL_Page.Update(DSet_CL_Page_C1.t_Client_Page)
            ' Accepting changes after the update marks the row unchanged, so a second save sends
            ' an update for it rather than a second insert.
            DSet_CL_Page_C1.AcceptChanges()
            ' From now on the quote counts as existing for the rest of the session.
            m_AEC_bSoumisExiste = True

            ' Runs only after the main row was written without error.
            SaveT10T20()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub SAVE_SOUMISSION_PAGE()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' Remet chaque contrôle selon la soumission lue dans m_cpi, sous m_b_Posting, puis recalcule
    ''' toutes les primes.
    ''' </summary>
    Public Sub AFFICHER_SOUMISSION__Existante()

        ' The caller's posting state is restored in Finally; with m_b_Posting True, the Checked
        ' and Value changes below do not run their handlers' model updates.
        Dim bOldPosting As Boolean = m_b_Posting
        m_b_Posting = True
        Try
            ' Earlier error marks are cleared first, since the displayed values replace whatever
            ' input produced them.
            SET_ERREURS_A_NIL()
            ' Rates and computed premiums are cleared so that CALC_TOUT at the end recomputes them
            ' all from m_cpi alone.
            m_cpc.Clear()
            ' The grid is emptied at once; AFFICHER_RTB fills it again after the recalculation.
            m_datPrimes.Clear()

            With m_cpi
                ' Maladies graves
                chk_MAL_4_Mal.Checked = (.MG_Cd_NbMaladie = g_c_MG_04Mal)
                chk_MAL_25_Mal.Checked = (.MG_Cd_NbMaladie = g_c_MG_25Mal)
                chk_MAL_4_Mal.Enabled = True
                chk_MAL_25_Mal.Enabled = True
                ' The first amount can be entered only once a number of illnesses is chosen.
                txt_MAL_1_MalGrave_Mt.Enabled = (.MG_Cd_NbMaladie.Length > 0)
                txt_MAL_1_MalGrave_Mt.Text = IIf(.MG_Montant_1 > 0, FORMATER_Dollar_PasCenne(.MG_Montant_1), "")
                txt_MAL_2_MalGrave_Mt.Text = IIf(.MG_Montant_2 > 0, FORMATER_Dollar_PasCenne(.MG_Montant_2), "")
                ' Each block is enabled only with both a positive amount and an illness code; for
                ' example, an amount of 50000 with an empty code leaves block B1 locked.
                AUTORISER_MG_BLOC("B1", .MG_Montant_1 > 0 And .MG_Cd_NbMaladie.Length > 0)
                AUTORISER_MG_BLOC("B2", .MG_Montant_2 > 0 And .MG_Cd_NbMaladie.Length > 0)
                ' Runs through the six critical illness lines: blocks 1 and 2, each with its
                ' regular, life and return-of-premium option.
                For Each sBloc As String In New String() {"1", "2"}
                    For Each sGar As String In New String() {g_c_MG_GAR_REG, g_c_MG_GAR_VIE, g_c_MG_GAR_RPD}
                        AFFICHER_MG_LIGNE(sBloc, sGar)
                    Next
                Next
                chk_MAL_Frais_Pol_Fam.Checked = .MG__GAR_FraisPol_Reduit
                ' A saved compared amount of zero falls back to the default set at load, so the
                ' alternative report always has two amounts to compare.
                If .MG_Alter_Rap_Mt_1 > 0 Then m_MG_Alter_Rap_Mt_1 = .MG_Alter_Rap_Mt_1 Else m_MG_Alter_Rap_Mt_1 = m_MG_Alter_Rap_Mt_1_Defaut
                If .MG_Alter_Rap_Mt_2 > 0 Then m_MG_Alter_Rap_Mt_2 = .MG_Alter_Rap_Mt_2 Else m_MG_Alter_Rap_Mt_2 = m_MG_Alter_Rap_Mt_2_Defaut
                txt_Rap_MG_1_CompareMt.Text = FORMATER_Dollar_PasCenne(m_MG_Alter_Rap_Mt_1)
                txt_Rap_MG_2_CompareMt.Text = FORMATER_Dollar_PasCenne(m_MG_Alter_Rap_Mt_2)

                ' Invalidité
                opt_INV_EmploiRem.Enabled = (m_cClient_EC.Age_PPA >= 14 And m_cClient_EC.Age_PPA <= 99)
                ' Option index 0 stands for gainful employment and 1 for none; the employment
                ' details below are enabled only with index 0.
                opt_INV_EmploiRem.CheckedIndex = IIf(.INV_Emploi_Remun, 0, 1)
                chk_INV_40_SemAnn.Enabled = .INV_Emploi_Remun
                chk_INV_40_SemAnn.Checked = .INV_Emploi_40_Sem
                chk_INV_ImpotSource.Enabled = .INV_Emploi_Remun
                chk_INV_ImpotSource.Checked = .INV_Emploi_Impot_Src
                txt_INV_SalaireAnn.Enabled = .INV_Emploi_Remun
                txt_INV_SalaireAnn.Text = IIf(.INV_SalaireMt > 0, FORMATER_Dollar_PasCenne(.INV_SalaireMt), "")

                AFFICHER_INV_LIGNE(chk_INV_Acc_N_Integ, "B", .INV_B__GAR_Acc_N_Integ_ON, .INV_B_MtInval_Acc_N_Integ, .INV_B_Carence_Acc_N_Integ, .INV_B_Duree_Acc_N_Integ)
                AFFICHER_INV_LIGNE(chk_INV_Acc_O_Integ, "C", .INV_C__GAR_Acc_O_Integ_ON, .INV_C_MtInval_Acc_O_Integ, .INV_C_Carence_Acc_O_Integ, .INV_C_Duree_Acc_O_Integ)
                AFFICHER_INV_LIGNE(chk_INV_Acc_60_P, "D", .INV_D__GAR_Acc_60_P_ON, .INV_D_MtInval_Acc_60_P, .INV_D_Carence_Acc_60_P, .INV_D_Duree_Acc_60_P)
                AFFICHER_INV_LIGNE(chk_INV_Mal_N_Integ, "E", .INV_E__GAR_Mal_N_Integ_ON, .INV_E_MtInval_Mal_N_Integ, .INV_E_Carence_Mal_N_Integ, .INV_E_Duree_Mal_N_Integ)
                AFFICHER_INV_LIGNE(chk_INV_Mal_O_Integ, "F", .INV_F__GAR_Mal_O_Integ_ON, .INV_F_MtInval_Mal_O_Integ, .INV_F_Carence_Mal_O_Integ, .INV_F_Duree_Mal_O_Integ)
                chk_INV_InvalPart.Checked = .INV_Inv_Part_GAR_ON
                ' Partial disability can be chosen only with gainful employment and line B
                ' switched on; a saved check is still shown even when the box ends up disabled.
                chk_INV_InvalPart.Enabled = .INV_Emploi_Remun And .INV_B__GAR_Acc_N_Integ_ON
                ' The included premium waiver notice follows line D alone.
                lbl_INV_ExoPrimes.Visible = .INV_D__GAR_Acc_60_P_ON

                ' Hospitalisation et autres garanties
                chk_HOS_Hos_Accident.Checked = .HOS_I__GAR_Hosp_Acc
                chk_HOS_Hos_Acc_Mal.Checked = .HOS_J__GAR_Hosp_Acc_Mal
                cbo_HOS_Hos_IndemJr.Enabled = .HOS_I__GAR_Hosp_Acc Or .HOS_J__GAR_Hosp_Acc_Mal
                ' One combo serves both hospital lines: the accident line's daily benefit wins
                ' when it is on, otherwise the accident-or-sickness line's value is shown.
                cbo_HOS_Hos_IndemJr.Value = IIf(.HOS_I__GAR_Hosp_Acc, .HOS_I_Hosp_Indem_Jour, .HOS_J_Hosp_Indem_Jour)
                chk_HOS_Remb_F_Accident.Checked = .HOS_G__GAR_RembF_Acc
                chk_HOS_Remb_F_Acc_Mal.Checked = .HOS_H__GAR_RembF_Acc_Mal
                cbo_HOS_Remb_F_Protec.Enabled = .HOS_G__GAR_RembF_Acc Or .HOS_H__GAR_RembF_Acc_Mal
                ' Same sharing rule for reimbursement of expenses: line G's protection is shown
                ' when G is on, otherwise line H's.
                cbo_HOS_Remb_F_Protec.Value = IIf(.HOS_G__GAR_RembF_Acc, .HOS_G_RembF_Protect, .HOS_H_RembF_Protect)
                chk_HOS_Deces_Mutil.Checked = .HOS_K__GAR_Deces_Mutil
                cbo_HOS_Deces_Indem.Enabled = .HOS_K__GAR_Deces_Mutil
                cbo_HOS_Mutil_Indem.Enabled = .HOS_K__GAR_Deces_Mutil
                cbo_HOS_Deces_Indem.Value = .HOS_K_Deces_Indem
                cbo_HOS_Mutil_Indem.Value = .HOS_K_Mutil_Indem
                chk_HOS_Ass_Vie.Checked = .HOS_L__GAR_Ass_Vie
                cbo_HOS_Ass_Vie_Indem.Enabled = .HOS_L__GAR_Ass_Vie
                cbo_HOS_Ass_Vie_Indem.Value = .HOS_L_Ass_Vie_Indem
                chk_HOS_Fracture.Checked = .HOS_M__GAR_Fracture
                cbo_HOS_Fracture_Indem.Enabled = .HOS_M__GAR_Fracture
                cbo_HOS_Fracture_Protec.Enabled = .HOS_M__GAR_Fracture
                cbo_HOS_Fracture_Indem.Value = .HOS_M_Fracture_CdIndem
                cbo_HOS_Fracture_Protec.Value = .HOS_M_Fracture_Protect
                chk_HOS_Exo_Prime.Checked = .AUT_A__GAR_Exo_Prime

                ' Remboursement des primes
                chk_RET_RetPrime.Checked = .AUT_N__GAR_Ret_Prime And .AUT_N_Ret_Prime_Option = g_PAG_RDP_au_10A
                ' The two refund boxes share one guarantee flag and are told apart by the option
                ' code, so at most one of them is checked.
                chk_RET_RetPrime65.Checked = .AUT_N__GAR_Ret_Prime And .AUT_N_Ret_Prime_Option = g_PAG_RDP_a_65

                ' Surprimes et titulaire
                txt_SurpM_Inval_PC.Text = IIf(.Sprime_INVAL_Acc > 0, .Sprime_INVAL_Acc.ToString, "")
                ' Surcharges of zero are shown as an empty box rather than "0".
                txt_SurpM_Inval_Mal_PC.Text = IIf(.Sprime_INVAL_Mal > 0, .Sprime_INVAL_Mal.ToString, "")
                txt_SurpM_Vie_PC.Text = IIf(.Sprime_VIE > 0, .Sprime_VIE.ToString, "")
                txt_SurpM_M_G_PC.Text = IIf(.Sprime_M_G > 0, .Sprime_M_G.ToString, "")
                txt_SurpM_Exo_PC.Text = IIf(.Sprime_EXO > 0, .Sprime_EXO.ToString, "")
                txt_SurpM_HospRemb_PC.Text = IIf(.Sprime_HOSP_REMB > 0, .Sprime_HOSP_REMB.ToString, "")
                txt_SurP_Fix_Vie.Text = IIf(.Sprime_FIXE_VIE > 0, .Sprime_FIXE_VIE.ToString, "")
                txt_SurP_Fix_M_G.Text = IIf(.Sprime_FIXE_M_G > 0, .Sprime_FIXE_M_G.ToString, "")
                txt_Titulaire_Nom.Text = .Cli_Titulaire
            End With

            ' Disponibilité des garanties selon l'âge du client
            SET_GAR_INVAL_Disp()
            ' The availability rules run after every value is set because they read the restored
            ' choices and the client's age and may disable or adjust what was just shown.
            SET_INV_Gar_B_ou_D_Enabled()
            AJUSTER_INV_Cbo_Duree_B()
            AJUSTER_INV_Cbo_Duree_C()
            SET_INV_Gar_E_Enabled_MAL_N_Integ()
            SET_GAR_HOSP_Disp()
            SET_GAR_INV_RDP_Disp()
            SET_GAR_MAL_GRAVE_Disp()
            SET_MG_AJUSTER_BLOC_2()

            ' Recomputes every premium from the restored m_cpi; AFFICHER_RTB, called from
            ' CALC_TOUT, then refreshes the grid and totals.
            CALC_TOUT()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub AFFICHER_SOUMISSION__Existante()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            m_b_Posting = bOldPosting
        End Try

    End Sub

    ''' <summary>
    ''' Shows one disability line from saved values: check box, monthly amount, waiting period and
    ''' duration, then enables or locks the line's controls.
    ''' </summary>
    Private Sub AFFICHER_INV_LIGNE(ByVal oChk As UltraCheckEditor, ByVal sLigne As String, ByVal bON As Boolean, _
                                  ByVal dMt As Decimal, ByVal iCarence As Integer, ByVal iDuree As Integer)
        Dim oTxt As TextBox = Nothing
        Dim oCarence As UltraCombo = Nothing
        Dim oDuree As UltraCombo = Nothing

        ' GET_INV_Ctrl_Ligne returns, by reference, the amount box and the two combos that belong
        ' to the line letter.
        GET_INV_Ctrl_Ligne(sLigne, oTxt, oCarence, oDuree)
        oChk.Checked = bON
        oTxt.Text = IIf(dMt > 0, FORMATER_Dollar_PasCenne(dMt), "")
        ' A zero waiting period or duration leaves the combo without a value, so an unset choice
        ' shows empty.
        oCarence.Value = IIf(iCarence > 0, CShort(iCarence), Nothing)
        oDuree.Value = IIf(iDuree > 0, CShort(iDuree), Nothing)
        AUTORISER_INVAL_LIGNE(bON, sLigne)
    End Sub

#End Region

#Region "CALCULS - tout, totaux, affichage"

    ''' <summary>
    ''' Recalcule toutes les primes (maladies graves, invalidité, hospitalisation, exonération et
    ''' remboursement) à partir de m_cpi, puis les totaux et l'affichage.
    ''' </summary>
    Public Sub CALC_TOUT()

        ' While the flag is True, AFFICHER_RTB returns at once, so the many display calls made by
        ' the individual calculations do not each rebuild the grid.
        Try
            m_b_CALC_T_EnCours = True

            ' Critical illness premiums are computed first; the premium waiver and refund options
            ' are not computed here but in CALC_TOT_Primes, because both are based on the sum of
            ' all these premiums.
            CALC_MG_TOUT()

            ' The five total disability lines are computed in turn, then partial disability, which
            ' comes after them.
            CALC_INV_B_PRIME_Acc_N_Integ()
            CALC_INV_C_PRIME_Acc_O_Integ()
            CALC_INV_D_PRIME_60_P()
            CALC_INV_E_PRIME_Mal_N_Integ()
            CALC_INV_F_PRIME_Mal_O_Integ()
            CALC_INV_Inv_Part()

            ' Hospital, fracture, accidental death and life lines are computed last; none of them
            ' feeds the disability figures.
            CALC_HOS_PRIMES()

            ' Cleared only when every step above finished; an exception leaves the flag as it was.
            m_b_Tout_A_Calculer = False

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CALC_TOUT()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            ' Reset in Finally so that a failed calculation does not block the display for good.
            m_b_CALC_T_EnCours = False
            ' Shows the result once, after the flag is reset, whether the calculations succeeded
            ' or failed.
            AFFICHER_RTB()
        End Try

    End Sub

    ''' <summary>
    ''' Somme des primes annuelles de toutes les garanties choisies, sans l'exonération des primes,
    ''' le remboursement des primes ni les frais administratifs.
    ''' </summary>
    Public Function CALC_SOMME_PRIMES_ANN_Sauf_Exo_P_et_RDP() As Decimal

        ' Returns 0 when a premium field throws on read, after showing the error.
        Dim dSomme As Decimal = 0
        Try
            With m_cpi
                ' Adds the annual premium of each line; lines not chosen are expected to hold 0,
                ' so they add nothing. The waiver, refund and administrative fees are left out
                ' because they are calculated from this sum.
                dSomme = .MG_1_Prime_An_MG_Reg + .MG_1_Prime_An_MG_VIE + .MG_1_Prime_An_MG_RPD _
                       + .MG_2_Prime_An_MG_Reg + .MG_2_Prime_An_MG_VIE + .MG_2_Prime_An_MG_RPD _
                       + .INV_B_Prime_An_Acc_N_Integ + .INV_C_Prime_An_Acc_O_Integ + .INV_D_Prime_An_Acc_60_P _
                       + .INV_E_Prime_An_Mal_N_Integ + .INV_F_Prime_An_Mal_O_Integ + .INV_Inv_Part_Tot_Prime_Ann _
                       + .HOS_G_Prime_An_RembF_Acc + .HOS_H_Prime_An_RembF_Acc_M + .HOS_I_Prime_An_Hosp_Acc _
                       + .HOS_J_Prime_An_Hosp_Acc_M + .HOS_K_Prime_An_Deces_Mutil + .HOS_L_Prime_An_Ass_Vie _
                       + .HOS_M_Prime_An_Fracture
            End With
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Function CALC_SOMME_PRIMES_ANN_Sauf_Exo_P_et_RDP()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
        Return dSomme

    End Function

    ''' <summary>
    ''' Exonération des primes choisie : pourcentage de la somme des primes annuelles, avec la
    ''' surprime d'exonération.
    ''' </summary>
    Public Sub CALC_AUT_A_PRIME_Exo()

        ' dTaux and bErr are filled by reference by PAGE_CALC_Exo_Primes; bErr is not read
        ' afterwards.
        Dim dTaux As Decimal = 0
        Dim bErr As Boolean = False
        Dim dPrime As Decimal = 0
        Try
            With m_cpi
                ' Reset first so that an unchecked waiver leaves a base of zero.
                .AUT_A_Mt_SommePrime_ann = 0
                If .AUT_A__GAR_Exo_Prime Then
                    .AUT_A_Mt_SommePrime_ann = CALC_SOMME_PRIMES_ANN_Sauf_Exo_P_et_RDP()
                    ' With no other premium the waiver stays at zero, and the rate written below
                    ' stays 0.
                    If .AUT_A_Mt_SommePrime_ann > 0 Then
                        dPrime = PAGE_CALC_Exo_Primes(.AUT_A_Mt_SommePrime_ann, dTaux, bErr)
                        ' The surcharge is a percentage added on top; for example, a waiver
                        ' premium of 80.00 with Sprime_EXO at 25 gives 80 × 1.25 = 100.00.
                        dPrime = ArondirMtDecimal_2decimales(dPrime * (1 + .Sprime_EXO / 100))
                    End If
                End If
                ' The rate is stored even when zero, so the report never shows a rate left from an
                ' earlier calculation.
                m_cpc.AUT_A_Taux_Exo_Prime = dTaux
                .AUT_A_Prime_An_Exo_Prime = dPrime
                ' The monthly figure is the annual premium times 0.09, rounded to cents; for
                ' example 100.00 gives 9.00.
                .AUT_A_Prime_Ms_Exo_Prime = ArondirMtDecimal_2decimales(dPrime * 0.09)
            End With
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CALC_AUT_A_PRIME_Exo()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' Remboursement des primes choisi : taux de l'option (aux 15 ans ou à 65 ans) appliqué à la
    ''' somme des primes annuelles.
    ''' </summary>
    Public Sub CALC_AUT_N_PRIME_RDP()

        ' dTaux and bErr are filled by reference by PAGE_CALC_REMB_Primes; bErr is not read
        ' afterwards.
        Dim dTaux As Decimal = 0
        Dim bErr As Boolean = False
        Dim dPrime As Decimal = 0
        Try
            With m_cpi
                ' When the refund is not chosen, dPrime and dTaux stay 0, so the old premium and
                ' rate are overwritten with zero.
                If .AUT_N__GAR_Ret_Prime Then
                    ' The option code picks the refund rate applied to the summed premiums, which
                    ' exclude the waiver and the refund itself.
                    dPrime = PAGE_CALC_REMB_Primes(CALC_SOMME_PRIMES_ANN_Sauf_Exo_P_et_RDP(), .AUT_N_Ret_Prime_Option, dTaux, bErr)
                    dPrime = ArondirMtDecimal_2decimales(dPrime)
                End If
                m_cpc.AUT_N_Taux_Ret_Prime = dTaux
                .AUT_N_Prime_An_Ret_Prime = dPrime
                ' Same 0.09 monthly factor as the other lines; for example an annual 250.00 gives
                ' 22.50.
                .AUT_N_Prime_Ms_Ret_Prime = ArondirMtDecimal_2decimales(dPrime * 0.09)
            End With
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CALC_AUT_N_PRIME_RDP()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the refund's premiums and rate; the chosen option code is kept only while the refund
    ''' guarantee is still on.
    ''' </summary>
    Public Sub CLEAR_RDP_Retour_Primes()
        Try
            With m_cpi
                .AUT_N_Prime_An_Ret_Prime = 0
                .AUT_N_Prime_Ms_Ret_Prime = 0
                ' An empty option code makes both refund boxes show unchecked on the next
                ' AFFICHER_SOUMISSION__Existante.
                If Not .AUT_N__GAR_Ret_Prime Then .AUT_N_Ret_Prime_Option = ""
            End With
            ' The rate is also cleared so the report does not show a refund rate without a
            ' premium.
            m_cpc.AUT_N_Taux_Ret_Prime = 0
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CLEAR_RDP_Retour_Primes()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Totaux : somme des primes, exonération, remboursement des primes et frais administratifs
    ''' (réduits si le frais de police réduit est coché). Sans prime, aucun frais.
    ''' </summary>
    Public Sub CALC_TOT_Primes()

        ' The waiver and the refund are recalculated here before the total because both depend on
        ' the current sum of the other premiums.
        Dim dSomme As Decimal
        Try
            ' Waiver first, then refund; neither is part of the base sum, so their order does not
            ' change either result.
            CALC_AUT_A_PRIME_Exo()
            CALC_AUT_N_PRIME_RDP()

            With m_cpi
                ' Example: base premiums 1000.00, waiver 40.00, refund 0 give dSomme = 1040.00.
                dSomme = CALC_SOMME_PRIMES_ANN_Sauf_Exo_P_et_RDP() + .AUT_A_Prime_An_Exo_Prime + .AUT_N_Prime_An_Ret_Prime
            End With
            With m_cpc
                ' Administrative fees are charged only when some premium exists; a quote with no
                ' guarantee totals 0.
                If dSomme > 0 Then
                    ' The reduced fee replaces the standard fee, it is not deducted from it; both
                    ' come from the configuration read at load.
                    If m_cpi.MG__GAR_FraisPol_Reduit Then .Frais_Admin_An = m_Frais_Admin_Reduit Else .Frais_Admin_An = m_Frais_Admin_Standard
                Else
                    .Frais_Admin_An = 0
                End If
                ' Fees and totals use the same 0.09 monthly factor as each line, rounded to cents.
                .Frais_Admin_Ms = ArondirMtDecimal_2decimales(.Frais_Admin_An * 0.09)
                .Tot_Primes_An = dSomme + .Frais_Admin_An
                ' The monthly total is taken from the annual total, not summed from the rounded
                ' monthly lines, so it can differ by a cent from their sum.
                .Tot_Primes_Ms = ArondirMtDecimal_2decimales(.Tot_Primes_An * 0.09)
                ' The total is copied into m_cpi as well as m_cpc.
                m_cpi.Tot_Primes_An = .Tot_Primes_An
            End With

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CALC_TOT_Primes()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' Recalcule les totaux et affiche les primes des garanties choisies dans la grille. Pendant
    ''' CALC_TOUT l'affichage attend la fin des calculs.
    ''' </summary>
    Public Sub AFFICHER_RTB()

        ' During CALC_TOUT this call is skipped; CALC_TOUT calls it once in its Finally block.
        If m_b_CALC_T_EnCours Then Exit Sub
        ' Guards against a call before F_PAGE_Load has created m_cpi.
        If m_cpi Is Nothing Then Exit Sub

        Dim bInval As Boolean
        Dim bOldPosting As Boolean = m_b_Posting
        Try
            With m_cpi
                ' L'exonération est incluse d'office avec une garantie d'invalidité
                bInval = .INV_B__GAR_Acc_N_Integ_ON Or .INV_C__GAR_Acc_O_Integ_ON Or .INV_D__GAR_Acc_60_P_ON _
                      Or .INV_E__GAR_Mal_N_Integ_ON Or .INV_F__GAR_Mal_O_Integ_ON
                ' bInval is True as soon as one of the five total disability lines is on.
                lbl_HOS_ExoPrimes.Visible = bInval
                ' With a disability line on, a separately chosen premium waiver is dropped from
                ' the model and unchecked, under m_b_Posting so the check box handler does not
                ' react to the change.
                If bInval And .AUT_A__GAR_Exo_Prime Then
                    ' Restored right after the uncheck to the value saved on entry; Finally
                    ' restores it again in case of an exception.
                    m_b_Posting = True
                    .AUT_A__GAR_Exo_Prime = False
                    chk_HOS_Exo_Prime.Checked = False
                    m_b_Posting = bOldPosting
                End If
                ' The waiver box can be used only when the waiver is available (flag set
                ' elsewhere) and no disability line is on.
                chk_HOS_Exo_Prime.Enabled = m_b_AUT_A_Gar_Disp_Exo_Prime And Not bInval
            End With

            ' Totals are recomputed here so the grid always matches the current waiver and refund
            ' choices.
            CALC_TOT_Primes()

            ' The grid is rebuilt from scratch on each call; AJOUTER_Prime_Grille skips lines with
            ' no annual premium.
            m_datPrimes.Clear()
            With m_cpi
                AJOUTER_Prime_Grille(chk_MAL_1_Mal_Grave.Text, .MG_1_Prime_Ms_MG_Reg, .MG_1_Prime_An_MG_Reg)
                AJOUTER_Prime_Grille(chk_MAL_1_MalGrave_Vie.Text, .MG_1_Prime_Ms_MG_VIE, .MG_1_Prime_An_MG_VIE)
                AJOUTER_Prime_Grille(chk_MAL_1_MalGrave_RetP.Text, .MG_1_Prime_Ms_MG_RPD, .MG_1_Prime_An_MG_RPD)
                AJOUTER_Prime_Grille(chk_MAL_2_Mal_Grave.Text, .MG_2_Prime_Ms_MG_Reg, .MG_2_Prime_An_MG_Reg)
                AJOUTER_Prime_Grille(chk_MAL_2_MalGrave_Vie.Text, .MG_2_Prime_Ms_MG_VIE, .MG_2_Prime_An_MG_VIE)
                AJOUTER_Prime_Grille(chk_MAL_2_MalGrave_RetP.Text, .MG_2_Prime_Ms_MG_RPD, .MG_2_Prime_An_MG_RPD)
                AJOUTER_Prime_Grille(chk_INV_Acc_N_Integ.Text, .INV_B_Prime_Ms_Acc_N_Integ, .INV_B_Prime_An_Acc_N_Integ)
                AJOUTER_Prime_Grille(chk_INV_Acc_O_Integ.Text, .INV_C_Prime_Ms_Acc_O_Integ, .INV_C_Prime_An_Acc_O_Integ)
                AJOUTER_Prime_Grille(chk_INV_Acc_60_P.Text, .INV_D_Prime_Ms_Acc_60_P, .INV_D_Prime_An_Acc_60_P)
                AJOUTER_Prime_Grille(chk_INV_Mal_N_Integ.Text, .INV_E_Prime_Ms_Mal_N_Integ, .INV_E_Prime_An_Mal_N_Integ)
                AJOUTER_Prime_Grille(chk_INV_Mal_O_Integ.Text, .INV_F_Prime_Ms_Mal_O_Integ, .INV_F_Prime_An_Mal_O_Integ)
                AJOUTER_Prime_Grille(chk_INV_InvalPart.Text, .INV_Inv_Part_Tot_Prime_Mens, .INV_Inv_Part_Tot_Prime_Ann)
                ' Hospital and reimbursement rows join the group box caption and the check box
                ' text to tell the accident line from the accident-or-sickness one; Trim in
                ' AJOUTER_Prime_Grille removes only the outer spaces.
                AJOUTER_Prime_Grille(GBox_HOS_Remb_F.Text & chk_HOS_Remb_F_Accident.Text, .HOS_G_Prime_Ms_RembF_Acc, .HOS_G_Prime_An_RembF_Acc)
                AJOUTER_Prime_Grille(GBox_HOS_Remb_F.Text & chk_HOS_Remb_F_Acc_Mal.Text, .HOS_H_Prime_Ms_RembF_Acc_M, .HOS_H_Prime_An_RembF_Acc_M)
                AJOUTER_Prime_Grille(GBox_HOS_Hosp.Text & chk_HOS_Hos_Accident.Text, .HOS_I_Prime_Ms_Hosp_Acc, .HOS_I_Prime_An_Hosp_Acc)
                AJOUTER_Prime_Grille(GBox_HOS_Hosp.Text & chk_HOS_Hos_Acc_Mal.Text, .HOS_J_Prime_Ms_Hosp_Acc_M, .HOS_J_Prime_An_Hosp_Acc_M)
                AJOUTER_Prime_Grille(chk_HOS_Deces_Mutil.Text, .HOS_K_Prime_Ms_Deces_Mutil, .HOS_K_Prime_An_Deces_Mutil)
                AJOUTER_Prime_Grille(chk_HOS_Ass_Vie.Text, .HOS_L_Prime_Ms_Ass_Vie, .HOS_L_Prime_An_Ass_Vie)
                AJOUTER_Prime_Grille(chk_HOS_Fracture.Text, .HOS_M_Prime_Ms_Fracture, .HOS_M_Prime_An_Fracture)
                AJOUTER_Prime_Grille(chk_HOS_Exo_Prime.Text, .AUT_A_Prime_Ms_Exo_Prime, .AUT_A_Prime_An_Exo_Prime)
                ' The refund row's description comes from its option code, so the same row serves
                ' both refund options.
                AJOUTER_Prime_Grille(PAGE_GET_Desc_RDP_Option(.AUT_N_Ret_Prime_Option), .AUT_N_Prime_Ms_Ret_Prime, .AUT_N_Prime_An_Ret_Prime)
            End With
            With m_cpc
                ' Fees and total rows are added only for the two handled languages; they appear
                ' only when positive.
                Select Case g_s_Lang
                    Case g_c_FRA
                        AJOUTER_Prime_Grille("Frais administratifs", .Frais_Admin_Ms, .Frais_Admin_An)
                        AJOUTER_Prime_Grille("TOTAL", .Tot_Primes_Ms, .Tot_Primes_An)
                    Case g_c_ANG
                        AJOUTER_Prime_Grille("Administrative fees", .Frais_Admin_Ms, .Frais_Admin_An)
                        AJOUTER_Prime_Grille("TOTAL", .Tot_Primes_Ms, .Tot_Primes_An)
                End Select
            End With

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub AFFICHER_RTB()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            m_b_Posting = bOldPosting
        End Try

    End Sub

    ''' <summary>
    ''' Adds one grid row; the amounts are stored as formatted text with cents.
    ''' </summary>
    Private Sub AJOUTER_Prime_Grille(ByVal sDesc As String, ByVal dPrime_Ms As Decimal, ByVal dPrime_An As Decimal)
        ' Zero or negative annual premiums are skipped, so guarantees not chosen leave no row.
        If dPrime_An <= 0 Then Exit Sub
        ' Trim removes the padding spaces that many captions carry, for example " 4 maladies   ".
        m_datPrimes.Rows.Add(New Object() {sDesc.Trim, FORMATER_Dollar_AvecCenne(dPrime_Ms), FORMATER_Dollar_AvecCenne(dPrime_An)})
    End Sub

    ''' <summary>
    ''' Forces a full recalculation before the quote is saved or printed, so the stored and printed
    ''' figures match current inputs.
    ''' </summary>
    Public Sub TOTAUX_Re_CALCULER_Avant_Save_Print()

        Try
            ' Lets pending events run first, such as a LostFocus that writes a just-typed value
            ' into m_cpi.
            Application.DoEvents()
            ' Toutes les primes dépendent des surprimes et de l'âge : tout est recalculé
            CALC_TOUT()
            ' Lets the refreshed grid paint before the caller goes on.
            Application.DoEvents()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub TOTAUX_Re_CALCULER_Avant_Save_Print()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

#End Region

#Region "VALIDER - sauvegarde et impression"

    ''' <summary>
    ''' Vrai quand la soumission peut être sauvée ou imprimée : aucune erreur, aucune ligne
    ''' incomplète et au moins une garantie choisie.
    ''' </summary>
    Public Function VALIDER_Save_Rap() As Boolean

        ' Both messages stay empty for a language other than French or English.
        Dim sMsg_Err As String = ""
        Dim sMsg_Aucune As String = ""
        Try
            Select Case g_s_Lang
                Case g_c_FRA
                    sMsg_Err = " P.A.G.E. - Veuillez corriger les erreurs "
                    sMsg_Aucune = " P.A.G.E. - Veuillez choisir au moins une garantie "
                Case g_c_ANG
                    sMsg_Err = " P.A.G.E. - Please, correct the errors "
                    sMsg_Aucune = " P.A.G.E. - Please choose at least one benefit "
            End Select

            ' Checks each total disability line B to F for missing parts; the check routines set
            ' the error state read below.
            For Each sLigne As String In New String() {"B", "C", "D", "E", "F"}
                VERIF_INV_LIGNE_Incomplete(sLigne)
            Next
            ' Hospital lines are checked the same way.
            VERIF_HOS_LIGNE_Incomplete()
            ' Recomputes m_bSaveEnabled from every error flag, including the surcharge ones,
            ' before it is tested.
            SET_SAVE_PRINT_SELON_ERR()

            ' Any pending error blocks saving and printing and shows the "correct the errors"
            ' message.
            If Not m_bSaveEnabled Then
                MsgBox(sMsg_Err, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                Return False
            End If

            ' The totals are refreshed before the sum is tested, although the sum itself does not
            ' include the waiver, refund or fees.
            CALC_TOT_Primes()
            ' At least one guarantee with a premium is required; a waiver or refund alone is not
            ' enough, since neither is part of this sum.
            If CALC_SOMME_PRIMES_ANN_Sauf_Exo_P_et_RDP() <= 0 Then
                MsgBox(sMsg_Aucune, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                Return False
            End If

            Return True

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Function VALIDER_Save_Rap()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
            ' An exception counts as a failed validation, so nothing is saved or printed.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Locks or unlocks navigation around printing: with bLock True the editing tabs, save, close
    ''' and print are disabled and the cancel button is shown.
    ''' </summary>
    Public Sub Rap_LockNav(ByVal bLock As Boolean)

        Dim bEnabled As Boolean = Not bLock

        ' The printing tab itself is not in this list, so it stays usable while locked.
        tab_PAGE.Tabs("K_MalGrave").Enabled = bEnabled
        tab_PAGE.Tabs("k_Inval").Enabled = bEnabled
        tab_PAGE.Tabs("k_Hospital").Enabled = bEnabled
        tab_PAGE.Tabs("k_RetPrime").Enabled = bEnabled
        ' On unlock, save and print return only if m_bSaveEnabled allows them; unlocking does not
        ' bypass validation errors.
        tbarBtnSave.Enabled = bEnabled And m_bSaveEnabled
        tbarBtnHideForm.Enabled = bEnabled
        cmd_Print.Enabled = bEnabled And m_bSaveEnabled
        ' Le bouton d'annulation n'est offert que pendant l'impression
        cmd_Print_Cancel.Visible = bLock

    End Sub

#End Region

#Region "AIDE"

    ''' <summary>
    ''' One handler serves every help button; the sender's control name picks the help topic id.
    ''' </summary>
    Public Sub cmdHlp_PAGE_Toutes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHlp_MAL_4_25_Mal.Click, _
                cmdHlp_MAL_1_Mal_Grave.Click, cmdHlp_MAL_1_MalGrave_Vie.Click, cmdHlp_MAL_1_MalGrave_RetP.Click, _
                cmdHlp_MAL_2_Mal_Grave.Click, cmdHlp_MAL_2_MalGrave_Vie.Click, cmdHlp_MAL_2_MalGrave_RetP.Click, _
                cmdHlp_MAL_Frais_Pol_Fam.Click, _
                cmdHlp_INV_Acc_N_Integ.Click, cmdHlp_INV_Acc_O_Integ.Click, cmdHlp_INV_Acc_60_P.Click, _
                cmdHlp_INV_Mal_N_Integ.Click, cmdHlp_INV_Mal_O_Integ.Click, cmdHlp_INV_InvPart.Click, _
                cmdHlp_HOS_Hosp.Click, cmdHlp_HOS_Remb_F.Click, cmdHlp_HOS_Deces.Click, cmdHlp_HOS_Ass_Vie.Click, _
                cmdHlp_HOS_Fracture.Click, cmdHlp_HOS_Exo_Prime.Click, _
                cmdHlp_RET_RetPrime.Click, cmdHlp_RET_RetPrime65.Click

        Dim s_Topic As String = ""
        Try
            ' A name missing from the cases leaves the topic empty, and that empty topic is still
            ' passed to AFFICHER_HELP_PAGE.
            Select Case CType(sender, Control).Name
                Case "cmdHlp_MAL_4_25_Mal" : s_Topic = "100"
                Case "cmdHlp_MAL_1_Mal_Grave", "cmdHlp_MAL_2_Mal_Grave" : s_Topic = "110"
                Case "cmdHlp_MAL_1_MalGrave_Vie", "cmdHlp_MAL_2_MalGrave_Vie" : s_Topic = "120"
                Case "cmdHlp_MAL_1_MalGrave_RetP", "cmdHlp_MAL_2_MalGrave_RetP" : s_Topic = "130"
                Case "cmdHlp_MAL_Frais_Pol_Fam" : s_Topic = "140"
                Case "cmdHlp_INV_Acc_N_Integ" : s_Topic = "200"
                Case "cmdHlp_INV_Acc_O_Integ" : s_Topic = "210"
                Case "cmdHlp_INV_Acc_60_P" : s_Topic = "220"
                Case "cmdHlp_INV_Mal_N_Integ" : s_Topic = "230"
                Case "cmdHlp_INV_Mal_O_Integ" : s_Topic = "240"
                Case "cmdHlp_INV_InvPart" : s_Topic = "250"
                Case "cmdHlp_HOS_Hosp" : s_Topic = "300"
                Case "cmdHlp_HOS_Remb_F" : s_Topic = "310"
                Case "cmdHlp_HOS_Deces" : s_Topic = "320"
                Case "cmdHlp_HOS_Ass_Vie" : s_Topic = "330"
                Case "cmdHlp_HOS_Fracture" : s_Topic = "340"
                Case "cmdHlp_HOS_Exo_Prime" : s_Topic = "350"
                Case "cmdHlp_RET_RetPrime" : s_Topic = "400"
                Case "cmdHlp_RET_RetPrime65" : s_Topic = "410"
            End Select
            ' The topic is passed as a string because Help.ShowHelp takes the topic id as an
            ' object parameter.
            AFFICHER_HELP_PAGE(s_Topic)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub cmdHlp_PAGE_Toutes_Click()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' The toolbar help button opens topic "1" of the same help file.
    ''' </summary>
    Public Sub tBar_Help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tBar_Help.Click
        AFFICHER_HELP_PAGE("1")
    End Sub

    ''' <summary>
    ''' Opens the language's help file from the application folder at the given topic; a missing
    ''' file or a failure from Help.ShowHelp is reported by the Catch.
    ''' </summary>
    Public Sub AFFICHER_HELP_PAGE(ByVal s_Topic As String)
        Dim s_PathFileName As String
        Try
            ' The path is the result of AddBackslash on the application folder followed by
            ' m_NomF_Aide, which INIT_Langue set for the current language.
            s_PathFileName = AddBackslash(My.Application.Info.DirectoryPath.ToString, "\") & m_NomF_Aide
            ' frmAide is the parent window passed to Help.ShowHelp; HelpNavigator.TopicId makes
            ' the string be read as a numeric topic id.
            Help.ShowHelp(frmAide, s_PathFileName, HelpNavigator.TopicId, s_Topic)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub AFFICHER_HELP_PAGE()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

#End Region

#Region "ONGLETS, IMPRESSION, TITULAIRE"

    ''' <summary>
    ''' Runs before the new tab is shown, so the printing tab opens with totals already recomputed.
    ''' </summary>
    Public Sub tab_PAGE_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tab_PAGE.SelectedTabChanging
        Try
            ' Tab changes made by code during loading or posting do not trigger a recalculation.
            If m_b_Loading Or m_b_Posting Then Exit Sub
            ' Sur l'onglet Impression les totaux sont ceux qui seront imprimés
            If e.Tab.Key = "K_Impression" Then TOTAUX_Re_CALCULER_Avant_Save_Print()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub tab_PAGE_SelectedTabChanging()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the five print section flags in step with their check boxes on any change.
    ''' </summary>
    Public Sub chk_Prt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Prt_Couv.CheckedChanged, _
                chk_Prt_SomaireTaux.CheckedChanged, chk_Prt_ResumeProtect.CheckedChanged, chk_Prt_DescComplet.CheckedChanged, _
                chk_Prt_AltTableau.CheckedChanged
        m_b_Sec_Couv = chk_Prt_Couv.Checked
        m_b_Sec_Somaire = chk_Prt_SomaireTaux.Checked
        m_b_Sec_Resume = chk_Prt_ResumeProtect.Checked
        m_b_Sec_DescComplete = chk_Prt_DescComplet.Checked
        m_b_Sec_Alter_MG = chk_Prt_AltTableau.Checked
        ' The compared amount boxes are editable only when the alternative critical illness table
        ' is to be printed.
        txt_Rap_MG_1_CompareMt.Enabled = m_b_Sec_Alter_MG
        txt_Rap_MG_2_CompareMt.Enabled = m_b_Sec_Alter_MG
    End Sub

    ''' <summary>
    ''' Notes an Enter key; KeyPress then turns it into a move to the next control.
    ''' </summary>
    Public Sub txt_Titulaire_Nom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Titulaire_Nom.KeyDown
        m_b_SendTab = (e.KeyValue = System.Windows.Forms.Keys.Enter)
    End Sub

    ''' <summary>
    ''' KeyPress follows KeyDown for the same key, so the flag set there is consumed here once and
    ''' cleared.
    ''' </summary>
    Public Sub txt_Titulaire_Nom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Titulaire_Nom.KeyPress
        If m_b_SendTab Then
            e.Handled = True
            m_b_SendTab = False
            ' Marking the key handled stops the Enter from reaching the box, and the sent Tab
            ' moves focus on, which fires LostFocus.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Stores the trimmed name in m_cpi when the box loses focus, except while loading or posting.
    ''' </summary>
    Public Sub txt_Titulaire_Nom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Titulaire_Nom.LostFocus
        If m_b_Loading Or m_b_Posting Then Exit Sub
        ' The box text itself is not trimmed; only the stored value is.
        m_cpi.Cli_Titulaire = Trim(txt_Titulaire_Nom.Text)
    End Sub

#End Region

#Region "SURPRIMES"

    ''' <summary>
    ''' Prevents the surcharge group from collapsing while any surcharge is set; it can still be
    ''' expanded, and collapsed once every value is zero.
    ''' </summary>
    Public Sub GBox_Surprime_ExpandedStateChanging(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GBox_Surprime.ExpandedStateChanging
        Try
            ' Changes made by code during loading or posting are let through.
            If m_b_Loading Or m_b_Posting Then Exit Sub
            ' Les surprimes saisies restent visibles : le groupe ne se referme pas
            With m_cpi
                ' Only a collapse is blocked (the group is expanded now) and only when the
                ' surcharges add up above zero; input allows digits only, so they are not
                ' negative.
                If GBox_Surprime.Expanded And (.Sprime_INVAL_Acc + .Sprime_INVAL_Mal + .Sprime_VIE + .Sprime_M_G + .Sprime_EXO _
                                               + .Sprime_HOSP_REMB + .Sprime_FIXE_VIE + .Sprime_FIXE_M_G) > 0 Then
                    ' Cancelling keeps the group open so the entered surcharges stay in view.
                    e.Cancel = True
                End If
            End With
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub GBox_Surprime_ExpandedStateChanging()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Same Enter-to-Tab setup as the name box, shared by all eight surcharge boxes.
    ''' </summary>
    Public Sub txt_Surprime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_SurpM_Inval_PC.KeyDown, _
                txt_SurpM_Inval_Mal_PC.KeyDown, txt_SurpM_Vie_PC.KeyDown, txt_SurpM_M_G_PC.KeyDown, txt_SurpM_Exo_PC.KeyDown, _
                txt_SurpM_HospRemb_PC.KeyDown, txt_SurP_Fix_Vie.KeyDown, txt_SurP_Fix_M_G.KeyDown
        m_b_SendTab = (e.KeyValue = System.Windows.Forms.Keys.Enter)
    End Sub

    ''' <summary>
    ''' Surprime multiple : chiffres seulement. Surprime fixe (taux par 1 000 $) : chiffres et un
    ''' séparateur décimal.
    ''' </summary>
    Public Sub txt_Surprime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_SurpM_Inval_PC.KeyPress, _
                txt_SurpM_Inval_Mal_PC.KeyPress, txt_SurpM_Vie_PC.KeyPress, txt_SurpM_M_G_PC.KeyPress, txt_SurpM_Exo_PC.KeyPress, _
                txt_SurpM_HospRemb_PC.KeyPress, txt_SurP_Fix_Vie.KeyPress, txt_SurP_Fix_M_G.KeyPress
        ' The Enter noted in KeyDown is swallowed and replaced by a Tab, so LostFocus validates
        ' the value.
        If m_b_SendTab Then
            e.Handled = True
            m_b_SendTab = False
            SendKeys.Send("{TAB}")
            Exit Sub
        End If
        ' Digits and control keys such as Backspace are always accepted.
        If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Then Exit Sub
        ' In the two flat surcharge boxes a point or a comma is accepted as decimal separator.
        If (sender Is txt_SurP_Fix_Vie Or sender Is txt_SurP_Fix_M_G) And (e.KeyChar = "." Or e.KeyChar = ",") Then
            ' The separator is let through only when the text has none yet; for example "2.5"
            ' refuses a second ",".
            If CType(sender, TextBox).Text.IndexOfAny(New Char() {"."c, ","c}) < 0 Then Exit Sub
        End If
        ' Any other character, including a separator in a percentage box, is discarded.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Validates and stores a surcharge when its box loses focus, then recalculates all premiums if
    ''' the value is valid.
    ''' </summary>
    Public Sub txt_Surprime_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_SurpM_Inval_PC.LostFocus, _
                txt_SurpM_Inval_Mal_PC.LostFocus, txt_SurpM_Vie_PC.LostFocus, txt_SurpM_M_G_PC.LostFocus, txt_SurpM_Exo_PC.LostFocus, _
                txt_SurpM_HospRemb_PC.LostFocus, txt_SurP_Fix_Vie.LostFocus, txt_SurP_Fix_M_G.LostFocus

        Dim oTxt As TextBox = CType(sender, TextBox)
        ' A comma is turned into a point so "2,5" and "2.5" both parse as 2.5 with the invariant
        ' culture below.
        Dim sMontant As String = Trim(oTxt.Text).Replace(",", ".")
        Dim iPCent As Integer = 0
        Dim dFixe As Decimal = 0
        Dim bErr As Boolean = False
        Dim sMsg As String = ""
        Try
            ' Leaving a box while loading or posting changes nothing.
            If m_b_Loading Or m_b_Posting Then Exit Sub
            Select Case g_s_Lang
                Case g_c_FRA : sMsg = " Taux invalide "
                Case g_c_ANG : sMsg = " Invalid rate "
            End Select

            ' The two flat surcharge boxes take a decimal rate; the other six take a whole
            ' percentage.
            If oTxt Is txt_SurP_Fix_Vie Or oTxt Is txt_SurP_Fix_M_G Then
                If sMontant.Length > 0 Then
                    ' An empty box is not an error and leaves dFixe at 0, so clearing the box
                    ' resets the surcharge to zero.
                    bErr = Not Decimal.TryParse(sMontant, Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.InvariantCulture, dFixe)
                End If
                ' The error icon is set or cleared on this box only; the per-box flag below is
                ' read by SET_SAVE_PRINT_SELON_ERR.
                Err_Provider.SetError(oTxt, IIf(bErr, sMsg, ""))
                If oTxt Is txt_SurP_Fix_Vie Then
                    m_b_ERR_SURP_Fixe_VIE = bErr
                    ' An invalid entry keeps the previous value in m_cpi while the error flag
                    ' blocks saving and printing.
                    If Not bErr Then m_cpi.Sprime_FIXE_VIE = dFixe
                Else
                    m_b_ERR_SURP_Fixe_M_G = bErr
                    If Not bErr Then m_cpi.Sprime_FIXE_M_G = dFixe
                End If
            Else
                ' KeyPress allows only digits here, so CInt normally succeeds; text that is not
                ' numeric makes it throw, and the Catch reports it. An empty box gives 0.
                If sMontant.Length > 0 Then iPCent = CInt(sMontant)
                If oTxt Is txt_SurpM_Inval_PC Then m_cpi.Sprime_INVAL_Acc = iPCent
                If oTxt Is txt_SurpM_Inval_Mal_PC Then m_cpi.Sprime_INVAL_Mal = iPCent
                If oTxt Is txt_SurpM_Vie_PC Then m_cpi.Sprime_VIE = iPCent
                If oTxt Is txt_SurpM_M_G_PC Then m_cpi.Sprime_M_G = iPCent
                If oTxt Is txt_SurpM_Exo_PC Then m_cpi.Sprime_EXO = iPCent
                If oTxt Is txt_SurpM_HospRemb_PC Then m_cpi.Sprime_HOSP_REMB = iPCent
                ' The box is rewritten from the parsed value, so "007" shows as "7" and "0"
                ' becomes empty.
                oTxt.Text = IIf(iPCent > 0, iPCent.ToString, "")
            End If

            ' Save and print availability is updated before the recalculation, whatever the result
            ' of the parse.
            SET_SAVE_PRINT_SELON_ERR()
            ' Every premium can depend on a surcharge, so a valid value triggers a full
            ' recalculation; an invalid one leaves the figures as they were.
            If Not bErr Then CALC_TOUT()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub txt_Surprime_LostFocus()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

#End Region

End Class
