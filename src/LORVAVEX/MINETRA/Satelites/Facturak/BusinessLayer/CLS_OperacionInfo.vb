' Holds one billing operation as CLS_OperacionBAL loads and saves it by reflection. Each writable
' String, Integer, Boolean, Decimal or DateTime property except Id maps to a FACTURAK_OPERACIONES
' column of the same name. A read skips missing or null columns, so defaults remain. Object
' properties are stored only through their Ids, and Detalle goes to the detail table, so renaming
' or retyping a simple property changes the column it uses.
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Operación de facturación (prefactura): encabezado, receptor, importes y conceptos de los que
    ''' se genera el comprobante fiscal.
    ''' </summary>
    ''' <remarks>
    ''' Una operación se identifica por Id y BookId (el libro de operaciones); CfdId y CfdBookId
    ''' señalan el comprobante generado de ella. Los campos ExtraNumerico y Observaciones son los
    ''' campos libres del libro que cada interfaz ocupa a su manera.
    ''' </remarks>
    Public Class CLS_OperacionInfo

#Region "Identificación"

        ''' <summary>
        ''' Not a column value. Save inserts when Id is 0 or less and takes the Id the INSERT
        ''' returns; otherwise it updates the row with this Id and throws when no row matches.
        ''' </summary>
        Public Property Id As Integer
        ''' <summary>
        ''' Save(Serie, Operacion) overwrites it with the serie's BookId. Reads and Delete match on
        ''' Id and BookId together.
        ''' </summary>
        Public Property BookId As Integer
        Public Property BookName As String = String.Empty
        Public Property CfdId As Integer
        Public Property CfdBookId As Integer
        Public Property IdDocumento As String = String.Empty
        Public Property Version As String = String.Empty
        ''' <summary>
        ''' Save(Serie, Operacion) fills it with Serie.Serie only while it is empty.
        ''' </summary>
        Public Property FolioSerie As String = String.Empty
        ''' <summary>
        ''' GetOperacionBySerieFolioOper searches by this number converted to text.
        ''' </summary>
        Public Property FolioNumber As Integer
        Public Property LastFolio As Integer
        Public Property NextFolio As Integer
        Public Property NumeroOrden As String = String.Empty
        Public Property NumeroControl As String = String.Empty
        Public Property NumeroRemision As String = String.Empty
        Public Property UUID As String = String.Empty
        ''' <summary>
        ''' Not stored. Save(Serie, Operacion) sets it, and a read sets it to the serie given, which
        ''' may be Nothing. Its OperationType becomes TipoComprobanteId when TipoComprobante is
        ''' Nothing.
        ''' </summary>
        Public Property Serie As CLS_SerieInfo
        ''' <summary>
        ''' Saved only as SucursalId, or 0 when Nothing. A read reloads it through CLS_SucursalBAL
        ''' only when that Id is above 0, the same way as ExpedidoEn.
        ''' </summary>
        Public Property Sucursal As CLS_SurcursalInfo
        ''' <summary>
        ''' Sucursal (lugar de expedición) del comprobante.
        ''' </summary>
        Public Property ExpedidoEn As CLS_SurcursalInfo
        ''' <summary>
        ''' Saved as TipoComprobanteId: its own Id, else the serie's OperationType, else 0.
        ''' </summary>
        Public Property TipoComprobante As CLS_TipoComprobanteInfo

#End Region

#Region "Receptor y condiciones"

        Public Property IDCliente As Integer
        ''' <summary>
        ''' Saved as ReceptorId, ReceptorRfc and ReceptorRazonSocial. A read looks the client up by
        ''' Id and rebuilds it from those columns when none is found, so it is never Nothing after a
        ''' read. IDCliente and RFC are separate columns.
        ''' </summary>
        Public Property Receptor As CLS_ClienteInfo
        Public Property RFC As String = String.Empty
        Public Property ResidenciaFiscal As String = String.Empty
        Public Property NumRegIdTrib As String = String.Empty
        Public Property UsoCFDI As String = String.Empty
        ''' <summary>
        ''' An unset date is written as DateTime's default value, not as null.
        ''' </summary>
        Public Property InvoiceDate As DateTime
        Public Property FechaFactura As DateTime
        Public Property FormaPago As String = String.Empty
        Public Property MetodoPago As String = String.Empty
        Public Property CondicionesPago As String = String.Empty
        Public Property MotivoDescuento As String = String.Empty
        Public Property NumCtaPago As String = String.Empty
        Public Property Moneda As String = String.Empty
        Public Property Paridad As Decimal
        Public Property TipoRelacionCFDIRelacionado As String = String.Empty
        Public Property UUIDCFDIRelacionado As String = String.Empty

#End Region

#Region "Importes"

        Public Property Subtotal As Decimal
        Public Property DescuentoImporte As Decimal
        Public Property TasaIva As Decimal
        Public Property TotalIva As Decimal
        Public Property IepsImporte As Decimal
        Public Property IvaRetenido As Decimal
        Public Property IsrRetenido As Decimal
        Public Property ISHPorciento As Decimal
        Public Property ISHImporte As Decimal
        Public Property ImpLocTrasladoTasa As Decimal
        Public Property ImpLocTrasladoImporte As Decimal
        Public Property ImpLocRetenidoTasa As Decimal
        Public Property ImpLocRetenidoImporte As Decimal
        Public Property Propina As Decimal
        Public Property TotalImporte As Decimal
        Public Property GranTotal As Decimal
        Public Property ImpPagado As Decimal
        Public Property ImpLocTrasladoDescripcion As String = String.Empty
        Public Property ImpLocRetenidoDescripcion As String = String.Empty

#End Region

#Region "Estado"

        Public Property IsGenerated As Boolean
        Public Property IsPaid As Boolean
        Public Property IsCancelled As Boolean
        Public Property IsCancelledonSAT As Boolean
        ''' <summary>
        ''' Al generar el comprobante se genera también su pago, a la cuenta CveCtaContablePago.
        ''' </summary>
        Public Property GenPago As Boolean
        Public Property GenNotaAnticipo As Boolean
        Public Property CveCtaContablePago As String = String.Empty
        ''' <summary>
        ''' Folio de la póliza de cuentas por cobrar; vacío mientras la operación no se contabiliza.
        ''' </summary>
        Public Property cxcFolioPoliza As String = String.Empty
        Public Property cxcFolioPolizaCanc As String = String.Empty

#End Region

#Region "Campos libres"

        Public Property ExtraNumerico1 As Decimal
        Public Property ExtraNumerico2 As Decimal
        Public Property ExtraNumerico3 As Decimal
        Public Property ExtraNumerico5 As Decimal
        Public Property ExtraNumerico8 As Decimal
        Public Property ExtraNumerico9 As Decimal
        Public Property Observaciones1 As String = String.Empty
        Public Property Observaciones2 As String = String.Empty
        Public Property Observaciones3 As String = String.Empty
        Public Property Observaciones4 As String = String.Empty
        Public Property Observaciones5 As String = String.Empty
        Public Property Observaciones9 As String = String.Empty
        Public Property Observaciones10 As String = String.Empty
        Public Property Observaciones25 As String = String.Empty

#End Region

        ''' <summary>
        ''' Each save deletes the stored concepts and inserts this list again in order. A read
        ''' appends rows ordered by Id, which relies on the list starting empty.
        ''' </summary>
        Public Property Detalle As New List(Of CLS_OperacionDetalleInfo)

    End Class

End Namespace
