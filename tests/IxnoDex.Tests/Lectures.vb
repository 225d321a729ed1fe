Imports System.IO
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.Content
Imports PdfSharp.Pdf.Content.Objects
Imports PdfSharp.Pdf.IO
Imports Xunit

' What the tests read back: a value of the rate database, the PDF files an action writes and their text.
Public Module Lectures

    ''' <summary>One value of LS_Taux_2_0, read through the program's own database access.</summary>
    Public Function LireValeur(ByVal sSql As String, ByVal ParamArray oValeurs() As Object) As Decimal
        Dim tCnn As Type = GetType(F_AssDette).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        Dim oCnn As Object = Activator.CreateInstance(tCnn, New Object() {GET_ConnectString_MDB(1)})
        oCnn.Open()
        Try
            Dim oCmd As Object = oCnn.CreateCommand()
            oCmd.CommandText = sSql
            For Each oParam As Object In oValeurs
                oCmd.Parameters.AddWithValue("?", oParam)
            Next
            Dim oValeur As Object = oCmd.ExecuteScalar()
            Assert.NotNull(oValeur)
            Return CDec(oValeur)
        Finally
            oCnn.Close()
        End Try
    End Function

    ''' <summary>The PDF files the action writes in the temp folder.</summary>
    Public Function NouveauxPdf(ByVal oAction As Action) As List(Of String)
        Threading.Thread.Sleep(1100)
        Dim dtDebut As Date = Date.Now.AddSeconds(-1)
        oAction()
        Return Directory.GetFiles(Path.GetTempPath, "*.pdf").Where(Function(s) File.GetLastWriteTime(s) >= dtDebut).ToList
    End Function

    Public Function Pages(ByVal sFichier As String) As Integer
        Return PdfReader.Open(sFichier, PdfDocumentOpenMode.Import).PageCount
    End Function

    ''' <summary>The text drawn on each page of a PDF, page after page.</summary>
    Public Function TextesPages(ByVal sFichier As String) As List(Of String)
        Dim oDocument As PdfDocument = PdfReader.Open(sFichier, PdfDocumentOpenMode.Import)
        Dim lstTextes As New List(Of String)
        For i As Integer = 0 To oDocument.PageCount - 1
            Dim sb As New Text.StringBuilder
            LireTexte(ContentReader.ReadContent(oDocument.Pages(i)), sb)
            lstTextes.Add(sb.ToString)
        Next
        Return lstTextes
    End Function

    Public Function TextePdf(ByVal sFichier As String) As String
        Return String.Concat(TextesPages(sFichier))
    End Function

    Private Sub LireTexte(ByVal poSequence As CSequence, ByVal sb As Text.StringBuilder)
        For Each oObjet As CObject In poSequence
            If TypeOf oObjet Is CString Then
                sb.Append(DirectCast(oObjet, CString).Value).Append(" ")
            ElseIf TypeOf oObjet Is COperator Then
                LireTexte(DirectCast(oObjet, COperator).Operands, sb)
            ElseIf TypeOf oObjet Is CSequence Then
                LireTexte(DirectCast(oObjet, CSequence), sb)
            End If
        Next
    End Sub

End Module
