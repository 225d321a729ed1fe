' Stand-in for System.Data.OleDb.OleDbConnection and OleDbTransaction (the Jet 4.0 provider), which
' throw NotImplementedException under Mono. The connection opens, through Mono.Data.Sqlite, the
' SQLite file of the same name as the file named by the connection string's Data Source, found in
' the program's folder. The Jet password is ignored. Text compares as in Jet, whatever the case and
' the trailing spaces: the databases declare their text columns COLLATE NOCASE, and the connection
' gives NOCASE that meaning.
Namespace Global.System.Data.OleDb

    <Global.Mono.Data.Sqlite.SqliteFunction(Name:="NOCASE", FuncType:=Global.Mono.Data.Sqlite.FunctionType.Collation)>
    Friend Class OleDbComparaisonJet
        Inherits Global.Mono.Data.Sqlite.SqliteFunction

        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            Return String.CompareOrdinal(param1.TrimEnd(" "c).ToLowerInvariant(), param2.TrimEnd(" "c).ToLowerInvariant())
        End Function

    End Class

    Public Class OleDbConnection
        Inherits Common.DbConnection

        Private m_sFichier As String = ""
        Friend m_oSqlite As Global.Mono.Data.Sqlite.SqliteConnection
        Friend m_oTransaction As OleDbTransaction
        ' Readers still open on this connection: Close ends them, as Jet does.
        Friend m_lstLecteurs As New Collections.Generic.List(Of OleDbDataReader)

        Shared Sub New()
            Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(OleDbComparaisonJet))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String = ""

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                Return If(m_oSqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource() As String
            Get
                Return m_sFichier
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' Data Source may be absolute (Windows or Unix), relative, quoted, start with
        ''' |DataDirectory| or mix separators: only its file name counts. The file is looked for in
        ''' the application base folder, then beside this assembly, then beside the entry program.
        ''' </summary>
        Public Overrides Sub Open()
            If m_oSqlite IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim oBuilder As New Common.DbConnectionStringBuilder()
            oBuilder.ConnectionString = Me.ConnectionString
            Dim sSource As String = ""
            If oBuilder.ContainsKey("Data Source") Then sSource = CStr(oBuilder("Data Source")).Trim().Trim(""""c)
            Dim sNom As String = sSource.Substring(sSource.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
            Dim lstDossiers As New Collections.Generic.List(Of String)
            lstDossiers.Add(AppDomain.CurrentDomain.BaseDirectory)
            lstDossiers.Add(IO.Path.GetDirectoryName(New Uri(GetType(OleDbConnection).Assembly.CodeBase).LocalPath))
            Dim oEntree As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
            If oEntree IsNot Nothing Then lstDossiers.Add(IO.Path.GetDirectoryName(oEntree.Location))
            m_sFichier = ""
            For Each sDossier As String In lstDossiers
                If sNom <> "" AndAlso IO.File.Exists(IO.Path.Combine(sDossier, sNom)) Then
                    m_sFichier = IO.Path.Combine(sDossier, sNom)
                    Exit For
                End If
            Next
            If m_sFichier = "" Then Throw New IO.FileNotFoundException("Could not find file '" & sSource & "'.", sSource)
            Dim oSqlite As New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & m_sFichier & ";Version=3")
            oSqlite.Open()
            ' SQLite's own automatic indexes were seen to compare with its built-in NOCASE instead.
            Using oCmd As New Global.Mono.Data.Sqlite.SqliteCommand("PRAGMA automatic_index = OFF", oSqlite)
                oCmd.ExecuteNonQuery()
            End Using
            m_oSqlite = oSqlite
        End Sub

        Public Overrides Sub Close()
            For Each oLecteur As OleDbDataReader In m_lstLecteurs.ToArray()
                oLecteur.Close()
            Next
            If m_oTransaction IsNot Nothing Then m_oTransaction.Rollback()
            If m_oSqlite IsNot Nothing Then
                m_oSqlite.Dispose()
                m_oSqlite = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return CType(BeginDbTransaction(IsolationLevel.ReadCommitted), OleDbTransaction)
        End Function

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Common.DbTransaction
            If m_oSqlite Is Nothing Then Throw New InvalidOperationException("BeginTransaction requires an open connection.")
            m_oTransaction = New OleDbTransaction(Me, m_oSqlite.BeginTransaction())
            Return m_oTransaction
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return CreateCommand()
        End Function

    End Class

    Public Class OleDbTransaction
        Inherits Common.DbTransaction

        Private m_oConnexion As OleDbConnection
        Friend m_oSqlite As Global.Mono.Data.Sqlite.SqliteTransaction

        Friend Sub New(ByVal oConnexion As OleDbConnection, ByVal oSqlite As Global.Mono.Data.Sqlite.SqliteTransaction)
            m_oConnexion = oConnexion
            m_oSqlite = oSqlite
        End Sub

        Protected Overrides ReadOnly Property DbConnection() As Common.DbConnection
            Get
                Return m_oConnexion
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel() As IsolationLevel
            Get
                Return IsolationLevel.ReadCommitted
            End Get
        End Property

        Public Overrides Sub Commit()
            m_oSqlite.Commit()
            m_oConnexion.m_oTransaction = Nothing
        End Sub

        Public Overrides Sub Rollback()
            m_oSqlite.Rollback()
            m_oConnexion.m_oTransaction = Nothing
        End Sub

    End Class

End Namespace
