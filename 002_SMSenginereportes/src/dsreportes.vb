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
        ' Each table is added one by one; all three are filled only by a range of days.
        Tables.Add(messages)
        Tables.Add(messagesIn)
        Tables.Add(logCargadeDatos)
    End Sub

    Public Class messagesDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New()
            ' Same column list as the client's and the server's messages tables, through
            ' TableColumns.Messages.
            MyBase.New("messages", TableColumns.Messages)
        End Sub
    End Class

    Public Class messagesInDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New()
            MyBase.New("messagesIn", TableColumns.MessagesIn)
        End Sub
    End Class

    Public Class logCargadeDatosDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New()
            MyBase.New("logCargadeDatos", TableColumns.LogCargadeDatos)
        End Sub
    End Class
End Class

Namespace dsreportesTableAdapters

    Public Class messagesTableAdapter
        Inherits TableAdapterBase
        Public Function FillByfecha(table As dsreportes.messagesDataTable, desde As Date, hasta As Date) As Integer
            ' Whole days, both inclusive: desde at 10:30 on day 1 and hasta on day 3 bring
            ' everything scheduled on days 1, 2 and 3, as .Date and the CAST drop the times. A
            ' desde after hasta matches nothing.
            Return Fill(table, "SELECT * FROM messages WHERE CAST(scheduled AS date) BETWEEN @p0 AND @p1 ORDER BY id", desde.Date, hasta.Date)
        End Function
    End Class

    Public Class messagesInTableAdapter
        Inherits TableAdapterBase
        Public Function FillByfecha(table As dsreportes.messagesInDataTable, desde As Date, hasta As Date) As Integer
            ' Received messages are picked by their fecha, not by a scheduled time.
            Return Fill(table, "SELECT * FROM messagesIn WHERE CAST(fecha AS date) BETWEEN @p0 AND @p1 ORDER BY id", desde.Date, hasta.Date)
        End Function
    End Class

    Public Class logCargadeDatosTableAdapter
        Inherits TableAdapterBase
        Public Function FillByfecha(table As dsreportes.logCargadeDatosDataTable, desde As Date, hasta As Date) As Integer
            ' Loads are picked by the day in fecha, with the same inclusive range as the messages.
            Return Fill(table, "SELECT * FROM logCargadeDatos WHERE CAST(fecha AS date) BETWEEN @p0 AND @p1 ORDER BY id", desde.Date, hasta.Date)
        End Function
    End Class
End Namespace
