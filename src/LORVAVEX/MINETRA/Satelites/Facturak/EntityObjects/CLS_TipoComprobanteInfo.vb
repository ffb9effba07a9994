Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Tipo de comprobante que emite una serie (factura, nota de crédito, prefactura...).
    ''' </summary>
    ''' <remarks>
    ''' TipoCfd es el efecto fiscal del comprobante y TipoOperacion la operación que registra;
    ''' un tipo con TipoOperacion Ninguna no se emite.
    ''' </remarks>
    Public Class CLS_TipoComprobanteInfo

        ''' <summary>
        ''' Grupo con que se guardan los archivos de reporte de los tipos de comprobante.
        ''' </summary>
        Public Shared ReadOnly TypeName As String = GetType(CLS_TipoComprobanteInfo).Name

        Public Property Id As Integer
        Public Property Descripcion As String = String.Empty
        Public Property TipoCfd As TypeCFD = TypeCFD.Ingreso
        Public Property TipoOperacion As TipoOperacion = TipoOperacion.Ingreso
        Public Property IsRetencion As Boolean
        ''' <summary>
        ''' Formato (reporte) con que se imprime el comprobante.
        ''' </summary>
        Public Property Report As String = String.Empty
        Public Property ReportName As String = String.Empty
        ''' <summary>
        ''' Tipo del reporte (por ejemplo "application/x-rpt", "RTF" o "Factura").
        ''' </summary>
        Public Property ReportType As String = String.Empty

    End Class

End Namespace
