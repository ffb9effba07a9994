Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Entity

    ''' <summary>
    ''' Comprobante guardado en el archivo (Guardata), tabla GMAESTRA: un renglón por UUID.
    ''' </summary>
    Public Class CLS_gMaestraInfo
        Public Property ID As Integer
        Public Property UUID As String = String.Empty
        Public Property Version As String = String.Empty
        Public Property Serie As String = String.Empty
        Public Property Folio As String = String.Empty
        ''' <summary>De dónde llegó: "Emitido", "Recibido", "AuditaNet"...</summary>
        Public Property Origen As String = String.Empty
        Public Property RfcEmisor As String = String.Empty
        Public Property RfcReceptor As String = String.Empty
        Public Property NombreReceptor As String = String.Empty
        Public Property Moneda As String = String.Empty
        Public Property Subtotal As Double
        Public Property Iva As Double
        Public Property Total As Double
        Public Property FormaDePago As String = String.Empty
        Public Property MetodoDePago As String = String.Empty
        Public Property FechaFacturacion As DateTime
        Public Property FechaTimbrado As DateTime
        Public Property XML As String = String.Empty
        ''' <summary>Id del PDF guardado (GPDF); 0 sin PDF.</summary>
        Public Property IdPDF As Integer
        Public Property Cancelado As Boolean
        Public Property Informacion As String = String.Empty
    End Class

    ''' <summary>
    ''' Datos del CFDI de un comprobante del archivo, leídos de su XML (tabla GCOMPROBANTE).
    ''' </summary>
    Public Class CLS_gComprobanteInfo
        Public Property ID As Integer
        Public Property IdgMaestra As Integer
        Public Property Version As String = String.Empty
        Public Property Serie As String = String.Empty
        Public Property Folio As String = String.Empty
        Public Property Fecha As String = String.Empty
        Public Property TipoDeComprobante As String = String.Empty
        Public Property LugarExpedicion As String = String.Empty
        Public Property Moneda As String = String.Empty
        Public Property SubTotal As String = String.Empty
        Public Property Total As String = String.Empty
        Public Property RfcEmisor As String = String.Empty
        Public Property NombreEmisor As String = String.Empty
        Public Property RfcReceptor As String = String.Empty
        Public Property NombreReceptor As String = String.Empty
        Public Property UUID As String = String.Empty
        Public Property Addenda As String = String.Empty
    End Class

    ''' <summary>
    ''' Impuesto trasladado de un comprobante del archivo (tabla GTRASLADOS).
    ''' </summary>
    Public Class CLS_gTrasladosInfo
        Public Property ID As Integer
        Public Property IdgMaestra As Integer
        Public Property Impuesto As String = String.Empty
        Public Property Tasa As String = String.Empty
        Public Property Importe As String = String.Empty
    End Class

    ''' <summary>
    ''' Impuesto retenido de un comprobante del archivo (tabla GRETENCIONES).
    ''' </summary>
    Public Class CLS_gRetencionesInfo
        Public Property ID As Integer
        Public Property IdgMaestra As Integer
        Public Property Impuesto As String = String.Empty
        Public Property Importe As String = String.Empty
    End Class

    ''' <summary>
    ''' Renglón de la bitácora del archivo (tabla GBITACORA): qué pasó con cada comprobante.
    ''' </summary>
    Public Class CLS_BitacoraInfo
        Public Property ID As Integer
        Public Property Evento As String = String.Empty
        Public Property FechaDeEvento As DateTime
        Public Property FechaImportacion As DateTime
        Public Property FileName As String = String.Empty
        Public Property IdgMaestra As Integer
        Public Property Origen As String = String.Empty
        Public Property Usuario As String = String.Empty
        Public Property XML As String = String.Empty
        Public Property Message As String = String.Empty
        Public Property eType As Integer
    End Class

    ''' <summary>
    ''' Configuración del archivo (tabla GCONFIG): qué catálogos se llenan solos al importar.
    ''' </summary>
    Public Class CLS_GeneralConfigInfo
        Public Property Id As Integer
        Public Property AutoImportClient As Boolean
        Public Property AutoImportSupplier As Boolean
        Public Property AutoImportTrabajador As Boolean
        Public Property AutoImportProducts As Boolean
        Public Property AutoImportSupplierProducts As Boolean
        Public Property AutoImportTrabajadorProducts As Boolean
    End Class

End Namespace
