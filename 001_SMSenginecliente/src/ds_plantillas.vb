''' <summary>Typed DataSet of the client's templates and phone lists.</summary>
Partial Public Class ds_plantillas
    Inherits DataSet

    ''' <summary>
    ''' Both tables share one type; misPlantillas holds only the rows of one operator, as its
    ''' adapter filters on idusuario.
    ''' </summary>
    Public ReadOnly Property plantillas As New plantillasDataTable("plantillas")
    Public ReadOnly Property misPlantillas As New plantillasDataTable("misPlantillas")
    Public ReadOnly Property listas As New listasDataTable
    Public ReadOnly Property lista_numeros As New lista_numerosDataTable

    Public Sub New()
        DataSetName = "ds_plantillas"
        Tables.AddRange({plantillas, misPlantillas, listas, lista_numeros})
    End Sub

    Public Class plantillasDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New(name As String)
            ' Five name/type pairs; idusuario is the column misPlantillasTableAdapter filters on.
            MyBase.New(name, {"id", GetType(Integer), "fecha", GetType(Date), "texto", GetType(String), "tipo", GetType(String), "idusuario", GetType(Integer)})
        End Sub
    End Class

    Public Class listasDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New()
            MyBase.New("listas", {"id", GetType(Integer), "nombre", GetType(String), "tipo", GetType(String), "idusuario", GetType(Integer)})
        End Sub
    End Class

    Public Class lista_numerosDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New()
            ' telefono is a String, so a number keeps leading zeros and a plus sign as written.
            MyBase.New("lista_numeros", {"id", GetType(Integer), "idlista", GetType(Integer), "telefono", GetType(String)})
        End Sub
    End Class
End Class

Namespace ds_plantillasTableAdapters

    Public Class plantillasTableAdapter
        Inherits TableAdapterBase
        Public Overloads Function Fill(table As ds_plantillas.plantillasDataTable) As Integer
            ' Every operator's templates, by id; misPlantillasTableAdapter narrows the same table
            ' type to one operator.
            Return Fill(table, "SELECT * FROM plantillas ORDER BY id")
        End Function
    End Class

    ''' <summary>The templates of one operator.</summary>
    Public Class misPlantillasTableAdapter
        Inherits TableAdapterBase
        Public Overloads Function Fill(table As ds_plantillas.plantillasDataTable, idusuario As Integer) As Integer
            ' @p0 takes idusuario; an operator with no templates matches no rows, so the table
            ' gets none from this call.
            Return Fill(table, "SELECT * FROM plantillas WHERE idusuario = @p0 ORDER BY id", idusuario)
        End Function
    End Class

    Public Class listasTableAdapter
        Inherits TableAdapterBase
        Public Overloads Function Fill(table As ds_plantillas.listasDataTable) As Integer
            ' All lists of all operators; the idusuario column is read but not used to filter.
            Return Fill(table, "SELECT * FROM listas ORDER BY id")
        End Function
    End Class

    Public Class lista_numerosTableAdapter
        Inherits TableAdapterBase
        Public Overloads Function Fill(table As ds_plantillas.lista_numerosDataTable) As Integer
            ' Every number of every list in one read, ordered by its own id rather than by list.
            Return Fill(table, "SELECT * FROM lista_numeros ORDER BY id")
        End Function
    End Class

    ''' <summary>
    ''' Holds one adapter per table of ds_plantillas, set from outside.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits TableAdapterManagerBase
        Public Property plantillasTableAdapter As plantillasTableAdapter
        Public Property misPlantillasTableAdapter As misPlantillasTableAdapter
        Public Property listasTableAdapter As listasTableAdapter
        Public Property lista_numerosTableAdapter As lista_numerosTableAdapter
    End Class
End Namespace
