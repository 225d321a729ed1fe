' Runs installer custom actions that preserve an existing LS_CLIENT_2_0.mdb. Before install, when
' the Mdbpath parameter names a database outside Targetdir, it copies that file into Targetdir as
' oldLS_CLIENT_2_0.mdb and renames the source to LS_CLIENT_2_0.old. On Windows NT 6 and later, it
' first looks for the file in the current user's VirtualStore. Install then starts CopyBD.exe when
' that copy exists, so the file on disk is the only state passed between the two steps. Both steps
' swallow every exception.
Imports System.Configuration.Install
<System.ComponentModel.RunInstaller(True)> Public Class Installer1
    Inherits System.Configuration.Install.Installer

    'Installer remplace la méthode Dispose des composants pour nettoyer la liste de composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is only set by InitializeComponent, so it is checked for Nothing before
        ' disposing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de composants
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de composants
    'Elle peut être modifiée à l'aide du Concepteur de composants.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur de composants.
        InitializeComponent()

    End Sub
    Private Sub Installer1_BeforeInstall(ByVal sender As Object, _
    ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.BeforeInstall

        ' Context.Parameters returns Nothing for a missing key, and its keys match regardless of
        ' case.
        Dim sTargetDir As Object = Context.Parameters("Targetdir")
        Dim iPos As Integer
        Dim sMDBPath As Object = Context.Parameters("Mdbpath")
        Dim sIsUpdate As Object = Context.Parameters("Isupdate")
        Dim _bCheck As Boolean = False
        Dim _bPath As Boolean = False
        Dim _bUpd As Boolean = False
        Dim _bVistaup As Boolean = False
        Dim sPath As String
        Dim sDir As String
        Dim ovV As OperatingSystem = System.Environment.OSVersion
        Dim Ventree As Version = ovV.Version
        Try


            ' Placeholder strings keep the later ToString calls from failing, while _bPath records
            ' whether Mdbpath was really supplied.
            If sMDBPath Is Nothing Then sMDBPath = "NO PATH" Else _bPath = True
            ' In a single-line If, both statements after the colon belong to the Else branch, so
            ' _bUpd is set only when Isupdate was given.
            If sIsUpdate Is Nothing Then sIsUpdate = "NON" Else sIsUpdate = "OUI" : _bUpd = True
            If sTargetDir Is Nothing Then sTargetDir = "NOT FOUND"
            _bCheck = False
            sDir = sMDBPath.ToString
            ' For example, Mdbpath "C:\App\LS_CLIENT_2_0.mdb" gives sPath "C:\App\"; if Targetdir
            ' is "c:\app\", _bCheck becomes True and nothing is copied.
            If sDir.ToLower.Contains(".mdb") Then
                iPos = sDir.LastIndexOf("\")
                If iPos > -1 Then
                    sPath = sDir.Substring(0, iPos + 1)
                    _bCheck = (sTargetDir.ToString.ToLower = sPath.ToString.ToLower)
                End If

            End If
            'copie et rename du LS_CLIENT_2_0.mdb
            If _bPath And Not (_bCheck) Then
                _bVistaup = CheckIfVistaAndUp()
                If _bVistaup Then sMDBPath = GetVista_MdbPath(sTargetDir)
                ' The file name is appended directly, so Targetdir must end with a backslash; True
                ' overwrites any earlier copy.
                My.Computer.FileSystem.CopyFile(sMDBPath, sTargetDir & "oldLS_CLIENT_2_0.mdb", True)
                ' RenameFile takes only a new name, so the renamed file stays in the source
                ' folder.
                My.Computer.FileSystem.RenameFile(sMDBPath, "LS_CLIENT_2_0.old")

            End If
        Catch ex As Exception

        End Try

    End Sub
    Public Overrides Sub Install(ByVal stateSaver As System.Collections.IDictionary)
        MyBase.Install(stateSaver)
        Dim bCheck As Boolean = False
        Dim sIentificator As String = System.Security.Principal.WindowsIdentity.GetCurrent().Name
        Dim sTargetDir As Object = Context.Parameters("Targetdir")
        Dim sMDBPath As Object = Context.Parameters("Mdbpath")
        Dim sIsUpdate As Object = Context.Parameters("Isupdate")
        Dim _bPath As Boolean = False
        Dim _bUpd As Boolean = False
        Dim ex As Exception
        Try
            If sMDBPath Is Nothing Then sMDBPath = "NO PATH" Else _bPath = True
            If sIsUpdate Is Nothing Then sIsUpdate = "NON" Else sIsUpdate = "OUI" : _bUpd = True
            If sTargetDir Is Nothing Then sTargetDir = "NOT FOUND"
            ' Si une mise a jour alors lancer copyBD.exe
            If My.Computer.FileSystem.FileExists(sTargetDir & "oldLS_CLIENT_2_0.mdb") Then
                ' Process.Start returns without waiting for CopyBD.exe to finish.
                Process.Start(sTargetDir & "CopyBD.exe")
                bCheck = True
            End If
        Catch ex

        End Try

    End Sub

    Function CheckIfVistaAndUp() As Boolean
        Dim sIentificator As String = System.Security.Principal.WindowsIdentity.GetCurrent().Name
        CheckIfVistaAndUp = False
        Try
            Dim ovV As OperatingSystem = System.Environment.OSVersion
            Dim Ventree As Version = ovV.Version

            ' Windows NT with major version 6 or higher counts as Vista and up.
            If (ovV.Platform = PlatformID.Win32NT And Ventree.Major >= 6) Then CheckIfVistaAndUp = True


        Catch ex As Exception

        End Try
    End Function
    Function GetVista_MdbPath(sCheminInst As String) As String
        Dim oFilesR As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Dim bCheck As Boolean = False
        Dim sPath As String = ""
        Dim ext As Integer
        Dim sIentificator As String = System.Security.Principal.WindowsIdentity.GetCurrent().Name
        Dim i As Integer

        GetVista_MdbPath = ""
        bCheck = False


        i = sIentificator.IndexOf("\")
        If i > -1 Then sIentificator = sIentificator.Substring(i + 1)

        Try

            ' An install path under "(x86)" selects the matching VirtualStore subtree.
            If (InStr(sCheminInst.ToUpper, "(X86)", CompareMethod.Text) > 0) Then
                My.Computer.FileSystem.CurrentDirectory = "C:\Users\" & sIentificator & "\AppData\Local\VirtualStore\Program Files (x86)\"
            Else
                My.Computer.FileSystem.CurrentDirectory = "C:\Users\" & sIentificator & "\AppData\Local\VirtualStore\Program Files\"
            End If

            ext = My.Computer.FileSystem.CurrentDirectory.Length

            bCheck = True
        Catch ex As Exception
            ' If the VirtualStore folder cannot be entered, the original Mdbpath parameter is
            ' returned.
            GetVista_MdbPath = Context.Parameters("Mdbpath")
        End Try

        If bCheck Then
            Try
                ' The search covers every subfolder for the exact file name, and the last match
                ' found is used.
                oFilesR = My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.CurrentDirectory, FileIO.SearchOption.SearchAllSubDirectories, "LS_CLIENT_2_0.mdb")
                If oFilesR.Count > 0 Then
                    sPath = oFilesR(oFilesR.Count - 1).ToString
                    GetVista_MdbPath = sPath
                    If My.Computer.FileSystem.FileExists(sPath) Then
                    End If
                Else
                    ' If no file is found, the function falls back to the Mdbpath parameter.
                    GetVista_MdbPath = Context.Parameters("Mdbpath")
                End If
            Catch ex As Exception
            End Try
        End If
    End Function
End Class
