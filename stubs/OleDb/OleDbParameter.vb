' Stand-in for System.Data.OleDb.OleDbType, OleDbParameter and OleDbParameterCollection (the Jet 4.0
' provider), which throw NotImplementedException under Mono. Parameters are bound by position, as
' OleDb does; their names only serve to find them in the collection.
Namespace Global.System.Data.OleDb

    ''' <summary>The OleDb types the code names, with the provider's values.</summary>
    Public Enum OleDbType
        SmallInt = 2
        [Integer] = 3
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        [Decimal] = 14
        [Char] = 129
        WChar = 130
        VarChar = 200
        VarWChar = 202
    End Enum

    Public Class OleDbParameter
        Inherits Common.DbParameter

        Private m_eType As OleDbType
        Private m_bTypeDonne As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            Me.ParameterName = name
            Me.OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
            Me.New(name, dataType)
            Me.Size = size
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType, size)
            Me.SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            Me.SourceVersion = srcVersion
            Me.Value = value
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
            Me.New(parameterName, dbType, size, sourceColumn)
            Me.Direction = direction
            Me.SourceVersion = sourceVersion
            Me.SourceColumnNullMapping = sourceColumnNullMapping
            Me.Value = value
        End Sub

        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Value As Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        ''' <summary>
        ''' DbType here is a stored value of its own: setting it leaves OleDbType unchanged and the
        ''' reverse holds too, whereas in the framework's OleDbParameter the two are kept in step.
        ''' </summary>
        Public Overrides Property DbType As DbType

        Public Property OleDbType() As OleDbType
            Get
                Return m_eType
            End Get
            Set(ByVal value As OleDbType)
                m_eType = value
                m_bTypeDonne = True
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            ' Only forgets that OleDbType was given, so ValeurSqlite falls back to the value's own
            ' type; DbType keeps what was stored, unlike the framework, which resets both types.
            m_bTypeDonne = False
        End Sub

        ''' <summary>
        ''' The value as SQLite stores it: text, whole numbers, Yes/No as 1/0, money as Double, dates
        ''' as "yyyy-MM-dd HH:mm:ss". Without a given type, the value's own type decides.
        ''' </summary>
        Friend Function ValeurSqlite() As Object
            Dim oValeur As Object = Me.Value
            If oValeur Is Nothing OrElse TypeOf oValeur Is DBNull Then Return DBNull.Value
            Dim eType As OleDbType = m_eType
            If Not m_bTypeDonne Then
                ' The framework class has no such conversion. With no type given, a Single 2.5
                ' takes the Decimal branch and comes back as the Double 2.5, and a Long or Byte
                ' takes Integer and comes back as an Int64.
                Select Case Type.GetTypeCode(oValeur.GetType())
                    Case TypeCode.Boolean : eType = OleDbType.Boolean
                    Case TypeCode.DateTime : eType = OleDbType.Date
                    Case TypeCode.Decimal, TypeCode.Double, TypeCode.Single : eType = OleDbType.Decimal
                    Case TypeCode.String, TypeCode.Char : eType = OleDbType.VarWChar
                    Case Else : eType = OleDbType.Integer
                End Select
            End If
            Dim oCulture As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            Select Case eType
                Case OleDbType.Boolean : Return If(Convert.ToBoolean(oValeur, oCulture), 1L, 0L)
                Case OleDbType.Date : Return Convert.ToDateTime(oValeur, oCulture).ToString("yyyy-MM-dd HH:mm:ss", oCulture)
                Case OleDbType.Currency, OleDbType.Decimal : Return Convert.ToDouble(oValeur, oCulture)
                Case OleDbType.SmallInt, OleDbType.Integer : Return Convert.ToInt64(oValeur, oCulture)
                Case Else : Return Convert.ToString(oValeur, oCulture)
            End Select
        End Function

    End Class

    Public Class OleDbParameterCollection
        Inherits Common.DbParameterCollection

        Private m_lst As New Collections.Generic.List(Of OleDbParameter)

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            ' Nothing is accepted here, and so is a parameter already held by another collection;
            ' the framework's collection rejects each with an exception.
            m_lst.Add(value)
            Return value
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, size))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, size, sourceColumn))
        End Function

        Public Overrides Function Add(ByVal value As Object) As Integer
            m_lst.Add(CType(value, OleDbParameter))
            Return m_lst.Count - 1
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overloads Sub AddRange(ByVal values As OleDbParameter())
            m_lst.AddRange(values)
        End Sub

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each oParam As Object In values
                Add(oParam)
            Next
        End Sub

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return m_lst(index)
            End Get
            Set(ByVal value As OleDbParameter)
                m_lst(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                Return CType(GetParameter(parameterName), OleDbParameter)
            End Get
            Set(ByVal value As OleDbParameter)
                SetParameter(parameterName, value)
            End Set
        End Property

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return m_lst.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return m_lst
            End Get
        End Property

        Public Overrides Sub Clear()
            m_lst.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return m_lst.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(m_lst, Collections.ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As Collections.IEnumerator
            Return m_lst.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As Common.DbParameter
            Return m_lst(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As Common.DbParameter
            Dim iPos As Integer = IndexOf(parameterName)
            If iPos < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
            Return m_lst(iPos)
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return m_lst.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return m_lst.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            m_lst.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            m_lst.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            m_lst.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            ' A missing name gives IndexOf -1, so List.RemoveAt throws
            ' ArgumentOutOfRangeException, where the framework throws IndexOutOfRangeException, as
            ' GetParameter does above.
            m_lst.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As Common.DbParameter)
            m_lst(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As Common.DbParameter)
            ' A missing name makes the index -1, so the List throws ArgumentOutOfRangeException
            ' here rather than the framework's IndexOutOfRangeException.
            m_lst(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

    End Class

End Namespace
