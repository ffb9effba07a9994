Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

    ''' <summary>
    ''' Solicitud de cambios (captura de cambios V3): el emisor, su licencia y proyecto, y el contacto
    ''' que pide el cambio y espera la respuesta en su correo.
    ''' </summary>
    Public Class CLS_CapturaCambioV33INFO

        Public Property RFC As String = String.Empty
        Public Property Nombre As String = String.Empty
        Public Property NombreContacto As String = String.Empty
        Public Property Telefono As String = String.Empty
        Public Property Correo As String = String.Empty
        Public Property Distribuidor As String = String.Empty
        Public Property IdLicencia As String = String.Empty
        Public Property Licencia As String = String.Empty
        Public Property IdProyecto As String = String.Empty
        Public Property Usuario As String = String.Empty
        Public Property Mensaje As String = String.Empty

    End Class

End Namespace
