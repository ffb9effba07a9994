Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Addenda que se agrega al CFDI de un receptor: el libro donde se capturan sus datos y la vista
    ''' con que se editan.
    ''' </summary>
    ''' <remarks>
    ''' Las addendas de un cliente se buscan por su RFC y el tipo de comprobante; las generales de la
    ''' empresa (IsAddendaGeneral) por el RFC de la empresa.
    ''' </remarks>
    Public Class CLS_AddendaInfo

        Public Property Id As Integer
        Public Property Rfc As String = String.Empty
        Public Property TipoComprobante As String = String.Empty
        Public Property IsAddendaGeneral As Boolean
        Public Property AddendaBookId As Integer
        Public Property AdddendaViewId As Integer

    End Class

End Namespace
