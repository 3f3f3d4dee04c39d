Imports Npgsql

''' <summary>
''' Base of the typed TableAdapters of the three programs (the reports and the client compile this
''' file too): runs SQL whose values are the parameters @p0, @p1… on the shared PostgreSQL database.
''' Each call takes its own pooled connection from the program's connection-string setting, so a
''' connection changed at run time is used by the next call, and the server's worker threads and
''' modem events can use one adapter at the same time.
''' </summary>
Public MustInherit Class TableAdapterBase
    Inherits System.ComponentModel.Component

    Private _connection As NpgsqlConnection

    Public Property ClearBeforeFill As Boolean = True

    ''' <summary>A connection of this adapter, which the programs open to test the database.</summary>
    Public ReadOnly Property Connection As NpgsqlConnection
        Get
            If _connection Is Nothing Then _connection = NewConnection()
            Return _connection
        End Get
    End Property

    Protected Shared Function NewConnection() As NpgsqlConnection
        Return New NpgsqlConnection(My.Settings.SMSEngineConnectionString)
    End Function

    Protected Function Fill(table As DataTable, sql As String, ParamArray values() As Object) As Integer
        Using da As New NpgsqlDataAdapter(Command(sql, values))
            If ClearBeforeFill Then table.Clear()
            Return da.Fill(table)
        End Using
    End Function

    Protected Function Execute(sql As String, ParamArray values() As Object) As Integer
        Using cmd As NpgsqlCommand = Command(sql, values)
            Return Opened(cmd.Connection, Function() cmd.ExecuteNonQuery())
        End Using
    End Function

    Protected Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using cmd As NpgsqlCommand = Command(sql, values)
            Return Opened(cmd.Connection, Function() cmd.ExecuteScalar())
        End Using
    End Function

    Private Function Command(sql As String, values() As Object) As NpgsqlCommand
        Dim cmd As New NpgsqlCommand(sql, NewConnection())
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
        Next
        Return cmd
    End Function

    ''' <summary>Runs the call on the connection opened for it.</summary>
    Private Shared Function Opened(Of T)(cn As NpgsqlConnection, run As Func(Of T)) As T
        Using cn
            cn.Open()
            Return run()
        End Using
    End Function
End Class

''' <summary>Base of the TableAdapterManagers: the update settings that the forms' designers set.</summary>
Public MustInherit Class TableAdapterManagerBase
    Inherits System.ComponentModel.Component

    Public Enum UpdateOrderOption
        InsertUpdateDelete = 0
        UpdateInsertDelete = 1
    End Enum

    Public Property BackupDataSetBeforeUpdate As Boolean
    Public Property UpdateOrder As UpdateOrderOption
End Class

''' <summary>A table whose rows are of the type TRow, with its columns given as name, type pairs.</summary>
Public MustInherit Class TypedTable(Of TRow As DataRow)
    Inherits TypedTableBase(Of TRow)

    Protected Sub New(name As String, columns As Object())
        TableName = name
        For i As Integer = 0 To columns.Length - 1 Step 2
            Me.Columns.Add(CStr(columns(i)), CType(columns(i + 1), Type))
        Next
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return Rows.Count
        End Get
    End Property

    Protected Overrides Function GetRowType() As Type
        Return GetType(TRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
        Return CType(Activator.CreateInstance(GetType(TRow), Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {builder}, Nothing), DataRow)
    End Function
End Class

''' <summary>The columns of the shared database's tables that the three programs read.</summary>
Public Module TableColumns

    Public ReadOnly Messages As Object() = {
        "id", GetType(Integer), "status", GetType(String), "recepient", GetType(String), "idcarga", GetType(Integer),
        "type", GetType(String), "scheduled", GetType(Date), "sent", GetType(Date), "received", GetType(Date),
        "lastupdate", GetType(Date), "result", GetType(String), "body", GetType(String), "referenceid", GetType(String),
        "channel", GetType(String), "sender", GetType(String), "isalert", GetType(Boolean), "idenvio", GetType(Integer),
        "codigo", GetType(String), "priority", GetType(Integer)}

    Public ReadOnly MessagesIn As Object() = {
        "id", GetType(Integer), "referencia", GetType(String), "fecha", GetType(Date), "tipo", GetType(String),
        "telefono", GetType(String), "mensaje", GetType(String)}

    Public ReadOnly LogCargadeDatos As Object() = {
        "id", GetType(Integer), "fecha", GetType(Date), "tipo", GetType(String), "mensajes", GetType(Integer),
        "enviados", GetType(Integer), "comentarios", GetType(String), "fechaCuotas", GetType(Date),
        "tiporecordatorio", GetType(Integer), "registros", GetType(Integer)}
End Module
