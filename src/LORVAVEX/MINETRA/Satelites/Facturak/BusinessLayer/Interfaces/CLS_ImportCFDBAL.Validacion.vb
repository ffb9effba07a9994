Imports System.IO
Imports System.Text

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ''' <summary>
    ''' Importación de CFDI: nombres de columna con que las pantallas de validación leen
    ''' ImportCFDXMLTable, el avance del proceso y la lectura de los archivos.
    ''' </summary>
    Partial Public Class CLS_ImportCFDBAL

#Region "Columnas"

        ' Los nombres que ya tenía la tabla se comparten: la ruta, los datos del comprobante y su
        ' resultado son las mismas columnas para todas las pantallas.
        Public Const XXML_FILE_PATH As String = "XMLPath"
        Public Const XXML_FILE_NAME As String = "XML_FILE_NAME"
        Public Const _XML_POST_CONTENT As String = "XML_POST_CONTENT"
        Public Const XIMPORTSTATUS_CFD As String = "IMPORTSTATUS_CFD"
        Public Const _XSTS_STATUS As String = "STS_STATUS"
        Public Const XPROVEEDOR_RFC As String = ColumnName.cRfc
        Public Const XPROVEEDOR_NOMBRE As String = ColumnName.cRazonSocial
        Public Const XCLIENTE_RFC As String = ColumnName.cRfcReceptor
        Public Const XCLIENTE_NOMBRE As String = ColumnName.cNombreReceptor
        Public Const XTIPO_VERSION_CFD As String = ColumnName.cVersion
        Public Const XTIPO_DOCUMENTO As String = ColumnName.sTipoComprobante
        Public Const XVALIDACION_COMPROBANTE As String = "IsValid"
        Public Const XADMIN_NOTE_TEXT As String = ColumnName.sDetalleValidacion
        Public Const XTIPO_OPERACION_DOCUMENTO As String = "TIPO_OPERACION_DOCUMENTO"
        Public Const XTIPO_OPERACION_LINEA_INDIVIDUAL As String = "TIPO_OPERACION_LINEA_INDIVIDUAL"
        Public Const XPRINCIPIO_PAGO As String = "PRINCIPIO_PAGO"
        Public Const XFIN_PAGO As String = "FIN_PAGO"
        Public Const XPUNTO_EMISION As String = ColumnName.cLugarExpedicion
        Public Const XIDENT_FOLIO As String = ColumnName.cSerie
        Public Const XTIPO_CAMBIO As String = "TIPO_CAMBIO"
        Public Const XTIPO_COMPROBANTE As String = "VoucherType"
        Public Const XTIPO_MONEDA As String = "CurrencyCode"
        Public Const XFECHA_HORA_DOCUMENTO As String = ColumnName.dFecha
        Public Const XFOLIO_COMPROBANTE As String = ColumnName.cFolio
        Public Const XCERTIFICADO_SELLO As String = "CERTIFICADO_SELLO"
        Public Const XTOTAL_IMPORTE_NETO As String = "TOTAL_IMPORTE_NETO"
        Public Const XTOTAL_TASA_IVA As String = "TOTAL_TASA_IVA"
        Public Const XTOTAL_COMPROBANTE As String = "Total"
        Public Const XVALIDATION_RESULT_DATE As String = "ResultDate"

        ''' <summary>
        ''' Columnas de las pantallas de validación que la tabla no tenía.
        ''' </summary>
        Private Shared Sub AddValidationColumns(ByVal dt As DataTable)
            For Each name As String In {XXML_FILE_NAME, _XML_POST_CONTENT, _XSTS_STATUS, XTIPO_OPERACION_DOCUMENTO, XTIPO_OPERACION_LINEA_INDIVIDUAL,
                                        XPRINCIPIO_PAGO, XFIN_PAGO, XTIPO_CAMBIO, XCERTIFICADO_SELLO, XTOTAL_IMPORTE_NETO, XTOTAL_TASA_IVA}
                dt.Columns.Add(name, GetType(String))
            Next
            dt.Columns.Add(XIMPORTSTATUS_CFD, GetType(Integer)).DefaultValue = eImportStatusCFD.OK
        End Sub

#End Region

#Region "Propiedades"

        ''' <summary>
        ''' Estado de importación de los comprobantes que se trabajan.
        ''' </summary>
        Public Property ImportStatus As eImportStatusCFD

        ''' <summary>
        ''' Sólo se consulta el estado ante el SAT (sin la validación de estructura).
        ''' </summary>
        Public Property ValidarSoloEnSAT As Boolean

        ''' <summary>
        ''' Un renglón con MinValue, MaxValue y Step del avance del proceso.
        ''' </summary>
        Public ReadOnly Property ProgressTable As DataTable
            Get
                If _ProgressTable Is Nothing Then
                    _ProgressTable = New DataTable("Progress")
                    _ProgressTable.Columns.Add("MinValue", GetType(Integer))
                    _ProgressTable.Columns.Add("MaxValue", GetType(Integer))
                    _ProgressTable.Columns.Add("Step", GetType(Integer))
                    _ProgressTable.Rows.Add(0, 100, 0)
                End If
                Return _ProgressTable
            End Get
        End Property
        Private _ProgressTable As DataTable

#End Region

        ''' <summary>
        ''' Comprobantes en el sentido dado, con la carpeta de procesados y el estado de importación
        ''' que se trabaja.
        ''' </summary>
        Public Sub New(ByVal CFDDirection As CLS_ComprobanteInfo.eCFDDirection, ByVal ProcessedDirectory As String, ByVal ImportStatus As eImportStatusCFD)
            Me.New(CFDDirection, ProcessedDirectory)
            Me.ImportStatus = ImportStatus
        End Sub

        ''' <summary>
        ''' Contenido del archivo de texto; sin codificación, la que declara el archivo (UTF-8 por
        ''' omisión).
        ''' </summary>
        Public Shared Function ReadTextFile(ByVal FilePath As String, ByVal FileEncoding As Encoding) As String
            If FileEncoding Is Nothing Then Return File.ReadAllText(FilePath)
            Return File.ReadAllText(FilePath, FileEncoding)
        End Function

    End Class

    ''' <summary>
    ''' Filtros de ImportCFDXMLTable (DataTable.Select) que usan las pantallas de validación.
    ''' </summary>
    Public NotInheritable Class Functions
        ''' <summary>Válidos y aún no importados.</summary>
        Public Const VALIDOS As String = "IsValid = True AND Exist = False AND Import = False"
        ''' <summary>Importados cuyo resultado aún no se notifica.</summary>
        Public Const POR_ENVIAR As String = "Import = True AND ResultDate IS NULL"
        ''' <summary>Importados en la sesión.</summary>
        Public Const IMPORTADOS As String = "Import = True"
    End Class

End Namespace
