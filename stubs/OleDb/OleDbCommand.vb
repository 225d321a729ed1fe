' Stand-in for System.Data.OleDb.OleDbCommand (the Jet 4.0 provider), which throws
' NotImplementedException under Mono. The Jet SQL the program writes is handed on to SQLite after
' the few changes its dialect needs: "?" and "@name" markers become positional parameters,
' "DELETE * FROM" loses its star, double-quoted literals become single-quoted, an UPDATE's SET
' drops the table prefix.
Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits Common.DbCommand

        Private m_oParametres As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Me.CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' CommandType and CommandTimeout are kept but never used: the text always runs as a plain
        ''' statement, where OleDb honours both.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None
        Public Overrides Property DesignTimeVisible As Boolean = True

        Public Shadows Property Connection As OleDbConnection
        Public Shadows Property Transaction As OleDbTransaction

        Protected Overrides Property DbConnection() As Common.DbConnection
            Get
                Return Connection
            End Get
            Set(ByVal value As Common.DbConnection)
                Connection = CType(value, OleDbConnection)
            End Set
        End Property

        Protected Overrides Property DbTransaction() As Common.DbTransaction
            Get
                Return Transaction
            End Get
            Set(ByVal value As Common.DbTransaction)
                Transaction = CType(value, OleDbTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return m_oParametres
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As Common.DbParameterCollection
            Get
                Return m_oParametres
            End Get
        End Property

        Protected Overrides Function CreateDbParameter() As Common.DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' Cancel and Prepare do nothing here, where OleDb passes them to the provider.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Function ExecuteNonQuery() As Integer
            Using oCmd As Global.Mono.Data.Sqlite.SqliteCommand = CommandeSqlite()
                Return oCmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Nothing when no row comes back, as OleDb returns.</summary>
        Public Overrides Function ExecuteScalar() As Object
            Using oLecteur As OleDbDataReader = ExecuteReader()
                If oLecteur.Read() Then Return oLecteur.GetValue(0)
                Return Nothing
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return CType(ExecuteDbDataReader(CommandBehavior.Default), OleDbDataReader)
        End Function

        ''' <summary>
        ''' Of the behaviour flags only CloseConnection has an effect, in the reader's Close.
        ''' SchemaOnly, KeyInfo, SingleRow and the others, which OleDb honours, are ignored and the
        ''' statement runs in full.
        ''' </summary>
        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Common.DbDataReader
            Dim oCmd As Global.Mono.Data.Sqlite.SqliteCommand = CommandeSqlite()
            Return New OleDbDataReader(oCmd.ExecuteReader(), Connection, behavior)
        End Function

        ''' <summary>
        ''' The SQLite command for this text and these parameters: the i-th marker takes the i-th
        ''' parameter, parameters beyond the markers are left out, too few parameters is Jet's error.
        ''' </summary>
        Private Function CommandeSqlite() As Global.Mono.Data.Sqlite.SqliteCommand
            If Connection Is Nothing OrElse Connection.m_oSqlite Is Nothing Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
            Dim iNbMarques As Integer
            Dim oCmd As New Global.Mono.Data.Sqlite.SqliteCommand(TraduireSql(If(Me.CommandText, ""), iNbMarques), Connection.m_oSqlite)
            ' The connection's open transaction is used whatever this command's Transaction holds,
            ' where OleDb throws if a command on a connection with a pending transaction has none
            ' set.
            If Connection.m_oTransaction IsNot Nothing Then oCmd.Transaction = Connection.m_oTransaction.m_oSqlite
            If iNbMarques > m_oParametres.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            For i As Integer = 0 To iNbMarques - 1
                oCmd.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("@p" & i, m_oParametres(i).ValeurSqlite()))
            Next
            Return oCmd
        End Function

        Private Shared Function TraduireSql(ByVal sJet As String, ByRef iNbMarques As Integer) As String
            Dim oSql As New Text.StringBuilder()
            Dim i As Integer = 0
            iNbMarques = 0
            While i < sJet.Length
                Dim c As Char = sJet(i)
                If c = "'"c OrElse c = """"c Then
                    ' A literal: '' or "" inside stands for the quote itself.
                    Dim oLitteral As New Text.StringBuilder()
                    i += 1
                    While i < sJet.Length
                        If sJet(i) = c Then
                            If i + 1 < sJet.Length AndAlso sJet(i + 1) = c Then
                                oLitteral.Append(c)
                                i += 1
                            Else
                                Exit While
                            End If
                        Else
                            oLitteral.Append(sJet(i))
                        End If
                        i += 1
                    End While
                    oSql.Append("'").Append(oLitteral.ToString().Replace("'", "''")).Append("'")
                    i += 1
                ElseIf c = "?"c OrElse (c = "@"c AndAlso i + 1 < sJet.Length AndAlso (Char.IsLetterOrDigit(sJet(i + 1)) OrElse sJet(i + 1) = "_"c)) Then
                    oSql.Append("@p").Append(iNbMarques)
                    iNbMarques += 1
                    i += 1
                    If c = "@"c Then
                        While i < sJet.Length AndAlso (Char.IsLetterOrDigit(sJet(i)) OrElse sJet(i) = "_"c)
                            i += 1
                        End While
                    End If
                Else
                    oSql.Append(c)
                    i += 1
                End If
            End While
            Dim sSql As String = oSql.ToString().Trim().TrimEnd(";"c)
            sSql = Text.RegularExpressions.Regex.Replace(sSql, "^DELETE\s+\*\s+FROM", "DELETE FROM", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim oUpdate As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(sSql, "^UPDATE\s+(\w+)", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If oUpdate.Success Then sSql = Text.RegularExpressions.Regex.Replace(sSql, "\b" & oUpdate.Groups(1).Value & "\.", "", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Return sSql
        End Function

    End Class

End Namespace
