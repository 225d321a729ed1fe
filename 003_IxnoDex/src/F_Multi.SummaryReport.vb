' Builds debt-insurance quotes for the summary forms and prints a two-client summary PDF.
' PrepareSummaryAssurDette fills four info/calculation pairs through LoadSummaryAssurDette, which
' copies inputs from the configuration form and hands them to the shared frmMultiAssDette for the
' premium calculation. Printing flows from TStrip_ImpSummary_Click to PrintSummaryReport, which
' loads the report definition and fills it for clients "1" and "2" through SummaryClientReport. A
' timer animates the progress bar until mReportCompleted is set, and the resize handlers center
' the hosted forms. Option Compare Text makes every string comparison and Select Case here
' case-insensitive, so "b" matches "B" and "f" matches "F".
Option Compare Text

Imports System.IO
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinEditors
Imports Bytescout.BarCode

Partial Public Class F_Multi
    Inherits System.Windows.Forms.Form


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'SUMMARY ASSURANCE DETTE
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub PrepareSummaryAssurDette(ByRef frmSummary As F_MultiSummary, ByVal client As c_Client, ByVal frmConfiguration As F_MultiConfig)

        Dim erMsg As String

        ' InitializeAd runs before both early exits and again in the catch block. A skipped or
        ' failed calculation therefore leaves the summary as freshly initialized, holding only the
        ' client reference.
        frmSummary.InitializeAd()
        frmSummary.Client = client

        'aucune assurance dette: commerçante, agricole
        If client.No_Client = 0 Then

            ' Advancing by 4 matches the four single steps in the Try block, so the bar moves the
            ' same amount whether or not the calculation runs.
            IncreaseProgressBar(4)

            Exit Sub
        End If

        If Not frmConfiguration.chk_AssurDette.Checked Then
            IncreaseProgressBar(4)

            Exit Sub
        End If

        Try

            ' While the shared debt-insurance form still reports loading, its parameters are
            ' initialized first, because FraisAdmin is read from it right after.
            If frmMultiAssDette.m_b_Loading Then
                'charger les frais administratifs paramétres
                frmMultiAssDette.initializeAssurDette()
            End If

            'frais admin
            frmSummary.AssurDetteFees = frmMultiAssDette.FraisAdmin

            'capital1-10
            IncreaseProgressBar(1)
            ' Four calculations in total: capital "1" and "2", each with premium structure "C10"
            ' and "A65". Each call replaces the ByRef info and calculation objects on the summary
            ' with the calculated results.
            LoadSummaryAssurDette("1", "C10", client, frmConfiguration, frmSummary.AssurDetteCapital1Info10, frmSummary.AssurDetteCapital1Calcul10)
            'capital1-65
            IncreaseProgressBar(1)
            LoadSummaryAssurDette("1", "A65", client, frmConfiguration, frmSummary.AssurDetteCapital1InfoNiv, frmSummary.AssurDetteCapital1CalculNiv)

            'capital2-10
            IncreaseProgressBar(1)
            LoadSummaryAssurDette("2", "C10", client, frmConfiguration, frmSummary.AssurDetteCapital2Info10, frmSummary.AssurDetteCapital2Calcul10)
            'capital2-65
            IncreaseProgressBar(1)
            LoadSummaryAssurDette("2", "A65", client, frmConfiguration, frmSummary.AssurDetteCapital2InfoNiv, frmSummary.AssurDetteCapital2CalculNiv)
        Catch ex As Exception
            ' The message names the product by the checkbox caption. Any exception from the four
            ' loads lands here, including a non-numeric "Rang" in Convert.ToInt16.
            erMsg = frmConfiguration.chk_AssurDette.Text & " : " & mLabels.Impossible_de_calculer_la_prime & "! " & mLabels.AucunePrimeCalcule
            MsgBox(erMsg, MsgBoxStyle.Critical, mLabels.ErreurUCASE & " : " & frmConfiguration.lblClient.Text)
            ' Resetting again discards results from loads that finished before the failing one, so
            ' the summary never holds a partial set.
            frmSummary.InitializeAd()
        End Try
    End Sub

    ''' <summary>
    ''' Clears both objects, fills the info from the client and configuration form, applies fixed
    ''' guarantee rules, then runs the shared calculator. The parameters are ByRef because the
    ''' caller's objects are replaced with the instances the shared form holds after the
    ''' calculation.
    ''' </summary>
    Private Sub LoadSummaryAssurDette(ByVal capital As String, ByVal primeStructure As String, ByVal client As c_Client, ByVal frmConfiguration As F_MultiConfig, _
    ByRef AssurDetteInfo As c_AssDette, ByRef AssurDetteCalcul As cCALC_AssDette)

        AssurDetteInfo.Clear_AD()
        AssurDetteCalcul.Clear_AD()

        AssurDetteInfo.Cli_NoClient = client.No_Client
        AssurDetteInfo.Cli_ClasseCd = frmConfiguration.UltraComboGetString(frmConfiguration.cbo_Classe, "Code")
        ' Convert.ToInt32 rounds a fractional salary to the nearest integer, with ties going to
        ' the even value.
        AssurDetteInfo.Cli_SalaireAnn = Convert.ToInt32(frmConfiguration.txt_SalaireAnn.Value)
        ' The age threshold is exclusive. At age 50 the GA guarantee is on with amount 500; at 51
        ' it is off with amount 0.
        If client.Age_DA > 50 Then
            AssurDetteInfo.AD_GAR_GA_ON = False
            AssurDetteInfo.AD_GAR_GA_Mt = 0
        Else
            AssurDetteInfo.AD_GAR_GA_ON = True
            AssurDetteInfo.AD_GAR_GA_Mt = 500
        End If

        ' Inclusive limit: age 59 keeps this guarantee, age 60 loses it.
        AssurDetteInfo.AD_GAR_CreanceConj_ON = client.Age_DA <= 59
        AssurDetteInfo.AD_GAR_Inv_Part_ON = True
        AssurDetteInfo.AD_GAR_Inv_Part_CdDuree = "06M"

        'Garanties non facultatives
        AssurDetteInfo.AD_GAR_Remb_15_ON = False
        ' These guarantees are always forced off for the summary, whatever the configuration form
        ' shows.
        AssurDetteInfo.AD_GAR_IndemRetro_ON = False
        AssurDetteInfo.AD_GAR_VIH_Prof_ON = False
        AssurDetteInfo.AD_GAR_ProlongInv_ON = False

        AssurDetteInfo.AD_StructPrime = primeStructure

        ' Capital "1" reads the L1 controls and capital "2" reads the L2 controls, but both write
        ' into the same AD_L1 fields. The calculator therefore sees one invalidity line per call.
        ' When the amount is 0 or less, these fields keep their cleared values.
        If (capital = "1") And (frmConfiguration.txt_L1_Inval.Value > 0) Then
            AssurDetteInfo.AD_L1_MtInval = frmConfiguration.txt_L1_Inval.Value
            AssurDetteInfo.AD_L1_Carence = frmConfiguration.UltraComboGetString(frmConfiguration.cbo_L1_Carence, "Code")
            AssurDetteCalcul.AD_L1_Inval_Car_Rang = Convert.ToInt16(frmConfiguration.UltraComboGetString(frmConfiguration.cbo_L1_Carence, "Rang"))
            AssurDetteInfo.AD_L1_Periode = frmConfiguration.UltraComboGetString(frmConfiguration.cbo_L1_Periode, "Code")
            AssurDetteCalcul.AD_L1_Inval_Per_Rang = Convert.ToInt16(frmConfiguration.UltraComboGetString(frmConfiguration.cbo_L1_Periode, "Rang"))
        End If
        If (capital = "2") And (frmConfiguration.txt_L2_Inval.Value > 0) Then
            AssurDetteInfo.AD_L1_MtInval = frmConfiguration.txt_L2_Inval.Value
            AssurDetteInfo.AD_L1_Carence = frmConfiguration.UltraComboGetString(frmConfiguration.cbo_L2_Carence, "Code")
            AssurDetteCalcul.AD_L1_Inval_Car_Rang = Convert.ToInt16(frmConfiguration.UltraComboGetString(frmConfiguration.cbo_L2_Carence, "Rang"))
            AssurDetteInfo.AD_L1_Periode = frmConfiguration.UltraComboGetString(frmConfiguration.cbo_L2_Periode, "Code")
            AssurDetteCalcul.AD_L1_Inval_Per_Rang = Convert.ToInt16(frmConfiguration.UltraComboGetString(frmConfiguration.cbo_L2_Periode, "Rang"))
        End If

        ' The professional-habitual guarantee depends on the period just copied. Period "02" turns
        ' it off with an empty duration. For any other period it is on: classes "B" and "C"
        ' (trimmed, case-insensitive) get duration "05", and every other class reuses the period
        ' code. For example, class "A" with period "05" gets "05", and class "C" with period "10"
        ' also gets "05".
        If AssurDetteInfo.AD_L1_Periode = "02" Then
            AssurDetteInfo.AD_GAR_Prof_Hab_ON = False
            AssurDetteInfo.AD_GAR_Prof_Hab_CdDuree = ""
        Else
            AssurDetteInfo.AD_GAR_Prof_Hab_ON = True
            If (AssurDetteInfo.Cli_ClasseCd.Trim = "B") Or (AssurDetteInfo.Cli_ClasseCd.Trim = "C") Then
                AssurDetteInfo.AD_GAR_Prof_Hab_CdDuree = "05"
            Else
                AssurDetteInfo.AD_GAR_Prof_Hab_CdDuree = AssurDetteInfo.AD_L1_Periode
            End If
        End If

        ' For clients over 50, the C10 structure returns with inputs filled but no premium
        ' calculated, so those result objects stay as cleared and filled above.
        If (client.Age_DA > 50) And (primeStructure = "C10") Then Exit Sub

        ' The calculator works on these three shared fields. They must be assigned before
        ' CALC_PRIME_INVALIDITE and read back after it. Because each of the four loads reuses the
        ' same fields, the calls must stay sequential.
        frmMultiAssDette.m_cClient_EC = client
        frmMultiAssDette.m_cProg_A = AssurDetteInfo
        frmMultiAssDette.m_cCALC = AssurDetteCalcul

        frmMultiAssDette.CALC_PRIME_INVALIDITE(1)

        ' Reassigning the ByRef parameters makes the caller's summary properties point to whatever
        ' objects the shared form holds after the calculation.
        AssurDetteInfo = frmMultiAssDette.m_cProg_A
        AssurDetteCalcul = frmMultiAssDette.m_cCALC

    End Sub

    ''' <summary>
    ''' Both Config handlers are wired to the container's Resize event, not to the panels'. Each one
    ''' centers the panel's first child using the width of frmConfiguration1 or frmConfiguration2.
    ''' </summary>
    Private Sub SplitCont_Config_Panel1_Resize(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) Handles SplitCont_Config.Resize
        Try

            ' The "/" operator gives a Double, which is rounded to the nearest even integer when
            ' stored. A 901-pixel panel with a 700-pixel form gives 100.5, stored as 100. When the
            ' panel is narrower than the form, the value is 0 or less and the child is left where
            ' it is.
            Dim formPosition As Integer = (SplitCont_Config.Panel1.Width - frmConfiguration1.Width) / 2

            If (formPosition > 0) Then
                If SplitCont_Config.Panel1.Controls.Count > 0 Then
                    SplitCont_Config.Panel1.Controls(0).Left = formPosition

                End If
            End If
        Catch ex As Exception
            TelreNix.WriteErrLog("Multi main form " & _
                "SplitCont_Config_Panel1_Resize", _
                 ex.Message)
        End Try

    End Sub
    Private Sub SplitCont_Config_Panel2_Resize(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) Handles SplitCont_Config.Resize
        Try


            ' Same centering as Panel1, using frmConfiguration2's width on the second panel.
            Dim formPosition As Integer = (SplitCont_Config.Panel2.Width - frmConfiguration2.Width) / 2

            If (formPosition > 0) Then
                If SplitCont_Config.Panel2.Controls.Count > 0 Then
                    SplitCont_Config.Panel2.Controls(0).Left = formPosition

                End If
            End If
        Catch ex As Exception
            TelreNix.WriteErrLog("Multi main form " & _
                "SplitCont_Config_Panel2_Resize", _
                 ex.Message)
        End Try

    End Sub
    Private Sub SplitCont_Summary_Panel1_Resize(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) Handles SplitCont_Summary.Resize
        Try

            ' Centers the first summary panel's child using frmSummary1's width; nothing moves
            ' when the panel is not wider than the form.
            Dim formPosition As Integer = (SplitCont_Summary.Panel1.Width - frmSummary1.Width) / 2

            If (formPosition > 0) Then
                If SplitCont_Summary.Panel1.Controls.Count > 0 Then
                    SplitCont_Summary.Panel1.Controls(0).Left = formPosition
                End If
            End If
        Catch ex As Exception
            TelreNix.WriteErrLog("Multi main form " & _
                "SplitCont_Summary_Panel1_Resize", _
                 ex.Message)
        End Try

    End Sub
    Private Sub SplitCont_Summary_Panel2_Resize(ByVal sender As Object, _
                                                ByVal e As System.EventArgs) Handles SplitCont_Summary.Resize
        Try

            ' Centers the second summary panel's child using frmSummary2's width, with the same
            ' rounding and no-move rule.
            Dim formPosition As Integer = (SplitCont_Summary.Panel2.Width - frmSummary2.Width) / 2

            If (formPosition > 0) Then
                If SplitCont_Summary.Panel2.Controls.Count > 0 Then
                    SplitCont_Summary.Panel2.Controls(0).Left = formPosition

                End If
            End If
        Catch ex As Exception
            TelreNix.WriteErrLog("Multi main form " & _
                "SplitCont_Summary_Panel2_Resize", _
                 ex.Message)
        End Try

    End Sub


    Private Sub TStrip_ImpSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStrip_ImpSummary.Click
        ' mReportCompleted is false while PrintSummaryReport runs, so clicks during a print are
        ' ignored.
        If Not mReportCompleted Then
            Exit Sub
        End If
        Try
            ' Locking the tabs keeps the user from switching views while the report reads from the
            ' forms. The Finally block unlocks them even when printing throws.
            LockNavigation(True)

            PrintSummaryReport()
            zCollectGarbage()

        Catch ex As Exception
            TelreNix.WriteErrLog("Multi main form " & _
                             "Sub TStrip_ImpSummary_Click()", _
                              ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
                          "Sub TStrip_ImpSummary_Click()" & vbCrLf & _
                          ex.Message, MsgBoxStyle.Exclamation)

        Finally
            LockNavigation(False)
        End Try

    End Sub
    Private Sub LockNavigation(ByVal lock As Boolean)


        ' Only tabs 0 and 1 are toggled; any other tab of tab_Multi keeps its state.
        Me.tab_Multi.Tabs(0).Enabled = Not lock
        Me.tab_Multi.Tabs(1).Enabled = Not lock

    End Sub
    Private Sub PrintSummaryReport()


        Dim PageCount As Integer
        Dim tempPath As String = Path.GetTempPath
        Dim outputFile As String = ""
        Try
            Cursor = Cursors.WaitCursor
            ' Clearing the flag blocks new print clicks and keeps the timer animating. The Finally
            ' block sets it back to true even after an error, which lets the timer hide the bar
            ' and allows printing again.
            mReportCompleted = False

            With tbarProgrBar
                .Visible = True
                .Value = 1
            End With
            mTimer.Start()


            ' InitializeSummaryReport catches its own errors, so a failed load still lets the
            ' client steps below run and fail inside this Try.
            InitializeSummaryReport()

            SummaryClientReport("1")
            SummaryClientReport("2")

            ' The report is rendered before reading GetPageCount so the total is known. The footer
            ' fields set afterwards are picked up when RenderToFile renders again.
            C1R_Multi.Render()

            PageCount = C1R_Multi.GetPageCount
            C1R_Multi.Sections.PageFooter.Fields("PR_txt_Date").Value = Get_Date_Formatee()
            C1R_Multi.Sections.PageFooter.Fields("PR_txt_Page2").Value = PageCount.ToString
            C1R_Multi.Sections.PageFooter.Fields("PR_lbl_Version").Value = GetVersion()

            ' Path.GetTempPath ends with a directory separator, so plain concatenation gives a
            ' valid path. The timestamp goes down to the second, so two prints within the same
            ' second produce the same file name.
            outputFile = tempPath & "MultiSum_" & DateTime.Now.ToString("dd_M_yyyy_HH_mm_ss") & ".pdf"
            C1R_Multi.RenderToFile(outputFile, C1.C1Report.FileFormatEnum.PDF)
            ' Opens the PDF with whatever application the system associates with the file type.
            System.Diagnostics.Process.Start(outputFile)

            C1R_Multi.Clear()

            zCollectGarbage()
        Catch ex As Exception
            TelreNix.WriteErrLog("Multi main form " & _
                   "Sub PrintSummaryReport()", _
                    ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
                   "Sub PrintSummaryReport()" & vbCrLf & _
                   ex.Message, MsgBoxStyle.Exclamation)

        Finally
            Cursor = Cursors.Default
            mReportCompleted = True
            zCollectGarbage()
        End Try

    End Sub

    Private Sub InitializeSummaryReport()

        Dim Fichier As String = ""
        Dim Chemin As String = ""
        Dim langue As String = g_s_Lang

        ' Only "F" and "A" (any case) select a definition file. Any other language leaves Fichier
        ' empty, so Load receives the folder path alone.
        Select Case langue
            Case "F" : Fichier = "rap_Multi_fr\Rap_Multi_f.c1d"
            Case "A" : Fichier = "rap_Multi_an\Rap_Multi_a.c1d"
        End Select

        Try

            Chemin = GET_PATH_RAP()
            C1R_Multi.Clear()
            ' "rap_Multi_Main" selects the report by name inside the definition file. Clear runs
            ' first so fields from a previous print do not carry over.
            C1R_Multi.Load(Chemin & Fichier, "rap_Multi_Main")
            ' Lets pending window messages be processed after the load, such as repaints of the
            ' progress bar.
            Application.DoEvents()

        Catch ex As Exception
            TelreNix.WriteErrLog("Multi main form " & _
                      "Sub InitializeSummaryReport()", _
                       ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
                          "Sub InitializeSummaryReport()" & vbCrLf & _
                          ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' On each tick, the timer stops and hides the bar when the value exceeds Maximum or when
    ''' printing has finished. Otherwise it steps the bar by one, wrapping from 90 back to 10, so
    ''' while running the bar cycles through 11 to 90.
    ''' </summary>
    Private Sub TIMER_EventProcessor(ByVal myObject As Object, _
             ByVal myEventArgs As EventArgs)

        Try

            If tbarProgrBar.Value > tbarProgrBar.Maximum Then
                mTimer.Enabled = False

                With tbarProgrBar
                    .Visible = False
                    .Value = 1
                End With

                Exit Sub
            End If

            ' mReportCompleted is set in PrintSummaryReport's Finally block, so the animation ends
            ' on both success and failure.
            If mReportCompleted Then
                mTimer.Enabled = False

                With tbarProgrBar
                    .Visible = False
                    .Value = 1
                End With

                Exit Sub
            End If

            ' The value is reset before the increment: at 90 it becomes 10 and then 11, keeping
            ' the bar below a finished look however long rendering takes.
            If tbarProgrBar.Value = 90 Then tbarProgrBar.Value = 10
            tbarProgrBar.Value = tbarProgrBar.Value + 1

        Catch ex As Exception
            TelreNix.WriteErrLog("Multi main form " & _
                  "Sub TIMER_EventProcessor()", _
                   ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
                         "Sub TIMER_EventProcessor()" & vbCrLf & _
                         ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Report field names are formed by appending the client number, so "1" targets "ClientName1",
    ''' "sub_VieClient1" and so on. Only "1" and "2" pick a form pair; any other value leaves both
    ''' Nothing, and the first field access throws.
    ''' </summary>
    Private Sub SummaryClientReport(ByVal clientNumber As String)

        Dim clientName As String = "ClientName"
        Dim clientDetails As String = "ClientDescription"
        Dim subReportVieClient As String = "sub_VieClient"
        Dim subReportMgClient As String = "sub_MGClient"
        Dim subReportAssurDetteClient As String = "sub_ADClient"

        Dim frmConfiguration As F_MultiConfig = Nothing
        Dim frmSummary As F_MultiSummary = Nothing

        clientName += clientNumber
        clientDetails += clientNumber
        subReportVieClient += clientNumber
        subReportMgClient += clientNumber
        subReportAssurDetteClient += clientNumber

        Select Case clientNumber

            Case "1"
                frmConfiguration = frmConfiguration1
                frmSummary = frmSummary1
            Case "2"
                frmConfiguration = frmConfiguration2
                frmSummary = frmSummary2
        End Select

        '++++++++++++++++++CLIENT NOM ET DETAILS+++++++++++++++++++++++++++
        C1R_Multi.Fields(clientName).Text = frmSummary.lblClientName.Text
        ' Names and details are copied from the summary form's labels, so the PDF shows exactly
        ' what those labels hold at print time.
        C1R_Multi.Fields(clientDetails).Text = frmSummary.lblClientDetails.Text

        ' Each product routine decides on its own, from its configuration checkbox, whether its
        ' subreport is shown.
        ClientReportVie(subReportVieClient, frmSummary, frmConfiguration)
        ClientReportMg(subReportMgClient, frmSummary, frmConfiguration)
        ClientReportAssurDette(subReportAssurDetteClient, frmSummary, frmConfiguration)

    End Sub

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++VIE
    Private Sub ClientReportVie(ByVal subReportVieClient As String, _
                                ByVal frmSummary As F_MultiSummary, ByVal frmConfiguration As F_MultiConfig)

        ' When the product is unchecked, no table is built and the subreport is hidden; otherwise
        ' it is filled and then made visible.
        If frmConfiguration.chk_Vie.Checked Then
            ClientReportVieLine(subReportVieClient, frmSummary)
            C1R_Multi.Fields(subReportVieClient).Visible = True
        Else
            C1R_Multi.Fields(subReportVieClient).Visible = False
        End If


    End Sub

    Private Sub ClientReportVieLine(ByVal subReportVieClient As String, _
                                    ByVal frmSummary As F_MultiSummary)

        ' Builds up to four rows in this order: capital 1, capital 1 with RDP, capital 2, capital
        ' 2 with RDP. Each row is added only when its T10 entry has a positive CapAss. All columns
        ' are strings because they hold formatted amounts or the not-available text.
        Dim SummaryTab As DataTable = New DataTable

        With SummaryTab
            .Clear()
            .Columns.Clear()

            .Columns.Add("CapAss", GetType(String))
            .Columns.Add("T10PrimeCapAss", GetType(String))
            .Columns.Add("T15PrimeCapAss", GetType(String))
            .Columns.Add("T20PrimeCapAss", GetType(String))
            .Columns.Add("T25PrimeCapAss", GetType(String))
            .Columns.Add("T30PrimeCapAss", GetType(String))
            .Columns.Add("T80PrimeCapAss", GetType(String))

        End With


        If frmSummary.VieCapital1T10.CapAss > 0 Then

            ' The first column shows the insured amount without cents. The other columns show the
            ' monthly premium for each term from 10 to 80.
            SummaryTab.Rows.Add(FORMATER_Dollar_PasCenne(frmSummary.VieCapital1T10.CapAss), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital1T10), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital1T15), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital1T20), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital1T25), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital1T30), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital1T80))

        End If

        If frmSummary.VieCapital1RdpT10.CapAss > 0 Then

            ' RDP rows show a label instead of an amount: mWithRDP15 when the T10 entry's option
            ' is "15", and mWithRDP65 for any other value, including empty.
            SummaryTab.Rows.Add(IIf(frmSummary.VieCapital1RdpT10.RdpOption = "15", mWithRDP15, mWithRDP65), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital1RdpT10), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital1RdpT15), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital1RdpT20), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital1RdpT25), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital1RdpT30), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital1RdpT80))

        End If

        If frmSummary.VieCapital2T10.CapAss > 0 Then

            SummaryTab.Rows.Add(FORMATER_Dollar_PasCenne(frmSummary.VieCapital2T10.CapAss), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital2T10), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital2T15), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital2T20), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital2T25), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital2T30), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital2T80))

        End If

        If frmSummary.VieCapital2RdpT10.CapAss > 0 Then

            SummaryTab.Rows.Add(IIf(frmSummary.VieCapital2RdpT10.RdpOption = "15", mWithRDP15, mWithRDP65), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital2RdpT10), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital2RdpT15), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital2RdpT20), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital2RdpT25), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital2RdpT30), _
                                                         PremiumOrEmptyVie(frmSummary.VieCapital2RdpT80))
        End If

        ' Clearing the connection string and record source makes the subreport take its rows from
        ' the in-memory table instead of a database query.
        With C1R_Multi.Fields(subReportVieClient).Subreport

            .DataSource.ConnectionString = ""
            .DataSource.RecordSource = ""
            .DataSource.Recordset = SummaryTab

            ' The subreport caption is copied from the summary form's life configuration label.
            .Fields("vie_Exo1").Text = frmSummary.lblConfigVie.Text

        End With


    End Sub

    ''' <summary>
    ''' Returns mNotAvailable when an RDP entry has no positive RDP premium, or when the premium
    ''' without fees is not positive, or when the monthly total is under 12. For example, a total of
    ''' 11.99 prints as not available, while a total of 12 with 10.50 before fees prints as a dollar
    ''' amount with cents. VB's And/Or evaluate every operand.
    ''' </summary>
    Private Function PremiumOrEmptyVie(ByVal vieTaux As CT10T20Taux) As String

        If (vieTaux.RDP And vieTaux.PrimeRdp <= 0) Or _
        Not (vieTaux.PrimeTotalMensSansFrais > 0 And vieTaux.PrimeTotalMens >= 12) Then
            Return mNotAvailable
        End If

        Return FORMATER_Dollar_AvecCenne(vieTaux.PrimeTotalMens)

    End Function

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++MG
    Private Sub ClientReportMg(ByVal subReportMgClient As String, _
                               ByVal frmSummary As F_MultiSummary, ByVal frmConfiguration As F_MultiConfig)


        ' Same show/hide rule as the life product, driven by the critical-illness checkbox.
        If frmConfiguration.chk_MaladieGrave.Checked Then
            ClientReportMgLine(subReportMgClient, frmSummary)
            C1R_Multi.Fields(subReportMgClient).Visible = True
        Else
            C1R_Multi.Fields(subReportMgClient).Visible = False
        End If


    End Sub

    ''' <summary>
    ''' The first parameter receives the critical-illness subreport field name from ClientReportMg.
    ''' Rows follow the life layout, but the last column is term 75 instead of 80.
    ''' </summary>
    Private Sub ClientReportMgLine(ByVal subReportVieClient As String, _
                                   ByVal frmSummary As F_MultiSummary)

        Dim SummaryTab As DataTable = New DataTable
        Dim DetailsMG As String = ""

        With SummaryTab
            .Clear()
            .Columns.Clear()

            .Columns.Add("CapAss", GetType(String))
            .Columns.Add("T10PrimeCapAss", GetType(String))
            .Columns.Add("T15PrimeCapAss", GetType(String))
            .Columns.Add("T20PrimeCapAss", GetType(String))
            .Columns.Add("T25PrimeCapAss", GetType(String))
            .Columns.Add("T30PrimeCapAss", GetType(String))
            .Columns.Add("T75PrimeCapAss", GetType(String))

        End With

        If frmSummary.MgCapital1T10.CapAss > 0 Then

            ' DetailsMG is overwritten for each row added, so the label shows the details of the
            ' last present row in the order capital 1, capital 1 RDP, capital 2, capital 2 RDP. It
            ' stays empty when no row is added.
            DetailsMG = MaladiesGravesConfigDetails(frmSummary.MgCapital1T10)

            SummaryTab.Rows.Add(FORMATER_Dollar_PasCenne(frmSummary.MgCapital1T10.CapAss), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital1T10), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital1T15), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital1T20), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital1T25), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital1T30), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital1T75))

        End If

        If frmSummary.MgCapital1RdpT10.CapAss > 0 Then

            DetailsMG = MaladiesGravesConfigDetails(frmSummary.MgCapital1RdpT10)

            ' Same RDP label rule as the life table: option "15" gives mWithRDP15, anything else
            ' gives mWithRDP65.
            SummaryTab.Rows.Add(IIf(frmSummary.MgCapital1RdpT10.RdpOption = "15", mWithRDP15, mWithRDP65), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital1RdpT10), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital1RdpT15), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital1RdpT20), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital1RdpT25), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital1RdpT30), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital1RdpT75))

        End If

        If frmSummary.MgCapital2T10.CapAss > 0 Then

            DetailsMG = MaladiesGravesConfigDetails(frmSummary.MgCapital2T10)
            SummaryTab.Rows.Add(FORMATER_Dollar_PasCenne(frmSummary.MgCapital2T10.CapAss), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital2T10), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital2T15), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital2T20), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital2T25), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital2T30), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital2T75))
        End If

        If frmSummary.MgCapital2RdpT10.CapAss > 0 Then
            DetailsMG = MaladiesGravesConfigDetails(frmSummary.MgCapital2RdpT10)

            SummaryTab.Rows.Add(IIf(frmSummary.MgCapital2RdpT10.RdpOption = "15", mWithRDP15, mWithRDP65), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital2RdpT10), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital2RdpT15), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital2RdpT20), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital2RdpT25), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital2RdpT30), _
                                                         PremiumOrEmptyMg(frmSummary.MgCapital2RdpT75))
        End If

        ' The table is bound the same way as in the life subreport, with connection and record
        ' source cleared.
        With C1R_Multi.Fields(subReportVieClient).Subreport

            .DataSource.ConnectionString = ""
            .DataSource.RecordSource = ""
            .DataSource.Recordset = SummaryTab

            .Fields("mg_Exo1").Text = frmSummary.lblConfigMg.Text
            ' Shows the details string kept from the last row added, or an empty label when the
            ' table has no rows.
            .Fields("label_DetailsMG").Text = DetailsMG

        End With

    End Sub

End Class
