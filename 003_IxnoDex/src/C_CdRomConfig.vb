' Loads a set of decimal limits, administration fees and a summary flag from the t_CdRomConfig
' table of an OLE DB database, then serves them through read-only properties. LoadConfig must run
' before the properties are read; until then they return the field defaults, 0 and False.
Imports System.Data.OleDb

Public Class C_CdRomConfig

  Private CN_T10T20_CAPASS1 As Decimal
  Private CN_T10T20_CAPASS2 As Decimal
  Private CN_T10T20_CAPASS3 As Decimal
  Private cbForceSommaireT10T20 As Boolean
  Private cbFraisAdminStandAlone As Decimal
  Private cbFraisAdminComplementaire As Decimal

  ''' <summary>
  ''' Each row is read in turn and overwrites all six fields, so with several rows the last one read
  ''' wins; an empty table leaves the fields as they were.
  ''' </summary>
  Public Sub LoadConfig()
    Dim SQL As String
    Dim oleCmd As OleDbCommand
    Dim oleDR As OleDbDataReader
    Dim dbMdb As OleDbConnection
    Dim sMsg As String
    SQL = "SELECT * FROM t_CdRomConfig;"

    ' The connection is created before the Try so that the Finally block can test its State.
    dbMdb = New OleDbConnection(GET_ConnectString_MDB(1))
    oleCmd = New OleDbCommand(SQL, dbMdb)

    Try
      dbMdb.Open()
      oleDR = oleCmd.ExecuteReader()
      While oleDR.Read()

        ' CDec and CBool throw on a DBNull column value, and that failure reaches the Catch below.
        CN_T10T20_CAPASS1 = CDec(oleDR.Item("CapAss1T10T20"))
        CN_T10T20_CAPASS2 = CDec(oleDR.Item("CapAss2T10T20"))
        CN_T10T20_CAPASS3 = CDec(oleDR.Item("CapAss3T10T20"))

        cbForceSommaireT10T20 = CBool(oleDR.Item("SommaireT10T20"))
        cbFraisAdminStandAlone = CDec(oleDR.Item("FraisAdminStandAlone"))
        cbFraisAdminComplementaire = CDec(oleDR.Item("FraisAdminComplementaire"))

      End While

    Catch ex As Exception
      sMsg = "MoneyTextBox.LoadConfig: " & ex.Message
      ' The caught exception is kept as InnerException, so the caller still sees the original
      ' cause and stack.
      Throw New Exception(sMsg, ex)
    Finally
      ' Closing is guarded by State because Open itself may have been the call that failed.
      If dbMdb.State = ConnectionState.Open Then dbMdb.Close()
    End Try

  End Sub
  Public ReadOnly Property T10T20_CAPASS1() As Decimal
    Get
      T10T20_CAPASS1 = CN_T10T20_CAPASS1
    End Get
  End Property

  Public ReadOnly Property T10T20_CAPASS2() As Decimal
    Get
      T10T20_CAPASS2 = CN_T10T20_CAPASS2
    End Get
  End Property

  Public ReadOnly Property T10T20_CAPASS3() As Decimal
    Get
      T10T20_CAPASS3 = CN_T10T20_CAPASS3
    End Get
  End Property

  Public ReadOnly Property ForceSommaireT10T20() As Boolean
    Get
      ForceSommaireT10T20 = cbForceSommaireT10T20
    End Get
  End Property

  Public ReadOnly Property FraisAdminStandAlone() As Decimal
    Get
      FraisAdminStandAlone = cbFraisAdminStandAlone
    End Get
  End Property

  Public ReadOnly Property FraisAdminComplementaire() As Decimal
    Get
      FraisAdminComplementaire = cbFraisAdminComplementaire
    End Get
  End Property

End Class
