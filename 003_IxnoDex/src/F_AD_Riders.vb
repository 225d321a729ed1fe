Option Compare Text

''' <summary>
''' Avenants compris dans la soumission Assur-Dette de la soumission multiple (voir
''' F_Multi.LoadSummaryAssurDette), montrés pour le client nommé.
''' </summary>
Public Class F_AD_Riders
    ''' <summary>
    ''' Set by the caller before Show; Load appends it to the window title, so an empty name leaves
    ''' the title ending after the colon.
    ''' </summary>
    Friend ClientName As String = ""

    Private Sub F_AD_Riders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With Option Compare Text the cases match without regard to case, so "f" also picks
        ' French; any other language code leaves the designer's texts in place.
        Select Case g_s_Lang
            Case "F"
                Me.Text = "Avenants de : " & ClientName
                ' The rider list is fixed text in each language and does not depend on any value
                ' of the quote.
                lblAvenants.Text = "Avenants compris dans la soumission Assur-Dette :" & vbCrLf & vbCrLf & _
                    "- Garantie d'assurabilité élargie (500 $), jusqu'à 50 ans" & vbCrLf & _
                    "- Garantie de paiement à 100% sur créance personnelle conjointe, jusqu'à 59 ans" & vbCrLf & _
                    "- Invalidité partielle (6 mois)" & vbCrLf & _
                    "- Profession habituelle, sauf avec la période de 2 ans (5 ans pour les catégories B et C)"
                cmd_Fermer.Text = "Fermer"
            Case "A"
                Me.Text = "Riders of : " & ClientName
                lblAvenants.Text = "Riders included in the Assure-Debt quote:" & vbCrLf & vbCrLf & _
                    "- Extended guaranteed insurability ($500), up to age 50" & vbCrLf & _
                    "- 100% payment guarantee on joint personal debt, up to age 59" & vbCrLf & _
                    "- Partial disability (6 months)" & vbCrLf & _
                    "- Regular occupation, except with the 2-year period (5 years for classes B and C)"
                cmd_Fermer.Text = "Close"
        End Select
    End Sub

End Class
