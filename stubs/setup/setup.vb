' Stand-in for setup.exe, the product's installer that 002_runner starts from the current folder.
' The installer itself is a host program and is not rebuilt: this one only says that it was started,
' on its console and in setup.log of the current folder.
Module setup

    Sub Main()
        Dim sMessage As String = "setup.exe (stand-in) started " & Now.ToString("yyyy-MM-dd HH:mm:ss")
        Console.WriteLine(sMessage)
        IO.File.AppendAllText(IO.Path.Combine(Environment.CurrentDirectory, "setup.log"), sMessage & Environment.NewLine)
    End Sub

End Module
