Imports System.IO
Imports System.Reflection
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.Content
Imports PdfSharp.Pdf.Content.Objects
Imports PdfSharp.Pdf.IO
Imports Xunit

''' <summary>
''' The quote reports as PDF: a report written through c_PageRap and one written by C_T10T20Rap are
''' merged by the PAGE form's MergeRapports into one PDF holding the pages of both, in order.
''' </summary>
Public Class ReportTests

    <Fact>
    Public Sub MergeRapports_JoinsPageReportAndT10T20Report()
        g_s_Lang = g_c_FRA
        Dim frm As New F_PAGE
        Dim oClient As New c_Client With {.Nom = "Tremblay", .Prenom = "Julie", .Adresse = "12 rue des Erables",
            .Ville = "Laval", .Province = "QC", .CodePostal = "H7A-1A1", .Telephone = "450-555-1234"}
        Dim sFichPage As String = Path.GetTempPath & Date.Now.ToString("PRI_dd_M_yyyy_HH_mm_ss") & ".pdf"
        Dim sFichT10T20 As String = ""
        Dim sFichFusion As String = ""
        Dim bPageOK, bT10T20OK As Boolean

        ' A message box here would mean a report step failed.
        Dim lstMessages As List(Of String) = Boites.Repondre(
            Sub()
                ' The PAGE report, as F_PAGE.RAP_1_Main writes it.
                Dim oPageRap As New c_PageRap With {.Page_C1RAP = frm.C1R_Page, .Rap_Client = oClient, .b_Sec_Couv = True}
                bPageOK = oPageRap.Traiter_Rap(frm.C1R_Page)
                frm.C1R_Page.RenderToFile(sFichPage, C1.C1Report.FileFormatEnum.PDFEmbedFonts)
                frm.C1R_Page.Clear()

                ' The term life report with its cover and possible discounts.
                Dim oT10T20Rap As New C_T10T20Rap(C_T10T20_Labels.eLanguage.French) With {.T10T20_C1RAP = frm.C1R_T10T20,
                    .Rap_Client = oClient, .b_Sec_Couv = True, .b_Sec_RabaisPossibles = True,
                    .m_SelectedOptions = New SelectedOptions With {.VieMonthlyAmount = 50D}}
                bT10T20OK = oT10T20Rap.Traiter_Rap(sFichT10T20, False)

                sFichFusion = CStr(GetType(F_PAGE).GetMethod("MergeRapports", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {sFichPage, sFichT10T20}))
            End Sub)
        frm.Dispose()

        Assert.Empty(lstMessages)
        Assert.True(bPageOK And bT10T20OK)
        Dim lstPage As List(Of String) = TextesPages(sFichPage)
        Dim lstT10T20 As List(Of String) = TextesPages(sFichT10T20)
        Assert.Contains("Tremblay, Julie", lstPage(0))
        Assert.Contains("Tremblay, Julie", lstT10T20(0))
        Assert.Equal(lstPage.Concat(lstT10T20), TextesPages(sFichFusion))
    End Sub

End Class
