' Holds the fixed Spanish messages that the billing business layer shows around addendas. Each one
' is a read-only module property set once at startup, so callers use it without an instance.
Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.My.Resources

    ''' <summary>
    ''' Mensajes de la capa de negocio de facturación (addendas).
    ''' </summary>
    Public Module Resources

        Public ReadOnly Property ERR_AddendaNotFound As String = "No se encontró una addenda para el receptor y el tipo de comprobante."
        Public ReadOnly Property ERR_ReceptorRfcIsInvalid As String = "El RFC del receptor no es válido."
        Public ReadOnly Property WRN_CLIENTELESS As String = "Addenda"
        Public ReadOnly Property ERR_AddendaWithoutBookInfo As String = "La addenda no tiene un libro donde capturar sus datos."
        Public ReadOnly Property Wrn_NoData As String = "No hay datos de la operación."
        ''' <summary>
        ''' The {0} slot is filled by String.Format with one argument, such as an exception message;
        ''' ERR_AddendaException works the same way.
        ''' </summary>
        Public ReadOnly Property ERR_AddendaUnknown As String = "Ocurrió un error al capturar la addenda: {0}"
        Public ReadOnly Property ERR_WARN_OverrideAddenda As String = "El comprobante ya tiene una addenda. ¿Desea reemplazarla?"
        Public ReadOnly Property WRN_OverrideAddenda As String = "Reemplazar addenda"
        Public ReadOnly Property ERR_AddendaException As String = "Ocurrió un error al aplicar la addenda: {0}"

    End Module

End Namespace
