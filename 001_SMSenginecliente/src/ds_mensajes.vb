''' <summary>
''' Typed DataSet of the client's message screens: messages, the incoming ones, the loads and their
''' progress (the views estadoEnviosHoy and estadoTodosEnvios).
''' </summary>
Partial Public Class ds_mensajes
    Inherits DataSet

    Public ReadOnly Property messages As New messagesDataTable("messages")
    Public ReadOnly Property messages2 As New messagesDataTable("messages2")
    Public ReadOnly Property messagesIn As New messagesInDataTable
    Public ReadOnly Property EnviosProgramados As New EnviosProgramadosDataTable
    Public ReadOnly Property logCargadeDatos As New logCargadeDatosDataTable
    Public ReadOnly Property estadoEnviosHoy As New estadoEnviosDataTable("estadoEnviosHoy")
    Public ReadOnly Property estadoTodosEnvios As New estadoEnviosDataTable("estadoTodosEnvios")

    Public Sub New()
        DataSetName = "ds_mensajes"
        Tables.AddRange({messages, messages2, messagesIn, EnviosProgramados, logCargadeDatos, estadoEnviosHoy, estadoTodosEnvios})
    End Sub

    Public Class messagesDataTable
        Inherits DataTable
        Public Sub New(name As String)
            MyBase.New(name)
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
            Columns.Add("idenvio", GetType(Integer))
            Columns.Add("codigo", GetType(String))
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

    Public Class EnviosProgramadosDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("EnviosProgramados")
            Columns.Add("id", GetType(Integer))
            Columns.Add("fecha", GetType(Date))
            Columns.Add("descripcion", GetType(String))
            Columns.Add("idusuario", GetType(Integer))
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

    ''' <summary>One row per load: its messages counted by status.</summary>
    Public Class estadoEnviosDataTable
        Inherits DataTable
        Public Sub New(name As String)
            MyBase.New(name)
            Columns.Add("Fecha", GetType(Date))
            Columns.Add("Id", GetType(Integer))
            Columns.Add("Tipo", GetType(String))
            Columns.Add("comentarios", GetType(String))
            For Each count As String In {"TotalSmsCargados", "Procesados", "Pendientes", "EnCola", "Enviando", "Enviados", "Cancelados", "Entregados", "EntregaConfirmada", "SinEntregarConfirmado"}
                Columns.Add(count, GetType(Long))
            Next
        End Sub
    End Class
End Class

Namespace ds_mensajesTableAdapters

    Public Class messagesTableAdapter
        Inherits TableAdapterBase
        Public Overloads Function Fill(table As ds_mensajes.messagesDataTable) As Integer
            Return Fill(table, "SELECT * FROM messages ORDER BY id")
        End Function
    End Class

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
            Return Fill(table, "SELECT * FROM estadoEnviosHoy ORDER BY Id")
        End Function
    End Class

    Public Class estadoTodosEnviosTableAdapter
        Inherits TableAdapterBase
        Public Overloads Function Fill(table As ds_mensajes.estadoEnviosDataTable) As Integer
            Return Fill(table, "SELECT * FROM estadoTodosEnvios ORDER BY Id")
        End Function
    End Class

    Public Class TableAdapterManager
        Inherits TableAdapterManagerBase
        Public Property messagesTableAdapter As messagesTableAdapter
        Public Property messages2TableAdapter As messages2TableAdapter
        Public Property messagesNuevoTableAdapter As TableAdapterBase
        Public Property messagesInTableAdapter As messagesInTableAdapter
        Public Property EnviosProgramadosTableAdapter As EnviosProgramadosTableAdapter
        Public Property logCargadeDatosTableAdapter As logCargadeDatosTableAdapter
    End Class
End Namespace
