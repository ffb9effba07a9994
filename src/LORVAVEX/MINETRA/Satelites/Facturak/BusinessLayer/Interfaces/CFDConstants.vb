Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ''' <summary>
    ''' Nombres de las columnas de CLS_ImportCFDBAL.ImportCFDXMLTable con que las lee el importador
    ''' de CFDI por RFC (xCUS010010); los que nombran un dato que la tabla ya tenía son la misma
    ''' columna.
    ''' </summary>
    Public NotInheritable Class CFDConstants
        Public Const ConstantIndex As String = LoteClass.ColumnsName.colIDCFD
        Public Const ConstantID As String = LoteClass.ColumnsName.colIDCFD
        Public Const ConstantRowIndex As String = LoteClass.ColumnsName.colIDComprobante
        Public Const ConstantFilePath As String = LoteClass.ColumnsName.colFullFileName
        Public Const ConstantFileFullPath As String = LoteClass.ColumnsName.colFullFileName
        Public Const ConstantFileName As String = LoteClass.ColumnsName.colFileName
        Public Const ConstantFileContents As String = LoteClass.ColumnsName.colXMLFile
        Public Const ConstantVersion As String = LoteClass.ColumnsName.colVersion
        Public Const ConstantSerie As String = LoteClass.ColumnsName.colSerie
        Public Const ConstantFolio As String = LoteClass.ColumnsName.colFolio
        Public Const ConstantDocumentDate As String = LoteClass.ColumnsName.colFecha
        Public Const ConstantExpedicionPlace As String = ColumnName.cLugarExpedicion
        Public Const ConstantRFCEmisor As String = LoteClass.ColumnsName.colEmiRFC
        ''' <summary>RFC del emisor: nombre de la carpeta a la que se copia el archivo.</summary>
        Public Const ConstantFileNew As String = LoteClass.ColumnsName.colEmiRFC
        Public Const ConstantNombreEmisor As String = LoteClass.ColumnsName.colEmiNombre
        Public Const ConstantRFCReceptor As String = LoteClass.ColumnsName.colRecepRFC
        Public Const ConstantNombreReceptor As String = LoteClass.ColumnsName.colRecepNombre
        Public Const ConstantUUID As String = LoteClass.ColumnsName.colUUID
        Public Const ConstantSubTotal As String = LoteClass.ColumnsName.colSubtotal
        Public Const ConstantUploadTime As String = LoteClass.ColumnsName.colFechaTimbrado
        ''' <summary>Pasó la validación y puede importarse.</summary>
        Public Const ConstantIsValid As String = "IsValid"
        Public Const ConstantCanBeProcessed As String = ConstantIsValid
        ''' <summary>Resultado (mensaje) de la validación y de cada paso.</summary>
        Public Const ConstantResult As String = ColumnName.sDetalleValidacion
        Public Const ConstantProcessed As String = "Import"
        Public Const ConstantChkMarks As String = "ChkMarks"
        Public Const ConstantChkMarksSelection As String = ConstantChkMarks
        Public Const ConstantFacturasObtenidasVuelta As String = "FacturasObtenidasVuelta"
        Public Const ConstantFechaMerge As String = "FechaMerge"
        Public Const ConstantFileDateImported As String = "FileDateImported"
        Public Const ConstantFormatoCBB As String = "FormatoCBB"
        Public Const ConstantListFilesAttach As String = "ListFilesAttach"
        Public Const ConstantIDProveedorReceptor As String = "Clave"
        Public Const ConstantSoloConcentradoNomina As String = "SoloConcentradoNomina"
        Public Const ConstantGrpFlsTck As String = "GrpFlsTck"
    End Class

End Namespace
