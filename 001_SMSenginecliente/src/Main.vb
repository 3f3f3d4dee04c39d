''' <summary>
''' Loads the form's data once, on Load: each adapter fills its own table in Ds_mensajes,
''' ds_plantillas or Ds_configuracion in turn, and an exception in one call stops the calls after
''' it.
''' </summary>
Public Class Main

    ''' <summary>Fills the tables that the grids, lists and binding sources show.</summary>
    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MessagesTableAdapter.Fill(Me.Ds_mensajes.messages)
        Me.Messages2TableAdapter.Fill(Me.Ds_mensajes.messages2)
        Me.MessagesInTableAdapter.Fill(Me.Ds_mensajes.messagesIn)
        Me.EnviosProgramadosTableAdapter.Fill(Me.Ds_mensajes.EnviosProgramados)
        Me.LogCargadeDatosTableAdapter.Fill(Me.Ds_mensajes.logCargadeDatos)
        Me.EstadoEnviosHoyTableAdapter.Fill(Me.Ds_mensajes.estadoEnviosHoy)
        Me.EstadoTodosEnviosTableAdapter.Fill(Me.Ds_mensajes.estadoTodosEnvios)
        Me.PlantillasTableAdapter.Fill(Me.ds_plantillas.plantillas)
        ' Only this fill takes an argument: the operator id from My.Settings.idusuario, which CInt
        ' converts and which must hold a number or the load stops here.
        Me.MisPlantillasTableAdapter.Fill(Me.ds_plantillas.misPlantillas, CInt(My.Settings.idusuario))
        Me.ListasTableAdapter1.Fill(Me.ds_plantillas.listas)
        Me.Lista_numerosTableAdapter1.Fill(Me.ds_plantillas.lista_numeros)
        Me.PlantillasTableAdapterConfig.Fill(Me.Ds_configuracion.plantillas)
    End Sub
End Class
