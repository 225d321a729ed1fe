' Shares one OLE DB connection, built from GET_ConnectString_MDB(1) when the module initializes.
Partial Module M_Paire
    Friend s_Connect As String = GET_ConnectString_MDB(1)
    ''' <summary>
    ''' Must stay below s_Connect, since initializers run in declaration order.
    ''' </summary>
    Friend cnn As New System.Data.OleDb.OleDbConnection(s_Connect)


End Module
