Namespace ds_loginTableAdapters

    ''' <summary>The queries of the operators' sign-in, on the tables usuarios and config.</summary>
    Public Class QueriesTableAdapter
        Inherits TableAdapterBase

        ''' <summary>How many operators have this user name.</summary>
        Public Function existe(usuario As String) As Integer?
            Return CInt(Scalar("SELECT COUNT(*) FROM usuarios WHERE usuario = @p0", usuario))
        End Function

        ''' <summary>The operator's id, or 0 when the password is wrong or the operator is disabled.</summary>
        Public Function login(usuario As String, password As String) As Integer?
            Return CInt(Scalar("SELECT COALESCE(MAX(id), 0) FROM usuarios WHERE usuario = @p0 AND password = @p1 AND habilitado", usuario, password))
        End Function

        Public Function loginWindows(usuario As String) As Integer?
            Return CInt(Scalar("SELECT COALESCE(MAX(id), 0) FROM usuarios WHERE usuario = @p0 AND habilitado", usuario))
        End Function

        ''' <summary>The operator's modules, comma-separated.</summary>
        Public Function modulos(idusuario As Integer) As String
            Return CStr(Scalar("SELECT COALESCE(modulos, '') FROM usuarios WHERE id = @p0", idusuario))
        End Function

        ''' <summary>A value of the config table.</summary>
        Public Function TraerValorConfig(nombre As String) As Object
            Return Scalar("SELECT valor FROM config WHERE nombre = @p0", nombre)
        End Function
    End Class
End Namespace
