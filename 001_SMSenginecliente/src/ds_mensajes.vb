''' <summary>
''' Typed DataSet of the client's message screens: messages, the incoming ones, the loads and their
''' progress (the views estadoEnviosHoy and estadoTodosEnvios).
''' </summary>
Partial Public Class ds_mensajes
    Inherits DataSet

    ''' <summary>
    ''' messages and messages2 share one table type; the names passed in keep them apart, as one
    ''' DataSet can't hold two tables of the same name.
    ''' </summary>
    Public ReadOnly Property messages As New messagesDataTable("messages")
    Public ReadOnly Property messages2 As New messagesDataTable("messages2")
    Public ReadOnly Property messagesIn As New messagesInDataTable
    Public ReadOnly Property EnviosProgramados As New EnviosProgramadosDataTable
    Public ReadOnly Property logCargadeDatos As New logCargadeDatosDataTable
    ''' <summary>
    ''' Both views fill one table type with the same fourteen columns, told apart by name.
    ''' </summary>
    Public ReadOnly Property estadoEnviosHoy As New estadoEnviosDataTable("estadoEnviosHoy")
    Public ReadOnly Property estadoTodosEnvios As New estadoEnviosDataTable("estadoTodosEnvios")

    Public Sub New()
        DataSetName = "ds_mensajes"
        ' Adding them is what makes these tables part of the DataSet; the properties alone would
        ' leave them outside it.
        Tables.AddRange({messages, messages2, messagesIn, EnviosProgramados, logCargadeDatos, estadoEnviosHoy, estadoTodosEnvios})
    End Sub

    Public Class messagesDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New(name As String)
            ' TableColumns.Messages is the column list the reports and the server use for their
            ' messages tables too, so the three agree.
            MyBase.New(name, TableColumns.Messages)
        End Sub
    End Class

    Public Class messagesInDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New()
            MyBase.New("messagesIn", TableColumns.MessagesIn)
        End Sub
    End Class

    Public Class EnviosProgramadosDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New()
            ' Columns come as alternating name and type: eight items make four columns.
            MyBase.New("EnviosProgramados", {"id", GetType(Integer), "fecha", GetType(Date), "descripcion", GetType(String), "idusuario", GetType(Integer)})
        End Sub
    End Class

    Public Class logCargadeDatosDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New()
            MyBase.New("logCargadeDatos", TableColumns.LogCargadeDatos)
        End Sub
    End Class

    ''' <summary>One row per load: its messages counted by status.</summary>
    Public Class estadoEnviosDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New(name As String)
            ' Fourteen name/type pairs; every column after the first four is a Long count, 64 bits
            ' wide.
            MyBase.New(name, {"Fecha", GetType(Date), "Id", GetType(Integer), "Tipo", GetType(String), "comentarios", GetType(String),
                              "TotalSmsCargados", GetType(Long), "Procesados", GetType(Long), "Pendientes", GetType(Long), "EnCola", GetType(Long),
                              "Enviando", GetType(Long), "Enviados", GetType(Long), "Cancelados", GetType(Long), "Entregados", GetType(Long),
                              "EntregaConfirmada", GetType(Long), "SinEntregarConfirmado", GetType(Long)})
        End Sub
    End Class
End Class

Namespace ds_mensajesTableAdapters

    Public Class messagesTableAdapter
        Inherits TableAdapterBase
        Public Overloads Function Fill(table As ds_mensajes.messagesDataTable) As Integer
            ' Reads every message, ordered by id, with no filter; the result is the base Fill's.
            Return Fill(table, "SELECT * FROM messages ORDER BY id")
        End Function
    End Class

    ''' <summary>
    ''' Adds nothing, so messages2 gets the same query and the same rows as messages.
    ''' </summary>
    Public Class messages2TableAdapter
        Inherits messagesTableAdapter
    End Class

    Public Class messagesInTableAdapter
        Inherits TableAdapterBase
        Public Overloads Function Fill(table As ds_mensajes.messagesInDataTable) As Integer
            Return Fill(table, "SELECT * FROM messagesIn ORDER BY id")
        End Function
    End Class

    Public Class EnviosProgramadosTableAdapter
        Inherits TableAdapterBase
        Public Overloads Function Fill(table As ds_mensajes.EnviosProgramadosDataTable) As Integer
            Return Fill(table, "SELECT * FROM EnviosProgramados ORDER BY id")
        End Function
    End Class

    Public Class logCargadeDatosTableAdapter
        Inherits TableAdapterBase
        Public Overloads Function Fill(table As ds_mensajes.logCargadeDatosDataTable) As Integer
            Return Fill(table, "SELECT * FROM logCargadeDatos ORDER BY id")
        End Function
    End Class

    Public Class estadoEnviosHoyTableAdapter
        Inherits TableAdapterBase
        Public Overloads Function Fill(table As ds_mensajes.estadoEnviosDataTable) As Integer
            ' Both estado adapters read a whole view; their queries differ only in the view's
            ' name.
            Return Fill(table, "SELECT * FROM estadoEnviosHoy ORDER BY Id")
        End Function
    End Class

    Public Class estadoTodosEnviosTableAdapter
        Inherits TableAdapterBase
        Public Overloads Function Fill(table As ds_mensajes.estadoEnviosDataTable) As Integer
            Return Fill(table, "SELECT * FROM estadoTodosEnvios ORDER BY Id")
        End Function
    End Class

    ''' <summary>
    ''' Holds the adapters as settable properties; none of them is created here.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits TableAdapterManagerBase
        Public Property messagesTableAdapter As messagesTableAdapter
        Public Property messages2TableAdapter As messages2TableAdapter
        ''' <summary>
        ''' Typed only as the base class, so it offers just TableAdapterBase's members.
        ''' </summary>
        Public Property messagesNuevoTableAdapter As TableAdapterBase
        Public Property messagesInTableAdapter As messagesInTableAdapter
        Public Property EnviosProgramadosTableAdapter As EnviosProgramadosTableAdapter
        Public Property logCargadeDatosTableAdapter As logCargadeDatosTableAdapter
    End Class
End Namespace
