' Holds one row of the t_Client_T10T20Connexe table in memory and moves it to and from an OLE DB
' database. The row is identified by the pair of client number and parent type. Callers set
' T10T20_NoClient and T10T20_ConnexeParentType first, then call Load to fill the other properties
' or Save to write them. Save asks the private DoesExists whether that pair already has a row, and
' builds an UPDATE or an INSERT from the answer. Each of the three methods opens its own
' connection from IxnoDex.TelreNix.GET_ConnectString_MDB(0) and closes it in a Finally block, so
' no connection is kept between calls. Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text

Public Class C_T10T20Connexe

    ''' <summary>
    ''' Second half of the row key. Its integer value is what gets written to and compared against
    ''' the T10T20_ConnexeParentType column, and Save stores any value not listed here as 0
    ''' (Undefined).
    ''' </summary>
    Public Enum eConnexeParentType
        Undefined = 0
        AssurDette = 1
        Page = 2
        PairA = 3
        PairB = 4
        PairC = 5
    End Enum
    ''' <summary>
    ''' Stored as its integer value in T10T20_TypeSoumission. No member has the value 1, so a 1 cast
    ''' into this enum is written by Save as 0 (Undefined).
    ''' </summary>
    Public Enum eTypeSoumission
        Undefined = 0
        Sommaire = 2
        Complete = 3
    End Enum

    ''' <summary>
    ''' Key part read by Load and DoesExists and written by Save; set it together with
    ''' T10T20_NoClient before calling any of them.
    ''' </summary>
    Private ceT10T20_ConnexeParentType As eConnexeParentType
    Property T10T20_ConnexeParentType() As eConnexeParentType
        Get
            Return ceT10T20_ConnexeParentType
        End Get
        Set(ByVal Value As eConnexeParentType)
            ceT10T20_ConnexeParentType = Value
        End Set
    End Property

    ''' <summary>
    ''' Client number, the other key part. Load, Save and DoesExists all filter on it, so changing
    ''' it and then calling Save creates or updates a different row.
    ''' </summary>
    Private ciT10T20_NoClient As Integer
    Property T10T20_NoClient() As Integer
        Get
            Return ciT10T20_NoClient
        End Get
        Set(ByVal Value As Integer)
            ciT10T20_NoClient = Value
        End Set
    End Property

    Private ceT10T20_TypeSoumission As eTypeSoumission
    Property T10T20_TypeSoumission() As eTypeSoumission
        Get
            Return ceT10T20_TypeSoumission
        End Get
        Set(ByVal Value As eTypeSoumission)
            ceT10T20_TypeSoumission = Value
        End Set
    End Property

    Private csT10T20_TitulaireNom As String
    Property T10T20_TitulaireNom() As String
        Get
            Return csT10T20_TitulaireNom
        End Get
        Set(ByVal Value As String)
            csT10T20_TitulaireNom = Value
        End Set
    End Property

    Private ciT10T20_Age As Integer
    Property T10T20_Age() As Integer
        Get
            Return ciT10T20_Age
        End Get
        Set(ByVal Value As Integer)
            ciT10T20_Age = Value
        End Set
    End Property

    Private csT10T20_Sexe As String
    Property T10T20_Sexe() As String
        Get
            Return csT10T20_Sexe
        End Get
        Set(ByVal Value As String)
            csT10T20_Sexe = Value
        End Set
    End Property

    Private csT10T20_Fumeur As String
    Property T10T20_Fumeur() As String
        Get
            Return csT10T20_Fumeur
        End Get
        Set(ByVal Value As String)
            csT10T20_Fumeur = Value
        End Set
    End Property

    Private cbT10T20_T10 As Boolean
    Property T10T20_T10() As Boolean
        Get
            Return cbT10T20_T10
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_T10 = Value
        End Set
    End Property

    ''' <summary>
    ''' Capital amounts like this one are sent as OleDbType.Currency by Save and read back with
    ''' Convert.ToDecimal by Load.
    ''' </summary>
    Private cnT10T20_T10_CapAss As Decimal
    Property T10T20_T10_CapAss() As Decimal
        Get
            Return cnT10T20_T10_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_T10_CapAss = Value
        End Set
    End Property

    Private cbT10T20_T20 As Boolean
    Property T10T20_T20() As Boolean
        Get
            Return cbT10T20_T20
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_T20 = Value
        End Set
    End Property

    Private cnT10T20_T20_CapAss As Decimal
    Property T10T20_T20_CapAss() As Decimal
        Get
            Return cnT10T20_T20_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_T20_CapAss = Value
        End Set
    End Property

    Private cbT10T20_ExoPrimes As Boolean
    Property T10T20_ExoPrimes() As Boolean
        Get
            Return cbT10T20_ExoPrimes
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_ExoPrimes = Value
        End Set
    End Property

    Private cbT10T20_DMA As Boolean
    Property T10T20_DMA() As Boolean
        Get
            Return cbT10T20_DMA
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_DMA = Value
        End Set
    End Property

    Private cnT10T20_DMA_CapAss As Decimal
    Property T10T20_DMA_CapAss() As Decimal
        Get
            Return cnT10T20_DMA_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_DMA_CapAss = Value
        End Set
    End Property

    Private cnT10T20_CapAss1 As Decimal
    Property T10T20_CapAss1() As Decimal
        Get
            Return cnT10T20_CapAss1
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_CapAss1 = Value
        End Set
    End Property

    Private cnT10T20_CapAss2 As Decimal
    Property T10T20_CapAss2() As Decimal
        Get
            Return cnT10T20_CapAss2
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_CapAss2 = Value
        End Set
    End Property

    Private cnT10T20_CapAss3 As Decimal
    Property T10T20_CapAss3() As Decimal
        Get
            Return cnT10T20_CapAss3
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_CapAss3 = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads the row for the current T10T20_NoClient and T10T20_ConnexeParentType and copies each
    ''' column into the matching property. Returns True when at least one row matched and False when
    ''' none did. In the False case every property keeps whatever value it had before the call, so
    ''' an instance that is reused for another key still shows the earlier row's data.
    ''' </summary>
    Public Function Load() As Boolean
        Dim sSql As String = "SELECT * FROM t_Client_T10T20Connexe " & _
                             "WHERE T10T20_NoClient = @T10T20_NoClient " & _
                             "AND T10T20_ConnexeParentType = @T10T20_ConnexeParentType "
        ' A new connection for each call; the Finally block closes it whether the read succeeds or
        ' throws.
        Dim conn As New OleDb.OleDbConnection(IxnoDex.TelreNix.GET_ConnectString_MDB(0))
        Dim cmd As New OleDb.OleDbCommand(sSql, conn)
        Dim cReturn As Boolean = False
        Dim oParam As OleDb.OleDbParameter

        Try
            conn.Open()

            ' OLE DB ignores parameter names and binds by position, so these two must be added in
            ' the order their placeholders appear in sSql: client number first, parent type
            ' second.
            oParam = New OleDb.OleDbParameter("@T10T20_NoClient", OleDb.OleDbType.Integer)
            oParam.Value = T10T20_NoClient
            cmd.Parameters.Add(oParam)
            oParam = New OleDb.OleDbParameter("@T10T20_ConnexeParentType", OleDb.OleDbType.Integer)
            ' The enum is passed as is here, whereas Save first maps unknown values to Undefined.
            oParam.Value = T10T20_ConnexeParentType
            cmd.Parameters.Add(oParam)

            Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
            ' The loop visits every matching row, so if the key pair ever had more than one row,
            ' the properties end up holding the last one read.
            While dr.Read
                ' The raw column value is converted implicitly to the enum; a DBNull in this
                ' column makes the conversion throw.
                T10T20_TypeSoumission = dr("T10T20_TypeSoumission")
                ' Text columns go through ToString, so a DBNull arrives as an empty string rather
                ' than Nothing. Save then writes that empty string back instead of a null.
                T10T20_TitulaireNom = dr("T10T20_TitulaireNom").ToString
                ' The property is an Integer, but the value passes through Convert.ToInt16, so a
                ' stored age above 32767 raises an overflow that surfaces through the wrapping
                ' exception below.
                T10T20_Age = Convert.ToInt16(dr("T10T20_Age"))
                T10T20_Sexe = dr("T10T20_Sexe").ToString
                T10T20_Fumeur = dr("T10T20_Fumeur").ToString
                ' Boolean and numeric columns use Convert, which throws on DBNull. Any such column
                ' left null in the table makes Load fail.
                T10T20_T10 = Convert.ToBoolean(dr("T10T20_T10"))
                T10T20_T10_CapAss = Convert.ToDecimal(dr("T10T20_T10_CapAss"))
                T10T20_T20 = Convert.ToBoolean(dr("T10T20_T20"))
                T10T20_T20_CapAss = Convert.ToDecimal(dr("T10T20_T20_CapAss"))
                T10T20_ExoPrimes = Convert.ToBoolean(dr("T10T20_ExoPrimes"))
                T10T20_DMA = Convert.ToBoolean(dr("T10T20_DMA"))
                T10T20_DMA_CapAss = Convert.ToDecimal(dr("T10T20_DMA_CapAss"))
                T10T20_CapAss1 = Convert.ToDecimal(dr("T10T20_CapAss1"))
                T10T20_CapAss2 = Convert.ToDecimal(dr("T10T20_CapAss2"))
                T10T20_CapAss3 = Convert.ToDecimal(dr("T10T20_CapAss3"))
                cReturn = True
            End While
        Catch ex As Exception
            ' Any failure, whether opening, querying or converting, is rethrown as a new Exception
            ' with a fixed message and the original as InnerException, where callers find the real
            ' cause.
            Throw New Exception("Erreur dans C_T10T20Connext.Load", ex)
        Finally
            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If
        End Try

        Return cReturn
    End Function

    ''' <summary>
    ''' Writes every property to the table for the current key pair. It first calls DoesExists to
    ''' choose between UPDATE and INSERT, then fills the command's parameters in the order that
    ''' statement needs, then opens a connection and runs it. Returns True once ExecuteNonQuery
    ''' completes without throwing; the number of affected rows is not checked.
    ''' </summary>
    Public Function Save() As Boolean
        Dim csSql As String = "", oParam As OleDb.OleDbParameter
        Dim conn As New OleDb.OleDbConnection(IxnoDex.TelreNix.GET_ConnectString_MDB(0))
        Dim cmd As New OleDb.OleDbCommand
        Dim cReturn As Boolean = False

        ' The existence check uses its own connection and finishes before this method opens a
        ' second one, so one save opens two connections in sequence.
        If DoesExists() Then
            csSql = ""
            csSql += "UPDATE t_Client_T10T20Connexe SET "
            csSql += "   T10T20_TypeSoumission = @T10T20_TypeSoumission, "
            csSql += "   T10T20_TitulaireNom   = @T10T20_TitulaireNom, "
            csSql += "   T10T20_Age            = @T10T20_Age, "
            csSql += "   T10T20_Sexe           = @T10T20_Sexe, "
            csSql += "   T10T20_Fumeur         = @T10T20_Fumeur, "
            csSql += "   T10T20_T10            = @T10T20_T10, "
            csSql += "   T10T20_T10_CapAss     = @T10T20_T10_CapAss, "
            csSql += "   T10T20_T20            = @T10T20_T20, "
            csSql += "   T10T20_T20_CapAss     = @T10T20_T20_CapAss, "
            csSql += "   T10T20_ExoPrimes      = @T10T20_ExoPrimes, "
            csSql += "   T10T20_DMA            = @T10T20_DMA, "
            csSql += "   T10T20_DMA_CapAss     = @T10T20_DMA_CapAss, "
            csSql += "   T10T20_CapAss1        = @T10T20_CapAss1, "
            csSql += "   T10T20_CapAss2        = @T10T20_CapAss2, "
            csSql += "   T10T20_CapAss3        = @T10T20_CapAss3 "
            ' The key comes at the end of the UPDATE, after the SET list, which is why the key
            ' parameters are added last below.
            csSql += "WHERE T10T20_NoClient = @T10T20_NoClient AND T10T20_ConnexeParentType = @T10T20_ConnexeParentType "

            ' For the UPDATE, parameters are added in exactly the order of the placeholders in
            ' csSql: the fifteen SET values, then client number, then parent type. OLE DB binds by
            ' position, so reordering these blocks without reordering the SQL sends values into
            ' the wrong columns.
            oParam = New OleDb.OleDbParameter("@T10T20_TypeSoumission", OleDb.OleDbType.Integer)
            ' Only Complete (3) and Sommaire (2) pass through unchanged; any other value, for
            ' example a 1 cast into the enum, is written as Undefined (0).
            Select Case T10T20_TypeSoumission
                Case eTypeSoumission.Complete
                    oParam.Value = eTypeSoumission.Complete
                Case eTypeSoumission.Sommaire
                    oParam.Value = eTypeSoumission.Sommaire
                Case Else
                    oParam.Value = eTypeSoumission.Undefined
            End Select
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_TitulaireNom", OleDb.OleDbType.VarChar, 100)
            ' If(CObj(...), DBNull.Value) sends a database null when the string is Nothing; an
            ' empty string is sent as an empty string, not as null.
            oParam.Value = If(CObj(T10T20_TitulaireNom), DBNull.Value)
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_Age", OleDb.OleDbType.Integer)
            oParam.Value = T10T20_Age
            cmd.Parameters.Add(oParam)

            ' The three text parameters are declared with lengths of 100, 1 and 3 characters.
            oParam = New OleDb.OleDbParameter("@T10T20_Sexe", OleDb.OleDbType.VarChar, 1)
            oParam.Value = If(CObj(T10T20_Sexe), DBNull.Value)
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_Fumeur", OleDb.OleDbType.VarChar, 3)
            oParam.Value = If(CObj(T10T20_Fumeur), DBNull.Value)
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_T10", OleDb.OleDbType.Boolean)
            oParam.Value = T10T20_T10
            cmd.Parameters.Add(oParam)

            ' Decimal amounts go out as Currency; the same type is used for all five capital
            ' amounts.
            oParam = New OleDb.OleDbParameter("@T10T20_T10_CapAss", OleDb.OleDbType.Currency)
            oParam.Value = T10T20_T10_CapAss
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_T20", OleDb.OleDbType.Boolean)
            oParam.Value = T10T20_T20
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_T20_CapAss", OleDb.OleDbType.Currency)
            oParam.Value = T10T20_T20_CapAss
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_ExoPrimes", OleDb.OleDbType.Boolean)
            oParam.Value = T10T20_ExoPrimes
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_DMA", OleDb.OleDbType.Boolean)
            oParam.Value = T10T20_DMA
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_DMA_CapAss", OleDb.OleDbType.Currency)
            oParam.Value = T10T20_DMA_CapAss
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_CapAss1", OleDb.OleDbType.Currency)
            oParam.Value = T10T20_CapAss1
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_CapAss2", OleDb.OleDbType.Currency)
            oParam.Value = T10T20_CapAss2
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_CapAss3", OleDb.OleDbType.Currency)
            oParam.Value = T10T20_CapAss3
            cmd.Parameters.Add(oParam)


            oParam = New OleDb.OleDbParameter("@T10T20_NoClient", OleDb.OleDbType.Integer)
            oParam.Value = T10T20_NoClient
            cmd.Parameters.Add(oParam)
            oParam = New OleDb.OleDbParameter("@T10T20_ConnexeParentType", OleDb.OleDbType.Integer)
            ' Same mapping as for the submission type: any parent type outside the five named
            ' members is sent as 0, so the WHERE clause then targets the Undefined key.
            Select Case T10T20_ConnexeParentType
                Case eConnexeParentType.AssurDette
                    oParam.Value = eConnexeParentType.AssurDette
                Case eConnexeParentType.Page
                    oParam.Value = eConnexeParentType.Page
                Case eConnexeParentType.PairA
                    oParam.Value = eConnexeParentType.PairA
                Case eConnexeParentType.PairB
                    oParam.Value = eConnexeParentType.PairB
                Case eConnexeParentType.PairC
                    oParam.Value = eConnexeParentType.PairC
                Case Else
                    oParam.Value = eConnexeParentType.Undefined
            End Select
            cmd.Parameters.Add(oParam)
        Else
            ' The INSERT lists the key columns first, and the parameters below follow the VALUES
            ' list in that order: client number, parent type, then the fifteen data values.
            csSql = "INSERT INTO t_Client_T10T20Connexe " & _
                    "( " & _
                    "   T10T20_NoClient, " & _
                    "   T10T20_ConnexeParentType, " & _
                    "   T10T20_TypeSoumission, " & _
                    "   T10T20_TitulaireNom, " & _
                    "   T10T20_Age, " & _
                    "   T10T20_Sexe, " & _
                    "   T10T20_Fumeur, " & _
                    "   T10T20_T10, " & _
                    "   T10T20_T10_CapAss, " & _
                    "   T10T20_T20, " & _
                    "   T10T20_T20_CapAss, " & _
                    "   T10T20_ExoPrimes, " & _
                    "   T10T20_DMA, " & _
                    "   T10T20_DMA_CapAss, " & _
                    "   T10T20_CapAss1, " & _
                    "   T10T20_CapAss2, " & _
                    "   T10T20_CapAss3" & _
                    ") " & _
                    "VALUES " & _
                    "( " & _
                    "   @T10T20_NoClient, " & _
                    "   @T10T20_ConnexeParentType, " & _
                    "   @T10T20_TypeSoumission, " & _
                    "   @T10T20_TitulaireNom, " & _
                    "   @T10T20_Age, " & _
                    "   @T10T20_Sexe, " & _
                    "   @T10T20_Fumeur, " & _
                    "   @T10T20_T10, " & _
                    "   @T10T20_T10_CapAss, " & _
                    "   @T10T20_T20, " & _
                    "   @T10T20_T20_CapAss, " & _
                    "   @T10T20_ExoPrimes, " & _
                    "   @T10T20_DMA, " & _
                    "   @T10T20_DMA_CapAss, " & _
                    "   @T10T20_CapAss1, " & _
                    "   @T10T20_CapAss2, " & _
                    "   @T10T20_CapAss3" & _
                    ") "

            oParam = New OleDb.OleDbParameter("@T10T20_NoClient", OleDb.OleDbType.Integer)
            oParam.Value = T10T20_NoClient
            cmd.Parameters.Add(oParam)

            ' An out-of-range parent type such as 9 is searched for as 9 by DoesExists, finds no
            ' row, and is inserted here as 0, so the stored key differs from the one this object
            ' holds.
            oParam = New OleDb.OleDbParameter("@T10T20_ConnexeParentType", OleDb.OleDbType.Integer)
            Select Case T10T20_ConnexeParentType
                Case eConnexeParentType.AssurDette
                    oParam.Value = eConnexeParentType.AssurDette
                Case eConnexeParentType.Page
                    oParam.Value = eConnexeParentType.Page
                Case eConnexeParentType.PairA
                    oParam.Value = eConnexeParentType.PairA
                Case eConnexeParentType.PairB
                    oParam.Value = eConnexeParentType.PairB
                Case eConnexeParentType.PairC
                    oParam.Value = eConnexeParentType.PairC
                Case Else
                    oParam.Value = eConnexeParentType.Undefined
            End Select
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_TypeSoumission", OleDb.OleDbType.Integer)
            Select Case T10T20_TypeSoumission
                Case eTypeSoumission.Complete
                    oParam.Value = eTypeSoumission.Complete
                Case eTypeSoumission.Sommaire
                    oParam.Value = eTypeSoumission.Sommaire
                Case Else
                    oParam.Value = eTypeSoumission.Undefined
            End Select
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_TitulaireNom", OleDb.OleDbType.VarChar, 100)
            oParam.Value = If(CObj(T10T20_TitulaireNom), DBNull.Value)
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_Age", OleDb.OleDbType.Integer)
            oParam.Value = T10T20_Age
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_Sexe", OleDb.OleDbType.VarChar, 1)
            oParam.Value = If(CObj(T10T20_Sexe), DBNull.Value)
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_Fumeur", OleDb.OleDbType.VarChar, 3)
            oParam.Value = If(CObj(T10T20_Fumeur), DBNull.Value)
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_T10", OleDb.OleDbType.Boolean)
            oParam.Value = T10T20_T10
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_T10_CapAss", OleDb.OleDbType.Currency)
            oParam.Value = T10T20_T10_CapAss
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_T20", OleDb.OleDbType.Boolean)
            oParam.Value = T10T20_T20
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_T20_CapAss", OleDb.OleDbType.Currency)
            oParam.Value = T10T20_T20_CapAss
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_ExoPrimes", OleDb.OleDbType.Boolean)
            oParam.Value = T10T20_ExoPrimes
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_DMA", OleDb.OleDbType.Boolean)
            oParam.Value = T10T20_DMA
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_DMA_CapAss", OleDb.OleDbType.Currency)
            oParam.Value = T10T20_DMA_CapAss
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_CapAss1", OleDb.OleDbType.Currency)
            oParam.Value = T10T20_CapAss1
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_CapAss2", OleDb.OleDbType.Currency)
            oParam.Value = T10T20_CapAss2
            cmd.Parameters.Add(oParam)

            oParam = New OleDb.OleDbParameter("@T10T20_CapAss3", OleDb.OleDbType.Currency)
            oParam.Value = T10T20_CapAss3
            cmd.Parameters.Add(oParam)
        End If

        ' The statement text and the connection are attached only now, because the command was
        ' built without them while the branch above chose the SQL.
        Try
            conn.Open()
            cmd.CommandText = csSql
            cmd.Connection = conn
            cmd.ExecuteNonQuery()
            ' Reached only when ExecuteNonQuery returns normally; an UPDATE that matches zero rows
            ' still yields True.
            cReturn = True
        Catch ex As Exception
            cReturn = False
            ' Errors reach the caller as exceptions rather than through the return value, and the
            ' Finally block closes the connection before they propagate.
            Throw ex
        Finally
            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If
        End Try

        Return cReturn

    End Function

    ''' <summary>
    ''' Runs the same keyed SELECT as Load but only records whether any row came back. Returns True
    ''' for one or more matching rows and False for none; open or query failures are wrapped in a
    ''' new Exception whose message names this method.
    ''' </summary>
    Private Function DoesExists() As Boolean

        Dim sSql As String = "SELECT * FROM t_Client_T10T20Connexe " & _
                             "WHERE T10T20_NoClient = @T10T20_NoClient " & _
                             "AND T10T20_ConnexeParentType = @T10T20_ConnexeParentType "
        Dim conn As New OleDb.OleDbConnection(IxnoDex.TelreNix.GET_ConnectString_MDB(0))
        Dim cmd As New OleDb.OleDbCommand(sSql, conn)
        Dim cReturn As Boolean = False
        Dim oParam As OleDb.OleDbParameter

        Try
            conn.Open()

            oParam = New OleDb.OleDbParameter("@T10T20_NoClient", OleDb.OleDbType.Integer)
            oParam.Value = T10T20_NoClient
            cmd.Parameters.Add(oParam)
            ' Parameter order must match the placeholders, as in Load, and the enum value goes in
            ' without the mapping Save applies.
            oParam = New OleDb.OleDbParameter("@T10T20_ConnexeParentType", OleDb.OleDbType.Integer)
            oParam.Value = T10T20_ConnexeParentType
            cmd.Parameters.Add(oParam)

            Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
            ' Every row is read even though the first one already decides the result.
            While dr.Read
                cReturn = True
            End While
        Catch ex As Exception
            Throw New Exception("Erreur dans C_T10T20Connext.DoesExists", ex)
        Finally
            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If
        End Try

        Return cReturn

    End Function

End Class
