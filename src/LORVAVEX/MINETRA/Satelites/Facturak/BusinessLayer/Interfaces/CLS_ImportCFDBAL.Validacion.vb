Imports System.IO
Imports System.Text
Imports System.Xml
Imports Npgsql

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
            For Each name As String In {ColumnName.colSeImportoComprobante, ColumnName.colComprobanteImportado, ColumnName.colValidado}
                dt.Columns.Add(name, GetType(Integer)).DefaultValue = 0
            Next
            For Each name As String In {ColumnName.colRetStatus, ColumnName.colFechaTimbrado, ColumnName.colDescuento, ColumnName.colNumCertSAT,
                                        ColumnName.colCancelada, ColumnName.colFormaPago, ColumnName.colCondPago, ColumnName.colCollectionStatus}
                dt.Columns.Add(name, GetType(String))
            Next
            dt.Columns.Add(CFDConstants.ConstantChkMarks, GetType(Boolean)).DefaultValue = False
            dt.Columns.Add(Helper_Constants.c_Field_PendienteAcuse, GetType(Integer)).DefaultValue = 0
            dt.Columns.Add(Helper_Constants.c_Field_ClienteBool, GetType(Boolean)).DefaultValue = False
            For Each name As String In {Helper_Constants.c_Field_ValidacionLRFC, Helper_Constants.c_Field_RegimenFiscal, Helper_Constants.c_Field_SelloCFDI, Helper_Constants.c_Field_SelloSAT}
                dt.Columns.Add(name, GetType(String))
            Next
            dt.Columns.Add(CFDConstants.ConstantFacturasObtenidasVuelta, GetType(Integer)).DefaultValue = 0
            For Each name As String In {CFDConstants.ConstantFechaMerge, CFDConstants.ConstantFileDateImported, CFDConstants.ConstantFormatoCBB, CFDConstants.ConstantListFilesAttach,
                                        CFDConstants.ConstantSoloConcentradoNomina, CFDConstants.ConstantGrpFlsTck}
                dt.Columns.Add(name, GetType(String))
            Next
        End Sub

        ''' <summary>
        ''' Los nombres de columna del lote (LoteClass.ColumnsName) también bajo el nombre de esta
        ''' clase.
        ''' </summary>
        Public Class ColumnName
            Inherits LoteClass.ColumnsName
        End Class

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
        ''' Un renglón con el avance del proceso: MinValue, MaxValue y Step, o MaxProgress, Progress,
        ''' ShowPorcentage y Message, y los registros procesados (RecordProcesados, ProcesadosCorrectos, ProcesadosIncorrectos).
        ''' </summary>
        Public ReadOnly Property ProgressTable As DataTable
            Get
                If _ProgressTable Is Nothing Then
                    _ProgressTable = New DataTable("Progress")
                    _ProgressTable.Columns.Add("MinValue", GetType(Integer))
                    _ProgressTable.Columns.Add("MaxValue", GetType(Integer))
                    _ProgressTable.Columns.Add("Step", GetType(Integer))
                    _ProgressTable.Columns.Add("MaxProgress", GetType(Integer))
                    _ProgressTable.Columns.Add("Progress", GetType(Integer))
                    _ProgressTable.Columns.Add("ShowPorcentage", GetType(Boolean))
                    _ProgressTable.Columns.Add("Message", GetType(String))
                    _ProgressTable.Columns.Add("RecordProcesados", GetType(Integer))
                    _ProgressTable.Columns.Add("ProcesadosCorrectos", GetType(Integer))
                    _ProgressTable.Columns.Add("ProcesadosIncorrectos", GetType(Integer))
                    _ProgressTable.Rows.Add(0, 100, 0, 100, 0, False, String.Empty, 0, 0, 0)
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

#Region "Importación por renglón"

        Private ReadOnly Property ConnectionString As String
            Get
                Return PROCNASA.GLOBAL.CONFIG.SystemConnectionString
            End Get
        End Property

        ''' <summary>
        ''' Clave y correo del proveedor de cada renglón, por el RFC del emisor (FACTURAK_PROVEEDORES).
        ''' </summary>
        Public Sub LoadSupplierInfo()
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                For Each row As DataRow In ImportCFDXMLTable.Rows
                    If row.IsNull(ColumnName.cRfc) OrElse CStr(row(ColumnName.cRfc)).Length = 0 Then Continue For
                    Using cmd As New NpgsqlCommand("SELECT Clave, Email FROM FACTURAK_PROVEEDORES WHERE UPPER(Rfc) = UPPER(@Rfc) ORDER BY Clave LIMIT 1", cn)
                        cmd.Parameters.AddWithValue("Rfc", CStr(row(ColumnName.cRfc)).Trim())
                        Using dr As NpgsqlDataReader = cmd.ExecuteReader()
                            If dr.Read() Then
                                row("Clave") = CStr(dr.GetInt32(0))
                                row("ProviderEmail") = dr.GetString(1)
                            End If
                        End Using
                    End Using
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Si el comprobante del renglón puede guardarse: pasó la validación y su UUID no está ya
        ''' guardado (entonces queda marcado como existente).
        ''' </summary>
        Public Function IsValidForImport(ByVal Comprobante As EntityObjects.CLS_CFDIDocumento, ByVal row As DataRow, ByRef IDEstruct As Integer, ByVal CompleteOnly As Boolean,
                                         ByVal ShowMessages As Boolean, ByVal Owner As Object) As Boolean
            FillFromXml(row, ReadXml(CStr(row("XMLPath"))))
            If New CLS_ComprobanteBAL().GetComprobanteByUUID(CStr(row("UUID"))) IsNot Nothing Then
                row("Exist") = True
                row(ColumnName.colValidado) = 0
                row(ColumnName.colRetStatus) = InvalidStatus
                row(ColumnName.sDetalleValidacion) = "El comprobante ya existe"
                Return False
            End If
            Return CInt(row(ColumnName.colValidado)) = 1 OrElse CBool(row("IsValid"))
        End Function

        ''' <summary>
        ''' Guarda el comprobante del renglón y mueve su archivo a la carpeta de procesados.
        ''' </summary>
        ''' <returns>True cuando quedó guardado.</returns>
        Public Function ImportCFD(ByVal XmlPath As String, ByVal Version As String, ByVal row As DataRow, ByVal Origen As String, ByVal ShowMessages As Boolean, ByVal Owner As Object) As Boolean
            Dim info As New CLS_ComprobanteInfo With {.CFDXML = File.ReadAllText(XmlPath)}
            Call New CLS_ComprobanteBAL().Save(info)
            FillFromXml(row, ReadXml(XmlPath))
            row(ColumnName.uiDetalleId) = info.Id
            row(ColumnName.uiImportado) = True
            row(ColumnName.colSeImportoComprobante) = 1
            row(ColumnName.colComprobanteImportado) = 1
            row(ColumnName.colCollectionStatus) = RecibosClass.ValidStatusText
            row("Result") = True
            row("XMLPath") = MoveToProcessed(XmlPath)
            row("Import") = True
            Return True
        End Function

        ''' <summary>
        ''' Importación de CFDI por RFC: todos los renglones válidos y nuevos, como ImportCFDs.
        ''' </summary>
        Public Function ImportCFDs_MultiRFC() As Integer
            Return ImportCFDs()
        End Function

        ''' <summary>
        ''' Si el comprobante del renglón puede guardarse (ver IsValidForImport); ValidationCode
        ''' queda en 0 si puede y en 1 si no.
        ''' </summary>
        Public Function IsValidForImport_MultiRFC(ByVal Comprobante As EntityObjects.CLS_CFDIDocumento, ByVal row As DataRow, ByRef ValidationCode As Integer) As Boolean
            Dim valido As Boolean = IsValidForImport(Comprobante, row, 0, False, False, Nothing)
            ValidationCode = If(valido, 0, 1)
            Return valido
        End Function

        ''' <summary>
        ''' Guarda el comprobante del renglón (ver ImportCFD).
        ''' </summary>
        Public Function ImportCFD_MultiRFC(ByVal XmlPath As String, ByVal Version As String, ByVal row As DataRow) As Boolean
            Return ImportCFD(XmlPath, Version, row, String.Empty, False, Nothing)
        End Function

        ''' <summary>
        ''' Guarda el resultado de la validación interna del comprobante.
        ''' </summary>
        Public Sub ValInterna(ByVal Resultado As String, ByVal IdComprobante As Object)
            Execute("UPDATE FACTURAK_COMPROBANTES SET ValidacionInterna = @Valor WHERE Id = @Id", Resultado, IdComprobante)
        End Sub

        ''' <summary>
        ''' Listas (FACTURAK_LISTASRFC) en que aparece el RFC.
        ''' </summary>
        Public Function ListasRFC(ByVal Rfc As Object) As List(Of Integer)
            Dim listas As New List(Of Integer)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("SELECT IdLista FROM FACTURAK_LISTASRFC WHERE UPPER(Rfc) = UPPER(@Rfc) ORDER BY IdLista", cn)
                    cmd.Parameters.AddWithValue("Rfc", CStr(Rfc).Trim())
                    Using dr As NpgsqlDataReader = cmd.ExecuteReader()
                        While dr.Read()
                            listas.Add(dr.GetInt32(0))
                        End While
                    End Using
                End Using
            End Using
            Return listas
        End Function

        ''' <summary>
        ''' Guarda en el comprobante las listas (separadas por comas) en que aparece su emisor.
        ''' </summary>
        Public Sub UpdInLista(ByVal IdListas As String, ByVal IdComprobante As Object)
            Execute("UPDATE FACTURAK_COMPROBANTES SET ListasRFC = @Valor WHERE Id = @Id", IdListas, IdComprobante)
        End Sub

        Private Sub Execute(ByVal Sql As String, ByVal Valor As String, ByVal IdComprobante As Object)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(Sql, cn)
                    cmd.Parameters.AddWithValue("Valor", If(Valor, String.Empty))
                    cmd.Parameters.AddWithValue("Id", Convert.ToInt32(IdComprobante))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Envía a cada proveedor (ProviderEmail) el acuse de recepción de sus comprobantes: cada
        ''' uno con su resultado, por el servidor SMTP de la configuración del cliente.
        ''' </summary>
        ''' <returns>Número de proveedores a los que se envió.</returns>
        Public Function EnviaAcuseAProveedores() As Integer
            Dim server As CoreFoundation.Estuder.EntityObjects.CLS_EstuderConfigurationInfo = New CoreFoundation.Estuder.BusinessLayer.CLS_ClientConfiguration().GetConfig()
            Dim enviados As Integer = 0
            Dim rows = ImportCFDXMLTable.Rows.Cast(Of DataRow)().Where(Function(r) Not r.IsNull("ProviderEmail") AndAlso CStr(r("ProviderEmail")).Trim().Length > 0)
            For Each proveedor In rows.GroupBy(Function(r) CStr(r("ProviderEmail")).Trim())
                Dim recipients As List(Of String) = proveedor.Key.Split(";"c).Where(Function(a) Not String.IsNullOrWhiteSpace(a)).Select(Function(a) a.Trim()).ToList()
                PROCNASA.BusinessLayer.CLS_Email.SendEmailMessage(server.SmtpServer, server.SmtpPort, server.SmtpLogin, server.SmtpPass, server.SmtpLogin, "Recepción de CFDI", recipients,
                                                                  "Acuse de recepción de CFDI", CreateHTMLResultBody(proveedor.ToArray()), False, True, Nothing, server.SmtpSSL)
                For Each row As DataRow In proveedor
                    SetVerificationStatus(row, 8, True, "Acuse enviado")
                Next
                enviados += 1
            Next
            Return enviados
        End Function

#End Region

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
