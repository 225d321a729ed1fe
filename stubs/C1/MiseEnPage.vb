' Part of the stand-in for ComponentOne's report renderer (C1.C1Report): the plain layout that takes
' the place of the lost report layouts, and its writing to PDF (PDFsharp) and to page images.
' Text goes through a PDFsharp font resolver over the DejaVu fonts (fonts-dejavu-core).
Imports System.Drawing
Imports System.IO
Imports System.Text.RegularExpressions
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace C1.C1Report

    Friend Class ElementPage
        Public X, Y, Largeur, Hauteur As Double
        Public Texte As String
        Public Gras As Boolean
        Public Image As Image
    End Class

    Friend Class PolicesDejaVu
        Implements IFontResolver

        Private Const cDOSSIER As String = "/usr/share/fonts/truetype/dejavu"

        Public Function ResolveTypeface(ByVal psFamille As String, ByVal pbGras As Boolean, ByVal pbItalique As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo(If(pbGras, "DejaVuSans-Bold", "DejaVuSans"))
        End Function

        Public Function GetFont(ByVal psNomPolice As String) As Byte() Implements IFontResolver.GetFont
            Return File.ReadAllBytes(Path.Combine(cDOSSIER, psNomPolice & ".ttf"))
        End Function
    End Class

    ''' <summary>Lays a report out on Letter pages: one element under the other, rows as table lines.</summary>
    Friend Class MiseEnPage
        ''' <summary>
        ''' Pages are always US Letter in points, with fixed 54-point margins and a 9-point font,
        ''' whatever paper size, orientation or fonts the report defines. C1Report instead lays
        ''' pages out by the report's own layout settings.
        ''' </summary>
        Private Const cLARGEUR As Double = 612, cHAUTEUR As Double = 792, cMARGE As Double = 54
        Private Const cBAS As Double = cHAUTEUR - 72, cTAILLE As Double = 9, cPOLICE As String = "DejaVu Sans"

        Private ReadOnly m_lst_Pages As New List(Of List(Of ElementPage))
        Private ReadOnly m_o_Mesure As XGraphics
        Private ReadOnly m_o_Police As XFont
        Private ReadOnly m_o_PoliceGras As XFont
        Private ReadOnly m_d_Interligne As Double
        Private m_d_Y As Double

        Private Sub New()
            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New PolicesDejaVu
            m_o_Mesure = XGraphics.CreateMeasureContext(New XSize(cLARGEUR, cHAUTEUR), XGraphicsUnit.Point, XPageDirection.Downwards)
            m_o_Police = New XFont(cPOLICE, cTAILLE)
            m_o_PoliceGras = New XFont(cPOLICE, cTAILLE, XFontStyleEx.Bold)
            m_d_Interligne = m_o_Police.GetHeight() + 1
            NouvellePage()
        End Sub

        Friend Shared Function Composer(ByVal poRapport As C1Report) As List(Of List(Of ElementPage))
            Dim oMise As New MiseEnPage
            poRapport.Composer(oMise, True)
            ' A break after the last section opens no page of its own.
            If oMise.m_lst_Pages.Count > 1 AndAlso oMise.m_lst_Pages(oMise.m_lst_Pages.Count - 1).Count = 0 Then oMise.m_lst_Pages.RemoveAt(oMise.m_lst_Pages.Count - 1)
            ' The page footer closes every page.
            With poRapport.Sections.PageFooter
                If .Visible Then
                    Dim lstPied As New List(Of String)
                    For Each oChamp As Field In .Fields.m_lst_Champs
                        If oChamp.Visible AndAlso oChamp.Text <> "" Then lstPied.Add(oChamp.Text)
                    Next
                    If lstPied.Count > 0 Then
                        For Each lstPage As List(Of ElementPage) In oMise.m_lst_Pages
                            ' The footer is the visible field texts joined by three spaces on one
                            ' line, 24 points below the body limit. C1Report instead places each
                            ' footer field at its designed position and size.
                            lstPage.Add(New ElementPage With {.X = cMARGE, .Y = cBAS + 24, .Texte = String.Join("   ", lstPied)})
                        Next
                    End If
                End If
            End With
            Return oMise.m_lst_Pages
        End Function

        Private Sub NouvellePage()
            m_lst_Pages.Add(New List(Of ElementPage))
            m_d_Y = cMARGE
        End Sub

        Friend Sub SautDePage()
            If m_lst_Pages(m_lst_Pages.Count - 1).Count > 0 Then NouvellePage()
        End Sub

        Private Sub Placer(ByVal poElement As ElementPage)
            If m_d_Y + poElement.Hauteur > cBAS AndAlso m_lst_Pages(m_lst_Pages.Count - 1).Count > 0 Then NouvellePage()
            poElement.Y = m_d_Y
            m_lst_Pages(m_lst_Pages.Count - 1).Add(poElement)
        End Sub

        ' RTF text (as some fields are given) is written as its plain text.
        Private Shared Function TexteBrut(ByVal psTexte As String) As String
            If Not psTexte.StartsWith("{\rtf") Then Return psTexte
            Dim sTexte As String = Regex.Replace(psTexte, "\\par\b ?", vbLf)
            sTexte = Regex.Replace(sTexte, "\\[a-zA-Z]+-?\d* ?", "")
            Return sTexte.Replace("{", "").Replace("}", "").Trim(ChrW(10), " "c)
        End Function

        Friend Sub AjouterTexte(ByVal psTexte As String)
            Dim dLargeur As Double = cLARGEUR - 2 * cMARGE
            For Each sParagraphe As String In TexteBrut(psTexte).Replace(vbCrLf, vbLf).Split(ChrW(10))
                Dim sLigne As String = ""
                For Each sMot As String In sParagraphe.Split(" "c)
                    If sLigne <> "" AndAlso m_o_Mesure.MeasureString(sLigne & " " & sMot, m_o_Police).Width > dLargeur Then
                        Placer(New ElementPage With {.X = cMARGE, .Hauteur = m_d_Interligne, .Texte = sLigne})
                        m_d_Y += m_d_Interligne
                        sLigne = sMot
                    Else
                        sLigne = If(sLigne = "", sMot, sLigne & " " & sMot)
                    End If
                Next
                Placer(New ElementPage With {.X = cMARGE, .Hauteur = m_d_Interligne, .Texte = sLigne})
                m_d_Y += m_d_Interligne
            Next
            m_d_Y += 2
        End Sub

        ' An image keeps its printed size (pixels over resolution), made smaller to fit the page.
        Friend Sub AjouterImage(ByVal poImage As Image)
            Dim dLargeur As Double = poImage.Width / poImage.HorizontalResolution * 72
            Dim dHauteur As Double = poImage.Height / poImage.VerticalResolution * 72
            Dim dEchelle As Double = Math.Min(1, Math.Min((cLARGEUR - 2 * cMARGE) / dLargeur, (cBAS - cMARGE) / dHauteur))
            Placer(New ElementPage With {.X = cMARGE, .Largeur = dLargeur * dEchelle, .Hauteur = dHauteur * dEchelle, .Image = poImage})
            m_d_Y += dHauteur * dEchelle + 4
        End Sub

        ' One bound row (or the column names) across the page, each cell cut to its column.
        Friend Sub AjouterLigne(ByVal psCellules() As String, ByVal pbGras As Boolean)
            ' Every column gets an equal share of the text width, and cells are cut to fit it.
            ' C1Report instead sizes each bound field by its own designed width.
            Dim dColonne As Double = (cLARGEUR - 2 * cMARGE) / psCellules.Length
            Dim oPolice As XFont = If(pbGras, m_o_PoliceGras, m_o_Police)
            Dim lstLigne As New List(Of ElementPage)
            For i As Integer = 0 To psCellules.Length - 1
                Dim sCellule As String = psCellules(i)
                While sCellule.Length > 1 AndAlso m_o_Mesure.MeasureString(sCellule, oPolice).Width > dColonne - 4
                    sCellule = sCellule.Substring(0, sCellule.Length - 1)
                End While
                lstLigne.Add(New ElementPage With {.X = cMARGE + i * dColonne, .Hauteur = m_d_Interligne, .Texte = sCellule, .Gras = pbGras})
            Next
            For Each oElement As ElementPage In lstLigne
                Placer(oElement)
            Next
            m_d_Y += m_d_Interligne
        End Sub

        Friend Shared Sub EcrirePdf(ByVal plstPages As List(Of List(Of ElementPage)), ByVal psFichier As String, ByVal psTitre As String)
            Dim lstFlux As New List(Of MemoryStream)
            Using oDocument As New PdfDocument
                oDocument.Info.Title = psTitre
                Dim oPolice As New XFont(cPOLICE, cTAILLE)
                Dim oPoliceGras As New XFont(cPOLICE, cTAILLE, XFontStyleEx.Bold)
                For Each lstPage As List(Of ElementPage) In plstPages
                    Dim oPage As PdfPage = oDocument.AddPage()
                    oPage.Width = XUnit.FromPoint(cLARGEUR)
                    oPage.Height = XUnit.FromPoint(cHAUTEUR)
                    Using oGraphique As XGraphics = XGraphics.FromPdfPage(oPage)
                        For Each oElement As ElementPage In lstPage
                            If oElement.Image IsNot Nothing Then
                                Dim oFlux As New MemoryStream
                                oElement.Image.Save(oFlux, Imaging.ImageFormat.Png)
                                oFlux.Position = 0
                                lstFlux.Add(oFlux)
                                oGraphique.DrawImage(XImage.FromStream(oFlux), oElement.X, oElement.Y, oElement.Largeur, oElement.Hauteur)
                            Else
                                oGraphique.DrawString(oElement.Texte, If(oElement.Gras, oPoliceGras, oPolice), XBrushes.Black, New XPoint(oElement.X, oElement.Y), XStringFormats.TopLeft)
                            End If
                        Next
                    End Using
                Next
                oDocument.Save(psFichier)
            End Using
            For Each oFlux As MemoryStream In lstFlux
                oFlux.Dispose()
            Next
        End Sub

        Friend Shared Function Dessiner(ByVal plstPages As List(Of List(Of ElementPage))) As List(Of Image)
            Dim lstImages As New List(Of Image)
            Using oPolice As New Font(cPOLICE, CSng(cTAILLE), FontStyle.Regular, GraphicsUnit.Point),
                  oPoliceGras As New Font(cPOLICE, CSng(cTAILLE), FontStyle.Bold, GraphicsUnit.Point)
                For Each lstPage As List(Of ElementPage) In plstPages
                    Dim oImage As New Bitmap(CInt(cLARGEUR), CInt(cHAUTEUR))
                    oImage.SetResolution(72, 72)
                    Using oGraphique As Graphics = Graphics.FromImage(oImage)
                        oGraphique.Clear(Color.White)
                        For Each oElement As ElementPage In lstPage
                            If oElement.Image IsNot Nothing Then
                                oGraphique.DrawImage(oElement.Image, CSng(oElement.X), CSng(oElement.Y), CSng(oElement.Largeur), CSng(oElement.Hauteur))
                            Else
                                oGraphique.DrawString(oElement.Texte, If(oElement.Gras, oPoliceGras, oPolice), Brushes.Black, CSng(oElement.X), CSng(oElement.Y))
                            End If
                        Next
                    End Using
                    lstImages.Add(oImage)
                Next
            End Using
            Return lstImages
        End Function
    End Class

End Namespace
