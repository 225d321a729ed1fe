Imports System.Diagnostics
Imports System.IO
Imports Xunit

' The runner started as a person starts it, on the test's X display; its box is answered with xdotool.
Public Class RunnerTests

    Private Shared Function Executer(ByVal sArguments As String, ByVal sTitre As String, ByVal sTouche As String) As String
        Dim sDossier As String = Path.Combine(Path.GetTempPath(), "runner_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sDossier)
        ' Each run gets its own folder holding a copy of setup.exe, and the runner is started in
        ' that folder.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "setup.exe"), Path.Combine(sDossier, "setup.exe"))
        ' runner.exe runs under mono; its path is quoted in case it contains spaces.
        Dim oInfo As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "runner.exe") & """ " & sArguments)
        oInfo.WorkingDirectory = sDossier
        oInfo.UseShellExecute = False
        Using oRunner As Process = Process.Start(oInfo)
            Dim sFenetre As String = ""
            For i As Integer = 1 To 120
                ' The anchored pattern matches only the exact title, polled up to 120 × 250 ms =
                ' 30 s.
                sFenetre = Xdotool("search --name ""^" & sTitre & "$""")
                If sFenetre <> "" Then Exit For
                Threading.Thread.Sleep(250)
            Next
            Assert.NotEqual("", sFenetre)
            ' The search may print several window ids, one per line; the first is used.
            Xdotool("key --window " & sFenetre.Split(ControlChars.Lf)(0) & " " & sTouche)
            Assert.True(oRunner.WaitForExit(30000))
        End Using
        ' setup.log may appear after the runner exits, so it is awaited up to 10 s.
        For i As Integer = 1 To 100
            If File.Exists(Path.Combine(sDossier, "setup.log")) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return sDossier
    End Function

    Private Shared Function Xdotool(ByVal sArguments As String) As String
        Dim oInfo As New ProcessStartInfo("xdotool", sArguments)
        oInfo.UseShellExecute = False
        oInfo.RedirectStandardOutput = True
        Using p As Process = Process.Start(oInfo)
            ' The output is read before WaitForExit so a full pipe cannot block xdotool.
            Dim sSortie As String = p.StandardOutput.ReadToEnd().Trim()
            p.WaitForExit()
            Return sSortie
        End Using
    End Function

    <Fact>
    Public Sub SansArgument_AvertitEnFrancaisPuisLanceSetup()
        ' With no argument the box has the French title, and Return answers it.
        Dim sDossier As String = Executer("", "Fichiers PDF", "Return")
        Assert.True(File.Exists(Path.Combine(sDossier, "setup.log")))
    End Sub

    <Fact>
    Public Sub ArgumentEN_AvertitEnAnglais()
        ' With "EN" the title is English, and the "n" key answers it.
        Dim sDossier As String = Executer("EN", "PDF Files", "n")
        Assert.True(File.Exists(Path.Combine(sDossier, "setup.log")))
    End Sub

End Class
