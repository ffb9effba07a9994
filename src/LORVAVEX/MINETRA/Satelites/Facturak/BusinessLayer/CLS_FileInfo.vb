Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Par de archivos de encabezado (.ENC) y detalle (.DET) recibido en la carpeta de entrada, en
    ''' espera de procesarse en una operación y su comprobante.
    ''' </summary>
    Public Class CLS_FileInfo
        Public Property Id As Integer
        Public Property FileName As String = String.Empty
        Public Property FileEncabezado As String = String.Empty
        Public Property FileDetalle As String = String.Empty
        Public Property IsProcessed As Boolean
        Public Property OperationID As Integer
        Public Property ComprobanteID As Integer
        Public Property Fecha As DateTime
    End Class

End Namespace
