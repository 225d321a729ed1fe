Option Compare Text

Imports System.IO
Imports System.Data.OleDb

Partial Public Class F_Multi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Définition intégrée de C1R_Temporary (rapport MG temporaire), gardée avant le premier
    ''' chargement : Clear la vide après chaque rapport.
    ''' </summary>
    Private mTemporaryDefinition As String = Nothing

#Region "Progress bar and buttons"

    ''' <summary>
    ''' Avance la barre sans dépasser son maximum : le sommaire de deux clients compte plus de 100 pas.
    ''' </summary>
    Private Sub IncreaseProgressBar(ByVal increment As Integer)
        ' Increments that would pass Maximum are clamped to it. For example, Value 95, Maximum 100
        ' and increment 10 give 100, not 105. Nothing clamps at Minimum, so a negative increment
        ' is assigned as computed.
        With tbarProgrBar
            If .Value + increment > .Maximum Then
                .Value = .Maximum
            Else
                .Value = .Value + increment
            End If
        End With
    End Sub

    ''' <summary>
    ''' Le sommaire ne s'imprime que si au moins un client est choisi.
    ''' </summary>
    Private Sub EnablePrintSummaryButton()
        ' Either client alone is enough. The button is disabled only when both client combos show
        ' empty text.
        TStrip_ImpSummary.Enabled = (frmConfiguration1.cbo_Client.Text <> "" Or frmConfiguration2.cbo_Client.Text <> "")
    End Sub

    ''' <summary>
    ''' Appelée par la fiche client après une sauvegarde : les deux configurations rechargent la
    ''' liste des clients et repartent à neuf, et l'onglet de configuration revient devant.
    ''' </summary>
    Friend Sub RefreshMultipleSummary()
        ' The configurations refresh in order, first then second. An exception in the first skips
        ' the second refresh and the tab switch, and goes straight to the log and message.
        Try
            frmConfiguration1.RefreshConfiguration()
            frmConfiguration2.RefreshConfiguration()
            tab_Multi.SelectedTab = tab_Multi.Tabs(mConfigurationTab)
        Catch ex As Exception
            WriteErrLog("Multi main form Sub RefreshMultipleSummary()", ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
                    "Sub RefreshMultipleSummary()" & vbCrLf & _
                    ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region

#Region "Save"

    ''' <summary>
    ''' Écrit dans t_Multi_AssDet l'option Assur-Dette choisie au sommaire de chaque client
    ''' (StructPrime : ligne 1_/2_ et colonne C10/A65), les deux clients dans une transaction.
    ''' Un client sans Assur-Dette ou sans numéro est passé.
    ''' </summary>
    Private Function SaveSelectedAD() As Boolean
        ' The transaction starts as Nothing so the Catch block can reach it even when Open or
        ' BeginTransaction fails before it is assigned.
        Dim transaction As OleDbTransaction = Nothing

        ' The Using block disposes the connection on both the True and the False return paths.
        Using cnx As OleDbConnection = New OleDbConnection(GET_ConnectString_MDB(MDB_Code.Client))
            Try
                cnx.Open()
                transaction = cnx.BeginTransaction()
                ' Both client updates share one transaction. A failure while saving the second
                ' client undoes the first, and True is returned only after Commit succeeds.
                SaveSelectedADClient(cnx, transaction, frmConfiguration1, frmSummary1)
                SaveSelectedADClient(cnx, transaction, frmConfiguration2, frmSummary2)
                transaction.Commit()
                Return True
            Catch ex As Exception
                WriteErrLog("Multi main form Function SaveSelectedAD()", ex.Message)
                MsgBox("Multi main form " & vbCrLf & _
                        "Function SaveSelectedAD()" & vbCrLf & _
                        ex.Message, MsgBoxStyle.Exclamation)
                ' Any error from Rollback is swallowed, including the case where the transaction
                ' was never created, so the function still returns False.
                Try
                    transaction.Rollback()
                Catch
                End Try
                Return False
            End Try
        End Using
    End Function

    Private Sub SaveSelectedADClient(ByVal cnx As OleDbConnection, ByVal transaction As OleDbTransaction, _
                                     ByVal frmConfiguration As F_MultiConfig, ByVal frmSummary As F_MultiSummary)
        ' OrElse stops before Client is read when Assur-Dette is unchecked. An unchecked product
        ' or a missing client sends no command at all.
        If Not frmConfiguration.chk_AssurDette.Checked OrElse frmSummary.Client Is Nothing Then Exit Sub
        ' A client number of 0 is treated as an unsaved client and skipped.
        If frmSummary.Client.No_Client = 0 Then Exit Sub
        Dim structPrime As String = F_MultiConfig.StructPrimeChoisie(frmSummary.ClientSelectedOptions)

        Using command As OleDbCommand = cnx.CreateCommand()
            command.Transaction = transaction
            ' OLE DB binds the ? markers by position, not by name, so the three parameters must be
            ' added in this order. Only an existing row is updated: when no row has this NoClient,
            ' nothing is written, and the unchecked affected-row count raises no error.
            command.CommandText = "UPDATE t_Multi_AssDet SET StructPrime = ?, DtDerniereMaj = ? WHERE NoClient = ?"
            command.Parameters.Add("StructPrime", OleDbType.VarWChar).Value = structPrime
            ' Now is the local date and time of the machine.
            command.Parameters.Add("DtDerniereMaj", OleDbType.Date).Value = Now
            command.Parameters.Add("NoClient", OleDbType.Integer).Value = frmSummary.Client.No_Client
            command.ExecuteNonQuery()
        End Using
    End Sub

#End Region

#Region "Summary report"

    Private Sub ClientReportAssurDette(ByVal subReportAssurDetteClient As String, _
                                       ByVal frmSummary As F_MultiSummary, ByVal frmConfiguration As F_MultiConfig)

        ' The subreport's data is rebuilt only when Assur-Dette is checked. When it is unchecked
        ' the field is just hidden, and its old data source is left in place.
        If frmConfiguration.chk_AssurDette.Checked Then
            ClientReportAssurDetteLine(subReportAssurDetteClient, frmSummary)
            C1R_Multi.Fields(subReportAssurDetteClient).Visible = True
        Else
            C1R_Multi.Fields(subReportAssurDetteClient).Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Une ligne par capital, comme la grille Assur-Dette du sommaire : montant, délai de carence et
    ''' période, puis la prime mensuelle 10 ans et nivelée (N/D sous 12 $).
    ''' </summary>
    Private Sub ClientReportAssurDetteLine(ByVal subReportAssurDetteClient As String, _
                                           ByVal frmSummary As F_MultiSummary)

        ' All three columns hold text that is already formatted, so the subreport prints the
        ' values as they are.
        Dim SummaryTab As DataTable = New DataTable

        With SummaryTab
            .Columns.Add("CapAss", GetType(String))
            .Columns.Add("C10PrimeCapAss", GetType(String))
            .Columns.Add("A65PrimeCapAss", GetType(String))
        End With

        ' Capital 1 and capital 2 are each added only when their amount is positive. The table can
        ' therefore have zero, one or two rows.
        AddAssurDetteLine(SummaryTab, frmSummary.AssurDetteCapital1Info10, frmSummary.AssurDetteCapital1Calcul10, frmSummary.AssurDetteCapital1CalculNiv)
        AddAssurDetteLine(SummaryTab, frmSummary.AssurDetteCapital2Info10, frmSummary.AssurDetteCapital2Calcul10, frmSummary.AssurDetteCapital2CalculNiv)

        With C1R_Multi.Fields(subReportAssurDetteClient).Subreport
            ' The connection string and record source are emptied so that only the in-memory
            ' DataTable remains as the subreport's data.
            .DataSource.ConnectionString = ""
            .DataSource.RecordSource = ""
            .DataSource.Recordset = SummaryTab
        End With

    End Sub

    Private Sub AddAssurDetteLine(ByVal SummaryTab As DataTable, ByVal info As c_AssDette, ByVal calcul10 As cCALC_AssDette, ByVal calculNiv As cCALC_AssDette)
        ' An amount of zero or less adds no row. Each premium column shows the monthly total only
        ' from 12 upward: 11.99 prints as the not-available text, while 12.00 prints as a dollar
        ' amount.
        If info.AD_L1_MtInval > 0 Then
            SummaryTab.Rows.Add(FORMATER_Dollar_PasCenne(info.AD_L1_MtInval) & " - " & getCarenceDesc(info.AD_L1_Carence) & " - " & getPeriodDesc(info.AD_L1_Periode), _
                                IIf(calcul10.AD__Tot_Primes_Ms >= 12, FORMATER_Dollar_AvecCenne(calcul10.AD__Tot_Primes_Ms), mNotAvailable), _
                                IIf(calculNiv.AD__Tot_Primes_Ms >= 12, FORMATER_Dollar_AvecCenne(calculNiv.AD__Tot_Primes_Ms), mNotAvailable))
        End If
    End Sub

    Private Function PremiumOrEmptyMg(ByVal mgTaux As CTempMgTaux) As String

        ' Same rule as PremiumOrEmptyVie: not available when the RDP premium is missing, the
        ' premium without fees is not positive or the monthly total is below 12.
        If (mgTaux.RDP And mgTaux.PrimeRdp <= 0) Or _
        Not (mgTaux.PrimeTotalMensSansFrais > 0 And mgTaux.PrimeTotalMens >= 12) Then
            ' Or and And evaluate every operand. For example, with RDP on and PrimeRdp at 0, the
            ' result is not available even when the monthly total is 40. With RDP off, a premium
            ' without fees of 10 and a total of 12.50 pass, but a total of 11.80 fails.
            Return mNotAvailable
        End If

        ' Only the monthly total including fees is shown once every check passes.
        Return FORMATER_Dollar_AvecCenne(mgTaux.PrimeTotalMens)

    End Function

    ''' <summary>
    ''' Description de la couverture MG (nombre de maladies et type), celle du rapport MG.
    ''' </summary>
    Private Function MaladiesGravesConfigDetails(ByVal mgTaux As CTempMgTaux) As String
        ' Option Compare Text makes these string cases case-insensitive. Within a count, the flags
        ' are tested in the order Regular, Vie, RDP, and the first true one wins. Any other count,
        ' or no true flag, gives "".
        Select Case mgTaux.NbMaladies
            Case "04M"
                If mgTaux.TypeRegular Then Return mLabels.Description4MG
                If mgTaux.TypeVie Then Return mLabels.Description4MG_Av
                If mgTaux.TypeRDP Then Return mLabels.Description4MG_Rpd
            Case "25M"
                If mgTaux.TypeRegular Then Return mLabels.Description25MG
                If mgTaux.TypeVie Then Return mLabels.Description25MG_Av
                If mgTaux.TypeRDP Then Return mLabels.Description25MG_Rpd
        End Select
        Return ""
    End Function

#End Region

#Region "Detailed reports"

    ''' <summary>
    ''' Imprime les soumissions détaillées choisies au sommaire (vie, MG, Assur-Dette) des deux
    ''' clients avec les sections choisies dans frmPrintOptions, réunies dans un seul PDF.
    ''' </summary>
    Private Sub TStrip_ImpAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStrip_ImpAll.Click
        ' mReportCompleted is False while a print is running, so a second click during printing is
        ' ignored.
        If Not mReportCompleted Then
            Exit Sub
        End If
        Try
            ' Navigation stays locked through the dialog and the print. The Finally block unlocks
            ' it even after an error.
            LockNavigation(True)

            ' Nothing prints unless the options dialog returns OK. A cancel still reaches the
            ' garbage collection below.
            If frmPrintOptions.ShowDialog() = DialogResult.OK Then
                PrintDetailedReports()
            End If
            zCollectGarbage()

        Catch ex As Exception
            TelreNix.WriteErrLog("Multi main form " & _
                             "Sub TStrip_ImpAll_Click()", _
                              ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
                          "Sub TStrip_ImpAll_Click()" & vbCrLf & _
                          ex.Message, MsgBoxStyle.Exclamation)
        Finally
            LockNavigation(False)
        End Try
    End Sub

    Private Sub PrintDetailedReports()
        ' One document collects the pages of both clients and is saved only once, at the end.
        Dim outputDocument As New PdfSharp.Pdf.PdfDocument
        Dim outputFile As String = ""

        Try
            Cursor = Cursors.WaitCursor
            ' Cleared here and set back in Finally, so the print button works again even after a
            ' failure.
            mReportCompleted = False

            With tbarProgrBar
                .Visible = True
                .Value = 1
            End With
            mTimer.Start()

            ' The built-in definition is captured only once, before any report runs.
            ' PrintVieReport later loads a file definition into the same control, and
            ' PrintMgReport needs this saved copy back.
            If mTemporaryDefinition Is Nothing Then mTemporaryDefinition = C1R_Temporary.ReportDefinition

            ' Pages are appended for the first client and then the second, so the first client's
            ' reports come first in the PDF.
            PrintClientDetailedReports(mFirstClient, outputDocument)
            PrintClientDetailedReports(mSecondClient, outputDocument)

            ' When neither client produced any page, no file is written and only a message is
            ' shown.
            If outputDocument.PageCount = 0 Then
                MsgBox(mNoSummary, MsgBoxStyle.Information, s_Titre_Mbox)
            Else
                ' The name is unique only to the second. Two prints in the same second get the
                ' same name, and Save overwrites the first file.
                outputFile = Path.GetTempPath & "SOU_" & DateTime.Now.ToString("dd_M_yyyy_HH_mm_ss") & ".pdf"
                outputDocument.Save(outputFile)
                ' The saved file is handed to the shell, which opens it with the program
                ' associated with PDF files.
                System.Diagnostics.Process.Start(outputFile)
            End If

        Catch ex As Exception
            TelreNix.WriteErrLog("Multi main form " & _
                   "Sub PrintDetailedReports()", _
                    ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
                   "Sub PrintDetailedReports()" & vbCrLf & _
                   ex.Message, MsgBoxStyle.Exclamation)
        Finally
            Cursor = Cursors.Default
            mReportCompleted = True
            zCollectGarbage()
        End Try
    End Sub

    ''' <summary>
    ''' Un client sans sélection au sommaire n'est pas imprimé; s'il manque la sélection d'un
    ''' produit coché, l'usager choisit de continuer ou non pour ce client.
    ''' </summary>
    Private Sub PrintClientDetailedReports(ByVal clientNumber As String, ByVal outputDocument As PdfSharp.Pdf.PdfDocument)
        ' Any client number other than mSecondClient uses the first client's forms.
        Dim frmConfiguration As F_MultiConfig = frmConfiguration1
        Dim frmSummary As F_MultiSummary = frmSummary1
        Dim options As SelectedOptions
        Dim printVie, printMg, printAd As Boolean

        If clientNumber = mSecondClient Then
            frmConfiguration = frmConfiguration2
            frmSummary = frmSummary2
        End If
        ' A configuration with no chosen client is skipped silently.
        If frmConfiguration.cbo_Client.Text = "" Then Exit Sub

        options = frmSummary.ClientSelectedOptions
        ' A product prints only when it is checked and has a summary column above 0. Column 0
        ' means nothing was selected for it in the summary.
        printVie = frmConfiguration.chk_Vie.Checked And options.VieColumn > 0
        printMg = frmConfiguration.chk_MaladieGrave.Checked And options.MaladieGraveColumn > 0
        printAd = frmConfiguration.chk_AssurDette.Checked And options.AssurDetteColumn > 0

        ' For example, Vie checked with column 0 and the other products unchecked gives the
        ' message and no pages. When no product is checked at all, the client is skipped without a
        ' message.
        If Not (printVie Or printMg Or printAd) Then
            If frmConfiguration.chk_Vie.Checked Or frmConfiguration.chk_MaladieGrave.Checked Or frmConfiguration.chk_AssurDette.Checked Then
                MsgBox(mNoSelection & clientNumber, MsgBoxStyle.Exclamation, s_Titre_Mbox)
            End If
            Exit Sub
        End If
        ' For example, with Vie and MG checked, a Vie column of 2 and an MG column of 0, the user
        ' is asked. Yes prints only Vie, and No prints nothing for this client.
        If (frmConfiguration.chk_Vie.Checked And Not printVie) Or (frmConfiguration.chk_MaladieGrave.Checked And Not printMg) _
            Or (frmConfiguration.chk_AssurDette.Checked And Not printAd) Then
            If MsgBox(mContinue & clientNumber & " ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, s_Titre_Mbox) = MsgBoxResult.No Then Exit Sub
        End If

        ' Within a client the order is always Vie, then MG, then Assur-Dette.
        If printVie Then AppendReport(outputDocument, PrintVieReport(frmSummary))
        If printMg Then AppendReport(outputDocument, PrintMgReport(frmSummary))
        If printAd Then AppendReport(outputDocument, PrintAssurDetteReport(frmSummary))
    End Sub

    ''' <summary>
    ''' Les pages sont reprises dès l'écriture du fichier : deux rapports du même type écrits dans
    ''' la même seconde portent le même nom.
    ''' </summary>
    Private Sub AppendReport(ByVal outputDocument As PdfSharp.Pdf.PdfDocument, ByVal reportFile As String)
        ' An empty name, or a file that is not there, adds no pages. This covers a report function
        ' that failed and returned "".
        If reportFile = "" OrElse Not File.Exists(reportFile) Then Exit Sub

        ' The file is opened in Import mode because PDFsharp copies pages into another document
        ' only from a source opened that way. Pages are added in their original order.
        Dim inputDocument As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(reportFile, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
        For Each page As PdfSharp.Pdf.PdfPage In inputDocument.Pages
            outputDocument.AddPage(page)
        Next
    End Sub

    ''' <summary>
    ''' VieColumn values 1 to 6 pick T10, T15, T20, T25, T30 and T80 in that order, so column 3
    ''' gives T20. The callers reach this only when the column is above 0.
    ''' </summary>
    Private Function SelectedVie(ByVal frmSummary As F_MultiSummary) As CT10T20Taux
        Dim options As SelectedOptions = frmSummary.ClientSelectedOptions

        With frmSummary
            Select Case options.VieInsuredCapital
                Case CapitalType.Capital1
                    ' All six terms are read into a temporary array, and the one at index column
                    ' minus 1 is returned.
                    Return New CT10T20Taux() {.VieCapital1T10, .VieCapital1T15, .VieCapital1T20, .VieCapital1T25, .VieCapital1T30, .VieCapital1T80}(options.VieColumn - 1)
                Case CapitalType.Capital1Rdp
                    Return New CT10T20Taux() {.VieCapital1RdpT10, .VieCapital1RdpT15, .VieCapital1RdpT20, .VieCapital1RdpT25, .VieCapital1RdpT30, .VieCapital1RdpT80}(options.VieColumn - 1)
                Case CapitalType.Capital2
                    Return New CT10T20Taux() {.VieCapital2T10, .VieCapital2T15, .VieCapital2T20, .VieCapital2T25, .VieCapital2T30, .VieCapital2T80}(options.VieColumn - 1)
                ' Any capital type other than the three named above falls through to capital 2
                ' with RDP.
                Case Else
                    Return New CT10T20Taux() {.VieCapital2RdpT10, .VieCapital2RdpT15, .VieCapital2RdpT20, .VieCapital2RdpT25, .VieCapital2RdpT30, .VieCapital2RdpT80}(options.VieColumn - 1)
            End Select
        End With
    End Function

    Private Function SelectedMg(ByVal frmSummary As F_MultiSummary) As CTempMgTaux
        Dim options As SelectedOptions = frmSummary.ClientSelectedOptions

        With frmSummary
            Select Case options.MgInsuredCapital
                Case CapitalType.Capital1
                    ' MG follows the same column mapping as Vie, except that the sixth column is
                    ' T75 instead of T80.
                    Return New CTempMgTaux() {.MgCapital1T10, .MgCapital1T15, .MgCapital1T20, .MgCapital1T25, .MgCapital1T30, .MgCapital1T75}(options.MaladieGraveColumn - 1)
                Case CapitalType.Capital1Rdp
                    Return New CTempMgTaux() {.MgCapital1RdpT10, .MgCapital1RdpT15, .MgCapital1RdpT20, .MgCapital1RdpT25, .MgCapital1RdpT30, .MgCapital1RdpT75}(options.MaladieGraveColumn - 1)
                Case CapitalType.Capital2
                    Return New CTempMgTaux() {.MgCapital2T10, .MgCapital2T15, .MgCapital2T20, .MgCapital2T25, .MgCapital2T30, .MgCapital2T75}(options.MaladieGraveColumn - 1)
                Case Else
                    Return New CTempMgTaux() {.MgCapital2RdpT10, .MgCapital2RdpT15, .MgCapital2RdpT20, .MgCapital2RdpT25, .MgCapital2RdpT30, .MgCapital2RdpT75}(options.MaladieGraveColumn - 1)
            End Select
        End With
    End Function

    ''' <summary>
    ''' Soumission détaillée vie temporaire (TempVie_*.pdf) de l'option choisie.
    ''' </summary>
    Private Function PrintVieReport(ByVal frmSummary As F_MultiSummary) As String
        Dim vieTaux As CT10T20Taux = SelectedVie(frmSummary)
        Dim client As c_Client = frmSummary.Client
        Dim reportFile As String = ""
        Dim Fichier As String = ""

        ' For any other language, Fichier stays empty and Load receives only the report folder
        ' path.
        Select Case g_s_Lang
            Case "F" : Fichier = "rap_T10T20_fr\rap_T10T20_f.c1d"
            Case "A" : Fichier = "rap_T10T20_an\rap_T10T20_a.c1d"
        End Select

        ' Only the fields of the chosen term are set below. The other term fields are not assigned
        ' here, so they keep whatever Clear leaves in them.
        mVieReport.Clear()
        With mVieReport
            .m_SelectedOptions = frmSummary.ClientSelectedOptions
            .Rap_Client = client
            .Rap_Rep = frmRep.GET_RepActuel()
            .b_Sec_Couv = frmPrintOptions.chk_Prt_Couv.Checked
            .b_Sec_Somaire = frmPrintOptions.chk_Prt_Sommaire.Checked
            ' One checkbox drives both the summary and the renewal-rate sections.
            .b_Sec_Taux_Renouvellement = frmPrintOptions.chk_Prt_Sommaire.Checked
            .b_Sec_DescComplete = frmPrintOptions.chk_Prt_DescComplet.Checked

            .T10T20_NoClient = client.No_Client
            .T10T20_TitulaireNom = client.Nom & " " & client.Prenom
            ' The age comes from the selected rate option, not from the client record.
            .T10T20_Age = vieTaux.AgeDA
            .T10T20_Sexe = client.Sexe
            .T10T20_Fumeur = client.Fumeur
            .T10T20_ExoPrimes = vieTaux.Exoneration
            .T10T20_DMA = vieTaux.DMA
            .T10T20_DMA_CapAss = vieTaux.CapAssDMA
            .T10T20_RDP = vieTaux.RDP
            .T10T20_RDP_Option = vieTaux.RdpOption
            .T10T20_PrimeDMAAnnuel = vieTaux.PrimeDMA
            .T10T20_PrimeDMAMens = vieTaux.PrimeDMAMens
            .T10T20_PrimeRDPAnnuel = vieTaux.PrimeRdp
            .T10T20_PrimeRDPMens = vieTaux.PrimeRdpMens
            .T10T20_FraisAdminAnnuel = vieTaux.Frais
            .T10T20_FraisAdminMens = vieTaux.FraisMens

            ' Only the branch for the option's term runs. A term value not listed here sets no
            ' term field.
            Select Case vieTaux.T10T20
                Case eT10T20.T10
                    .T10T20_T10 = True : .T10T20_T10_CapAss = vieTaux.CapAss
                    .T10T20_PrimeVieT10Annuel = vieTaux.PrimeVie : .T10T20_PrimeVieT10Mens = vieTaux.PrimeVieMens
                    .T10T20_PrimeExoT10Annuel = vieTaux.PrimeExo : .T10T20_PrimeExoT10Mens = vieTaux.PrimeExoMens
                Case eT10T20.T15
                    .T10T20_T15 = True : .T10T20_T15_CapAss = vieTaux.CapAss
                    .T10T20_PrimeVieT15Annuel = vieTaux.PrimeVie : .T10T20_PrimeVieT15Mens = vieTaux.PrimeVieMens
                    .T10T20_PrimeExoT15Annuel = vieTaux.PrimeExo : .T10T20_PrimeExoT15Mens = vieTaux.PrimeExoMens
                Case eT10T20.T20
                    .T10T20_T20 = True : .T10T20_T20_CapAss = vieTaux.CapAss
                    .T10T20_PrimeVieT20Annuel = vieTaux.PrimeVie : .T10T20_PrimeVieT20Mens = vieTaux.PrimeVieMens
                    .T10T20_PrimeExoT20Annuel = vieTaux.PrimeExo : .T10T20_PrimeExoT20Mens = vieTaux.PrimeExoMens
                Case eT10T20.T25
                    .T10T20_T25 = True : .T10T20_T25_CapAss = vieTaux.CapAss
                    .T10T20_PrimeVieT25Annuel = vieTaux.PrimeVie : .T10T20_PrimeVieT25Mens = vieTaux.PrimeVieMens
                    .T10T20_PrimeExoT25Annuel = vieTaux.PrimeExo : .T10T20_PrimeExoT25Mens = vieTaux.PrimeExoMens
                Case eT10T20.T30
                    .T10T20_T30 = True : .T10T20_T30_CapAss = vieTaux.CapAss
                    .T10T20_PrimeVieT30Annuel = vieTaux.PrimeVie : .T10T20_PrimeVieT30Mens = vieTaux.PrimeVieMens
                    .T10T20_PrimeExoT30Annuel = vieTaux.PrimeExo : .T10T20_PrimeExoT30Mens = vieTaux.PrimeExoMens
                Case eT10T20.T80
                    .T10T20_T80 = True : .T10T20_T80_CapAss = vieTaux.CapAss
                    .T10T20_PrimeVieT80Annuel = vieTaux.PrimeVie : .T10T20_PrimeVieT80Mens = vieTaux.PrimeVieMens
                    .T10T20_PrimeExoT80Annuel = vieTaux.PrimeExo : .T10T20_PrimeExoT80Mens = vieTaux.PrimeExoMens
            End Select
        End With

        ' Load replaces the control's definition with the one from the file. This is why the MG
        ' report must restore the saved built-in definition.
        C1R_Temporary.Clear()
        C1R_Temporary.Load(GET_PATH_RAP() & Fichier, "rap_T10T20_MAIN")
        mVieReport.T10T20_C1RAP = C1R_Temporary
        ' reportFile is returned as Traiter_Rap leaves it. It stays "" unless that call sets it,
        ' and AppendReport then skips it.
        mVieReport.Traiter_Rap(reportFile, False)

        Return reportFile
    End Function

    ''' <summary>
    ''' Soumission détaillée MG temporaire (TempMg_*.pdf) de l'option choisie, sur la définition
    ''' intégrée de C1R_Temporary.
    ''' </summary>
    Private Function PrintMgReport(ByVal frmSummary As F_MultiSummary) As String
        Dim mgTaux As CTempMgTaux = SelectedMg(frmSummary)
        Dim client As c_Client = frmSummary.Client
        Dim reportFile As String = ""

        ' The MG report follows the same pattern as Vie: clear, fill the common fields, then the
        ' fields of one term only.
        mMgReport.Clear()
        With mMgReport
            .Rap_Client = client
            .Rap_Rep = frmRep.GET_RepActuel()
            .b_Sec_Couv = frmPrintOptions.chk_Prt_Couv.Checked
            .b_Sec_Somaire = frmPrintOptions.chk_Prt_Sommaire.Checked
            .b_Sec_Taux_Renouvellement = frmPrintOptions.chk_Prt_Sommaire.Checked
            .b_Sec_DescComplete = frmPrintOptions.chk_Prt_DescComplet.Checked

            .NoClient = client.No_Client
            .TitulaireNom = client.Nom & " " & client.Prenom
            .Age = mgTaux.AgeDA
            .Sexe = client.Sexe
            .Fumeur = client.Fumeur
            .ExoPrimes = mgTaux.Exoneration
            .DMA = mgTaux.DMA
            .DMA_CapAss = mgTaux.CapAssDMA
            .RDP = mgTaux.RDP
            .RDP_Option = mgTaux.RdpOption
            .NbMaladies = mgTaux.NbMaladies
            .TypeRegular = mgTaux.TypeRegular
            .TypeVie = mgTaux.TypeVie
            .TypeRDP = mgTaux.TypeRDP
            .PrimeDMAAnnuel = mgTaux.PrimeDMA
            .PrimeDMAMens = mgTaux.PrimeDMAMens
            .PrimeRDPAnnuel = mgTaux.PrimeRdp
            .PrimeRDPMens = mgTaux.PrimeRdpMens
            .FraisAdminAnnuel = mgTaux.Frais
            .FraisAdminMens = mgTaux.FraisMens

            Select Case mgTaux.TempMG
                Case eTempMG.T10
                    .T10 = True : .T10_CapAss = mgTaux.CapAss
                    .PrimeMgT10Annuel = mgTaux.PrimeMg : .PrimeMgT10Mens = mgTaux.PrimeMgMens
                    .PrimeExoT10Annuel = mgTaux.PrimeExo : .PrimeExoT10Mens = mgTaux.PrimeExoMens
                Case eTempMG.T15
                    .T15 = True : .T15_CapAss = mgTaux.CapAss
                    .PrimeMgT15Annuel = mgTaux.PrimeMg : .PrimeMgT15Mens = mgTaux.PrimeMgMens
                    .PrimeExoT15Annuel = mgTaux.PrimeExo : .PrimeExoT15Mens = mgTaux.PrimeExoMens
                Case eTempMG.T20
                    .T20 = True : .T20_CapAss = mgTaux.CapAss
                    .PrimeMgT20Annuel = mgTaux.PrimeMg : .PrimeMgT20Mens = mgTaux.PrimeMgMens
                    .PrimeExoT20Annuel = mgTaux.PrimeExo : .PrimeExoT20Mens = mgTaux.PrimeExoMens
                Case eTempMG.T25
                    .T25 = True : .T25_CapAss = mgTaux.CapAss
                    .PrimeMgT25Annuel = mgTaux.PrimeMg : .PrimeMgT25Mens = mgTaux.PrimeMgMens
                    .PrimeExoT25Annuel = mgTaux.PrimeExo : .PrimeExoT25Mens = mgTaux.PrimeExoMens
                Case eTempMG.T30
                    .T30 = True : .T30_CapAss = mgTaux.CapAss
                    .PrimeMgT30Annuel = mgTaux.PrimeMg : .PrimeMgT30Mens = mgTaux.PrimeMgMens
                    .PrimeExoT30Annuel = mgTaux.PrimeExo : .PrimeExoT30Mens = mgTaux.PrimeExoMens
                Case eTempMG.T75
                    .T75 = True : .T75_CapAss = mgTaux.CapAss
                    .PrimeMgT75Annuel = mgTaux.PrimeMg : .PrimeMgT75Mens = mgTaux.PrimeMgMens
                    .PrimeExoT75Annuel = mgTaux.PrimeExo : .PrimeExoT75Mens = mgTaux.PrimeExoMens
            End Select
        End With

        C1R_Temporary.Clear()
        ' The saved built-in definition is restored, because an earlier Vie report may have loaded
        ' the T10T20 file into this same control.
        C1R_Temporary.ReportDefinition = mTemporaryDefinition
        mMgReport.TempMg_C1RAP = C1R_Temporary
        mMgReport.Traiter_Rap(reportFile, False)

        Return reportFile
    End Function

    ''' <summary>
    ''' Soumission détaillée Assur-Dette (PRI_*.pdf) : le capital et la structure choisis sont
    ''' remis à frmMultiAssDette, qui produit le rapport.
    ''' </summary>
    Private Function PrintAssurDetteReport(ByVal frmSummary As F_MultiSummary) As String
        ' Any capital type other than Capital1 selects the capital 2 objects.
        Dim options As SelectedOptions = frmSummary.ClientSelectedOptions

        With frmMultiAssDette
            .m_cClient_EC = frmSummary.Client
            If options.AdInsuredCapital = CapitalType.Capital1 Then
                ' Column 1 selects the 10-year info and calculation objects. Any other column
                ' selects the leveled ones. Info and calculation always come from the same column.
                .m_cProg_A = IIf(options.AssurDetteColumn = 1, frmSummary.AssurDetteCapital1Info10, frmSummary.AssurDetteCapital1InfoNiv)
                .m_cCALC = IIf(options.AssurDetteColumn = 1, frmSummary.AssurDetteCapital1Calcul10, frmSummary.AssurDetteCapital1CalculNiv)
            Else
                .m_cProg_A = IIf(options.AssurDetteColumn = 1, frmSummary.AssurDetteCapital2Info10, frmSummary.AssurDetteCapital2InfoNiv)
                .m_cCALC = IIf(options.AssurDetteColumn = 1, frmSummary.AssurDetteCapital2Calcul10, frmSummary.AssurDetteCapital2CalculNiv)
            End If
            .AFFICHER_Client_Label()
            ' La structure et la grille des primes du rapport sont celles de l'option choisie.
            .m_b_Loading = True
            .LOAD_CBO_StructPrimes()
            .m_b_Loading = False
            .AFFICHER_RTB()
            .m_b_Sec_Couv = frmPrintOptions.chk_Prt_Couv.Checked
            .m_b_Sec_SomaireTaux = frmPrintOptions.chk_Prt_Sommaire.Checked
            ' The protection summary follows the same Sommaire checkbox as the rate summary.
            .m_b_Sec_ResumeProtect = frmPrintOptions.chk_Prt_Sommaire.Checked
            .m_b_Sec_DescComplet = frmPrintOptions.chk_Prt_DescComplet.Checked
            ' With the comparison table always off, RAP__Main_FromMulti takes at most one page off
            ' the footer total here, and only when the rate summary is on.
            .m_b_Sec_TableauComp = False

            ' The result is the temp PDF path, or "" when the report failed early. AppendReport
            ' skips an empty path.
            Return .RAP__Main_FromMulti()
        End With
    End Function

#End Region

End Class
