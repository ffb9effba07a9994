Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ''' <summary>
    ''' Lote de CFDI que se valida e importa (CLS_ImportCFDBAL.ImportCFDXMLTable).
    ''' </summary>
    Public NotInheritable Class LoteClass

        ''' <summary>
        ''' Nombres de las columnas del lote con que lo leen las pantallas de validación; los que
        ''' nombran un dato que la tabla ya tenía son la misma columna.
        ''' </summary>
        Public Class ColumnsName
            Inherits ColumnName
            Public Const colIDCFD As String = "TransactionID"
            Public Const colEstatus As String = CLS_ImportCFDBAL._XSTS_STATUS
            Public Const colFullFileName As String = CLS_ImportCFDBAL.XXML_FILE_PATH
            Public Const colFileName As String = CLS_ImportCFDBAL.XXML_FILE_NAME
            Public Const colXMLFile As String = CLS_ImportCFDBAL._XML_POST_CONTENT
            Public Const colSerie As String = ColumnName.cSerie
            Public Const colFolio As String = ColumnName.cFolio
            Public Const colFecha As String = ColumnName.dFecha
            Public Const colImpTot As String = CLS_ImportCFDBAL.XTOTAL_COMPROBANTE
            Public Const colCveMoneda As String = CLS_ImportCFDBAL.XTIPO_MONEDA
            Public Const colVersion As String = ColumnName.cVersion
            Public Const colEmiRFC As String = ColumnName.cRfc
            Public Const colEmiNombre As String = ColumnName.cRazonSocial
            Public Const colRecepRFC As String = ColumnName.cRfcReceptor
            Public Const colRecepNombre As String = ColumnName.cNombreReceptor
            Public Const colTipoDocumento As String = ColumnName.sTipoComprobante
            Public Const colUUID As String = "UUID"
            Public Const colIDComprobante As String = ColumnName.uiDetalleId
            Public Const colSubtotal As String = CLS_ImportCFDBAL.XTOTAL_IMPORTE_NETO
            Public Const colNumCertificado As String = CLS_ImportCFDBAL.XCERTIFICADO_SELLO
            ''' <summary>1 cuando el comprobante ya se guardó.</summary>
            Public Const colSeImportoComprobante As String = "SeImportoComprobante"
            Public Const colComprobanteImportado As String = "ComprobanteImportado"
            ''' <summary>1 cuando el comprobante pasó la validación.</summary>
            Public Const colValidado As String = "Validado"
            ''' <summary>Estado con que contestó la validación (ImportStatusText).</summary>
            Public Const colRetStatus As String = "ReturnStatus"
            Public Const colFechaTimbrado As String = "FechaTimbrado"
            Public Const colDescuento As String = "Descuento"
            Public Const colNumCertSAT As String = "NoCertificadoSAT"
            Public Const colCancelada As String = "Cancelada"
            Public Const colFormaPago As String = "FormaPago"
            Public Const colCondPago As String = "CondicionesDePago"
            ''' <summary>Estado del comprobante en el sistema (RecibosClass.ValidStatusText una vez guardado).</summary>
            Public Const colCollectionStatus As String = "CollectionStatus"
        End Class

    End Class

    ''' <summary>
    ''' Estado de un comprobante recibido en el sistema.
    ''' </summary>
    Public NotInheritable Class RecibosClass
        Public Const ValidStatusText As String = "Registrado"
    End Class

    ''' <summary>
    ''' Textos de ReturnStatus con que contesta la validación de un comprobante, además del estado
    ''' ante el SAT ("Vigente").
    ''' </summary>
    Public Module ImportStatusText
        Public Const InvalidStatus As String = "Inválido"
        Public Const CancelAccepted As String = "Cancelado"
        Public Const NotFoundStatus As String = "No Encontrado"
        Public Const ValidStatus As String = "Vigente"
    End Module

End Namespace
