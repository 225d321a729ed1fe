' Stand-in for CopyBD.exe, the outside program that the installer (001_MoveDB, Installer1.Install)
' starts after an update: it carries the clients of the backed-up oldLS_CLIENT_2_0.mdb into the new
' LS_CLIENT_2_0.mdb, both in its own folder (SQLite files here, as the Jet stand-in uses).
Imports Mono.Data.Sqlite

Module CopyBD

    Sub Main()
        ' The installer starts it as <Targetdir>CopyBD.exe, Targetdir ending with a backslash.
        Dim sDossier As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, "/"c))
        Dim sAncienne As String = IO.Path.Combine(sDossier, "oldLS_CLIENT_2_0.mdb")
        Dim sNouvelle As String = IO.Path.Combine(sDossier, "LS_CLIENT_2_0.mdb")
        If Not IO.File.Exists(sAncienne) OrElse Not IO.File.Exists(sNouvelle) Then Exit Sub

        Using cnn As New SqliteConnection("Data Source=" & sNouvelle)
            cnn.Open()
            Dim cmd As SqliteCommand = cnn.CreateCommand()
            cmd.CommandText = "ATTACH DATABASE @Ancienne AS ancienne"
            cmd.Parameters.AddWithValue("@Ancienne", sAncienne)
            cmd.ExecuteNonQuery()

            Dim lstTables As New List(Of String)
            cmd.CommandText = "SELECT name FROM ancienne.sqlite_master WHERE type='table' AND name IN (SELECT name FROM main.sqlite_master WHERE type='table')"
            Using rdr As SqliteDataReader = cmd.ExecuteReader()
                While rdr.Read()
                    lstTables.Add(rdr.GetString(0))
                End While
            End Using

            Using trans As SqliteTransaction = cnn.BeginTransaction()
                For Each sTable As String In lstTables
                    cmd.CommandText = "DELETE FROM main.[" & sTable & "]"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "INSERT INTO main.[" & sTable & "] SELECT * FROM ancienne.[" & sTable & "]"
                    cmd.ExecuteNonQuery()
                Next
                trans.Commit()
            End Using
        End Using
    End Sub

End Module
