' Holds fixed pairs of default capital amounts for the Vie, MaladieGrave and AssurDette
' categories, and exposes the client's selected options as a form property.
Imports System.data.OleDb
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports C1.C1Excel
Imports CT = LS_dotNetControls.Conversion

Partial Public Class F_MultiConfig
    Inherits System.Windows.Forms.Form

#Region "DMA Maladie Grave and Vie"
    Private Const DefaultVieCapital1 As Decimal = 100000D
    Private Const DefaultVieCapital2 As Decimal = 200000D

    Private Const DefaultMaladieGraveCapital1 As Decimal = 25000D
    Private Const DefaultMaladieGraveCapital2 As Decimal = 50000D

    ''' <summary>
    ''' Unlike the Vie and MaladieGrave pairs, both AssurDette defaults are the same amount, 500.
    ''' </summary>
    Private Const DefaultAssurDetteCapital1 As Decimal = 500D
    Private Const DefaultAssurDetteCapital2 As Decimal = 500D
#End Region

    ''' <summary>
    ''' Get and Set pass straight through to mClientSelectedOptions without any checks.
    ''' </summary>
    Public Property ClientSelectedOptions() As SelectedOptions
        Get
            Return mClientSelectedOptions
        End Get
        Set(ByVal value As SelectedOptions)
            mClientSelectedOptions = value
        End Set
    End Property

End Class
