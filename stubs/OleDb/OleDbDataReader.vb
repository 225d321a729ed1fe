' Stand-in for System.Data.OleDb.OleDbDataReader (the Jet 4.0 provider), which throws
' NotImplementedException under Mono. It reads a Mono.Data.Sqlite reader and gives each value the
' .NET type of its column's declared Jet type (INTEGER Int32, SMALLINT Int16, CURRENCY Decimal,
' BIT Boolean, DATETIME Date, DOUBLE Double, TEXT String), as the typed DataSets expect.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Inherits Common.DbDataReader

        Private m_oSqlite As Global.Mono.Data.Sqlite.SqliteDataReader
        Private m_oConnexion As OleDbConnection
        Private m_eComportement As CommandBehavior
        Private m_sNoms() As String
        Private m_oTypes() As Type
        Private m_bALaFin As Boolean
        Private m_bFerme As Boolean
        Private m_bHasRows As Boolean
        Private m_iRecordsAffected As Integer

        Friend Sub New(ByVal oSqlite As Global.Mono.Data.Sqlite.SqliteDataReader, ByVal oConnexion As OleDbConnection, ByVal eComportement As CommandBehavior)
            m_oSqlite = oSqlite
            m_oConnexion = oConnexion
            m_eComportement = eComportement
            ReDim m_sNoms(oSqlite.FieldCount - 1)
            ReDim m_oTypes(oSqlite.FieldCount - 1)
            For i As Integer = 0 To oSqlite.FieldCount - 1
                m_sNoms(i) = oSqlite.GetName(i)
                m_oTypes(i) = TypeJet(oSqlite.GetDataTypeName(i))
            Next
            m_bHasRows = oSqlite.HasRows
            m_oConnexion.m_lstLecteurs.Add(Me)
        End Sub

        ''' <summary>The .NET type of a declared column type; Nothing for an expression.</summary>
        Private Shared Function TypeJet(ByVal sDeclare As String) As Type
            Dim sType As String = If(sDeclare, "").ToUpperInvariant()
            If sType.Contains("(") Then sType = sType.Substring(0, sType.IndexOf("("c))
            Select Case sType.Trim()
                Case "TEXT", "CHAR", "VARCHAR", "MEMO" : Return GetType(String)
                Case "INTEGER", "INT", "LONG", "COUNTER" : Return GetType(Integer)
                Case "SMALLINT", "SHORT" : Return GetType(Short)
                Case "CURRENCY", "MONEY", "DECIMAL", "NUMERIC" : Return GetType(Decimal)
                Case "DOUBLE", "FLOAT", "REAL" : Return GetType(Double)
                Case "BIT", "YESNO", "BOOLEAN" : Return GetType(Boolean)
                Case "DATETIME", "DATE" : Return GetType(Date)
                Case Else : Return Nothing
            End Select
        End Function

        Public Overrides Function Read() As Boolean
            ' Once Close has run, Read gives False here, where OleDb throws
            ' InvalidOperationException.
            If m_bALaFin OrElse m_bFerme Then Return False
            If m_oSqlite.Read() Then Return True
            ' Past the last row the SQLite statement is ended at once, so that it holds no lock.
            m_bALaFin = True
            m_iRecordsAffected = m_oSqlite.RecordsAffected
            m_oSqlite.Close()
            Return False
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Dim oValeur As Object = m_oSqlite.GetValue(ordinal)
            Dim oType As Type = m_oTypes(ordinal)
            If TypeOf oValeur Is DBNull OrElse oType Is Nothing OrElse oValeur.GetType() Is oType Then Return oValeur
            Dim oCulture As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            If oType Is GetType(Date) AndAlso TypeOf oValeur Is String Then Return Date.Parse(CStr(oValeur), oCulture)
            If oType Is GetType(Boolean) AndAlso Not TypeOf oValeur Is String Then Return Convert.ToDouble(oValeur, oCulture) <> 0
            Return Convert.ChangeType(oValeur, oType, oCulture)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            If m_oTypes(ordinal) IsNot Nothing Then Return m_oTypes(ordinal)
            Return m_oSqlite.GetFieldType(ordinal)
        End Function

        ''' <summary>What DataTable.Load needs to build its columns: names and types, no keys.</summary>
        Public Overrides Function GetSchemaTable() As DataTable
            Dim oSchema As New DataTable("SchemaTable")
            With oSchema.Columns
                .Add("ColumnName", GetType(String))
                .Add("ColumnOrdinal", GetType(Integer))
                .Add("ColumnSize", GetType(Integer))
                .Add("DataType", GetType(Type))
                .Add("AllowDBNull", GetType(Boolean))
                .Add("IsKey", GetType(Boolean))
                .Add("IsUnique", GetType(Boolean))
                .Add("IsAutoIncrement", GetType(Boolean))
                .Add("IsReadOnly", GetType(Boolean))
                .Add("IsLong", GetType(Boolean))
            End With
            ' Unlike OleDb's, this schema gives every column ColumnSize -1 and AllowDBNull True,
            ' sets no key, unique, auto-increment or read-only flag, and carries no base table or
            ' column name.
            For i As Integer = 0 To m_sNoms.Length - 1
                oSchema.Rows.Add(m_sNoms(i), i, -1, GetFieldType(i), True, False, False, False, False, False)
            Next
            Return oSchema
        End Function

        Public Overrides ReadOnly Property FieldCount() As Integer
            Get
                Return m_sNoms.Length
            End Get
        End Property

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return m_sNoms(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Dim iPos As Integer = Array.FindIndex(m_sNoms, Function(s) String.Equals(s, name, StringComparison.OrdinalIgnoreCase))
            If iPos < 0 Then Throw New IndexOutOfRangeException(name)
            Return iPos
        End Function

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return TypeOf m_oSqlite.GetValue(ordinal) Is DBNull
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim iNb As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To iNb - 1
                values(i) = GetValue(i)
            Next
            Return iNb
        End Function

        ''' <summary>
        ''' The typed getters convert through CType, so a value of another type, such as a Short
        ''' read by GetInt32, comes back converted where OleDb throws InvalidCastException.
        ''' </summary>
        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CType(GetValue(ordinal), String)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CType(GetValue(ordinal), Integer)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CType(GetValue(ordinal), Short)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CType(GetValue(ordinal), Long)
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return CType(GetValue(ordinal), Boolean)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CType(GetValue(ordinal), Decimal)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CType(GetValue(ordinal), Double)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CType(GetValue(ordinal), Single)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return CType(GetValue(ordinal), Date)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CType(GetValue(ordinal), Byte)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CType(GetValue(ordinal), Char)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return CType(GetValue(ordinal), Guid)
        End Function

        ''' <summary>
        ''' GetBytes and GetChars throw, where OleDb reads a slice of a binary or text value into
        ''' the buffer.
        ''' </summary>
        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Throw New NotSupportedException()
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Throw New NotSupportedException()
        End Function

        ''' <summary>
        ''' Gives the .NET type's name, such as Int32 or String, where OleDb gives the provider's
        ''' type name.
        ''' </summary>
        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return GetFieldType(ordinal).Name
        End Function

        Public Overrides Function GetEnumerator() As Collections.IEnumerator
            Return New Common.DbEnumerator(Me)
        End Function

        Public Overrides ReadOnly Property HasRows() As Boolean
            Get
                Return m_bHasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed() As Boolean
            Get
                Return m_bFerme
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected() As Integer
            Get
                Return If(m_bALaFin, m_iRecordsAffected, m_oSqlite.RecordsAffected)
            End Get
        End Property

        Public Overrides ReadOnly Property Depth() As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides Function NextResult() As Boolean
            Return False
        End Function

        Public Overrides Sub Close()
            If m_bFerme Then Return
            m_bFerme = True
            If Not m_bALaFin Then m_oSqlite.Close()
            m_oConnexion.m_lstLecteurs.Remove(Me)
            If (m_eComportement And CommandBehavior.CloseConnection) <> 0 Then m_oConnexion.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
