''' <summary>Typed DataSet of the client's configuration screen: all templates.</summary>
Partial Public Class ds_configuracion
    Inherits DataSet

    ''' <summary>
    ''' Same table type as ds_plantillas.plantillas, so both DataSets' template tables have the same
    ''' columns.
    ''' </summary>
    Public ReadOnly Property plantillas As New ds_plantillas.plantillasDataTable("plantillas")

    Public Sub New()
        DataSetName = "ds_configuracion"
        Tables.Add(plantillas)
    End Sub
End Class

Namespace ds_configuracionTableAdapters

    ''' <summary>
    ''' Adds nothing, so it fills with ds_plantillas' query: every template, by id.
    ''' </summary>
    Public Class plantillasTableAdapter
        Inherits ds_plantillasTableAdapters.plantillasTableAdapter
    End Class

    Public Class TableAdapterManager
        Inherits TableAdapterManagerBase
        Public Property plantillasTableAdapter As plantillasTableAdapter
    End Class
End Namespace
