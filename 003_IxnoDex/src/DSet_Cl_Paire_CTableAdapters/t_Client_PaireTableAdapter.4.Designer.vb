Option Strict On
Option Explicit On

Namespace DSet_Cl_Paire_CTableAdapters

    Partial Public Class t_Client_PaireTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As Global.System.Data.OleDb.OleDbConnection)
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' The commands take one OleDb parameter per column of t_Client_Paire, in the column order
        ''' of the typed table: Insert 68; Update 68 SET values, the original key, then for each
        ''' other column an IsNull flag and its original value (203), as the Insert and Update
        ''' methods of this adapter fill them by index.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitAdapter()
            Dim oTable As New Global.IxnoDex.DSet_Cl_Paire_C.t_Client_PaireDataTable
            Dim sCols As New Global.System.Text.StringBuilder
            Dim sVals As New Global.System.Text.StringBuilder
            Dim sSet As New Global.System.Text.StringBuilder
            Dim sWhere As New Global.System.Text.StringBuilder
            Dim oCol As Global.System.Data.DataColumn
            Dim i As Integer

            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "t_Client_Paire"
            For Each oCol In oTable.Columns
                tableMapping.ColumnMappings.Add(oCol.ColumnName, oCol.ColumnName)
            Next
            Me._adapter.TableMappings.Add(tableMapping)

            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM t_Client_Paire WHERE (PAIR_NoClient = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(PARAM("Original_PAIR_NoClient", oTable.PAIR_NoClientColumn, Global.System.Data.DataRowVersion.Original, False))

            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection

            For i = 0 To oTable.Columns.Count - 1
                oCol = oTable.Columns(i)
                If i > 0 Then
                    sCols.Append(", ")
                    sVals.Append(", ")
                    sSet.Append(", ")
                End If
                sCols.Append(oCol.ColumnName)
                sVals.Append("?")
                sSet.Append(oCol.ColumnName & " = ?")
                Me._adapter.InsertCommand.Parameters.Add(PARAM(oCol.ColumnName, oCol, Global.System.Data.DataRowVersion.Current, False))
                Me._adapter.UpdateCommand.Parameters.Add(PARAM(oCol.ColumnName, oCol, Global.System.Data.DataRowVersion.Current, False))
            Next

            sWhere.Append("(PAIR_NoClient = ?)")
            Me._adapter.UpdateCommand.Parameters.Add(PARAM("Original_PAIR_NoClient", oTable.PAIR_NoClientColumn, Global.System.Data.DataRowVersion.Original, False))
            For i = 1 To oTable.Columns.Count - 1
                oCol = oTable.Columns(i)
                sWhere.Append(" AND ((? = 1 AND " & oCol.ColumnName & " IS NULL) OR (" & oCol.ColumnName & " = ?))")
                Me._adapter.UpdateCommand.Parameters.Add(PARAM("IsNull_" & oCol.ColumnName, oCol, Global.System.Data.DataRowVersion.Original, True))
                Me._adapter.UpdateCommand.Parameters.Add(PARAM("Original_" & oCol.ColumnName, oCol, Global.System.Data.DataRowVersion.Original, False))
            Next

            Me._adapter.InsertCommand.CommandText = "INSERT INTO t_Client_Paire (" & sCols.ToString & ") VALUES (" & sVals.ToString & ")"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.CommandText = "UPDATE t_Client_Paire SET " & sSet.ToString & " WHERE (" & sWhere.ToString & ")"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' One parameter bound to its source column; an IsNull flag is an Integer set to 1 when
        ''' the original value is null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Shared Function PARAM(ByVal sNom As String, ByVal oCol As Global.System.Data.DataColumn, ByVal eVersion As Global.System.Data.DataRowVersion, ByVal bNullMapping As Boolean) As Global.System.Data.OleDb.OleDbParameter
            Dim eType As Global.System.Data.OleDb.OleDbType
            If bNullMapping Then
                eType = Global.System.Data.OleDb.OleDbType.[Integer]
            ElseIf oCol.DataType Is GetType(Boolean) Then
                eType = Global.System.Data.OleDb.OleDbType.[Boolean]
            ElseIf oCol.DataType Is GetType(Short) Then
                eType = Global.System.Data.OleDb.OleDbType.SmallInt
            ElseIf oCol.DataType Is GetType(Integer) Then
                eType = Global.System.Data.OleDb.OleDbType.[Integer]
            ElseIf oCol.DataType Is GetType(Decimal) Then
                eType = Global.System.Data.OleDb.OleDbType.Currency
            ElseIf oCol.DataType Is GetType(Date) Then
                eType = Global.System.Data.OleDb.OleDbType.[Date]
            Else
                eType = Global.System.Data.OleDb.OleDbType.WChar
            End If
            Return New Global.System.Data.OleDb.OleDbParameter(sNom, eType, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), oCol.ColumnName, eVersion, bNullMapping, Nothing)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.IxnoDex.TelreNix.GET_ConnectString_MDB(0)
        End Sub

    End Class

End Namespace
