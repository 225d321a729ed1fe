' Stand-in for Bytescout.BarCode (the maker's barcode library, not served): only the members that
' LS_Barcode.NewBarcode calls. The QR image itself is drawn by ZXing.Net's BarcodeWriter.
' The registration key and name are kept as given; nothing checks them.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports ZXing
Imports ZXing.QrCode

Namespace Bytescout.BarCode

    Public Enum SymbologyType
        QRCode
    End Enum

    Public Enum CaptionPosition
        Below
    End Enum

    Public Enum RotationAngle
        Rotate0
    End Enum

    Public Enum UnitOfMeasure
        Pixels
    End Enum

    Public Enum QREncodeHint
        QRCodeEncodingAutoSelect
    End Enum

    Public Enum QRErrorCorrectionLevel
        M
    End Enum

    Public Class Margins
        Public Left, Top, Right, Bottom As Integer
        Public Sub New(ByVal piLeft As Integer, ByVal piTop As Integer, ByVal piRight As Integer, ByVal piBottom As Integer)
            Left = piLeft : Top = piTop : Right = piRight : Bottom = piBottom
        End Sub
    End Class

    Public Class BarcodeOptions
        Public Property QREncodeHint As QREncodeHint
        Public Property QRErrorCorrectionLevel As QRErrorCorrectionLevel = QRErrorCorrectionLevel.M
        ' 0 lets the writer choose the smallest version that holds the value.
        Public Property QRVersion As Integer
    End Class

    Public Class Barcode
        Public Property RegistrationKey As String
        Public Property RegistrationName As String
        Public Property Symbology As SymbologyType
        Public Property DrawCaption As Boolean
        Public Property CaptionPosition As CaptionPosition
        Public Property CaptionFont As Font
        Public Property SmoothingMode As SmoothingMode
        Public Property BackColor As Color = Color.White
        Public Property ForeColor As Color = Color.Black
        Public Property Angle As RotationAngle
        Public Property Margins As New Margins(0, 0, 0, 0)
        Public Property BarHeight As Integer
        Public Property NarrowBarWidth As Integer
        Public Property WideToNarrowRatio As Single
        Public Property AddChecksum As Boolean
        Public Property AddChecksumToCaption As Boolean
        Public Property RenderingHint As TextRenderingHint
        Public Property DrawQuietZones As Boolean = True
        Public ReadOnly Property Options As New BarcodeOptions
        Public Property Value As String = ""
        Public Property ResolutionX As Single = 96
        Public Property ResolutionY As Single = 96
        Public Property PreserveMinReadableSize As Boolean

        Private m_i_Largeur As Integer = 300
        Private m_i_Hauteur As Integer = 300

        ''' <summary>
        ''' The unit argument is ignored, so both sizes are always taken as pixels, unlike
        ''' Bytescout, whose FitInto reads them in the unit given.
        ''' </summary>
        Public Sub FitInto(ByVal piLargeur As Integer, ByVal piHauteur As Integer, ByVal peUnite As UnitOfMeasure)
            m_i_Largeur = piLargeur
            m_i_Hauteur = piHauteur
        End Sub

        Public Function GetImage() As Image
            ' An empty value has no symbol to draw: the image stays blank.
            If String.IsNullOrEmpty(Value) Then
                Dim oVide As New Bitmap(m_i_Largeur, m_i_Hauteur)
                Using oGraphique As Graphics = Graphics.FromImage(oVide)
                    oGraphique.Clear(BackColor)
                End Using
                oVide.SetResolution(ResolutionX, ResolutionY)
                Return oVide
            End If
            Dim oOptions As New QrCodeEncodingOptions
            oOptions.Width = m_i_Largeur
            oOptions.Height = m_i_Hauteur
            ' With quiet zones off, the margin is the larger of Left and Top, applied on every
            ' side; Right and Bottom are ignored, unlike Bytescout, which applies each margin to
            ' its own side.
            oOptions.Margin = If(DrawQuietZones, 4, Math.Max(Margins.Left, Margins.Top))
            oOptions.ErrorCorrection = ZXing.QrCode.Internal.ErrorCorrectionLevel.M
            If Options.QRVersion > 0 Then oOptions.QrVersion = Options.QRVersion

            Dim oWriter As New BarcodeWriter
            oWriter.Format = BarcodeFormat.QR_CODE
            oWriter.Options = oOptions
            oWriter.Renderer = New ZXing.Rendering.BitmapRenderer With {.Background = BackColor, .Foreground = ForeColor}

            Dim oImage As Bitmap = oWriter.Write(Value)
            oImage.SetResolution(ResolutionX, ResolutionY)
            Return oImage
        End Function
    End Class

End Namespace
