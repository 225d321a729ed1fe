''' <summary>
''' On loading, the form clicks its accept button, when one is set, without waiting for the user.
''' </summary>
Public Class f_MsgImpr

    Private Sub f_MsgImpr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.AcceptButton IsNot Nothing Then Me.AcceptButton.PerformClick()
    End Sub
End Class
