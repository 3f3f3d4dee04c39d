Imports Npgsql

''' <summary>
''' Typed DataSet of the reports: the three tables its grids show, read from the shared PostgreSQL
''' database.
''' </summary>
Partial Public Class dsreportes
    Inherits DataSet

    Public ReadOnly Property messages As New messagesDataTable
    Public ReadOnly Property messagesIn As New messagesInDataTable
    Public ReadOnly Property logCargadeDatos As New logCargadeDatosDataTable

    Public Sub New()
        DataSetName = "dsreportes"
        Tables.Add(messages)
        Tables.Add(messagesIn)
        Tables.Add(logCargadeDatos)
    End Sub

    Public Class messagesDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("messages")
            Columns.Add("id", GetType(Integer))
            Columns.Add("status", GetType(String))
            Columns.Add("recepient", GetType(String))
            Columns.Add("idcarga", GetType(Integer))
            Columns.Add("type", GetType(String))
            Columns.Add("scheduled", GetType(Date))
            Columns.Add("sent", GetType(Date))
            Columns.Add("received", GetType(Date))
            Columns.Add("lastupdate", GetType(Date))
            Columns.Add("result", GetType(String))
            Columns.Add("body", GetType(String))
            Columns.Add("referenceid", GetType(String))
            Columns.Add("channel", GetType(String))
            Columns.Add("sender", GetType(String))
            Columns.Add("isalert", GetType(Boolean))
            Columns.Add("priority", GetType(Integer))
        End Sub
    End Class

    Public Class messagesInDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("messagesIn")
            Columns.Add("id", GetType(Integer))
            Columns.Add("referencia", GetType(String))
            Columns.Add("fecha", GetType(Date))
            Columns.Add("tipo", GetType(String))
            Columns.Add("telefono", GetType(String))
            Columns.Add("mensaje", GetType(String))
        End Sub
    End Class

    Public Class logCargadeDatosDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("logCargadeDatos")
            Columns.Add("id", GetType(Integer))
            Columns.Add("fecha", GetType(Date))
            Columns.Add("tipo", GetType(String))
            Columns.Add("mensajes", GetType(Integer))
            Columns.Add("enviados", GetType(Integer))
            Columns.Add("comentarios", GetType(String))
            Columns.Add("fechaCuotas", GetType(Date))
            Columns.Add("tiporecordatorio", GetType(Integer))
            Columns.Add("registros", GetType(Integer))
        End Sub
    End Class
End Class

Namespace dsreportesTableAdapters

    ''' <summary>
    ''' Reads one table of dsreportes for a range of days. The connection follows
    ''' My.Settings.smsengineConnectionString, so a connection changed at run time is used by the
    ''' next fill.
    ''' </summary>
    Public MustInherit Class ReportTableAdapter
        Inherits System.ComponentModel.Component

        Private _connection As NpgsqlConnection
        Private ReadOnly selectSql As String

        Public Property ClearBeforeFill As Boolean = True

        Protected Sub New(selectSql As String)
            Me.selectSql = selectSql
        End Sub

        Public ReadOnly Property Connection As NpgsqlConnection
            Get
                If _connection Is Nothing OrElse _connection.ConnectionString <> My.Settings.smsengineConnectionString Then
                    _connection = New NpgsqlConnection(My.Settings.smsengineConnectionString)
                End If
                Return _connection
            End Get
        End Property

        ''' <summary>Fills the rows whose date falls on a day from desde to hasta, both included.</summary>
        Protected Function FillDays(table As DataTable, desde As Date, hasta As Date) As Integer
            Using da As New NpgsqlDataAdapter(selectSql, Connection)
                da.SelectCommand.Parameters.AddWithValue("desde", desde.Date)
                da.SelectCommand.Parameters.AddWithValue("hasta", hasta.Date)
                If ClearBeforeFill Then table.Clear()
                Return da.Fill(table)
            End Using
        End Function
    End Class

    Public Class messagesTableAdapter
        Inherits ReportTableAdapter
        Public Sub New()
            MyBase.New("SELECT * FROM messages WHERE CAST(scheduled AS date) BETWEEN @desde AND @hasta ORDER BY id")
        End Sub
        Public Function FillByfecha(table As dsreportes.messagesDataTable, desde As Date, hasta As Date) As Integer
            Return FillDays(table, desde, hasta)
        End Function
    End Class

    Public Class messagesInTableAdapter
        Inherits ReportTableAdapter
        Public Sub New()
            MyBase.New("SELECT * FROM messagesIn WHERE CAST(fecha AS date) BETWEEN @desde AND @hasta ORDER BY id")
        End Sub
        Public Function FillByfecha(table As dsreportes.messagesInDataTable, desde As Date, hasta As Date) As Integer
            Return FillDays(table, desde, hasta)
        End Function
    End Class

    Public Class logCargadeDatosTableAdapter
        Inherits ReportTableAdapter
        Public Sub New()
            MyBase.New("SELECT * FROM logCargadeDatos WHERE CAST(fecha AS date) BETWEEN @desde AND @hasta ORDER BY id")
        End Sub
        Public Function FillByfecha(table As dsreportes.logCargadeDatosDataTable, desde As Date, hasta As Date) As Integer
            Return FillDays(table, desde, hasta)
        End Function
    End Class
End Namespace
