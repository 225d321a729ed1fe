Option Compare Text

Imports LS_dotNetControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_T10T20
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' components holds the designer-created components that Dispose releases.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents txt_DMA_CapAss As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAss1 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAss2 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAss3 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAssT10 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAssT15 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAssT20 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAssT25 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAssT30 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAssT80 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents chk_Comparatifs As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_T15 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_T25 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_T30 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chk_T80 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lbl_CapAss As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_CapAssT15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_CapAssT25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_CapAssT30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_CapAssT80 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents C1R_T10T20 As C1.C1Report.C1Report
    Friend WithEvents DSet_Cl_t_Client_T10T20 As IxnoDex.DSet_Cl_t_Client_T10T20
    ''' <summary>
    ''' The connection string is reassigned from GET_ConnectString_MDB before each Fill, so the
    ''' design-time value is not the one used.
    ''' </summary>
    Friend WithEvents OleDbCnn_CL_T10T20 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' This adapter fills the typed data set and writes it back. Its Insert, Update and Delete
    ''' commands decide what Update sends.
    ''' </summary>
    Friend WithEvents da_CL_t_Client_T10T20 As System.Data.OleDb.OleDbDataAdapter

    Const cMOD_NAME As String = "Forme T10T20"

    ''' <summary>
    ''' CALC_TOUT returns early and INIT_Langue skips the refresh while this client's No_Client is
    ''' 0.
    ''' </summary>
    Private m_cClient_EC As New c_Client
    ''' <summary>
    ''' m_b_Loading starts True, so event handlers raised while the designer or INIT_CLIENT fills
    ''' controls neither recalculate nor validate. INIT_CLIENT clears it in its Finally.
    ''' </summary>
    Private m_b_Loading As Boolean = True
    ''' <summary>
    ''' INIT_Langue creates coT10T20_Labels. Every message, caption and report language read
    ''' elsewhere depends on it, so it must exist before CALC_TOUT or any validation runs.
    ''' </summary>
    Private coT10T20_Labels As C_T10T20_Labels
    ''' <summary>
    ''' Each CALC_TOUT replaces this report object. PreparerComparatif and RAP_T10T20_Main then
    ''' write into the one CALC_TOUT just built, so it must have run first.
    ''' </summary>
    Private m_cT10T20Rap As C_T10T20Rap

    ''' <summary>
    ''' Receives the client from fMain before Show: shows it, brings back its saved quote, or the
    ''' capitals of the CD-ROM configuration for a new one, then computes the premiums.
    ''' </summary>
    Friend Sub INIT_CLIENT(ByVal Cli_arivant As c_Client)
        Try
            ' The flag is set before controls are filled, so their CheckedChanged and LostFocus
            ' handlers exit at once.
            m_b_Loading = True
            m_cClient_EC = Cli_arivant
            ' Labels are built only once per instance. Later clients on the same hidden form reuse
            ' them.
            If coT10T20_Labels Is Nothing Then INIT_Langue()
            AFFICHER_CLIENT_Label()
            ' Selecting the quote tab while loading does not trigger validation, because the
            ' tab-changing handler exits during loading.
            tab_T10T20.Tabs("K_T10T20").Selected = True
            GET_SOUMISSION_T10T20()
        Catch ex As Exception
            WriteErrLog("INIT_CLIENT", ex.Message)
            MsgBox(cMOD_NAME & vbCrLf & " Sub INIT_CLIENT()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            ' Clearing the flag in Finally re-enables the handlers even when loading failed.
            m_b_Loading = False
        End Try
        ' CALC_TOUT exits while m_b_Loading is True, so it must run after the Finally. It has its
        ' own error handling.
        CALC_TOUT()
    End Sub

    Friend Sub INIT_Langue()
        Dim eLangue As MoneyTextBox.eLanguage
        ' Any language other than g_c_ANG falls to French.
        If g_s_Lang = g_c_ANG Then
            coT10T20_Labels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.English)
            eLangue = MoneyTextBox.eLanguage.English
            Me.Text = "T10-T20 - Illustration"
            cmdSave.ToolTipText = "Save"
            cmdClose.ToolTipText = "Close the form"
        Else
            coT10T20_Labels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.French)
            eLangue = MoneyTextBox.eLanguage.Francais
            Me.Text = "T10-T20 - Soumission"
            cmdSave.ToolTipText = "Sauvegarder"
            cmdClose.ToolTipText = "Fermer la forme"
        End If
        With coT10T20_Labels
            tab_T10T20.Tabs("K_T10T20").Text = .Assurance_temporaire_10_ans_ou_20_ans
            tab_T10T20.Tabs("K_Impression").Text = .Impression
            chk_T10.Text = .Temporaire_10_ans
            chk_T20.Text = .Temporaire_20_ans
            chk_T15.Text = .Temporaire_15_ans
            chk_T25.Text = .Temporaire_25_ans
            chk_T30.Text = .Temporaire_30_ans
            chk_T80.Text = .Temporaire_80_ans
            lbl_Avenants_T10T20.Text = .Avenants
            chk_ExoPrimes.Text = .Exoneration_des_primes
            chk_DMA.Text = .DMA_deces_mutilation_accidentel
            lbl_CapAssT10.Text = .Capital_assure
            lbl_CapAssT20.Text = .Capital_assure
            lbl_DMA_CapAss.Text = .Capital_assure
            lbl_CapAss.Text = .Capital_assure
            GBox_Print.Text = .Choix_des_sections_a_imprimer
            chk_Prt_Couv.Text = .Page_couverture
            chk_Prt_SommaireTaux.Text = .Sommaire_de_la_soumission
            chk_Prt_DescComplet.Text = .Description_complete_de_toutes_les_garanties
            chk_Comparatifs.Text = .Comparatifs
            cmd_Print.Text = .Imprimer
        End With
        ' Only these six money boxes receive the language. The T15, T25, T30 and T80 boxes keep
        ' their own setting.
        For Each txt As MoneyTextBox In New MoneyTextBox() {txt_CapAssT10, txt_CapAssT20, txt_DMA_CapAss, txt_CapAss1, txt_CapAss2, txt_CapAss3}
            txt.Language = eLangue
        Next
        ' Called from INIT_CLIENT, this CALC_TOUT returns immediately because m_b_Loading is still
        ' True. Called later, it refreshes the header and premiums in the new language.
        If m_cClient_EC.No_Client > 0 Then
            AFFICHER_CLIENT_Label()
            CALC_TOUT()
        End If
    End Sub

    Private Sub AFFICHER_CLIENT_Label()
        Dim sSexe, sFumeur As String
        If g_s_Lang = g_c_ANG Then
            ' Any Sexe other than g_FEMME shows as male, and any Fumeur other than g_FUMEOui as
            ' non-smoker.
            sSexe = IIf(m_cClient_EC.Sexe = g_FEMME, "Female", "Male")
            sFumeur = IIf(m_cClient_EC.Fumeur = g_FUMEOui, "Smoker", "Non-smoker")
            lbl_Client_InfoBase.Text = " Client: " & m_cClient_EC.Prenom & " " & m_cClient_EC.Nom & ",  Age = " & m_cClient_EC.Age_DA & " years, " & sSexe & ", " & sFumeur
        Else
            sSexe = IIf(m_cClient_EC.Sexe = g_FEMME, "Femme", "Homme")
            sFumeur = IIf(m_cClient_EC.Fumeur = g_FUMEOui, "Fumeur", "Non-fumeur")
            lbl_Client_InfoBase.Text = " Client : " & m_cClient_EC.Prenom & " " & m_cClient_EC.Nom & ",  Âge = " & m_cClient_EC.Age_DA & " ans, " & sSexe & ", " & sFumeur
        End If
    End Sub

    ''' <summary>
    ''' Reads the client's row of t_Client_T10T20 through the form's adapter, or takes the capitals
    ''' of the CD-ROM configuration when the client has none.
    ''' </summary>
    Private Sub GET_SOUMISSION_T10T20()
        Dim oRow As DSet_Cl_t_Client_T10T20.t_Client_T10T20Row
        OleDbCnn_CL_T10T20.ConnectionString = GET_ConnectString_MDB(MDB_Code.Client)
        ' The data set is cleared before Fill so rows kept from an earlier client or call do not
        ' stay mixed with fresh ones.
        DSet_Cl_t_Client_T10T20.Clear()
        da_CL_t_Client_T10T20.Fill(DSet_Cl_t_Client_T10T20)
        ' Fill loads the whole table, and the client's row is then looked up by T10T20_NoClient.
        ' Nothing is returned when the client has no saved quote.
        oRow = DSet_Cl_t_Client_T10T20.t_Client_T10T20.FindByT10T20_NoClient(m_cClient_EC.No_Client)
        ' Resetting the three plan capitals and clearing error icons keeps the previous client's
        ' amounts and warnings from showing. When no row exists, they stay reset.
        txt_CapAssT10.Reset()
        txt_CapAssT20.Reset()
        txt_DMA_CapAss.Reset()
        Err_Provider.Clear()
        ' A new quote leaves every plan and rider unchecked. chk_Comparatifs is not touched and
        ' keeps its previous state.
        If oRow Is Nothing Then
            Dim oDefSession As New C_CdRomConfig
            oDefSession.LoadConfig()
            chk_T10.Checked = False
            chk_T20.Checked = False
            chk_ExoPrimes.Checked = False
            chk_DMA.Checked = False
            txt_CapAss1.Value = oDefSession.T10T20_CAPASS1
            txt_CapAss2.Value = oDefSession.T10T20_CAPASS2
            txt_CapAss3.Value = oDefSession.T10T20_CAPASS3
        Else
            With oRow
                ' Typed row properties throw on a null column. Such an exception reaches
                ' INIT_CLIENT's Catch, which logs it and shows it.
                chk_T10.Checked = .T10T20_T10
                txt_CapAssT10.Value = .T10T20_T10_CapAss
                chk_T20.Checked = .T10T20_T20
                txt_CapAssT20.Value = .T10T20_T20_CapAss
                chk_ExoPrimes.Checked = .T10T20_ExoPrimes
                chk_DMA.Checked = .T10T20_DMA
                txt_DMA_CapAss.Value = .T10T20_DMA_CapAss
                txt_CapAss1.Value = .T10T20_CapAss1
                txt_CapAss2.Value = .T10T20_CapAss2
                txt_CapAss3.Value = .T10T20_CapAss3
            End With
        End If
        ' Visibility is refreshed here because the check-box handlers were suppressed while
        ' loading.
        AFFICHER_Controles()
    End Sub

    ''' <summary>
    ''' Writes the quote to t_Client_T10T20: the client's row is added the first time, changed after.
    ''' </summary>
    Private Sub SAVE_SOUMISSION_T10T20()
        Dim oRow As DSet_Cl_t_Client_T10T20.t_Client_T10T20Row
        OleDbCnn_CL_T10T20.ConnectionString = GET_ConnectString_MDB(MDB_Code.Client)
        DSet_Cl_t_Client_T10T20.Clear()
        ' The table is re-read so Update compares against current data. An existing client row
        ' then becomes Modified, and a new one Added.
        da_CL_t_Client_T10T20.Fill(DSet_Cl_t_Client_T10T20)
        oRow = DSet_Cl_t_Client_T10T20.t_Client_T10T20.FindByT10T20_NoClient(m_cClient_EC.No_Client)
        If oRow Is Nothing Then
            oRow = DSet_Cl_t_Client_T10T20.t_Client_T10T20.Newt_Client_T10T20Row()
            ' The key is set before Add. The row is added only when FindBy found none, so the key
            ' is not duplicated.
            oRow.T10T20_NoClient = m_cClient_EC.No_Client
            DSet_Cl_t_Client_T10T20.t_Client_T10T20.Addt_Client_T10T20Row(oRow)
        End If
        With oRow
            ' Name, age, sex and smoker status are copied on every save, so the row follows later
            ' edits to the client.
            .T10T20_TitulaireNom = Trim(m_cClient_EC.Prenom & " " & m_cClient_EC.Nom)
            .T10T20_Age = CShort(m_cClient_EC.Age_DA)
            .T10T20_Sexe = m_cClient_EC.Sexe
            .T10T20_Fumeur = m_cClient_EC.Fumeur
            .T10T20_T10 = chk_T10.Checked
            ' Capitals are saved as the boxes hold them. The change handler resets a box when its
            ' plan or rider is unchecked.
            .T10T20_T10_CapAss = txt_CapAssT10.Value
            .T10T20_T20 = chk_T20.Checked
            .T10T20_T20_CapAss = txt_CapAssT20.Value
            .T10T20_ExoPrimes = chk_ExoPrimes.Checked
            .T10T20_DMA = chk_DMA.Checked
            .T10T20_DMA_CapAss = txt_DMA_CapAss.Value
            .T10T20_CapAss1 = txt_CapAss1.Value
            .T10T20_CapAss2 = txt_CapAss2.Value
            .T10T20_CapAss3 = txt_CapAss3.Value
        End With
        ' Update sends only changed rows, which here means one INSERT or one UPDATE for this
        ' client.
        da_CL_t_Client_T10T20.Update(DSet_Cl_t_Client_T10T20, "t_Client_T10T20")
    End Sub

    ''' <summary>
    ''' Shows the capital of each checked plan and rider, and the comparison amounts when chosen.
    ''' </summary>
    Private Sub AFFICHER_Controles()
        lbl_CapAssT10.Visible = chk_T10.Checked
        txt_CapAssT10.Visible = chk_T10.Checked
        lbl_CapAssT20.Visible = chk_T20.Checked
        txt_CapAssT20.Visible = chk_T20.Checked
        lbl_DMA_CapAss.Visible = chk_DMA.Checked
        txt_DMA_CapAss.Visible = chk_DMA.Checked
        ' The three comparison capitals show only with chk_Comparatifs, the same condition under
        ' which RAP_T10T20_Main calls PreparerComparatif.
        lbl_CapAss.Visible = chk_Comparatifs.Checked
        txt_CapAss1.Visible = chk_Comparatifs.Checked
        txt_CapAss2.Visible = chk_Comparatifs.Checked
        txt_CapAss3.Visible = chk_Comparatifs.Checked
    End Sub

    ''' <summary>
    ''' Prices each checked plan through CT10T20Taux into m_cT10T20Rap and shows the premiums. The
    ''' standalone admin fee is charged once, on T20 when both plans are priced.
    ''' </summary>
    Private Sub CALC_TOUT()
        Dim oTauxT10T20 As New CT10T20Taux
        Dim oDefSession As New C_CdRomConfig
        Dim cFrais As Decimal
        ' A plan is priced only when it is checked and its capital is non-zero. For example, T10
        ' checked with a blank capital gives bT10 = False.
        Dim bT10 As Boolean = chk_T10.Checked And txt_CapAssT10.Value <> 0
        Dim bT20 As Boolean = chk_T20.Checked And txt_CapAssT20.Value <> 0

        ' While loading or without a client, nothing is computed, and m_cT10T20Rap keeps its
        ' previous contents.
        If m_b_Loading Or m_cClient_EC.No_Client = 0 Then Exit Sub
        Try
            oDefSession.LoadConfig()
            cFrais = oDefSession.FraisAdminStandAlone
            ' A fresh report object keeps the premiums of a plan that has since been unchecked
            ' from remaining.
            m_cT10T20Rap = New C_T10T20Rap(coT10T20_Labels.Language)
            rtb_CalcPrimes.Clear()
            With oTauxT10T20
                .DateNaiss = m_cClient_EC.DtNais
                .AgeDA = m_cClient_EC.Age_DA
                .Sexe = IIf(m_cClient_EC.Sexe = g_FEMME, eSexe.Femme, eSexe.Homme)
                .Fumeur = (m_cClient_EC.Fumeur = g_FUMEOui)
                .Exoneration = chk_ExoPrimes.Checked
                .DMA = chk_DMA.Checked
                .CapAssDMA = txt_DMA_CapAss.Value
                ' HasT10 and HasT20 follow the check boxes even when a capital is zero. bT10 and
                ' bT20 decide which plans are actually priced.
                .HasT10 = chk_T10.Checked
                .HasT20 = chk_T20.Checked
                m_cT10T20Rap.T10T20_NoClient = m_cClient_EC.No_Client
                m_cT10T20Rap.T10T20_TitulaireNom = Trim(m_cClient_EC.Prenom & " " & m_cClient_EC.Nom)
                m_cT10T20Rap.T10T20_Sexe = m_cClient_EC.Sexe
                m_cT10T20Rap.T10T20_Age = .AgeDA
                m_cT10T20Rap.T10T20_Fumeur = m_cClient_EC.Fumeur
                m_cT10T20Rap.T10T20_T10 = chk_T10.Checked
                m_cT10T20Rap.T10T20_T20 = chk_T20.Checked
                m_cT10T20Rap.T10T20_ExoPrimes = .Exoneration
                m_cT10T20Rap.T10T20_DMA = .DMA
                m_cT10T20Rap.T10T20_DMA_CapAss = .CapAssDMA
                ' One rate object prices both plans in turn. Plan, capital and fee set for T10 are
                ' overwritten for T20.
                If bT10 Then
                    .T10T20 = eT10T20.T10
                    .CapAss = txt_CapAssT10.Value
                    ' With a fee of 100, both plans priced gives T10 a fee of 0 and T20 a fee of
                    ' 100. With only T10 priced, T10 carries the 100.
                    .Frais = IIf(bT20, 0D, cFrais)
                    ' A failed calculation only appends a message. Whatever premiums the object
                    ' holds are still copied into the report.
                    If Not .CalcPrimes(False) Then rtb_CalcPrimes.AppendText(coT10T20_Labels.Temporaire_10_ans & " : " & coT10T20_Labels.Impossible_de_calculer_la_prime & vbLf)
                    m_cT10T20Rap.T10T20_T10_CapAss = .CapAss
                    m_cT10T20Rap.T10T20_PrimeVieT10Annuel = .PrimeVie
                    m_cT10T20Rap.T10T20_PrimeVieT10Mens = .PrimeVieMens
                    m_cT10T20Rap.T10T20_PrimeExoT10Annuel = .PrimeExo
                    m_cT10T20Rap.T10T20_PrimeExoT10Mens = .PrimeExoMens
                End If
                If bT20 Then
                    .T10T20 = eT10T20.T20
                    .CapAss = txt_CapAssT20.Value
                    .Frais = cFrais
                    If Not .CalcPrimes(False) Then rtb_CalcPrimes.AppendText(coT10T20_Labels.Temporaire_20_ans & " : " & coT10T20_Labels.Impossible_de_calculer_la_prime & vbLf)
                    m_cT10T20Rap.T10T20_T20_CapAss = .CapAss
                    m_cT10T20Rap.T10T20_PrimeVieT20Annuel = .PrimeVie
                    m_cT10T20Rap.T10T20_PrimeVieT20Mens = .PrimeVieMens
                    m_cT10T20Rap.T10T20_PrimeExoT20Annuel = .PrimeExo
                    m_cT10T20Rap.T10T20_PrimeExoT20Mens = .PrimeExoMens
                End If
                ' DMA and fee amounts are read after the last CalcPrimes. Frais then always equals
                ' cFrais, because a lone T10 or a T20 both receive it.
                If bT10 Or bT20 Then
                    m_cT10T20Rap.T10T20_PrimeDMAMens = .PrimeDMAMens
                    m_cT10T20Rap.T10T20_PrimeDMAAnnuel = .PrimeDMA
                    m_cT10T20Rap.T10T20_FraisAdminAnnuel = .Frais
                    m_cT10T20Rap.T10T20_FraisAdminMens = .FraisMens
                    AFFICHER_Primes()
                Else
                    ' When no plan is priced, no premium lines or totals are shown.
                    rtb_CalcPrimes.AppendText(coT10T20_Labels.AucunePrimeCalcule & vbLf)
                End If
            End With
        Catch ex As Exception
            WriteErrLog("CALC_TOUT", ex.Message)
            MsgBox(cMOD_NAME & vbCrLf & " Sub CALC_TOUT()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the lines of the report's summary that have a premium (plans, waivers, DMA, admin fee),
    ''' then the annual and monthly totals.
    ''' </summary>
    Private Sub AFFICHER_Primes()
        With m_cT10T20Rap
            ' Each line passes through AFFICHER_Prime, which drops it when the annual premium is
            ' not positive, so unpriced plans and riders leave no line.
            AFFICHER_Prime(coT10T20_Labels.Temporaire_10_ans & " - " & coT10T20_Labels.Capital_assure & " " & FORMATER_Dollar_PasCenne(.T10T20_T10_CapAss), .T10T20_PrimeVieT10Annuel)
            AFFICHER_Prime(coT10T20_Labels.ExoVieT10, .T10T20_PrimeExoT10Annuel)
            AFFICHER_Prime(coT10T20_Labels.Temporaire_20_ans & " - " & coT10T20_Labels.Capital_assure & " " & FORMATER_Dollar_PasCenne(.T10T20_T20_CapAss), .T10T20_PrimeVieT20Annuel)
            AFFICHER_Prime(coT10T20_Labels.ExoVieT20, .T10T20_PrimeExoT20Annuel)
            AFFICHER_Prime(coT10T20_Labels.DMA_deces_mutilation_accidentel & " - " & coT10T20_Labels.Capital_assure & " " & FORMATER_Dollar_PasCenne(.T10T20_DMA_CapAss), .T10T20_PrimeDMAAnnuel)
            AFFICHER_Prime(coT10T20_Labels.Frais_administratifs, .T10T20_FraisAdminAnnuel)
            ' The totals add all six annual amounts, and then all six monthly amounts, whether or
            ' not their lines were displayed.
            rtb_CalcPrimes.AppendText(vbLf & coT10T20_Labels.PrimeAnnuelTotal & " : " & FORMATER_Dollar_AvecCenne(.T10T20_PrimeVieT10Annuel + .T10T20_PrimeExoT10Annuel + .T10T20_PrimeVieT20Annuel + .T10T20_PrimeExoT20Annuel + .T10T20_PrimeDMAAnnuel + .T10T20_FraisAdminAnnuel) & vbLf)
            rtb_CalcPrimes.AppendText(coT10T20_Labels.PrimeMensTotal & " : " & FORMATER_Dollar_AvecCenne(.T10T20_PrimeVieT10Mens + .T10T20_PrimeExoT10Mens + .T10T20_PrimeVieT20Mens + .T10T20_PrimeExoT20Mens + .T10T20_PrimeDMAMens + .T10T20_FraisAdminMens) & vbLf)
        End With
    End Sub

    Private Sub AFFICHER_Prime(ByVal sDesc As String, ByVal cPrimeAn As Decimal)
        ' Zero or negative premiums are skipped, so only amounts that were charged appear.
        If cPrimeAn <= 0 Then Exit Sub
        rtb_CalcPrimes.AppendText(sDesc & vbLf & "    " & coT10T20_Labels.Prime_annuelle & " : " & FORMATER_Dollar_AvecCenne(cPrimeAn) & vbLf)
    End Sub

    ''' <summary>
    ''' Checks the plans and capitals before a save, a print or the print tab, as the product forms do
    ''' for their T10/T20 rider: at least one plan, each checked capital given and within its limits,
    ''' DMA at most T10 + T20, T10 + T20 at most 2 000 000 $. The message lists every fault.
    ''' </summary>
    Friend Function FormulaireT10T20Valide(ByRef psMessage As String) As Boolean
        ' Every check appends its message and clears bRetour without stopping, so one call reports
        ' all faults together.
        Dim bRetour As Boolean = True
        ' bErrGroupe records whether either cross-field rule failed, which decides whether the
        ' three error icons are cleared at the end.
        Dim bErrGroupe As Boolean = False
        Const sProcName As String = "F_T10T20.FormulaireT10T20Valide"
        Try
            ' Not binds tighter than And, so this is true only when both T10 and T20 are
            ' unchecked.
            If Not chk_T10.Checked And Not chk_T20.Checked Then
                psMessage &= coT10T20_Labels.Vous_devez_choisir_au_moins_un_type_assurance_temporaire & vbCrLf
                bRetour = False
            End If

            ' A box in error is reported with its cause even if its plan is unchecked. A blank
            ' capital is reported only when its box is checked.
            If txt_CapAssT10.OnError Then
                bRetour = False
                psMessage &= GetMoneyTextboxErrMessage(txt_CapAssT10, "T10")
            ElseIf chk_T10.Checked And txt_CapAssT10.Value = 0 Then
                bRetour = False
                psMessage &= GetMoneyTextboxErrMessageWhenBlank(txt_CapAssT10, "T10")
            End If
            If txt_CapAssT20.OnError Then
                bRetour = False
                psMessage &= GetMoneyTextboxErrMessage(txt_CapAssT20, "T20")
            ElseIf chk_T20.Checked And txt_CapAssT20.Value = 0 Then
                bRetour = False
                psMessage &= GetMoneyTextboxErrMessageWhenBlank(txt_CapAssT20, "T20")
            End If
            If txt_DMA_CapAss.OnError Then
                bRetour = False
                psMessage &= GetMoneyTextboxErrMessage(txt_DMA_CapAss, "DMA")
            ElseIf chk_DMA.Checked And txt_DMA_CapAss.Value = 0 Then
                bRetour = False
                psMessage &= GetMoneyTextboxErrMessageWhenBlank(txt_DMA_CapAss, "DMA")
            End If

            ' Les montants ne se comparent que s'ils sont tous valides
            If Not txt_CapAssT10.OnError And Not txt_CapAssT20.OnError And Not txt_DMA_CapAss.OnError Then
                ' With T10 = 100 000, T20 = 0 and DMA = 150 000, the test 150 000 > 100 000 fails,
                ' and all three boxes get the icon.
                If txt_DMA_CapAss.Value > txt_CapAssT10.Value + txt_CapAssT20.Value Then
                    Err_Provider.SetError(txt_DMA_CapAss, coT10T20_Labels.MontantDMASuperieur)
                    Err_Provider.SetError(txt_CapAssT10, coT10T20_Labels.MontantDMASuperieur)
                    Err_Provider.SetError(txt_CapAssT20, coT10T20_Labels.MontantDMASuperieur)
                    bErrGroupe = True
                    bRetour = False
                    psMessage &= coT10T20_Labels.MontantDMASuperieur & vbCrLf
                End If
                ' With T10 = 1 500 000 and T20 = 600 000, the sum of 2 100 000 exceeds the 2 000
                ' 000 limit.
                If txt_CapAssT10.Value + txt_CapAssT20.Value > 2000000 Then
                    Err_Provider.SetError(txt_CapAssT10, coT10T20_Labels.LimitePolice)
                    Err_Provider.SetError(txt_CapAssT20, coT10T20_Labels.LimitePolice)
                    bErrGroupe = True
                    bRetour = False
                    psMessage &= coT10T20_Labels.LimitePolice & vbCrLf
                End If
                If bErrGroupe = False Then
                    Err_Provider.SetError(txt_DMA_CapAss, "")
                    Err_Provider.SetError(txt_CapAssT10, "")
                    Err_Provider.SetError(txt_CapAssT20, "")
                End If
            End If
        Catch ex As Exception
            ' After an exception, the function returns whatever bRetour held when it was raised.
            WriteErrLog(sProcName, ex.Message)
            MsgBox(cMOD_NAME & vbCrLf & sProcName & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
        Return bRetour
    End Function

    Private Function GetMoneyTextboxErrMessage(ByVal poMoneyTextBox As MoneyTextBox, ByVal psControlDisplayName As String) As String
        Dim sMess As String = ""
        ' A failure cause other than these three yields "", so the check fails without adding
        ' text.
        Select Case poMoneyTextBox.ValidationFailureCause
            Case MoneyTextBox.eValidationFailureCause.FormatIncorrect
                sMess = coT10T20_Labels.Le_montant_de_capital_assure & " " & psControlDisplayName & " " & coT10T20_Labels.Saisie_est_invalide & vbCrLf
            Case MoneyTextBox.eValidationFailureCause.MontantHorsLimites
                ' The limits in the message are read from the box's own MinRange and MaxRange.
                sMess = coT10T20_Labels.Le_montant_de_capital_assure & " " & psControlDisplayName & " " & coT10T20_Labels.Doit_etre_compris_entre & " " & FORMATER_Dollar_PasCenne(poMoneyTextBox.MinRange) & " " & coT10T20_Labels.Et & " " & FORMATER_Dollar_PasCenne(poMoneyTextBox.MaxRange) & vbCrLf
            Case MoneyTextBox.eValidationFailureCause.NotAMultipleCustomPrecision
                sMess = coT10T20_Labels.Le_montant_de_capital_assure & " " & psControlDisplayName & " : " & coT10T20_Labels.MultipleDe1000 & vbCrLf
        End Select
        Return sMess
    End Function

    Private Function GetMoneyTextboxErrMessageWhenBlank(ByVal poMoneyTextBox As MoneyTextBox, ByVal psControlDisplayName As String) As String
        Return coT10T20_Labels.Lorsque_la_boite_cocher(psControlDisplayName) & vbCrLf
    End Function

    Private Function VALIDER_Soumission() As Boolean
        ' sMessage starts empty because FormulaireT10T20Valide only appends to it.
        Dim sMessage As String = ""
        If FormulaireT10T20Valide(sMessage) Then Return True
        MsgBox(coT10T20_Labels.SoumissionIncomplete & vbCrLf & vbCrLf & sMessage, MsgBoxStyle.Critical, coT10T20_Labels.ErreurUCASE)
        Return False
    End Function

    ''' <summary>
    ''' Prices the three comparison capitals for T10 and for T20 (monthly, with the admin fee).
    ''' </summary>
    Private Sub PreparerComparatif()
        ' A separate rate object prices the alternatives, so only the comparison fields of
        ' m_cT10T20Rap are written here.
        Dim oTauxT10T20 As New CT10T20Taux
        Dim oDefSession As New C_CdRomConfig
        ' The six slots are filled plan first, then capital, at index plan × 3 + capital. For
        ' example, T20 with CapAss2 lands at 1 × 3 + 1 = 4.
        Dim tblPrimes(5) As Decimal
        Dim iPrime As Integer = 0
        oDefSession.LoadConfig()
        ' m_cT10T20Rap must already exist. RAP_T10T20_Main calls CALC_TOUT just before this.
        m_cT10T20Rap.AlternativesCapAss1 = txt_CapAss1.Value
        m_cT10T20Rap.AlternativesCapAss2 = txt_CapAss2.Value
        m_cT10T20Rap.AlternativesCapAss3 = txt_CapAss3.Value
        With oTauxT10T20
            .DateNaiss = m_cClient_EC.DtNais
            .AgeDA = m_cClient_EC.Age_DA
            .Sexe = IIf(m_cClient_EC.Sexe = g_FEMME, eSexe.Femme, eSexe.Homme)
            .Fumeur = (m_cClient_EC.Fumeur = g_FUMEOui)
            ' The full fee goes into every alternative. No waiver or DMA is set on this object,
            ' and the CalcPrimes result is not checked.
            .Frais = oDefSession.FraisAdminStandAlone
            For Each ePlan As eT10T20 In New eT10T20() {eT10T20.T10, eT10T20.T20}
                For Each dCapital As Decimal In New Decimal() {txt_CapAss1.Value, txt_CapAss2.Value, txt_CapAss3.Value}
                    .T10T20 = ePlan
                    .CapAss = dCapital
                    .CalcPrimes(False)
                    tblPrimes(iPrime) = .PrimeVieAvecFraisAdminMens
                    iPrime += 1
                Next
            Next
        End With
        m_cT10T20Rap.PrimeMensCapAss1T10AvecFraisAdmin = tblPrimes(0)
        m_cT10T20Rap.PrimeMensCapAss2T10AvecFraisAdmin = tblPrimes(1)
        m_cT10T20Rap.PrimeMensCapAss3T10AvecFraisAdmin = tblPrimes(2)
        m_cT10T20Rap.PrimeMensCapAss1T20AvecFraisAdmin = tblPrimes(3)
        m_cT10T20Rap.PrimeMensCapAss2T20AvecFraisAdmin = tblPrimes(4)
        m_cT10T20Rap.PrimeMensCapAss3T20AvecFraisAdmin = tblPrimes(5)
    End Sub

    ''' <summary>
    ''' Builds the T10/T20 report with the chosen sections to a PDF in the temp folder and opens it.
    ''' Returns the PDF's path, "" when nothing was printed.
    ''' </summary>
    Friend Function RAP_T10T20_Main() As String
        Dim sPdf As String = ""
        ' The report file path is relative to GET_PATH_RAP. Any language other than English uses
        ' the French report.
        Dim sFichier As String = IIf(g_s_Lang = g_c_ANG, "rap_T10T20_an\rap_T10T20_a.c1d", "rap_T10T20_fr\rap_T10T20_f.c1d")
        ' Validation comes first. An invalid quote returns "" before the cursor changes.
        If Not VALIDER_Soumission() Then Return ""
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Recalculating makes the report reflect the current controls. The comparison amounts
            ' are then added to the same report object.
            CALC_TOUT()
            If chk_Comparatifs.Checked Then PreparerComparatif()
            With m_cT10T20Rap
                .b_Sec_Couv = chk_Prt_Couv.Checked
                .b_Sec_Somaire = chk_Prt_SommaireTaux.Checked
                ' The summary and the renewal rates sections share one check box.
                .b_Sec_Taux_Renouvellement = chk_Prt_SommaireTaux.Checked
                .b_Sec_DescComplete = chk_Prt_DescComplet.Checked
                .b_Sec_DescSousAlter = chk_Comparatifs.Checked
                ' The report definition is cleared and reloaded from its file on every print.
                C1R_T10T20.Clear()
                C1R_T10T20.Load(GET_PATH_RAP() & sFichier, "rap_T10T20_MAIN")
                .T10T20_C1RAP = C1R_T10T20
                .Rap_Client = m_cClient_EC
                .Rap_Rep = frmRep.GET_RepActuel()
                ' sPdf is returned as Traiter_Rap leaves it. After an exception it is returned as
                ' it stood.
                .Traiter_Rap(sPdf, True)
            End With
        Catch ex As Exception
            WriteErrLog("RAP_T10T20_Main", ex.Message)
            MsgBox(cMOD_NAME & vbCrLf & " Function RAP_T10T20_Main()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            ' The wait cursor is restored whether or not the report succeeded.
            Me.Cursor = Cursors.Default
        End Try
        Return sPdf
    End Function

    ''' <summary>
    ''' One handler serves the check boxes and the capital boxes' LostFocus. It resets the capital
    ''' of an unchecked plan or rider so stale amounts are neither priced nor saved, then refreshes
    ''' visibility and premiums.
    ''' </summary>
    Private Sub chk_T10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_T10.CheckedChanged, chk_T20.CheckedChanged, chk_DMA.CheckedChanged, chk_ExoPrimes.CheckedChanged, _
            chk_Comparatifs.CheckedChanged, txt_CapAssT10.LostFocus, txt_CapAssT20.LostFocus, txt_DMA_CapAss.LostFocus
        If m_b_Loading Then Exit Sub
        If Not chk_T10.Checked Then txt_CapAssT10.Reset()
        If Not chk_T20.Checked Then txt_CapAssT20.Reset()
        If Not chk_DMA.Checked Then txt_DMA_CapAss.Reset()
        AFFICHER_Controles()
        CALC_TOUT()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' An invalid quote is neither recalculated nor written.
        If Not VALIDER_Soumission() Then Exit Sub
        Try
            ' Recalculating refreshes the displayed premiums. The save itself reads the controls,
            ' not m_cT10T20Rap.
            CALC_TOUT()
            SAVE_SOUMISSION_T10T20()
        Catch ex As Exception
            WriteErrLog("cmdSave_Click", ex.Message)
            MsgBox(cMOD_NAME & vbCrLf & " Sub cmdSave_Click()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Private Sub cmd_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Print.Click
        ' The PDF path returned is not used here.
        RAP_T10T20_Main()
    End Sub

    Private Sub cmdHlp_T10T20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHlp_T10T20.Click
        ' The help window is restored, shown, given the file for the current language, then
        ' brought to the front.
        With frmAide
            .WindowState = FormWindowState.Normal
            .Show()
            .SET_Fichier_Aide(IIf(g_s_Lang = g_c_ANG, "AideEnT10-T20_exo.rtf", "AideFrT10-T20_exo.rtf"), "T10-T20")
            .BringToFront()
        End With
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Hiding rather than closing keeps this instance, its labels and its controls for the next
        ' INIT_CLIENT.
        Me.Hide()
    End Sub

    Private Sub tab_T10T20_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tab_T10T20.SelectedTabChanging
        If m_b_Loading Then Exit Sub
        ' Only moving to the print tab is validated. Cancelling keeps the user on the quote tab,
        ' and other tab changes pass freely.
        If e.Tab.Key = "K_Impression" Then
            AFFICHER_Controles()
            e.Cancel = Not VALIDER_Soumission()
        End If
    End Sub

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Les primes s'affichent dans rtb_CalcPrimes ; la grille ne sert pas ici
        rtb_CalcPrimes.Dock = DockStyle.Fill
        ' These settings must follow InitializeComponent, which creates both controls.
        grd_Primes.Visible = False

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when called with disposing = True. The base form is
        ' disposed in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
