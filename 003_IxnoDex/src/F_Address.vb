' Edits one client's contact details in a localized form: the caller sets the public fields, Load
' copies them into the text boxes, any edit marks the form as changed, and closing writes the
' trimmed text back into the fields. Text comparison makes the language check case-insensitive, so
' "f" matches "F".
Option Compare Text

Public Class F_Address
    Friend IsNeedToBeSaved As Boolean
    Friend ClientName, Adresse, Ville, Province, CodePostal, Telephone As String
    Private Sub F_Address_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any other language code leaves the labels and title as they are.
        Select Case g_s_Lang
            Case "F"
                Me.Text = "Coordonnées de : " & ClientName
                lblAdresse.Text = "Adresse :"
                lblVille.Text = "Ville :"
                lblProvince.Text = "Province :"
                lblCodePostal.Text = "Code postal :"
                lblTel.Text = "Téléphone :"
            Case "A"
                Me.Text = "Coordinates of : " & ClientName
                lblAdresse.Text = "Street Address:"
                lblVille.Text = "City:"
                lblProvince.Text = "Province:"
                lblCodePostal.Text = "Postal Code:"
                lblTel.Text = "Telephone:"
        End Select

        txtAdresse.Text = Adresse
        txtVille.Text = Ville
        txtProvince.Text = Province
        txtCodePostal.Text = CodePostal
        txtTelephone.Text = Telephone

        ' Filling the boxes can raise TextChanged, so the flag is cleared here and only later user
        ' edits set it.
        IsNeedToBeSaved = False
    End Sub

    Private Sub F_Address_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' An empty or all-blank box becomes a single space, e.g. "  " trims to "" and pads to " ".
        ' Non-empty text is only trimmed.
        Adresse = txtAdresse.Text.Trim.PadRight(1, " ")
        Ville = txtVille.Text.Trim.PadRight(1, " ")
        Province = txtProvince.Text.Trim.PadRight(1, " ")
        CodePostal = txtCodePostal.Text.Trim.PadRight(1, " ")
        Telephone = txtTelephone.Text.Trim.PadRight(1, " ")
    End Sub

    ''' <summary>
    ''' Each box's handler only sets the flag and never clears it.
    ''' </summary>
    Private Sub txtAdresse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdresse.TextChanged
        IsNeedToBeSaved = True
    End Sub

    Private Sub txtVille_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVille.TextChanged
        IsNeedToBeSaved = True
    End Sub

    Private Sub txtProvince_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProvince.TextChanged
        IsNeedToBeSaved = True
    End Sub

    Private Sub txtCodePostal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodePostal.TextChanged
        IsNeedToBeSaved = True
    End Sub

    Private Sub txtTelephone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelephone.TextChanged
        IsNeedToBeSaved = True
    End Sub
End Class
