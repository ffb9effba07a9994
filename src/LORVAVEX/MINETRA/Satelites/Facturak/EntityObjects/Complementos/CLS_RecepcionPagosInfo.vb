Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

    ''' <summary>
    ''' Encabezado del complemento de recepción de pagos de una operación (tabla
    ''' CFDI_DOCTO_ENCABEZADO_RP): la versión del CFDI y la operación a la que pertenece.
    ''' </summary>
    Public Class CLS_RecepcionPagosInfo

        Public Property Id As Integer
        Public Property Version As String = String.Empty
        Public Property OperacionId As Integer
        Public Property OperacionBookId As Integer

    End Class

End Namespace
