Imports System.Windows.Forms

Public NotInheritable Class LS_Splash

#Region "EVENEMENTS"

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Version As String
        ' A zero minor is dropped, so 5.0 shows as "5".
        If My.Application.Info.Version.Minor > 0 Then
            Version = My.Application.Info.Version.Major.ToString + "." + My.Application.Info.Version.Minor.ToString
        Else
            Version = My.Application.Info.Version.Major.ToString
        End If

        Me.lbl_Version.Text = "Version    " + Version + "                 Copyright © " + My.Application.Info.Copyright
        ' Shows the busy cursor over the splash form while it is displayed.
        Me.Cursor = Cursors.WaitCursor
    End Sub

#End Region

End Class
