' Stand-in for ComponentOne's report renderer (C1.C1Report), which is not served. The report layouts
' (.c1d files and the designers' ReportDefinition) are lost, so this keeps what the code gives a
' report: fields by name (a field exists from the first time the code names it), their subreports,
' the sections and the bound rows, and lays them out itself, one line after another, page after page.
' RenderToFile writes that layout as a real PDF through PDFsharp; Render counts its pages.
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Text.RegularExpressions

Namespace C1.C1Report

    Public Enum FileFormatEnum
        PDF = 4
        PDFEmbedFonts = 5
    End Enum

    Public Enum ForcePageBreakEnum
        None
        Before
        After
    End Enum

    Public Class C1Report
        Inherits Component
        Implements ISupportInitialize

        Private m_s_Fichier As String = ""
        Private m_lst_Pages As List(Of List(Of ElementPage))
        Private m_lst_Images As List(Of Image)
        Friend m_dic_Champs As Dictionary(Of String, Field)

        Public Property ReportDefinition As String = ""
        Public Property ReportName As String = ""
        Public Property Fields As Fields
        Public Property Sections As Sections
        Public Property DataSource As DataSource

        Public Sub New()
            Clear()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Takes the report from a definition file; with the layouts lost, only its names are kept.</summary>
        Public Sub Load(ByVal psFichier As String, ByVal psNomRapport As String)
            Clear()
            m_s_Fichier = psFichier
            ReportName = psNomRapport
        End Sub

        ''' <summary>Drops the fields, sections, data and rendered pages.</summary>
        Public Sub Clear()
            m_dic_Champs = New Dictionary(Of String, Field)(StringComparer.OrdinalIgnoreCase)
            Fields = New Fields(Me)
            Sections = New Sections(Me)
            DataSource = New DataSource
            m_lst_Pages = Nothing
            m_lst_Images = Nothing
        End Sub

        Public Sub Render()
            m_lst_Pages = MiseEnPage.Composer(Me)
            m_lst_Images = Nothing
        End Sub

        Public Function GetPageCount() As Integer
            If m_lst_Pages Is Nothing Then Render()
            Return m_lst_Pages.Count
        End Function

        ''' <summary>One image per page of the last Render.</summary>
        Public ReadOnly Property PageImages As List(Of Image)
            Get
                If m_lst_Pages Is Nothing Then Render()
                If m_lst_Images Is Nothing Then m_lst_Images = MiseEnPage.Dessiner(m_lst_Pages)
                Return m_lst_Images
            End Get
        End Property

        Public Sub RenderToFile(ByVal psFichier As String, ByVal peFormat As FileFormatEnum)
            Render()
            MiseEnPage.EcrirePdf(m_lst_Pages, psFichier, ReportName)
        End Sub

        ' Lays out this report's visible fields and bound rows; a subreport goes the same way in turn.
        Friend Sub Composer(ByVal poMise As MiseEnPage, ByVal pbAvecEntete As Boolean)
            If pbAvecEntete AndAlso Sections.Header.Visible Then
                For Each oChamp As Field In Sections.Header.Fields.m_lst_Champs
                    oChamp.Composer(poMise, Nothing)
                Next
            End If
            Dim dtLignes As DataTable = TryCast(DataSource.Recordset, DataTable)
            For Each oChamp As Field In Fields.m_lst_Champs
                oChamp.Composer(poMise, If(dtLignes Is Nothing OrElse dtLignes.Rows.Count = 0, Nothing, dtLignes.Rows(0)))
            Next
            If dtLignes IsNot Nothing AndAlso dtLignes.Columns.Count > 0 Then
                Dim sEntete(dtLignes.Columns.Count - 1) As String
                For i As Integer = 0 To dtLignes.Columns.Count - 1
                    sEntete(i) = dtLignes.Columns(i).ColumnName
                Next
                poMise.AjouterLigne(sEntete, True)
                For Each oLigne As DataRow In dtLignes.Rows
                    If oLigne.RowState = DataRowState.Deleted Then Continue For
                    poMise.AjouterLigne(Array.ConvertAll(oLigne.ItemArray, Function(o) Convert.ToString(o)), False)
                Next
            End If
        End Sub
    End Class

    Public Class Field
        Private m_o_Sousrapport As C1Report

        Public ReadOnly Property Name As String
        Public Property Value As Object
        Public Property Visible As Boolean = True
        Public Property Top As Double
        Public Property Picture As Object
        Public Property ForcePageBreak As ForcePageBreakEnum = ForcePageBreakEnum.None

        Friend Sub New(ByVal psNom As String)
            Name = psNom
        End Sub

        Public Property Text As String
            Get
                Return Convert.ToString(Value)
            End Get
            Set(ByVal value As String)
                Me.Value = value
            End Set
        End Property

        ''' <summary>The field's subreport, made the first time the code reaches it.</summary>
        Public Property Subreport As C1Report
            Get
                If m_o_Sousrapport Is Nothing Then m_o_Sousrapport = New C1Report
                Return m_o_Sousrapport
            End Get
            Set(ByVal value As C1Report)
                m_o_Sousrapport = value
            End Set
        End Property

        Friend Sub Composer(ByVal poMise As MiseEnPage, ByVal poLigne As DataRow)
            If Not Visible Then Return
            If m_o_Sousrapport IsNot Nothing Then
                If ForcePageBreak = ForcePageBreakEnum.Before Then poMise.SautDePage()
                m_o_Sousrapport.Composer(poMise, False)
                If ForcePageBreak = ForcePageBreakEnum.After Then poMise.SautDePage()
            ElseIf TypeOf Picture Is Image Then
                poMise.AjouterImage(DirectCast(Picture, Image))
            ElseIf Text <> "" Then
                poMise.AjouterTexte(Evaluer(Text, poLigne))
            End If
        End Sub

        ' A text made only of quoted literals and [column] names joined by & is a report expression:
        ' it is read with the values of the bound row.
        Private Shared Function Evaluer(ByVal psTexte As String, ByVal poLigne As DataRow) As String
            Const cJETON As String = "\s*(""(?:[^""]|"""")*""|\[[^\]]+\])\s*"
            If poLigne Is Nothing OrElse Not psTexte.Contains("[") OrElse Not Regex.IsMatch(psTexte, "^" & cJETON & "(&" & cJETON & ")*$") Then Return psTexte
            Dim sResultat As String = ""
            For Each oJeton As Match In Regex.Matches(psTexte, cJETON)
                Dim sJeton As String = oJeton.Groups(1).Value
                If sJeton.StartsWith("[") Then
                    Dim sColonne As String = sJeton.Substring(1, sJeton.Length - 2)
                    If poLigne.Table.Columns.Contains(sColonne) Then sResultat &= Convert.ToString(poLigne(sColonne))
                Else
                    sResultat &= sJeton.Substring(1, sJeton.Length - 2).Replace("""""", """")
                End If
            Next
            Return sResultat
        End Function
    End Class

    Public Class Fields
        Private ReadOnly m_o_Rapport As C1Report
        Friend ReadOnly m_lst_Champs As New List(Of Field)

        Friend Sub New(ByVal poRapport As C1Report)
            m_o_Rapport = poRapport
        End Sub

        ''' <summary>The report's field of that name, in whichever section it was first named.</summary>
        Default Public ReadOnly Property Item(ByVal psNom As String) As Field
            Get
                Dim oChamp As Field = Nothing
                If Not m_o_Rapport.m_dic_Champs.TryGetValue(psNom, oChamp) Then
                    oChamp = New Field(psNom)
                    m_o_Rapport.m_dic_Champs.Add(psNom, oChamp)
                    m_lst_Champs.Add(oChamp)
                End If
                Return oChamp
            End Get
        End Property
    End Class

    Public Class Section
        Public Property Fields As Fields
        Public Property Visible As Boolean = True
        Public Property Height As Double
        ' The layout's script; with no layout there is nothing to run it on.
        Public Property OnFormat As String = ""

        Friend Sub New(ByVal poRapport As C1Report)
            Fields = New Fields(poRapport)
        End Sub
    End Class

    Public Class Sections
        Public ReadOnly Property Header As Section
        Public ReadOnly Property PageFooter As Section

        Friend Sub New(ByVal poRapport As C1Report)
            Header = New Section(poRapport)
            PageFooter = New Section(poRapport)
        End Sub
    End Class

    Public Class DataSource
        Public Property ConnectionString As String = ""
        Public Property RecordSource As String = ""
        Public Property Recordset As Object
    End Class

End Namespace
