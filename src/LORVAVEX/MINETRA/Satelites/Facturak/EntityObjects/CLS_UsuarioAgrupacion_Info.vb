Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Un buzón (agrupación) asignado a un usuario.
    ''' </summary>
    Public Class CLS_UsuarioAgrupacion_Info
        Public Property Id As Integer
        Public Property IdUsuario As String = String.Empty
        Public Property IdAgrupacion As Integer
        Public Property NombreAgrupacion As String = String.Empty
    End Class

    ''' <summary>
    ''' Un buzón de la carpeta de entrada: su número y su descripción.
    ''' </summary>
    Public Class CLS_Agrupaciones_Info
        Public Property Id As Integer
        Public Property Descripcion As String = String.Empty
    End Class

End Namespace
