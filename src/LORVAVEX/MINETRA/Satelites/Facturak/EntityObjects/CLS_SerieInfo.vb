Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Serie de facturación: su libro de operaciones, su tipo de comprobante y su rango de folios.
    ''' </summary>
    ''' <remarks>
    ''' NextFolio es el folio que toma el siguiente comprobante de la serie; Folios guarda las
    ''' autorizaciones de folios (aprobaciones) de la serie.
    ''' </remarks>
    Public Class CLS_SerieInfo

        Public Property Id As Integer
        Public Property Serie As String = String.Empty
        ''' <summary>
        ''' Nombre con que se muestra la serie en las listas (Nombre o Name): el de la serie.
        ''' </summary>
        Public ReadOnly Property Nombre As String
            Get
                Return Serie
            End Get
        End Property
        Public ReadOnly Property Name As String
            Get
                Return Serie
            End Get
        End Property
        ''' <summary>
        ''' Libro de operaciones de la serie.
        ''' </summary>
        Public Property BookId As Integer
        ''' <summary>
        ''' Id del tipo de comprobante (CLS_TipoComprobanteInfo.Id) que emite la serie.
        ''' </summary>
        Public Property OperationType As Integer
        Public Property Active As Boolean = True
        Public Property Rfc As String = String.Empty
        Public Property ApprovalNumber As Integer
        Public Property ApprovalYear As Integer
        Public Property FirstFolio As Long
        Public Property LastFolio As Long
        Public Property NextFolio As Long
        Public Property SerialKey As String = String.Empty
        Public Property XmlFolios As String = String.Empty
        Public Property IsRetencion As Boolean
        ''' <summary>
        ''' "SI" cuando la serie solo emite facturas sin cédula fiscal; "NO" en otro caso.
        ''' </summary>
        Public Property TimbraFactura As String = "NO"
        Public Property OmitirFactura As Boolean
        Public Property Folios As New List(Of CLS_FoliosInfo)

    End Class

End Namespace
