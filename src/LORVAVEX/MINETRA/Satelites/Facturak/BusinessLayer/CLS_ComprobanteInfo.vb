Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Comprobante fiscal digital (CFDI) emitido o recibido: su registro en el libro de
    ''' comprobantes, el XML timbrado y su estado de envío y cancelación.
    ''' </summary>
    ''' <remarks>
    ''' Un comprobante se identifica por Id y ComprobanteBookId (el libro de comprobantes); la
    ''' operación de la que nace, por OperationId y OperationBookId.
    ''' </remarks>
    Public Class CLS_ComprobanteInfo

#Region "Enumeraciones"

        ''' <summary>
        ''' Sentido del comprobante respecto a la empresa: Emitido o Recibido; los demás nombres son
        ''' los que muestran las pantallas de importación. Cada nombre tiene su propio valor, de 0 sin
        ''' huecos y en el orden en que se declaran: las pantallas listan los nombres y convierten el
        ''' índice elegido a esta enumeración.
        ''' </summary>
        Public Enum eCFDDirection
            Emitido = 0
            Recibido = 1
            Cliente = 2
            Proveedor = 3
            NominaEmpleado = 4
            Emitidos = 5
            Recibidos = 6
            Recepciones = 7
            Ignorados = 8
            Received = 9
            Recived = 10
        End Enum

        ''' <summary>
        ''' Estado de la solicitud de cancelación ante el SAT.
        ''' </summary>
        Public Enum eEstatusCancelacion
            Ninguno = 0
            enviado = 1
            Cancelado = 2
        End Enum

#End Region

#Region "Identificación"

        Public Property Id As Integer
        Public Property ComprobanteBookId As Integer
        Public Property OperationId As Integer
        Public Property OperationBookId As Integer
        ''' <summary>
        ''' Tipo de comprobante (CLS_TipoComprobanteInfo.Id) de la serie.
        ''' </summary>
        Public Property OperationType As Integer
        Public Property SerieId As Integer
        Public Property FolioSeries As String = String.Empty
        Public Property FolioNumber As Integer
        Public Property IDCliente As Integer

#End Region

#Region "Contenido fiscal"

        ''' <summary>
        ''' Versión del CFDI ("3.3", "4.0", ...).
        ''' </summary>
        Public Property Version As String = String.Empty
        Public Property CFDXML As String = String.Empty
        Public Property UUID As String = String.Empty
        Public Property InvoiceDate As DateTime
        Public Property FechaTimbrado As DateTime
        Public Property EmisorRFC As String = String.Empty
        Public Property ReceptorRfc As String = String.Empty
        Public Property ReceptorName As String = String.Empty
        Public Property Email As String = String.Empty
        Public Property SubTotal As Decimal
        Public Property Iva As Decimal
        Public Property Total As Decimal
        Public Property Moneda As String = String.Empty
        Public Property Paridad As Decimal
        Public Property CertificateSerialNumber As String = String.Empty
        Public Property CertificadoSAT As String = String.Empty
        Public Property DigitalSeal As String = String.Empty
        Public Property OriginalString As String = String.Empty

#End Region

#Region "Estado"

        ''' <summary>
        ''' Enviado al receptor (correo o servicio del receptor).
        ''' </summary>
        Public Property IsSent As Boolean
        ''' <summary>
        ''' Respuesta del servicio del receptor al último envío.
        ''' </summary>
        Public Property ReceptorResponse As String = String.Empty
        Public Property IsCancelled As Boolean
        Public Property CancelledOn As DateTime
        Public Property isCancelledSAT As Boolean
        Public Property CancelledOnSAT As DateTime
        Public Property IsCancelledInGuardata As Boolean
        ''' <summary>
        ''' XML del acuse de cancelación; Nothing mientras no hay acuse.
        ''' </summary>
        Public Property AcuseCancelado As String
        Public Property EstatusSAT As String = String.Empty
        Public Property EstatusCancelacion As eEstatusCancelacion = eEstatusCancelacion.Ninguno

#End Region

    End Class

End Namespace
