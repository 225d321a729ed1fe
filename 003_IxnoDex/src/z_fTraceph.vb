Public Class z_fTraceph

    Friend Sub txtTrace_Affacer()
        Me.txtTrace.Clear()
    End Sub
    Friend Sub txtTrace_Add(ByVal Ligne As String)
        Me.txtTrace.AppendText(vbCrLf & Ligne)
    End Sub
    Public Sub z_fTraceph_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Owner-form close, application exit and system shutdown go through; every other close is
        ' cancelled, so the user can only minimize.
        If e.CloseReason <> CloseReason.FormOwnerClosing AndAlso e.CloseReason <> CloseReason.ApplicationExitCall AndAlso e.CloseReason <> CloseReason.WindowsShutDown Then
            MsgBox(" Vous pouvez minimiser la forme  ")
            e.Cancel = True
        End If

    End Sub
End Class
