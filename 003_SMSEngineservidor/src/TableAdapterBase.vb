Imports Npgsql

''' <summary>
''' Base of the typed TableAdapters of the three programs (the reports and the client compile this
''' file too): runs SQL whose values are the parameters @p0, @p1… on the shared PostgreSQL database.
''' The connection follows the program's connection-string setting, so a connection changed at run
''' time is used by the next call.
''' </summary>
Public MustInherit Class TableAdapterBase
    Inherits System.ComponentModel.Component

    Private _connection As NpgsqlConnection

    Public Property ClearBeforeFill As Boolean = True

    Public ReadOnly Property Connection As NpgsqlConnection
        Get
            If _connection Is Nothing OrElse _connection.ConnectionString <> My.Settings.SMSEngineConnectionString Then
                _connection = New NpgsqlConnection(My.Settings.SMSEngineConnectionString)
            End If
            Return _connection
        End Get
    End Property

    Protected Function Fill(table As DataTable, sql As String, ParamArray values() As Object) As Integer
        Using da As New NpgsqlDataAdapter(Command(sql, values))
            If ClearBeforeFill Then table.Clear()
            Return da.Fill(table)
        End Using
    End Function

    Protected Function Execute(sql As String, ParamArray values() As Object) As Integer
        Using cmd As NpgsqlCommand = Command(sql, values)
            Return Opened(Function() cmd.ExecuteNonQuery())
        End Using
    End Function

    Protected Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using cmd As NpgsqlCommand = Command(sql, values)
            Return Opened(Function() cmd.ExecuteScalar())
        End Using
    End Function

    Private Function Command(sql As String, values() As Object) As NpgsqlCommand
        Dim cmd As New NpgsqlCommand(sql, Connection)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
        Next
        Return cmd
    End Function

    ''' <summary>Runs the call on the open connection, opening and closing it when it was closed.</summary>
    Private Function Opened(Of T)(run As Func(Of T)) As T
        Dim wasClosed As Boolean = Connection.State = ConnectionState.Closed
        If wasClosed Then Connection.Open()
        Try
            Return run()
        Finally
            If wasClosed Then Connection.Close()
        End Try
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
