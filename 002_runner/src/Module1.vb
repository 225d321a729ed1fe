' Shows a PDF-reader notice in English or French, optionally opens a reader download page in the
' default browser, then launches setup.exe through the shell and asks for elevation on newer
' Windows.
Imports System.Diagnostics
Imports System.Windows.Forms
Module Module1

    Sub Main()

        Dim myProcess As New System.Diagnostics.Process()
        Dim result As DialogResult
        Dim args() As String = Environment.GetCommandLineArgs
        ' DefaultButton2 makes No the default, so pressing Enter skips the browser.
        Dim style As MsgBoxStyle = MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2
        ' GetCommandLineArgs puts the executable path at index 0, so args(1) is the first real
        ' argument; only exactly "EN" gives English, and anything else or no argument gives
        ' French.
        If args.Length <> 1 Then
            If args(1) = "EN" Then
                result = CType(MsgBox("This software produce PDF files. You must have a PDF reader installed on this computer." & vbCrLf & "Do you wish to browse to the Acrobat Reader download page ?", style, "PDF Files"), DialogResult)
            Else
                result = CType(MsgBox("Ce logiciel produit des fichiers PDF. Vous devez avoir un lecteur de PDF installé sur votre ordinateur." & vbCrLf & "Désirez-vous ouvrir la page de téléchargement d'Acrobat Reader?", style, "Fichiers PDF"), DialogResult)
            End If
        Else
            result = CType(MsgBox("Ce logiciel produit des fichiers PDF. Vous devez avoir un lecteur de PDF installé sur votre ordinateur." & vbCrLf & "Désirez-vous ouvrir la page de téléchargement d'Acrobat Reader?", style, "Fichiers PDF"), DialogResult)
        End If
        ' MsgBoxResult and DialogResult share values, with Yes being 6 in both, so the cast
        ' compares correctly.
        If result = DialogResult.Yes Then System.Diagnostics.Process.Start("http://get.adobe.com/reader/")

        ' Shell execution is required for the "runas" verb to take effect.
        myProcess.StartInfo.UseShellExecute = True

        myProcess.StartInfo.RedirectStandardOutput = False
        myProcess.StartInfo.RedirectStandardError = False
        myProcess.StartInfo.FileName = "setup.exe"

        If Environment.OSVersion.Version.Major >= 6 Then
            myProcess.StartInfo.Verb = "runas"
        End If
        myProcess.Start()
        ' Close frees the process handle without waiting for setup or ending it.
        myProcess.Close()

    End Sub

End Module
