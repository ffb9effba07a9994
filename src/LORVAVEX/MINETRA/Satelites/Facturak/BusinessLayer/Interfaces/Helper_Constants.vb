Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ''' <summary>
    ''' Nombres de las columnas de CLS_ImportCFDBAL.ImportCFDXMLTable con que las lee el importador de
    ''' CFDI de clientes y proveedores (xFEC610014); los que nombran un dato que la tabla ya tenía son
    ''' la misma columna.
    ''' </summary>
    Public NotInheritable Class Helper_Constants
        Public Const c_Field_ArchivoFullName As String = LoteClass.ColumnsName.colFullFileName
        Public Const c_Field_NombreArchivo As String = LoteClass.ColumnsName.colFileName
        Public Const c_Field_Contenido As String = LoteClass.ColumnsName.colXMLFile
        Public Const c_Field_Estatus As String = LoteClass.ColumnsName.colEstatus
        Public Const c_Field_UUID As String = LoteClass.ColumnsName.colUUID
        Public Const c_Field_TrackID As String = LoteClass.ColumnsName.colUUID
        Public Const c_Field_Serie As String = LoteClass.ColumnsName.colSerie
        Public Const c_Field_Folio As String = LoteClass.ColumnsName.colFolio
        Public Const c_Field_FechaEmision As String = LoteClass.ColumnsName.colFecha
        Public Const c_Field_Total As String = LoteClass.ColumnsName.colImpTot
        Public Const c_Field_RFCEmisor As String = LoteClass.ColumnsName.colEmiRFC
        Public Const c_Field_RFC As String = LoteClass.ColumnsName.colRecepRFC
        Public Const c_Field_RFCReceptor As String = LoteClass.ColumnsName.colRecepRFC
        Public Const c_Field_RazonSocial As String = LoteClass.ColumnsName.colRecepNombre
        Public Const c_Field_NombreReceptor As String = LoteClass.ColumnsName.colRecepNombre
        Public Const c_Field_FechaCertificacionSat As String = LoteClass.ColumnsName.colFechaTimbrado
        Public Const c_Field_NumeroCertificadoSAT As String = LoteClass.ColumnsName.colNumCertSAT
        ''' <summary>Id del comprobante guardado.</summary>
        Public Const c_Field_EbookApr As String = LoteClass.ColumnsName.colIDComprobante
        ''' <summary>1 cuando el comprobante pasó la validación y puede importarse.</summary>
        Public Const c_Field_PendienteCC As String = LoteClass.ColumnsName.colValidado
        ''' <summary>Estado o error con que contestó la validación.</summary>
        Public Const c_Field_ErrorDeProceso As String = LoteClass.ColumnsName.colRetStatus
        Public Const c_Field_ErroresSAT As String = ColumnName.sDetalleValidacion
        Public Const c_Field_ProveedorBool As String = CFDConstants.ConstantChkMarks
        Public Const c_Field_ErrorSaveDB As String = CFDConstants.ConstantFacturasObtenidasVuelta
        Public Const c_Field_ClienteDB As String = CFDConstants.ConstantIDProveedorReceptor
        ''' <summary>1 cuando falta enviar el acuse al proveedor.</summary>
        Public Const c_Field_PendienteAcuse As String = "PendienteAcuse"
        Public Const c_Field_ClienteBool As String = "ClienteBool"
        Public Const c_Field_ValidacionLRFC As String = "ValidacionLRFC"
        Public Const c_Field_RegimenFiscal As String = "RegimenFiscal"
        Public Const c_Field_SelloCFDI As String = "SelloCFDI"
        Public Const c_Field_SelloSAT As String = "SelloSAT"
    End Class

End Namespace
