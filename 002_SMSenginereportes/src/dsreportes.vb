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

    Public Class messagesTableAdapter
        Inherits TableAdapterBase
        Public Function FillByfecha(table As dsreportes.messagesDataTable, desde As Date, hasta As Date) As Integer
            Return Fill(table, "SELECT * FROM messages WHERE CAST(scheduled AS date) BETWEEN @p0 AND @p1 ORDER BY id", desde.Date, hasta.Date)
        End Function
    End Class

    Public Class messagesInTableAdapter
        Inherits TableAdapterBase
        Public Function FillByfecha(table As dsreportes.messagesInDataTable, desde As Date, hasta As Date) As Integer
            Return Fill(table, "SELECT * FROM messagesIn WHERE CAST(fecha AS date) BETWEEN @p0 AND @p1 ORDER BY id", desde.Date, hasta.Date)
        End Function
    End Class

    Public Class logCargadeDatosTableAdapter
        Inherits TableAdapterBase
        Public Function FillByfecha(table As dsreportes.logCargadeDatosDataTable, desde As Date, hasta As Date) As Integer
            Return Fill(table, "SELECT * FROM logCargadeDatos WHERE CAST(fecha AS date) BETWEEN @p0 AND @p1 ORDER BY id", desde.Date, hasta.Date)
        End Function
    End Class
End Namespace
