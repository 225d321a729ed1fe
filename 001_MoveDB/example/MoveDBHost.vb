' Example: plays the installer host's part for Installer1, as setup does on Windows.
' It hands Installer1 the parameters Targetdir, Mdbpath and Isupdate, then calls
' OnBeforeInstall and Install in that order. Usage: MoveDBHost.exe <Targetdir> <Mdbpath> [Isupdate]
Imports System.Collections
Imports System.Configuration.Install
Imports System.Reflection

Module MoveDBHost

    Sub Main(ByVal args() As String)
        Dim oInstaller As New MoveDB.Installer1
        Dim oEtat As New Hashtable

        oInstaller.Context = New InstallContext()
        oInstaller.Context.Parameters("Targetdir") = args(0)
        oInstaller.Context.Parameters("Mdbpath") = args(1)
        If args.Length > 2 Then oInstaller.Context.Parameters("Isupdate") = args(2)

        ' OnBeforeInstall is Protected: a host reaches it as the framework's own Install does.
        GetType(Installer).GetMethod("OnBeforeInstall", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oInstaller, New Object() {oEtat})
        oInstaller.Install(oEtat)
    End Sub

End Module
