Namespace Global.CFD.IO_CLS

    ''' <summary>
    ''' El tipo de comprobante con el nombre que le da la biblioteca de CFD: el de
    ''' EntityObjects.CLS_TipoComprobanteInfo, con su Nombre (la descripción) y las marcas de uso que
    ''' la lista de tipos muestra como columnas.
    ''' </summary>
    Public Class CLS_TipoComprobanteInfo
        Inherits LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.CLS_TipoComprobanteInfo

        Public ReadOnly Property Nombre As String
            Get
                Return Descripcion
            End Get
        End Property

        Public Property EstaCancelaFacturas As Boolean
        Public Property EstaCancelaNominas As Boolean
        Public Property EstaConvocatoria As Boolean
        Public Property EstaRecibidos As Boolean
        Public Property EstaEmitidos As Boolean
        Public Property IsGratis As Boolean

    End Class

End Namespace
