' Holds the import table's column names as constants, so the importer and the validation service
' use the same columns. The constant values, not the member names, are the columns
' CreateImportTable creates and the saved session XML carries.
Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ''' <summary>
    ''' Nombres de las columnas de CLS_ImportCFDBAL.ImportCFDXMLTable que leen y escriben el
    ''' importador y el servicio de validación.
    ''' </summary>
    Public Class ColumnName
        ''' <summary>
        ''' Filled with the file name without extension and shown as the first column of the HTML
        ''' result table.
        ''' </summary>
        Public Const sArhivo As String = "Archivo"
        Public Const cVersionSAT As String = "VersionSAT"
        Public Const sTipoComprobante As String = "TipoComprobante"
        ''' <summary>
        ''' Importado and the other three flag columns are Boolean with default False; the importer
        ''' sets only Importado, to True after a save.
        ''' </summary>
        Public Const uiImportado As String = "Importado"
        Public Const uiGenerarPDF As String = "GenerarPDF"
        Public Const uiEnviarEmail As String = "EnviarEmail"
        Public Const cVersion As String = "Version"
        Public Const cVersionTimbrado As String = "VersionTimbrado"
        Public Const uiTimbrar As String = "Timbrar"
        Public Const cSerie As String = "Serie"
        Public Const cFolio As String = "Folio"
        ''' <summary>
        ''' Created as a String column holding the Fecha attribute text as found in the XML, then
        ''' copied to IssueDate.
        ''' </summary>
        Public Const dFecha As String = "Fecha"
        Public Const cLugarExpedicion As String = "LugarExpedicion"
        Public Const cRfc As String = "Rfc"
        Public Const cRazonSocial As String = "RazonSocial"
        Public Const cRfcReceptor As String = "RfcReceptor"
        Public Const cNombreReceptor As String = "NombreReceptor"
        Public Const cRegistrosProcesados As String = "RegistrosProcesados"
        Public Const cRegistrosImportados As String = "RegistrosImportados"
        Public Const cRegistrosError As String = "RegistrosError"
        Public Const cRegistrosSinFolio As String = "RegistrosSinFolio"
        Public Const cRegistrosSinConcepto As String = "RegistrosSinConcepto"
        Public Const sDetalleValidacion As String = "DetalleValidacion"
        Public Const uiDetalleId As String = "DetalleId"
        Public Const sDetalleXML As String = "DetalleXML"
        Public Const sMetodoPago As String = "MetodoPago"
        Public Const sBanco As String = "Banco"
        Public Const sCuenta As String = "Cuenta"
    End Class

End Namespace
