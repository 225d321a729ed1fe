' Builds a term life insurance proposal as a PDF from a C1Report whose subreports are filled with
' the policy values inherited from C_T10T20_Info. Traiter_Rap is the entry point: it hides every
' subreport, sets the language strings, fills and shows only the sections that are switched on,
' renders once to count pages, writes the footer values and renders again to a temporary PDF. The
' section fillers build in-memory DataTables (premium summary, renewal schedule, premium-refund
' tax table) and bind them as subreport recordsets, and the requirements text comes from an OleDb
' query. Running totals, language strings and the first-section flag are written by earlier steps
' and read by later ones, so the call order inside Traiter_Rap matters. Option Compare Text makes
' every string comparison in the file case-insensitive, including the language, sex, smoker and
' refund-option checks.
Option Compare Text

Imports System.Data.OleDb
Imports System.Text
Imports C1.C1Report
Imports System.IO
Imports System.Drawing.Printing

Public Class C_T10T20Rap
    Inherits C_T10T20_Info

    ''' <summary>
    ''' Prefix shown in every error message box raised by this class, so a message can be traced
    ''' back to this report.
    ''' </summary>
    Private Const cMOD_NAME As String = " Classe T10T20 Rapport "
    ''' <summary>
    ''' Product identifier passed to the barcode encoder in the summary section; it is also written
    ''' as the term value of the T10 rows in the renewal table.
    ''' </summary>
    Private Const sPROD_ID As String = "10"
    ''' <summary>
    ''' Encoding version passed to the barcode encoder together with the product identifier.
    ''' </summary>
    Private Const sENCODING_VERSION As String = "1"

    ''' <summary>
    ''' Report definition to fill; the caller must assign it before Traiter_Rap, and it must contain
    ''' every named field and subreport used below. Traiter_Rap sets it to Nothing when it finishes,
    ''' so each run needs a newly assigned report.
    ''' </summary>
    Public T10T20_C1RAP As C1Report

    ''' <summary>
    ''' Client and representative whose name, address, phone, sex, age and smoker status are copied
    ''' into the cover, summary, renewal and tax sections.
    ''' </summary>
    Public Rap_Client As c_Client = New c_Client
    Public Rap_Rep As c_Representant = New c_Representant
    ''' <summary>
    ''' Set to False when a run starts and to True in Traiter_Rap's Finally block, so it turns True
    ''' even after a failed run.
    ''' </summary>
    Public Rap_Terminee As Boolean = False

    ''' <summary>
    ''' Section switches set by the caller before Traiter_Rap; a True flag makes Traiter_Rap fill
    ''' and show the matching subreport, which otherwise stays hidden because
    ''' Init_DataSources_SubRap hides them all first.
    ''' </summary>
    Public b_Sec_Couv As Boolean = False
    Public b_Sec_Somaire As Boolean = False
    Public b_Sec_Resume As Boolean = False
    Public b_Sec_RabaisPossibles As Boolean = False
    Public b_Sec_DescComplete As Boolean = False
    Public b_Sec_Taux_Renouvellement As Boolean = False
    Public b_Sec_DescSousAlter As Boolean = False

    ''' <summary>
    ''' Read unconditionally by Traiter_Rap for the insured capital type that decides the
    ''' premium-refund tax section, and by the discounts section for the monthly life premium.
    ''' </summary>
    Public m_SelectedOptions As SelectedOptions
    Private m_dt_T10T20_SiegeSocial As New DataTable

    ''' <summary>
    ''' Localized labels built in the constructor's language; used for coverage names, term text and
    ''' the issue-age message.
    ''' </summary>
    Private oT10T20_Labels As C_T10T20_Labels

    ''' <summary>
    ''' Language-dependent strings filled by RAP_Init_Langue from g_s_Lang; they stay empty until
    ''' that runs, so Get_SexeCd, Get_FumeurCd and the requirements fallback return empty text if
    ''' used earlier or if g_s_Lang is neither "F" nor "A".
    ''' </summary>
    Private m_sOui As String = ""
    Private m_sNon As String = ""
    Private m_sHomme As String = ""
    Private m_sFemme As String = ""
    Private m_sExigencesSelectionDefaut As String = ""

    ''' <summary>
    ''' True until the summary section takes the first position of the report; Traiter_Rap resets it
    ''' at the start of every run.
    ''' </summary>
    Private m_bPremiereSection As Boolean = True
    ''' <summary>
    ''' Constructeur de la classe T10T20
    ''' Initialise le gestionnaire de nom de formulaire en fonction de la langue recue en parametre
    ''' </summary>
    ''' <param name="peLanguage"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal peLanguage As C_T10T20_Labels.eLanguage)
        MyBase.New()
        ' The labels follow the language given here, while RAP_Init_Langue and the date formats
        ' follow the global g_s_Lang, so the two can differ if the caller passes a language other
        ' than the global one.
        oT10T20_Labels = New C_T10T20_Labels(peLanguage)
    End Sub
    ''' <summary>
    ''' Fills the enabled sections, renders the report to a timestamped PDF in the temp folder,
    ''' optionally opens it, and returns True on success. psPDFFileName receives the PDF path only
    ''' when rendering succeeded; on any failure the exception is shown in a message box, the
    ''' function returns False and the path stays empty.
    ''' </summary>
    Friend Function Traiter_Rap(ByRef psPDFFileName As String, ByVal pbLaunchReport As Boolean) As Boolean


        Dim bResult As Boolean = False
        Dim nPageNbr As Integer = 0
        Dim sLocalFile As String = ""
        Dim sTempPDFFilename As String
        Dim sTempPath As String = Path.GetTempPath()
        sTempPDFFilename = ""

        Try
            ' Reset per run so the summary section can again take the top of the first page and
            ' callers see the report as in progress.
            m_bPremiereSection = True
            Rap_Terminee = False

            ' Must run before the section fillers: it hides every subreport and clears its data
            ' source, so only the sections filled below become visible.
            Init_DataSources_SubRap()

            ' Runs before any section because Get_SexeCd, Get_FumeurCd and the requirements
            ' fallback read the strings it sets.
            RAP_Init_Langue()

            If b_Sec_Couv = True Then
                RAP_Sec_Couv()
            End If

            If b_Sec_Somaire = True Then
                RAP_Sec_Sommaire()
            End If

            If b_Sec_RabaisPossibles Then
                RAP_Sec_RabaisPossibles()
            End If

            ' The renewal schedule is skipped whenever the T80 term is selected, even when its
            ' flag is set.
            If b_Sec_Taux_Renouvellement And Not T10T20_T80 Then
                RAP_Sec_Renouvellement()
            End If

            ' The premium-refund tax section has no flag of its own; it is added only when the
            ' selected capital type is one of the two refund variants.
            If (m_SelectedOptions.VieInsuredCapital = CapitalType.Capital1Rdp) Or (m_SelectedOptions.VieInsuredCapital = CapitalType.Capital2Rdp) Then
                RAP_Sec_ImpotRDP()
            End If

            If b_Sec_DescComplete Then
                RAP_Description_Complete()
            End If

            ' The first render only computes the page count; the footer fields below need it, and
            ' RenderToFile renders again with those values in place.
            T10T20_C1RAP.Render()
            nPageNbr = T10T20_C1RAP.GetPageCount
            ' Footer values are set after the first render so that the total page count is known
            ' when the PDF is produced.
            T10T20_C1RAP.Sections.PageFooter.Fields.Item("PR_txt_Date").Value = Get_Date_Formatee()
            T10T20_C1RAP.Sections.PageFooter.Fields.Item("PR_txt_Page2").Value = nPageNbr.ToString
            T10T20_C1RAP.Sections.PageFooter.Fields.Item("PR_lbl_Version").Value = GetVersion()
            ' The file name carries the current time down to the second, for example
            ' TempVie_5_3_2024_14_07_09.pdf under the user's temp folder.
            sTempPDFFilename = sTempPath + "TempVie_" + Date.Now.ToString("dd_M_yyyy_HH_mm_ss") + ".pdf"
            T10T20_C1RAP.RenderToFile(sTempPDFFilename, FileFormatEnum.PDF)
            sLocalFile = sTempPDFFilename
            If pbLaunchReport Then
                ' Opens the PDF with the program the system associates with the .pdf extension.
                Process.Start(sTempPDFFilename)
            End If
            ' Clears the report definition once the file exists; the report object itself is
            ' released in the Finally block.
            T10T20_C1RAP.Clear()
            bResult = True

            zCollectGarbage()

        Catch objException As Exception
            MsgBox(cMOD_NAME & vbCrLf & _
                   " Sub Traiter_Rap()" & vbCrLf & _
                   " Etape =  sEtape " & vbCrLf & _
                   objException.Message _
                    , MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            ' Runs on success and failure alike: marks the run finished, sets the return value,
            ' releases the report and the data tables, so a second call needs a new report
            ' assignment.
            Rap_Terminee = True
            Traiter_Rap = bResult
            T10T20_C1RAP = Nothing
            CleanDataTables()
            zCollectGarbage()
        End Try
        ' Assigned after the Try block so the caller gets the path only when RenderToFile
        ' completed; otherwise it receives an empty string.
        psPDFFileName = sLocalFile
    End Function

    ''' <summary>
    ''' Sets the yes/no words, the sex letters and the default requirements text for French ("F") or
    ''' English ("A"); with any other value of g_s_Lang the strings keep their previous contents.
    ''' </summary>
    Private Sub RAP_Init_Langue()
        Try
            Select Case g_s_Lang
                Case "F"
                    m_sOui = "Oui"
                    m_sNon = "Non"
                    m_sHomme = "H"
                    m_sFemme = "F"
                    m_sExigencesSelectionDefaut = "Communiquer avec le Siège Social"
                Case "A"
                    m_sOui = "Yes"
                    m_sNon = "No"
                    m_sHomme = "M"
                    m_sFemme = "F"
                    m_sExigencesSelectionDefaut = "Contact the Head Office"
            End Select
        Catch objException As Exception
            MsgBox(cMOD_NAME & vbCrLf & _
                   " Sub  Init_Langue()" & vbCrLf & _
                   " Etape =  sEtape " & vbCrLf & _
                   objException.Message _
                    , MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Shows three fixed monthly discounts against the monthly life premium, each as premium,
    ''' negated discount and net total. Example: a monthly amount of 50.00 gives totals of 43.25,
    ''' 46.63 and 43.25 for the first, second and third lines.
    ''' </summary>
    Private Sub RAP_Sec_RabaisPossibles()
        Dim cRabaisAuto_ProtectionBL As Decimal = 6.75D
        Dim cRabaisAuto_EnfantsNeLs As Decimal = 3.37D
        Dim cRabaisAuto_ProtegeSUV As Decimal = 6.75D
        Dim cPrimeMens_VieTotal As Decimal = m_SelectedOptions.VieMonthlyAmount

        Dim sPrimeMens_VieTotal_ProtectionBL As String = FORMATER_Dollar_AvecCenne(cPrimeMens_VieTotal)
        Dim sPrimeMens_VieTotal_EnfantsNeLs As String = FORMATER_Dollar_AvecCenne(cPrimeMens_VieTotal)
        Dim sPrimeMens_VieTotal_ProtecteSUV As String = FORMATER_Dollar_AvecCenne(cPrimeMens_VieTotal)

        ' Discounts are negated so the report shows them as deductions, for example 6.75 becomes
        ' -6.75 before formatting.
        Dim sRabaisMens_VieTotal_ProtectionBL As String = FORMATER_Dollar_AvecCenne(cRabaisAuto_ProtectionBL * -1)
        Dim sRabaisMens_VieTotal_EnfantsNeLs As String = FORMATER_Dollar_AvecCenne(cRabaisAuto_EnfantsNeLs * -1)
        Dim sRabaisMens_VieTotal_ProtecteSUV As String = FORMATER_Dollar_AvecCenne(cRabaisAuto_ProtegeSUV * -1)

        Dim sTotal_VieTotal_ProtectionBL As String = FORMATER_Dollar_AvecCenne(cPrimeMens_VieTotal - cRabaisAuto_ProtectionBL)
        Dim sTotal_VieTotal_EnfantsNeLs As String = FORMATER_Dollar_AvecCenne(cPrimeMens_VieTotal - cRabaisAuto_EnfantsNeLs)
        Dim sTotal_VieTotal_ProtecteSUV As String = FORMATER_Dollar_AvecCenne(cPrimeMens_VieTotal - cRabaisAuto_ProtegeSUV)
        Dim oReport1 As C1.C1Report.Field
        oReport1 = Me.T10T20_C1RAP.Fields("sub_RabaisPossibles")
        ' Emptying the connection and record source keeps the subreport from loading data; it only
        ' displays the label texts set below.
        oReport1.Subreport.DataSource.ConnectionString = ""
        oReport1.Subreport.DataSource.RecordSource = ""

        oReport1.Visible = True

        With oReport1.Subreport
            .Fields("lbl_rp_prot_1").Text = sPrimeMens_VieTotal_ProtectionBL
            .Fields("lbl_rp_prot_2").Text = sPrimeMens_VieTotal_EnfantsNeLs
            .Fields("lbl_rp_prot_3").Text = sPrimeMens_VieTotal_ProtecteSUV

            .Fields("lbl_rp_rabais_1").Text = sRabaisMens_VieTotal_ProtectionBL
            .Fields("lbl_rp_rabais_2").Text = sRabaisMens_VieTotal_EnfantsNeLs
            .Fields("lbl_rp_rabais_3").Text = sRabaisMens_VieTotal_ProtecteSUV

            .Fields("lbl_rp_tot_1").Text = sTotal_VieTotal_ProtectionBL
            .Fields("lbl_rp_tot_2").Text = sTotal_VieTotal_EnfantsNeLs
            .Fields("lbl_rp_tot_3").Text = sTotal_VieTotal_ProtecteSUV
        End With

    End Sub

    ''' <summary>
    ''' Builds the premium-refund tax table for the selected term and binds it to the tax subreport,
    ''' with the client header and the insured capital. The T80 term uses a single row at age 65,
    ''' every other case uses buildImpotRdp15.
    ''' </summary>
    Private Sub RAP_Sec_ImpotRDP()

        Dim dtImpotRDP As New DataTable
        Dim bVieWorkTestImpot_Single65_2 As Boolean
        Dim nAgeAtteint As Integer
        Dim Cap As Decimal
        With dtImpotRDP
            .Clear()
            .Columns.Clear()
            .Columns.Add("Age_Atteint", GetType(String))
            .Columns.Add("Total_paye", GetType(String))
            .Columns.Add("Prestation_Rdp", GetType(String))
            .Columns.Add("Montant_Imposable", GetType(String))
            .Columns.Add("Pourcent_Imposable", GetType(String))
        End With
        ' The first selected term among T15, T30 and T80 sets the age shown in the title and the
        ' capital; the limit notes are shown for T15 and T30 only. With none of them selected the
        ' age and capital stay 0.
        If T10T20_T15 Then
            nAgeAtteint = 15
            Cap = T10T20_T15_CapAss
            bVieWorkTestImpot_Single65_2 = True
        ElseIf T10T20_T30 Then
            nAgeAtteint = 30
            Cap = T10T20_T30_CapAss
            bVieWorkTestImpot_Single65_2 = True
        ElseIf T10T20_T80 Then
            nAgeAtteint = 80
            Cap = T10T20_T80_CapAss
            bVieWorkTestImpot_Single65_2 = False

        End If
        ' T80 is checked on its own, so it decides the table builder even if another term flag is
        ' also set.
        If T10T20_T80 Then
            buildImpotRdp65(dtImpotRDP)
        Else
            buildImpotRdp15(dtImpotRDP)
        End If

        Dim oReport1 As C1.C1Report.Field
        oReport1 = Me.T10T20_C1RAP.Fields("sub_ImpotRDP")
        With oReport1.Subreport

            .Fields("lbl_irdp_Desc").Text = UCase(oT10T20_Labels.Assurance_vie_temporaire) & " " & nAgeAtteint & " " & UCase(oT10T20_Labels.Ans)
            .Fields("lblNomClient_TR").Text = Rap_Client.Nom & " " & Rap_Client.Prenom & ", " & oT10T20_Labels.Assurance_vie_temporaire & " " & nAgeAtteint & " " & oT10T20_Labels.Ans
            .Fields("lbl_irdp_limit1").Visible = bVieWorkTestImpot_Single65_2
            .Fields("lbl_irdp_limit2").Visible = bVieWorkTestImpot_Single65_2

            .Fields("lblSexeClient_TR").Text = Get_SexeCd(Rap_Client.Sexe)
            .Fields("lblAgeClient_TR").Text = Rap_Client.Age_DA.ToString
            .Fields("lblFumeurClient_TR").Text = Get_FumeurCd(Rap_Client.Fumeur)
            ' Under 18 the smoker label and value are hidden, the same rule the summary and
            ' renewal sections apply.
            If Rap_Client.Age_DA < 18 Then
                .Fields("lblFumeur").Visible = False
                .Fields("lblFumeurClient_TR").Visible = False
            End If

            .Fields("lbl_irdp_CapAss").Text = FORMATER_Dollar_AvecCenne(Cap)
            .DataSource.ConnectionString = ""
            .DataSource.RecordSource = ""

            ' Binding the DataTable as the recordset makes the subreport print one detail line per
            ' row built above.
            .DataSource.Recordset = dtImpotRDP

        End With

        oReport1.Visible = True
        ' The tax section always starts on a new page.
        oReport1.ForcePageBreak = C1.C1Report.ForcePageBreakEnum.Before

    End Sub

    ''' <summary>
    ''' Adds a single row for age 65: total premiums paid up to 65, the refund amount, and the
    ''' taxable part of that refund expressed in dollars and as a percentage.
    ''' </summary>
    Private Sub buildImpotRdp65(ByRef podt As DataTable)

        Dim oRow As System.Data.DataRow = podt.NewRow
        Dim nAge As Integer = 65
        Dim nDureeProgramme As Integer
        oRow("Age_Atteint") = nAge
        ' Years from the current age to 65; for a client aged 45 this is 20, and every amount
        ' below is an annual amount multiplied by it.
        nDureeProgramme = nAge - Me.T10T20_Age
        ' Total paid includes the administration fee; with annual life 300, refund 100, DMA 50,
        ' waiver 50 and fee 60 over 20 years the total is 11,200.
        Dim nTotPrimeEncaisse As Decimal = (Me.T10T20_PrimeVieT80Annuel + _
                                        Me.T10T20_PrimeRDPAnnuel + _
                                        Me.T10T20_PrimeDMAAnnuel + _
                                        Me.T10T20_PrimeExoT80Annuel + _
                                        Me.T10T20_FraisAdminAnnuel) * nDureeProgramme

        oRow("Total_paye") = FORMATER_Dollar_AvecCenne(nTotPrimeEncaisse)

        Dim nPrimeTotRdp As Decimal = Me.T10T20_PrimeVieT80Annuel + _
                                Me.T10T20_PrimeDMAAnnuel + _
                                Me.T10T20_PrimeExoT80Annuel + _
                                Me.T10T20_PrimeRDPAnnuel

        ' The refund excludes the administration fee; with the same figures it is 500 × 20 =
        ' 10,000.
        Dim nMontPrestationRDP As Decimal = nPrimeTotRdp * nDureeProgramme
        ' Above age 40 only 75 % of the premiums are refunded, so the 10,000 above becomes 7,500
        ' for a client aged 45.
        If Me.T10T20_Age > 40 Then
            nMontPrestationRDP = nMontPrestationRDP * 0.75D
        End If
        oRow("Prestation_Rdp") = FORMATER_Dollar_AvecCenne(nMontPrestationRDP)

        ' Only the life and refund premiums enter this base, the amount compared with the net cost
        ' of insurance.
        Dim nPrimeVie65 As Decimal = (Me.T10T20_PrimeVieT80Annuel + Me.T10T20_PrimeRDPAnnuel) * nDureeProgramme

        Dim oCnap As CT10T20Cnap = New CT10T20Cnap
        Dim Taux As Double
        ' The rate returned is per 1,000 of capital, for the T80 term over the years to 65.
        Taux = oCnap.GetCNAP(eT10T20.T80, _
                            Me.T10T20_Sexe, _
                            Me.T10T20_Fumeur, _
                            Me.T10T20_Age, _
                            nDureeProgramme, _
                            Me.T10T20_T80_CapAss)

        ' Net cost of insurance rounded to cents; a capital of 100,000 and a rate of 20 give
        ' 2,000.
        Dim nCoutNetAss As Decimal = M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_T80_CapAss * (Taux / 1000))

        ' Premiums above the net cost, floored at zero: 8,000 − 2,000 = 6,000 with the example
        ' figures.
        Dim nMontantImposable As Decimal = nPrimeVie65 - nCoutNetAss
        If nMontantImposable <= 0 Then
            nMontantImposable = 0
        End If

        ' Taxable part of the refund is the refund less that excess, floored at zero: 7,500 −
        ' 6,000 = 1,500.
        Dim nMontantImposableRDP As Decimal = nMontPrestationRDP - nMontantImposable
        If nMontantImposableRDP <= 0 Then
            nMontantImposableRDP = 0
        End If
        oRow("Montant_Imposable") = FORMATER_Dollar_AvecCenne(nMontantImposableRDP)
        ' Percentage of the refund that is taxable, rounded to two decimals: 1,500 / 7,500 gives
        ' 20 %. The division relies on a non-zero refund amount.
        oRow("Pourcent_Imposable") = M_T10T20.ArrondirMtDecimal_2decimalesT10T20(((nMontantImposableRDP / nMontPrestationRDP) * 100)) & " %"

        podt.Rows.Add(oRow)
    End Sub

    ''' <summary>
    ''' Adds up to two rows for 15-year refund periods counted from the current age, stopping once
    ''' the age passes 65. Each row shows premiums paid over 15 years, 75 % of them as the refund,
    ''' and the taxable part of that refund after the amounts already refunded and taxed in earlier
    ''' rows.
    ''' </summary>
    Private Sub buildImpotRdp15(ByRef podt As DataTable)
        Dim nTotPrimesTotalTerme As Decimal
        Dim nTotPrestationRdp As Decimal
        Dim nTotMontantImposable As Decimal

        Dim oCalcPrimesT10T20 As CT10T20Taux

        oCalcPrimesT10T20 = New CT10T20Taux
        With oCalcPrimesT10T20
            .Frais = Me.T10T20_FraisAdminAnnuel
            ' The sex and smoker codes of the policy are turned into the rate calculator's values;
            ' any sex other than "F" is treated as male.
            If UCase(Me.T10T20_Sexe) = UCase("F") Then .Sexe = eSexe.Femme Else .Sexe = eSexe.Homme
            If UCase(Me.T10T20_Fumeur) = UCase("Oui") Then .Fumeur = True Else .Fumeur = False
            .AgeDA = Me.T10T20_Age
            .Exoneration = Me.T10T20_ExoPrimes
            .RDP = Me.T10T20_RDP
            .RdpOption = Me.T10T20_RDP_Option
            .DMA = Me.T10T20_DMA
            .CapAssDMA = Me.T10T20_DMA_CapAss
        End With

        ' The refund period is 15 years for every term handled here, including T30.
        Dim nAgeProgramme As Integer = 15
        ' Calcul des primes pour les TCAV15
        If Me.T10T20_T15 Then
            oCalcPrimesT10T20.HasT15 = Me.T10T20_T15
            oCalcPrimesT10T20.T10T20 = eT10T20.T15
            oCalcPrimesT10T20.CapAss = Me.T10T20_T15_CapAss
        ElseIf Me.T10T20_T30 Then
            oCalcPrimesT10T20.HasT30 = Me.T10T20_T30
            oCalcPrimesT10T20.T10T20 = eT10T20.T30
            oCalcPrimesT10T20.CapAss = Me.T10T20_T30_CapAss

        End If

        nTotPrimesTotalTerme = 0
        nTotPrestationRdp = 0
        nTotMontantImposable = 0
        Dim nSommeAssCumulative As Double = 0

        Dim oService As CT10T20Cnap
        oService = New CT10T20Cnap

        Dim nVariation = 1
        Dim nAge As Integer
        Dim oRow As System.Data.DataRow

        nAge = Me.T10T20_Age + nAgeProgramme
        ' nVariation starts at 1 and is incremented first, so at most two rows are produced; a
        ' client aged 30 gets rows at 45 and 60, a client aged 40 gets only the row at 55 because
        ' the next age, 70, is over 65.
        While nAge <= 65 And nVariation <= 2

            nVariation = nVariation + 1

            oRow = podt.NewRow

            oRow("Age_Atteint") = nAge
            ' The duration is 0 on the first row and 15 on the second.
            oCalcPrimesT10T20.Duree = nAge - Me.T10T20_Age - nAgeProgramme
            ' For T30 the premiums are computed only on the first pass, since nVariation is
            ' already 3 on the second one; the second row then reuses the first row's premiums.
            If Me.T10T20_T30 Then
                If nVariation <= 2 Then
                    oCalcPrimesT10T20.CalcPrimes(False)
                End If
            Else
                oCalcPrimesT10T20.CalcPrimes(False)

            End If

            '   Prime vie(30 ans )
            '+ prime DMA
            '+ prime exo
            '+ prime RDP
            '+ frais annuels

            Dim nPrimeTot = oCalcPrimesT10T20.PrimeVie + _
                oCalcPrimesT10T20.PrimeDMA + _
                        oCalcPrimesT10T20.PrimeExo + _
                        oCalcPrimesT10T20.PrimeRdp
            ' Fifteen years of premiums plus the annual fee; annual premiums of 400 and a fee of
            ' 60 give 6,900.
            Dim nTotalPrimeMensualiseeAnnuelle As Decimal = _
                    (nPrimeTot + Me.T10T20_FraisAdminAnnuel) * nAgeProgramme
            oRow("Total_paye") = FORMATER_Dollar_AvecCenne(nTotalPrimeMensualiseeAnnuelle)


            ' The refund is 75 % of fifteen years of premiums without the fee: 400 × 15 × 0.75 =
            ' 4,500.
            Dim nRdpTotTermin As Decimal = _
                    ((nPrimeTot) * nAgeProgramme) * 0.75D

            oRow("Prestation_Rdp") = FORMATER_Dollar_AvecCenne(nRdpTotTermin)

            ' Life and refund premiums are accumulated across rows, so the second row compares
            ' thirty years of them with the net cost.
            nSommeAssCumulative = nSommeAssCumulative + _
                            ((oCalcPrimesT10T20.PrimeVie + _
                            oCalcPrimesT10T20.PrimeRdp) * nAgeProgramme)

            ' The rate per 1,000 covers the whole time from the current age to the age of this
            ' row, matching the cumulative premiums above.
            Dim nCoutNetAssCumulative As Double = oService.GetCNAP(oCalcPrimesT10T20.T10T20, _
                            oCalcPrimesT10T20.Sexe, _
                            oCalcPrimesT10T20.Fumeur, _
                            oCalcPrimesT10T20.AgeDA, _
                            nAge - Me.T10T20_Age, _
                            oCalcPrimesT10T20.CapAss)

            Dim dCoutNetAss As Double = _
                        M_T10T20.ArrondirMtDecimal_2decimalesT10T20(oCalcPrimesT10T20.CapAss * _
                                    (nCoutNetAssCumulative / 1000))

            ' Cumulative premiums less net cost, adjusted by the amounts already taxed and
            ' refunded in earlier rows, floored at zero below.
            Dim nPreMoinsCoutNetCumul As Double = _
                  nSommeAssCumulative - dCoutNetAss + nTotMontantImposable - nTotPrestationRdp


            If nPreMoinsCoutNetCumul < 0 Then
                nPreMoinsCoutNetCumul = 0
            End If

            ' Taxable part of this row's refund, rounded and floored at zero; with a refund of
            ' 4,500 and an excess of 3,000 it is 1,500.
            Dim nMontantImposableCumul As Decimal = M_T10T20.ArrondirMtDecimal_2decimalesT10T20(nRdpTotTermin - nPreMoinsCoutNetCumul)

            If nMontantImposableCumul <= 0 Then
                nMontantImposableCumul = 0
            End If

            oRow("Montant_Imposable") = FORMATER_Dollar_AvecCenne(nMontantImposableCumul)
            ' Shares the same rule as the T80 table: 1,500 of 4,500 prints as 33.33 %.
            oRow("Pourcent_Imposable") = M_T10T20.ArrondirMtDecimal_2decimalesT10T20(((nMontantImposableCumul / nRdpTotTermin) * 100)) & " %"

            podt.Rows.Add(oRow)
            ' Refunded and taxable amounts are carried forward so the next row only counts what
            ' has not yet been refunded or taxed.
            nAge = nAge + nAgeProgramme
            nTotPrestationRdp = nTotPrestationRdp + nRdpTotTermin
            nTotMontantImposable = nTotMontantImposable + nMontantImposableCumul

        End While
    End Sub

    ''' <summary>
    ''' Shows the complete description subreport and turns on only the paragraphs that match the
    ''' chosen coverages: all-terms or T80 text, and the DMA, waiver and 15- or 65-year refund
    ''' notes.
    ''' </summary>
    Private Sub RAP_Description_Complete()
        Dim oReport1 As C1.C1Report.Field

        oReport1 = Me.T10T20_C1RAP.Fields("sub_Description_Complete")
        oReport1.Subreport.DataSource.ConnectionString = ""
        oReport1.Subreport.DataSource.RecordSource = ""

        oReport1.Visible = True
        With oReport1.Subreport
            .Fields("lbl_Desc_AllTerms").Visible = Not T10T20_T80
            .Fields("lbl_Desc_Terms80").Visible = T10T20_T80
            .Fields("lbl_GarDMA").Visible = Me.T10T20_DMA
            .Fields("lbl_GarExo").Visible = Me.T10T20_ExoPrimes
            ' The refund option is compared as text; with Option Compare Text this comparison is
            ' case-insensitive.
            .Fields("lbl_Rdp15").Visible = Me.T10T20_RDP And (Me.T10T20_RDP_Option = "15")
            .Fields("lbl_Rdp65").Visible = Me.T10T20_RDP And (Me.T10T20_RDP_Option = "65")

        End With

        oReport1 = Nothing

    End Sub

    ''' <summary>
    ''' Puts the report in its starting state: the header is hidden with zero height, the main
    ''' report and every subreport lose their data source and are hidden, and the page footer gets
    ''' its script. Every section filler relies on this having run first.
    ''' </summary>
    Private Sub Init_DataSources_SubRap()
        Try

            With Me.T10T20_C1RAP
                ' The header stays hidden unless the cover section turns it back on.
                .Sections.Header.Visible = False
                .Sections.Header.Height = 0
                .DataSource.ConnectionString = ""
                .DataSource.RecordSource = ""
            End With

            With Me.T10T20_C1RAP.Fields("sub_PageCouverture")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Me.T10T20_C1RAP.Fields("sub_Sommaire")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Me.T10T20_C1RAP.Fields("sub_Taux_Renouvellement")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Me.T10T20_C1RAP.Fields("sub_ImpotRDP")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Me.T10T20_C1RAP.Fields("sub_RabaisPossibles")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Me.T10T20_C1RAP.Fields("sub_Description_Complete")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With


            ' Report script run when each page footer is formatted: pages beyond txtNbrPages get
            ' an empty page number and page count; Convert.ToChar(34) inserts the double quotes
            ' that form the script's empty-string literal.
            With Me.T10T20_C1RAP.Sections.PageFooter
                .OnFormat = "If Page <= txtNbrPages Then" & vbCrLf & _
                        " txtNbrPages = txtNbrPages" & vbCrLf & _
                        "ELSE" & vbCrLf & _
                        " txtPage = " & Convert.ToChar(34) & Convert.ToChar(34) & vbCrLf & _
                        " txtNbrPages = " & Convert.ToChar(34) & Convert.ToChar(34) & vbCrLf & _
                        "End IF"
            End With


        Catch objException As Exception

            MsgBox(cMOD_NAME & vbCrLf & _
                   " Sub Init_DataSources_SubRap" & vbCrLf & _
                   " Etape =  sEtape " & vbCrLf & _
                    objException.Message, _
                    MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub


    ''' <summary>
    ''' Turns the report header back on, shows the cover subreport with the client's name, address
    ''' and phone, and forces a page break after it so the next section starts on a new page.
    ''' </summary>
    Private Sub RAP_Sec_Couv()
        Try
            With Me.T10T20_C1RAP
                .Sections.Header.Visible = True
                ' Restores the header height that Init_DataSources_SubRap set to zero.
                .Sections.Header.Height = 325
                Dim oReport1 As C1.C1Report.Field
                oReport1 = .Fields("sub_PageCouverture")
                oReport1.Subreport.DataSource.ConnectionString = ""
                oReport1.Subreport.DataSource.RecordSource = ""
                oReport1.Visible = True
                oReport1.ForcePageBreak = C1.C1Report.ForcePageBreakEnum.After
                With oReport1.Subreport
                    .Fields.Item("lbl_AssNom").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom
                    .Fields.Item("lbl_AssRue").Text = Rap_Client.Adresse
                    .Fields.Item("lbl_AssVille").Text = Rap_Client.Ville

                    .Fields.Item("lbl_AssProvince").Text = Rap_Client.Province
                    ' Hyphens in the postal code are printed as spaces; the summary section does
                    ' the same.
                    .Fields.Item("lbl_AssCodePostal").Text = Rap_Client.CodePostal.Replace("-", " ")
                    .Fields.Item("lbl_AssNoTel").Text = Format_NoTel(Rap_Client.Telephone)

                End With

            End With
        Catch objException As Exception

            MsgBox(cMOD_NAME & vbCrLf & _
                   " Sub RAP_Sec_Couv()" & vbCrLf & _
                   " Etape =  sEtape " & vbCrLf & _
                    objException.Message, _
                    MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the summary: coverage title, client and representative blocks, the premium table with
    ''' its totals, barcode images and the underwriting requirements text.
    ''' </summary>
    Private Sub RAP_Sec_Sommaire()
        Dim sDateNaisClient As String = ""
        Dim sLibelleTotalAnnuel As String = ""
        Dim sLibelleTotalAnnuelAvecSurprime As String = ""
        Dim sExigencesSelection As String = ""
        Try

            ' Language-specific captions; as with RAP_Init_Langue, a value other than "F" or "A"
            ' leaves them empty.
            Select Case g_s_Lang
                Case "F"
                    sLibelleTotalAnnuel = "Prime totale : "
                    sLibelleTotalAnnuelAvecSurprime = "Prime totale (avec surprime) : "
                    sExigencesSelection = "Exigences de sélection : "
                Case "A"
                    sLibelleTotalAnnuel = "Total premium: "
                    sLibelleTotalAnnuelAvecSurprime = "Total premium (including extra premium):"
                    sExigencesSelection = "Underwriting requirements : "
            End Select

            With Me.T10T20_C1RAP.Fields("sub_Sommaire")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = True
                ' Only this method reads or clears the flag, so on each run the summary loses its
                ' forced page break and moves to the top of its band; when the cover is shown, the
                ' cover's own break after it still separates them.
                If m_bPremiereSection Then
                    m_bPremiereSection = False
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.None
                    .Top = 0
                End If
                With .Subreport
                    ' Successive checks overwrite the same field, so if several term flags are set
                    ' the last one in order T10 to T80 decides the title.
                    If T10T20_T10 Then .Fields("Som_txt_Client_Nom2").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom & ", " & oT10T20_Labels.Assurance_vie_temporaire_10_ans
                    If T10T20_T15 Then .Fields("Som_txt_Client_Nom2").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom & ", " & oT10T20_Labels.Assurance_vie_temporaire_15_ans
                    If T10T20_T20 Then .Fields("Som_txt_Client_Nom2").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom & ", " & oT10T20_Labels.Assurance_vie_temporaire_20_ans
                    If T10T20_T25 Then .Fields("Som_txt_Client_Nom2").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom & ", " & oT10T20_Labels.Assurance_vie_temporaire_25_ans
                    If T10T20_T30 Then .Fields("Som_txt_Client_Nom2").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom & ", " & oT10T20_Labels.Assurance_vie_temporaire_30_ans
                    If T10T20_T80 Then .Fields("Som_txt_Client_Nom2").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom & ", " & oT10T20_Labels.Assurance_vie_temporaire_80_ans
                    .Fields("Som_txt_Ass_Nom").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom
                    .Fields("Som_txt_Ass_Rue").Text = Rap_Client.Adresse
                    .Fields("Som_txt_Ass_Ville").Text = Rap_Client.Ville

                    .Fields("Som_txt_Ass_Province").Text = Rap_Client.Province
                    .Fields("Som_txt_Ass_CodePostal").Text = Rap_Client.CodePostal.Replace("-", " ")
                    .Fields("Som_txt_Ass_NoTel").Text = Format_NoTel(Rap_Client.Telephone)

                    .Fields("Som_txt_Rep_Nom").Text = Rap_Rep.Nom & ", " & Rap_Rep.Prenom
                    .Fields("Som_txt_Rep_Rue").Text = Rap_Rep.Adresse
                    .Fields("Som_txt_Rep_Ville").Text = Rap_Rep.Ville

                    .Fields("Som_txt_Rep_Province").Text = Rap_Rep.Province
                    .Fields("Som_txt_Rep_CodePostal").Text = Rap_Rep.CodePostal.Replace("-", " ")
                    .Fields("Som_txt_Rep_NoTel").Text = Format_NoTel(Rap_Rep.Tel)

                    .Fields("Som_txt_Ass_Sexe").Text = Get_SexeCd(Rap_Client.Sexe)

                    With g_s_Lang
                        Select Case g_s_Lang
                            Case "F"
                                ' French uses day/month/year and English month/day/year for the
                                ' birth date.
                                sDateNaisClient = Format(Rap_Client.DtNais, "dd/MM/yyyy")
                            Case "A"
                                sDateNaisClient = Format(Rap_Client.DtNais, "MM/dd/yyyy")
                        End Select
                    End With
                    .Fields("Som_txt_Ass_DateNais").Text = sDateNaisClient
                    .Fields("Som_txt_Ass_Age").Text = Rap_Client.Age_DA.ToString
                    .Fields("Som_txt_Ass_Fumeur").Text = Get_FumeurCd(Rap_Client.Fumeur)
                    ' Under 18 the smoker label and value are hidden.
                    If Rap_Client.Age_DA < 18 Then
                        .Fields("Som_lbl_Fumeur").Visible = False
                        .Fields("Som_txt_Ass_Fumeur").Visible = False
                    End If

                    ' SommaireDetails must run before the two totals below because it resets and
                    ' accumulates TotalSoumissionMens and TotalSoumissionAnnuel.
                    .DataSource.Recordset = SommaireDetails()
                    .Fields("Som_txt_TotPrimeMens").Text = FORMATER_Dollar_AvecCenne(TotalSoumissionMens)
                    .Fields("Som_txt_TotPrimeAn").Text = FORMATER_Dollar_AvecCenne(TotalSoumissionAnnuel)

                    .Fields("Som_lbl_Rdp").Visible = T10T20_RDP

                    ' The encoder receives the client, the representative and this report object;
                    ' the images are copied into the picture fields before the Using block
                    ' disposes the encoder.
                    Using oBarCode As New LS_Barcode
                        oBarCode.Client = Rap_Client
                        oBarCode.Representant = Rap_Rep
                        oBarCode.T10T20 = Me
                        Call oBarCode.EncodeBarcode(sPROD_ID, sENCODING_VERSION)

                        .Fields("rectCodeDoc").Picture = oBarCode.mimgBarcodeVDoc
                        .Fields("rectProd1").Picture = oBarCode.mimgBarcodeProd1
                        .Fields("rectProd2").Picture = oBarCode.mimgBarcodeProd2
                        .Fields("rectProd3").Picture = oBarCode.mimgBarcodeProd3
                    End Using

                    ' Requirements text comes from the database, or from the default text when no
                    ' matching row exists.
                    .Fields("txtExigenceTexte").Text = sExigencesSelection & Get_Desc_ExigencesSel()
                End With

            End With
        Catch objException As Exception
            MsgBox(cMOD_NAME & vbCrLf & _
                   " Sub RAP_Sec_Sommaire()" & vbCrLf & _
                   " Etape =  sEtape " & vbCrLf & _
                   objException.Message _
                    , MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' Appends to podt the renewal rows of one term: one row per renewal from the current age,
    ''' every term length apart, until age 80 is reached. Each row shows the term, the capital, the
    ''' attained age and the rounded annual premium at that duration.
    ''' </summary>
    Private Sub BuiltRenewTable(ByVal peT10T20 As eT10T20,
                                ByRef podt As DataTable, ByVal pnFrais As Decimal)
        Dim bPasCalcAnPremieresPrimes As Boolean
        Dim AgeAtConv, AgeAtEndTerm As Integer
        Dim increm As Integer = 0
        Dim iter As Integer = 0

        AgeAtConv = 0
        AgeAtEndTerm = 0
        Dim oRow As DataRow
        Dim oCalcPrimesT10T20 As CT10T20Taux

        oCalcPrimesT10T20 = New CT10T20Taux
        oCalcPrimesT10T20.Frais = pnFrais
        If LCase(T10T20_Sexe) = LCase("F") Then oCalcPrimesT10T20.Sexe = eSexe.Femme Else oCalcPrimesT10T20.Sexe = eSexe.Homme
        If LCase(T10T20_Fumeur) = LCase("Oui") Then oCalcPrimesT10T20.Fumeur = True Else oCalcPrimesT10T20.Fumeur = False
        oCalcPrimesT10T20.HasT10 = T10T20_T10
        oCalcPrimesT10T20.HasT15 = T10T20_T15
        oCalcPrimesT10T20.HasT20 = T10T20_T20
        oCalcPrimesT10T20.HasT25 = T10T20_T25
        oCalcPrimesT10T20.HasT30 = T10T20_T30
        oCalcPrimesT10T20.HasT80 = T10T20_T80
        oCalcPrimesT10T20.Exoneration = T10T20_ExoPrimes
        oCalcPrimesT10T20.RDP = T10T20_RDP
        oCalcPrimesT10T20.RdpOption = T10T20_RDP_Option
        oCalcPrimesT10T20.DMA = T10T20_DMA
        oCalcPrimesT10T20.CapAssDMA = T10T20_DMA_CapAss

        ' The step between rows equals the term length; T80 uses 80, so it always yields a single
        ' row.
        Select Case peT10T20
            Case eT10T20.T10
                increm = 10
            Case eT10T20.T15
                increm = 15
            Case eT10T20.T20
                increm = 20
            Case eT10T20.T25
                increm = 25
            Case eT10T20.T30
                increm = 30
            Case eT10T20.T80
                increm = 80
        End Select

        iter = 1

        ' The flag stays True for the first two rows and becomes False from the third row on; it
        ' is passed to the premium calculation below.
        bPasCalcAnPremieresPrimes = True
        AgeAtConv = T10T20_Age
        oCalcPrimesT10T20.AgeDA = AgeAtConv
        AgeAtEndTerm = AgeAtConv

        ' Example: a client aged 35 on a 20-year term gets rows at 35, 55 and 75; the next age,
        ' 95, ends the loop.
        While AgeAtEndTerm < 80
            oRow = podt.NewRow
            ' The duration is the number of years since issue, 0 on the first row, then one term
            ' length more on each row.
            oCalcPrimesT10T20.Duree = AgeAtEndTerm - AgeAtConv
            Select Case peT10T20
                Case eT10T20.T10
                    oCalcPrimesT10T20.T10T20 = eT10T20.T10
                    oCalcPrimesT10T20.CapAss = T10T20_T10_CapAss
                    oCalcPrimesT10T20.CalcPrimes()
                    oRow("Groupe_T10T20") = "T10"
                    ' Holds the same value "10" that the other rows write as a literal for their
                    ' own term.
                    oRow("T10_T20") = sPROD_ID
                    oRow("Montant_Assurance") = FORMATER_Dollar_PasCenne(Me.T10T20_T10_CapAss)
                Case eT10T20.T15
                    oCalcPrimesT10T20.T10T20 = eT10T20.T15
                    oCalcPrimesT10T20.CapAss = T10T20_T15_CapAss
                    oCalcPrimesT10T20.CalcPrimes()
                    oRow("Groupe_T10T20") = "T15"
                    oRow("T10_T20") = "15"
                    oRow("Montant_Assurance") = FORMATER_Dollar_PasCenne(Me.T10T20_T15_CapAss)
                Case eT10T20.T20
                    oCalcPrimesT10T20.T10T20 = eT10T20.T20
                    oCalcPrimesT10T20.CapAss = T10T20_T20_CapAss
                    oCalcPrimesT10T20.CalcPrimes()
                    oRow("Groupe_T10T20") = "T20"
                    oRow("T10_T20") = "20"
                    oRow("Montant_Assurance") = FORMATER_Dollar_PasCenne(Me.T10T20_T20_CapAss)
                Case eT10T20.T25
                    oCalcPrimesT10T20.T10T20 = eT10T20.T25
                    oCalcPrimesT10T20.CapAss = T10T20_T25_CapAss
                    oCalcPrimesT10T20.CalcPrimes()
                    oRow("Groupe_T10T20") = "T25"
                    oRow("T10_T20") = "25"
                    oRow("Montant_Assurance") = FORMATER_Dollar_PasCenne(Me.T10T20_T25_CapAss)
                Case eT10T20.T30
                    oCalcPrimesT10T20.T10T20 = eT10T20.T30
                    oCalcPrimesT10T20.CapAss = T10T20_T30_CapAss
                    oCalcPrimesT10T20.CalcPrimes()
                    oRow("Groupe_T10T20") = "T30"
                    oRow("T10_T20") = "30"
                    oRow("Montant_Assurance") = FORMATER_Dollar_PasCenne(Me.T10T20_T30_CapAss)
                Case eT10T20.T80
                    oCalcPrimesT10T20.T10T20 = eT10T20.T80
                    oCalcPrimesT10T20.CapAss = T10T20_T80_CapAss
                    oCalcPrimesT10T20.CalcPrimes()
                    oRow("Groupe_T10T20") = "T80"
                    oRow("T10_T20") = "80"
                    oRow("Montant_Assurance") = FORMATER_Dollar_PasCenne(Me.T10T20_T80_CapAss)
            End Select

            oRow("Age_Atteint") = AgeAtEndTerm
            ' Only the first row, at issue age, carries the issue message.
            If AgeAtEndTerm = AgeAtConv Then
                oRow("Message") = oT10T20_Labels.A_Emission
            End If
            If iter > 2 Then
                bPasCalcAnPremieresPrimes = False
            End If
            ' The calculator's default member is called with the flag, rounded to cents and
            ' formatted with cents.
            oRow("Prime_Annuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(oCalcPrimesT10T20(bPasCalcAnPremieresPrimes)))
            podt.Rows.Add(oRow)

            AgeAtEndTerm = AgeAtEndTerm + increm
            iter += 1

        End While

    End Sub

    ''' <summary>
    ''' Builds the renewal schedule table for every selected term, in the order T10 to T80, using
    ''' the stand-alone administration fee from the configuration, and binds it to the renewal
    ''' subreport with the client header and the requirements text.
    ''' </summary>
    Private Sub RAP_Sec_Renouvellement()

        Dim sNomSousRapport As String = "RAP_Sec_Renouvellement"
        Dim sEtape As String = ""
        Dim dtRenewTable As New DataTable
        Dim oCdRomConfig As New C_CdRomConfig
        Dim nFraisAdmin As Decimal
        Dim sExigencesSelection As String = ""

        Try
            ' The administration fee read here is passed to every BuiltRenewTable call.
            oCdRomConfig.LoadConfig()
            nFraisAdmin = oCdRomConfig.FraisAdminStandAlone

            With g_s_Lang
                Select Case g_s_Lang
                    Case "F"
                        sExigencesSelection = "Exigences de sélection : "
                    Case "A"
                        sExigencesSelection = "Underwriting requirements : "
                End Select
            End With

            With dtRenewTable
                .Clear()
                .Columns.Clear()
                .Columns.Add("Groupe_T10T20", GetType(String))
                .Columns.Add("T10_T20", GetType(String))
                .Columns.Add("Montant_Assurance", GetType(String))
                .Columns.Add("Age_Atteint", GetType(String))
                .Columns.Add("Message", GetType(String))
                .Columns.Add("Prime_Annuelle", GetType(String))
            End With

            ' Each selected term appends its own group of rows to the same table; the
            ' Groupe_T10T20 column tells the groups apart.
            If T10T20_T10 Then
                BuiltRenewTable(eT10T20.T10, dtRenewTable, nFraisAdmin)
            End If
            If T10T20_T15 Then
                BuiltRenewTable(eT10T20.T15, dtRenewTable, nFraisAdmin)
            End If
            If T10T20_T20 Then
                BuiltRenewTable(eT10T20.T20, dtRenewTable, nFraisAdmin)
            End If
            If T10T20_T25 Then
                BuiltRenewTable(eT10T20.T25, dtRenewTable, nFraisAdmin)
            End If

            If T10T20_T30 Then
                BuiltRenewTable(eT10T20.T30, dtRenewTable, nFraisAdmin)
            End If
            If T10T20_T80 Then
                BuiltRenewTable(eT10T20.T80, dtRenewTable, nFraisAdmin)
            End If

        Catch e As Exception
            ' A failure while building is reported, and the subreport below is still filled with
            ' whatever rows were added before it.
            MsgBox(cMOD_NAME & vbCrLf & sNomSousRapport & vbCrLf & " Etape = " & sEtape & vbCrLf & e.Message, MsgBoxStyle.Exclamation)
        End Try


        Dim oReport1 As C1.C1Report.Field
        oReport1 = Me.T10T20_C1RAP.Fields("sub_Taux_Renouvellement")

        With oReport1.Subreport
            ' The text is written as a report expression: quoted literals joined with the
            ' [T10_T20] column, so each group prints its own term length in the client line.
            .Fields("lblNomClient_TR").Text = """" & Rap_Client.Nom & " " & Rap_Client.Prenom & ", " & _
                                    oT10T20_Labels.Assurance_vie_temporaire & " ""  & [T10_T20] & "" " & _
                                    oT10T20_Labels.Ans & " """

            .Fields("lblSexeClient_TR").Text = Get_SexeCd(Rap_Client.Sexe)
            .Fields("lblAgeClient_TR").Text = Rap_Client.Age_DA.ToString
            .Fields("lblFumeurClient_TR").Text = Get_FumeurCd(Rap_Client.Fumeur)
            If Rap_Client.Age_DA < 18 Then
                .Fields("lblFumeur").Visible = False
                .Fields("lblFumeurClient_TR").Visible = False
            End If
            .DataSource.ConnectionString = ""
            .DataSource.RecordSource = ""
            ' Binding the table makes the subreport print one line per renewal row.
            .DataSource.Recordset = dtRenewTable
            .Fields("txtExigenceTexte").Text = sExigencesSelection & Get_Desc_ExigencesSel()
        End With
        oReport1.Visible = True

        oReport1 = Nothing

    End Sub

    ''' <summary>
    ''' Builds the premium summary table and recomputes the submission totals; rows appear in order:
    ''' base terms T10 to T80, DMA, waivers T10 to T80, refund, then the administration fee,
    ''' numbered from 0.
    ''' </summary>
    Private Function SommaireDetails() As DataTable
        Dim sNomSousRapport As String = "C_T10T20Rap.SommaireDetails"

        Dim dtReportSommaire As New DataTable
        Dim nSequence As Integer = 0

        Try
            ' Totals are reset here because every Add method adds to them; skipping the reset
            ' would double them on a second call.
            TotalSoumissionMens = 0
            TotalSoumissionAnnuel = 0

            With dtReportSommaire
                .Clear()
                .Columns.Clear()
                .Columns.Add("Sequence", GetType(Integer))
                .Columns.Add("Garantie", GetType(String))
                .Columns.Add("Montant", GetType(String))
                .Columns.Add("PrimeMensuelle", GetType(String))
                .Columns.Add("PrimeAnnuelle", GetType(String))
            End With

            ' Each Add method adds a row only when its coverage is selected, and advances the
            ' shared sequence by one when it does.
            AddPrimeBaseT10(dtReportSommaire, nSequence)
            AddPrimeBaseT15(dtReportSommaire, nSequence)
            AddPrimeBaseT20(dtReportSommaire, nSequence)
            AddPrimeBaseT25(dtReportSommaire, nSequence)
            AddPrimeBaseT30(dtReportSommaire, nSequence)
            AddPrimeBaseT80(dtReportSommaire, nSequence)
            AddDMA(dtReportSommaire, nSequence)

            AddExoT10(dtReportSommaire, nSequence)
            AddExoT15(dtReportSommaire, nSequence)
            AddExoT20(dtReportSommaire, nSequence)
            AddExoT25(dtReportSommaire, nSequence)
            AddExoT30(dtReportSommaire, nSequence)
            AddExoT80(dtReportSommaire, nSequence)
            AddRDP(dtReportSommaire, nSequence)
            AddFraisFixes(dtReportSommaire, nSequence)

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & sNomSousRapport & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

        Return dtReportSommaire

    End Function

    ''' <summary>
    ''' Adds the base life row for this term, then adds its unrounded monthly and annual premiums to
    ''' the totals; the row itself shows the rounded values, so the totals can differ by cents from
    ''' the sum of the displayed lines.
    ''' </summary>
    Private Sub AddPrimeBaseT10(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_T10 Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.Assurance_vie_temporaire_10_ans
            oRow("Montant") = FORMATER_Dollar_PasCenne(Me.T10T20_T10_CapAss)
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeVieT10Mens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeVieT10Annuel))
            odt.Rows.Add(oRow)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeVieT10Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeVieT10Annuel
        End If

    End Sub

    ''' <summary>
    ''' The waiver row needs both the term and the waiver option; its amount column holds a single
    ''' space because a waiver has no capital of its own.
    ''' </summary>
    Private Sub AddExoT10(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_T10 And T10T20_ExoPrimes Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.ExoVieT10
            oRow("Montant") = " "
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeExoT10Mens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeExoT10Annuel))
            odt.Rows.Add(oRow)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeExoT10Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeExoT10Annuel
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as AddPrimeBaseT10, using the 15-year capital and premiums.
    ''' </summary>
    Private Sub AddPrimeBaseT15(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_T15 Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.Assurance_vie_temporaire_15_ans
            oRow("Montant") = FORMATER_Dollar_PasCenne(Me.T10T20_T15_CapAss)
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeVieT15Mens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeVieT15Annuel))
            odt.Rows.Add(oRow)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeVieT15Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeVieT15Annuel
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as AddExoT10, for the 15-year term.
    ''' </summary>
    Private Sub AddExoT15(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_T15 And T10T20_ExoPrimes Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.ExoVieT15
            oRow("Montant") = " "
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeExoT15Mens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeExoT15Annuel))

            odt.Rows.Add(oRow)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeExoT15Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeExoT15Annuel

        End If

    End Sub

    ''' <summary>
    ''' Same pattern as AddPrimeBaseT10, using the 20-year capital and premiums.
    ''' </summary>
    Private Sub AddPrimeBaseT20(ByRef odt As DataTable, ByRef sequence As Integer)

        If T10T20_T20 Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.Assurance_vie_temporaire_20_ans
            oRow("Montant") = FORMATER_Dollar_PasCenne(Me.T10T20_T20_CapAss)
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeVieT20Mens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeVieT20Annuel))
            odt.Rows.Add(oRow)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeVieT20Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeVieT20Annuel
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as AddExoT10, for the 20-year term.
    ''' </summary>
    Private Sub AddExoT20(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_T20 And T10T20_ExoPrimes Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.ExoVieT20
            oRow("Montant") = " "
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeExoT20Mens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeExoT20Annuel))
            odt.Rows.Add(oRow)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeExoT20Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeExoT20Annuel
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as AddPrimeBaseT10, using the 25-year capital and premiums.
    ''' </summary>
    Private Sub AddPrimeBaseT25(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_T25 Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.Assurance_vie_temporaire_25_ans
            oRow("Montant") = FORMATER_Dollar_PasCenne(Me.T10T20_T25_CapAss)
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeVieT25Mens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeVieT25Annuel))
            odt.Rows.Add(oRow)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeVieT25Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeVieT25Annuel

        End If

    End Sub

    ''' <summary>
    ''' Same pattern as AddExoT10, for the 25-year term.
    ''' </summary>
    Private Sub AddExoT25(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_T25 And T10T20_ExoPrimes Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.ExoVieT25
            oRow("Montant") = " "
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeExoT25Mens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeExoT25Annuel))
            odt.Rows.Add(oRow)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeExoT25Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeExoT25Annuel
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as AddPrimeBaseT10, using the 30-year capital and premiums.
    ''' </summary>
    Private Sub AddPrimeBaseT30(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_T30 Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.Assurance_vie_temporaire_30_ans
            oRow("Montant") = FORMATER_Dollar_PasCenne(Me.T10T20_T30_CapAss)
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeVieT30Mens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeVieT30Annuel))
            odt.Rows.Add(oRow)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeVieT30Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeVieT30Annuel
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as AddExoT10, for the 30-year term.
    ''' </summary>
    Private Sub AddExoT30(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_T30 And T10T20_ExoPrimes Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.ExoVieT30
            oRow("Montant") = " "
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeExoT30Mens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeExoT30Annuel))
            odt.Rows.Add(oRow)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeExoT30Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeExoT30Annuel
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as AddPrimeBaseT10, using the 80 term's capital and premiums.
    ''' </summary>
    Private Sub AddPrimeBaseT80(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_T80 Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.Assurance_vie_temporaire_80_ans
            oRow("Montant") = FORMATER_Dollar_PasCenne(Me.T10T20_T80_CapAss)
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeVieT80Mens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeVieT80Annuel))
            odt.Rows.Add(oRow)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeVieT80Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeVieT80Annuel
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as AddExoT10, for the 80 term.
    ''' </summary>
    Private Sub AddExoT80(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_T80 And T10T20_ExoPrimes Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.ExoVieT80
            oRow("Montant") = " "
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeExoT80Mens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeExoT80Annuel))

            odt.Rows.Add(oRow)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeExoT80Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeExoT80Annuel
        End If

    End Sub

    ''' <summary>
    ''' Adds the accidental death row with its own capital when the DMA option is selected.
    ''' </summary>
    Private Sub AddDMA(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_DMA Then

            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            oRow("Garantie") = oT10T20_Labels.DMA_deces_mutilation_accidentel
            oRow("Montant") = FORMATER_Dollar_PasCenne(Me.T10T20_DMA_CapAss)
            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeDMAMens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeDMAAnnuel))
            odt.Rows.Add(oRow)

            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeDMAMens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeDMAAnnuel
        End If

    End Sub

    Private Sub AddRDP(ByRef odt As DataTable, ByRef sequence As Integer)
        If T10T20_RDP Then
            Dim oRow As DataRow = odt.NewRow
            oRow("Sequence") = sequence
            ' Options "15" and "65" pick the coverage label; any other value leaves the label
            ' column empty while the premiums are still shown and totaled.
            If Me.T10T20_RDP_Option = "15" Then
                oRow("Garantie") = oT10T20_Labels.RDP_retour_de_primes_15
            ElseIf Me.T10T20_RDP_Option = "65" Then
                oRow("Garantie") = oT10T20_Labels.RDP_retour_de_primes_65
            End If
            oRow("Montant") = " "

            oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeRDPMens))
            oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_PrimeRDPAnnuel))
            odt.Rows.Add(oRow)

            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_PrimeRDPMens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_PrimeRDPAnnuel

        End If

    End Sub

    ''' <summary>
    ''' The administration fee row is always added, last, so every summary ends with it and the
    ''' totals always include the fee.
    ''' </summary>
    Private Sub AddFraisFixes(ByRef odt As DataTable, ByRef sequence As Integer)

        Dim oRow As DataRow = odt.NewRow
        oRow("Sequence") = sequence
        oRow("Garantie") = oT10T20_Labels.Frais_administratifs
        oRow("Montant") = " "
        oRow("PrimeMensuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_FraisAdminMens))
        oRow("PrimeAnnuelle") = FORMATER_Dollar_AvecCenne(ArrondirMtDecimal_2decimalesT10T20(Me.T10T20_FraisAdminAnnuel))
        odt.Rows.Add(oRow)

        sequence = sequence + 1
        TotalSoumissionMens = TotalSoumissionMens + Me.T10T20_FraisAdminMens
        TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.T10T20_FraisAdminAnnuel

    End Sub

    ''' <summary>
    ''' Returns the phone number with its parentheses removed when it holds at least 10 characters
    ''' once hyphens, parentheses and spaces are stripped, otherwise a single space. Example: "(514)
    ''' 555-1234" strips to 10 digits and returns "514 555-1234", keeping the hyphen and space.
    ''' </summary>
    Private Function Format_NoTel(ByVal sNoTel As String) As String
        Dim sTempNotel As String = ""
        Format_NoTel = ""

        Try
            sTempNotel = sNoTel

            ' The stripped copy is used only for the length test; the value returned comes from
            ' the original string.
            sTempNotel = sTempNotel.Replace("-", "")
            sTempNotel = sTempNotel.Replace("(", "")
            sTempNotel = sTempNotel.Replace(")", "")
            sTempNotel = sTempNotel.Replace(" ", "")
            sTempNotel = sTempNotel.Trim
            ' A null input makes the first Replace throw; the message box is shown and the
            ' function returns an empty string.
            If sTempNotel.Length >= 10 Then
                sNoTel = sNoTel.Replace("(", "")
                sNoTel = sNoTel.Replace(")", "")
                Return sNoTel
            Else
                Return " "
            End If

        Catch objException As Exception
            MsgBox(cMOD_NAME & vbCrLf & _
                   " Fonction Format_NoTel()" & vbCrLf & _
                   " Etape =  sEtape " & vbCrLf & _
                   objException.Message _
                    , MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Function

    ''' <summary>
    ''' Maps "H" and "F" to the letters set by RAP_Init_Langue; matching is case-insensitive and any
    ''' other value gives an empty string.
    ''' </summary>
    Private Function Get_SexeCd(ByVal sSexe As String) As String
        Get_SexeCd = ""
        Try
            Select Case sSexe
                Case "H"
                    Get_SexeCd = m_sHomme
                Case "F"

                    Get_SexeCd = m_sFemme
            End Select
        Catch objException As Exception
            MsgBox(cMOD_NAME & vbCrLf & _
                   " Fonction Get_SexeCd()" & vbCrLf & _
                   " Etape =  sEtape " & vbCrLf & _
                   objException.Message _
                    , MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Function

    ''' <summary>
    ''' Maps "Oui" and "Non" to the yes/no words of the current language; any other value gives an
    ''' empty string.
    ''' </summary>
    Private Function Get_FumeurCd(ByVal sFumeur As String) As String
        Get_FumeurCd = ""
        Try
            Select Case sFumeur
                Case "Oui"

                    Get_FumeurCd = m_sOui
                Case "Non"
                    Get_FumeurCd = m_sNon
            End Select

        Catch objException As Exception
            MsgBox(cMOD_NAME & vbCrLf & _
                   " Fonction Get_FumeurCd()" & vbCrLf & _
                   " Etape =  sEtape " & vbCrLf & _
                   objException.Message _
                    , MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Function

    ''' <summary>
    ''' Called from Traiter_Rap's Finally block after every run.
    ''' </summary>
    Private Sub CleanDataTables()
        m_dt_T10T20_SiegeSocial.Clear()
        m_dt_T10T20_SiegeSocial.Dispose()

    End Sub

    ''' <summary>
    ''' Looks up the underwriting requirements for the client's age and the insured capital,
    ''' returning the French or English text per g_s_Lang, or the default text from RAP_Init_Langue
    ''' when nothing is found.
    ''' </summary>
    Private Function Get_Desc_ExigencesSel() As String
        Dim oCmd As OleDb.OleDbCommand
        Dim oConn As OleDb.OleDbConnection
        Dim sConnStr As String
        Dim oDataReader As OleDbDataReader
        Dim Age As Integer = 0
        Dim Montant As Decimal = 0
        Get_Desc_ExigencesSel = ""

        sConnStr = GET_ConnectString_MDB(1)
        oConn = New OleDbConnection(sConnStr)
        oCmd = oConn.CreateCommand

        Try
            Age = Rap_Client.Age_DA
            ' If several terms are selected, the later checks overwrite the amount, so the last
            ' selected term in order T10 to T80 supplies the capital.
            If T10T20_T10 Then
                Montant = T10T20_T10_CapAss
            End If
            If T10T20_T15 Then
                Montant = T10T20_T15_CapAss
            End If
            If T10T20_T20 Then
                Montant = T10T20_T20_CapAss
            End If
            If T10T20_T25 Then
                Montant = T10T20_T25_CapAss
            End If
            If T10T20_T30 Then
                Montant = T10T20_T30_CapAss
            End If
            If T10T20_T80 Then
                Montant = T10T20_T80_CapAss
            End If

            With oCmd
                ' OleDb matches the question marks by position, so the four parameters below must
                ' stay in this order; their names are not used for matching.
                .CommandText = "SELECT * FROM t_t10t20_Exigences WHERE " & _
                                "Age_Min <= ? AND " & _
                                "Age_Max >= ? AND " & _
                                " Montant_Min <= ? AND " & _
                                "Montant_Max >= ?"
                .Parameters.AddWithValue("Age_Min", Age)
                .Parameters.AddWithValue("Age_Max", Age)
                ' The capital is passed as Double to match the parameter type used for the amount
                ' bounds.
                .Parameters.AddWithValue("Montant_Min", CDbl(Montant))
                .Parameters.AddWithValue("Montant_Max", CDbl(Montant))

                .CommandType = CommandType.Text
            End With

            oConn.Open()
            oDataReader = oCmd.ExecuteReader()
            ' When several rows match, each one overwrites the result, so the last row read wins;
            ' columns 5 and 6 hold the French and English texts.
            While oDataReader.Read()
                With g_s_Lang
                    Select Case g_s_Lang
                        Case "F"
                            Get_Desc_ExigencesSel = oDataReader.GetString(5)
                        Case "A"
                            Get_Desc_ExigencesSel = oDataReader.GetString(6)
                    End Select
                End With
            End While
        Catch objException As Exception
            MsgBox(cMOD_NAME & vbCrLf & _
                  "Fonction Get_Desc_ExigencesSel()" & vbCrLf & _
                    objException.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Closes the connection whether the query succeeded or failed.
            oConn.Close()
        End Try

        ' An empty or blank result, including one caused by a failed query, falls back to the
        ' default text, which itself is empty if RAP_Init_Langue did not recognize the language.
        If Get_Desc_ExigencesSel.Trim.Length = 0 Then
            Get_Desc_ExigencesSel = m_sExigencesSelectionDefaut
        End If

    End Function
End Class
