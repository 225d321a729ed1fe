Option Compare Text

Partial Public Class f_Client
    Inherits System.Windows.Forms.Form

#Region "Private Sub"
    Private Sub SaveClient()

        Dim sErr As String = ""
        ' Option Compare Text lets lowercase language codes match too.
        Select Case g_s_Lang
            Case "F"
                sErr = "SVP corrigez toutes les erreurs et sauvez à nouveau"
            Case "A"
                sErr = "Please fix all errors and then try saving again"
        End Select

        If ValiderClient() Then

            ' Skipped when already saved; the combo below is still reloaded.
            If Not bClientSauverOk Then
                ' A known client number updates; otherwise a new client is inserted.
                If CHECK_NoClient() Then
                    SaveModClient()
                Else
                    SaveNewClient()
                End If
            End If

            If bClientSauverOk Then
                ' Le client a été sauvé ou modifié SVP recharger le combo
                LoadCboClient()
                PositionCboClient(txtNoClient.Text)
                frmMulti.RefreshMultipleSummary()
            End If
        Else
            ' Cleared so a failed validation never counts as saved.
            bClientSauverOk = False
            DisplayErrMessage(sErr)
        End If

    End Sub

#End Region

End Class
