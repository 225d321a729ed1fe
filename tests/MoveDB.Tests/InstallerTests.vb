Imports System.Collections
Imports System.Configuration.Install
Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite
Imports Xunit

' Installer1 as the installer host calls it: parameters in its Context, then OnBeforeInstall and Install.
Public Class InstallerTests

    ''' <summary>
    ''' xUnit builds a new instance per test, so each test gets its own GUID-named root.
    ''' </summary>
    Private ReadOnly m_sRacine As String = Path.Combine(Path.GetTempPath(), "MoveDB_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly m_sCible As String = Path.Combine(m_sRacine, "inst")
    Private ReadOnly m_sAncien As String = Path.Combine(m_sRacine, "old")

    Public Sub New()
        Directory.CreateDirectory(m_sCible)
        Directory.CreateDirectory(m_sAncien)
    End Sub

    Private Shared Sub CreerBd(ByVal sFichier As String, ByVal sSql As String)
        Using cnn As New SqliteConnection("Data Source=" & sFichier)
            cnn.Open()
            Using cmd As SqliteCommand = cnn.CreateCommand()
                ' Every database gets a t_Client table, then the test's extra SQL.
                cmd.CommandText = "CREATE TABLE t_Client (Cl_NoClient INTEGER, Cl_Nom TEXT);" & sSql
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Function Installer(ByVal sMdbPath As String, ByVal sEtape As String) As MoveDB.Installer1
        Dim oInstaller As New MoveDB.Installer1
        Dim oEtat As New Hashtable
        oInstaller.Context = New InstallContext()
        ' The target directory ends in a backslash, as the tests' paths expect.
        oInstaller.Context.Parameters("Targetdir") = m_sCible & "\"
        oInstaller.Context.Parameters("Mdbpath") = sMdbPath
        oInstaller.Context.Parameters("Isupdate") = "1"
        ' OnBeforeInstall is protected on the base Installer; the same state Hashtable is then
        ' passed to Install.
        GetType(System.Configuration.Install.Installer).GetMethod("OnBeforeInstall", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oInstaller, New Object() {oEtat})
        ' Any step name other than "Install" stops after BeforeInstall.
        If sEtape = "Install" Then oInstaller.Install(oEtat)
        Return oInstaller
    End Function

    <Fact>
    Public Sub BeforeInstall_SauvegardeLaBaseEtRenommeLOriginale()
        Dim sMdb As String = Path.Combine(m_sAncien, "LS_CLIENT_2_0.mdb")
        CreerBd(sMdb, "INSERT INTO t_Client VALUES (7, 'Tremblay');")

        Installer(sMdb, "BeforeInstall")

        ' The backup lands in the target with an "old" prefix, and the original is renamed to
        ' .old.
        Assert.True(File.Exists(Path.Combine(m_sCible, "oldLS_CLIENT_2_0.mdb")))
        Assert.True(File.Exists(Path.Combine(m_sAncien, "LS_CLIENT_2_0.old")))
        Assert.False(File.Exists(sMdb))
    End Sub

    <Fact>
    Public Sub BeforeInstall_BaseDejaDansLeDossierCible_RienNEstDeplace()
        ' Built with "\" so Mdbpath names the very file inside the target folder.
        Dim sMdb As String = m_sCible & "\LS_CLIENT_2_0.mdb"
        CreerBd(Path.Combine(m_sCible, "LS_CLIENT_2_0.mdb"), "")

        Installer(sMdb, "BeforeInstall")

        Assert.False(File.Exists(Path.Combine(m_sCible, "oldLS_CLIENT_2_0.mdb")))
        Assert.True(File.Exists(Path.Combine(m_sCible, "LS_CLIENT_2_0.mdb")))
    End Sub

    <Fact>
    Public Sub Install_ApresLaSauvegarde_CopyBDRameneLesClients()
        Dim sMdb As String = Path.Combine(m_sAncien, "LS_CLIENT_2_0.mdb")
        CreerBd(sMdb, "INSERT INTO t_Client VALUES (7, 'Tremblay');")
        CreerBd(Path.Combine(m_sCible, "LS_CLIENT_2_0.mdb"), "")
        ' CopyBD.exe is placed beside the target database for Install to use.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CopyBD.exe"), Path.Combine(m_sCible, "CopyBD.exe"))

        Installer(sMdb, "Install")

        Dim sNom As Object = Nothing
        ' CopyBD works apart from the test, so the table is polled up to 100 × 200 ms = 20 s until
        ' client 7 appears.
        For i As Integer = 1 To 100
            Using cnn As New SqliteConnection("Data Source=" & Path.Combine(m_sCible, "LS_CLIENT_2_0.mdb"))
                cnn.Open()
                Using cmd As SqliteCommand = cnn.CreateCommand()
                    cmd.CommandText = "SELECT Cl_Nom FROM t_Client WHERE Cl_NoClient = 7"
                    sNom = cmd.ExecuteScalar()
                End Using
            End Using
            If sNom IsNot Nothing Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Assert.Equal("Tremblay", sNom)
    End Sub

End Class
