' Shares one OleDb connection whose string comes from GET_ConnectString_MDB(1).
Option Strict Off
Option Explicit On 
Module M_CdRomConfig
    Friend s_Connect_AD As String = GET_ConnectString_MDB(1)
    ''' <summary>
    ''' Constructed closed; callers must open it before use.
    ''' </summary>
    Friend cnn_AD As New System.data.OleDb.OleDbConnection(s_Connect_AD)
End Module
