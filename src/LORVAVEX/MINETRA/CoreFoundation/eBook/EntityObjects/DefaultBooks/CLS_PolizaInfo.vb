' Holds one movement of an accounting voucher: account, series and folio of the source document,
' and a debit or credit amount.
Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

    ''' <summary>
    ''' Un movimiento de una póliza contable (un renglón de EBOOK_POLIZAS_MOVIMIENTOS).
    ''' </summary>
    Public Class CLS_PolizaInfo
        Public Property Poliza As String = String.Empty
        ''' <summary>
        ''' Defaults to the moment the object is created, including the time of day.
        ''' </summary>
        Public Property Fecha As Date = Now
        Public Property Concepto As String = String.Empty
        Public Property CveCta As String = String.Empty
        Public Property Serie As String = String.Empty
        Public Property Folio As String = String.Empty
        Public Property Cargo As Decimal
        Public Property Abono As Decimal
    End Class

End Namespace
