' Imports CFDI invoices and payment complements, each identified by UUID, into a master record
' (gMaestra), a comprobante row and tax rows, logging every attempt to a bitácora.
' StartImportation and StartCancelacion walk a semicolon-separated UUID list, opening one
' transaction per UUID and either refreshing an existing master row or creating a new one.
' StartImportation then calls SaveComplemento_Pago to import payment receipts related to that
' invoice, and Save_Pago imports a single payment receipt on demand. The paths that create a new
' record share one file, "temporal_new.xml" in the startup folder: the master XML is written there
' and its path is handed to helpers inside a one-row DataTable, so two of these runs at once would
' overwrite each other's file. VerificaUUID reads the fiscal stamp from an XML and writes its UUID
' and stamp time back to the book's header table.
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.FileIO
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.Entity
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.cfdv3_3
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.PROCNASA.DataAccess


Public Class CLS_Interface2Guardata
    Inherits Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore

    Private gd As CoreFoundation.eBook.BusinessLayer.CLS_BookDataset

    Private _complementosPagosImportados As String
    ''' <summary>
    ''' SaveComplemento_Pago resets this to empty on entry and returns it, so callers see what it
    ''' holds after that reset.
    ''' </summary>
    Public Property ComplementosPagosImportados() As String
        Get
            Return _complementosPagosImportados
        End Get
        Set(ByVal value As String)
            _complementosPagosImportados = value
        End Set
    End Property
    ''' <summary>
    ''' Returns a Hashtable of UUID to error message for every UUID that failed; Counter is ByRef
    ''' and grows by one for each UUID fully imported, so the caller can report successes and
    ''' failures separately. Unexpected errors outside the per-UUID loop come back as a new
    ''' Exception carrying only the original message.
    ''' </summary>
    Public Function StartImportation(ByVal ListUUID As String, ByVal ConnectionString As String, ByVal splashScreenManager As SplashScreenManager, ByVal Origen As String, ByRef Counter As Integer) As Collections.Hashtable
        Try
            Dim errores As New Collections.Hashtable
            ' Splitting on ";" keeps empty pieces, so an empty ListUUID or a trailing ";" yields
            ' an empty UUID that is processed like any other and usually ends up in the error
            ' table.
            Dim ListUUIDSplitted As String() = ListUUID.Split(CChar(";"))
            'Variables Comprobante
            Dim gMaestraBLL As New Business.CLS_gMaestraBAL
            Dim Bitadora As New Business.CLS_BitacoraBAL
            ' Declared once for the whole loop, so a UUID that fails before FillBitacoraObject
            ' runs starts from whatever log entry the previous UUID left here.
            Dim BitacoraInfo As New Entity.CLS_BitacoraInfo
            Dim comprobante_BLL As New BusinessLayer.CLS_ComprobanteBAL
            Dim gComprobanteInfo As New Entity.CLS_gComprobanteInfo
            Dim gTrasladosBAL As New Business.CLS_gTrasladosBAL
            Dim gRetencionesBAL As New Business.CLS_gRetencionesBAL
            'Variables Importacion Automatica
            Dim configbal As New Business.CLS_GeneralConfigBAL
            configbal.ConnectionString = ConnectionString

            Dim configuration As New CLS_GeneralConfigInfo
            configuration = configbal.GetGeneralConfig

            ' The flags travel as a bare list, so FillAdditionalBooks can only tell them apart by
            ' position; keep this order (client, supplier, worker, products, supplier products,
            ' worker products) if you add or remove one.
            Dim automaticimportation As New List(Of Boolean)
            automaticimportation.Add(configuration.AutoImportClient)
            automaticimportation.Add(configuration.AutoImportSupplier)
            automaticimportation.Add(configuration.AutoImportTrabajador)
            automaticimportation.Add(configuration.AutoImportProducts)
            automaticimportation.Add(configuration.AutoImportSupplierProducts)
            automaticimportation.Add(configuration.AutoImportTrabajadorProducts)

            For Each uuid As String In ListUUIDSplitted
                Dim ComprobanteInfo As New CLS_ComprobanteInfo
                ' A fresh transaction per UUID means a failure rolls back only that UUID's writes
                ' and the loop goes on with the next one.
                Dim SQLCmd As New CLS_SqlCommandWithTransaction(ConnectionString)
                Dim gMaestraInfo As Entity.CLS_gMaestraInfo
                Try
                    'Obtener Codigos de Forma y Metodo de Pago
                    ComprobanteInfo = GetComprobanteInfo(Origen, uuid)
                    If Not ComprobanteInfo Is Nothing Then 'Busqueda de Forma y Metodo de Pago
                        Dim formadepago As String = String.Empty
                        Dim metodopago As String = String.Empty
                        ' Payment form and method come first from the series and operation setup;
                        ' any failure there is swallowed so the XML values below can fill in.
                        Try
                            Dim serie = (New BusinessLayer.CLS_SerieBAL).GetSeriesBySerie(ComprobanteInfo.FolioSeries)
                            If serie IsNot Nothing Then
                                Dim Operacion = (New CLS_OperacionBAL).GetOperacion(serie, ComprobanteInfo.OperationId)
                                If Operacion IsNot Nothing Then
                                    formadepago = Operacion.FormaPago
                                    metodopago = Operacion.MetodoPago
                                End If
                            End If
                        Catch : End Try
                        ' Only the blank value is taken from the XML, so a form from the operation
                        ' setup is kept even when the method has to come from the CFDI. A version
                        ' other than "3.2" or "3.3" leaves both blank.
                        If String.IsNullOrWhiteSpace(formadepago) OrElse String.IsNullOrWhiteSpace(metodopago) Then
                            '<-- Comprobante: Version/CFDI
                            Select Case ComprobanteInfo.Version.ToString
                                Case "3.2"
                                    Dim CFDI_32 As New EntityObjects.cfdv3_2.Comprobante
                                    CFDI_32 = EntityObjects.cfdv3_2.Comprobante.Deserialize(ComprobanteInfo.CFDXML)
                                    If String.IsNullOrWhiteSpace(formadepago) Then
                                        formadepago = CFDI_32.formaDePago
                                    End If
                                    If String.IsNullOrWhiteSpace(metodopago) Then
                                        metodopago = CFDI_32.metodoDePago
                                    End If
                                Case "3.3"
                                    Dim CFDI_33 As New EntityObjects.cfdv3_3.Comprobante
                                    CFDI_33 = EntityObjects.cfdv3_3.Comprobante.Deserialize(ComprobanteInfo.CFDXML)
                                    If String.IsNullOrWhiteSpace(formadepago) Then
                                        formadepago = CFDI_33.FormaPago
                                    End If
                                    If String.IsNullOrWhiteSpace(metodopago) Then
                                        metodopago = CFDI_33.MetodoPago
                                    End If
                            End Select '<--
                        End If
                        'Fin de busqueda de formas de Pago y Metodo de Pago
                        'Comprobar si existe en la Tabla de gMaestra por su UUID
                        gMaestraInfo = gMaestraBLL.GetEntityObjectsByUUID(uuid, SQLCmd)
                        ' An ID above zero means the UUID was imported before, so this branch
                        ' refreshes that row instead of creating a second one.
                        If Not gMaestraInfo Is Nothing AndAlso gMaestraInfo.ID > 0 Then 'Ya existe en la BD

                            splashScreenManager.SetWaitFormDescription("Importando Factura")

                            'Agregamos el registro a la Bitacora
                            BitacoraInfo = FillBitacoraObject(gMaestraInfo)
                            BitacoraInfo.Message = "Importando Factura"

                            'Actualizamos los Datos de la Tabla del Comprobante de Guardata
                            UpdateComprobanteTable(ComprobanteInfo, Origen, SQLCmd)

                            ' FillgMaestraObject builds a new object, so the existing key and PDF
                            ' link are captured here and copied back after it, keeping the update
                            ' aimed at the same row and its stored PDF.
                            Dim lGuid As Integer = gMaestraInfo.ID
                            Dim pdfid As Integer = gMaestraInfo.IdPDF
                            gMaestraInfo = FillgMaestraObject(ComprobanteInfo, Origen, ConnectionString)
                            gMaestraInfo.ID = lGuid
                            gMaestraInfo.IdPDF = pdfid
                            gMaestraInfo.FechaFacturacion = ComprobanteInfo.InvoiceDate
                            gMaestraInfo.FechaTimbrado = ComprobanteInfo.FechaTimbrado
                            ' Amounts are brought to base currency by dividing by the exchange
                            ' rate when it exceeds 1; for example Total 1000 with Paridad 20 is
                            ' stored as 50. A parity of 1 or below keeps the amounts as they are.
                            If ComprobanteInfo.Paridad > 1 Then
                                gMaestraInfo.Total = Convert.ToDouble(ComprobanteInfo.Total / ComprobanteInfo.Paridad)
                                gMaestraInfo.Subtotal = Convert.ToDouble(ComprobanteInfo.SubTotal / ComprobanteInfo.Paridad)
                                gMaestraInfo.Iva = Convert.ToDouble(ComprobanteInfo.Iva / ComprobanteInfo.Paridad)
                            Else
                                gMaestraInfo.Total = Convert.ToDouble(ComprobanteInfo.Total)
                                gMaestraInfo.Subtotal = Convert.ToDouble(ComprobanteInfo.SubTotal)
                                gMaestraInfo.Iva = Convert.ToDouble(ComprobanteInfo.Iva)
                            End If

                            gMaestraInfo.FormaDePago = formadepago
                            gMaestraInfo.MetodoDePago = metodopago
                            ' A PDF is attached only when the row has none yet, and only when the
                            ' operation's PDF field has a file name, so re-importing never adds a
                            ' second PDF.
                            If gMaestraInfo.IdPDF <= 0 Then 'Solo guardar PDF si no existe.
                                Dim _fileFieldAttachmentBAL As New CLS_FileFieldAttachmentBAL
                                If Not String.IsNullOrEmpty(_fileFieldAttachmentBAL.GetFileName(ComprobanteInfo.OperationBookId, Builder.BuilderInfo.BOOK_NAME, ComprobanteInfo.OperationId, Builder.BuilderInfo.FIELD_COMPROBANTE_PDF).Trim) Then
                                    gMaestraInfo.IdPDF = SavePDFDocument(gMaestraInfo, _fileFieldAttachmentBAL.GetFileData(ComprobanteInfo.OperationBookId, Builder.BuilderInfo.BOOK_NAME, ComprobanteInfo.OperationId, Builder.BuilderInfo.FIELD_COMPROBANTE_PDF))
                                End If
                            End If
                            'Guardamos el Objeto de gMaestra
                            gMaestraBLL.Save(gMaestraInfo, Nothing, SQLCmd)

                            'Confirmamos los Cambios
                            SQLCmd.CommitTransaction()
                            'Buscamos si el Comprobante tiene algun complemento y revisaremos si este esta aAutorizado o no
                            SaveComplemento_Pago(ComprobanteInfo, Origen, ConnectionString, uuid)
                            Counter += 1
                            ' Lets the splash screen repaint between UUIDs, since the loop runs on
                            ' the UI thread.
                            System.Windows.Forms.Application.DoEvents()

                        Else

                            ' New-record path: master row first, because its generated ID keys the
                            ' comprobante, tax and payment rows saved after it.
                            splashScreenManager.SetWaitFormDescription("Importando Factura")
                            'Actualizamos los Datos de la Tabla del Comprobante de Guardata
                            UpdateComprobanteTable(ComprobanteInfo, Origen, SQLCmd)

                            'Creamos el Objeto de gMaestra
                            gMaestraInfo = FillgMaestraObject(ComprobanteInfo, Origen, ConnectionString)
                            gMaestraInfo.FormaDePago = formadepago
                            gMaestraInfo.MetodoDePago = metodopago
                            '--- Anexado
                            Dim _fileFieldAttachmentBAL As New CLS_FileFieldAttachmentBAL
                            If Not String.IsNullOrEmpty(_fileFieldAttachmentBAL.GetFileName(ComprobanteInfo.OperationBookId, Builder.BuilderInfo.BOOK_NAME, ComprobanteInfo.OperationId, Builder.BuilderInfo.FIELD_COMPROBANTE_PDF).Trim) Then
                                gMaestraInfo.IdPDF = SavePDFDocument(gMaestraInfo, _fileFieldAttachmentBAL.GetFileData(ComprobanteInfo.OperationBookId, Builder.BuilderInfo.BOOK_NAME, ComprobanteInfo.OperationId, Builder.BuilderInfo.FIELD_COMPROBANTE_PDF))
                            End If

                            ' Save returns the new key; everything below depends on it.
                            gMaestraInfo.ID = gMaestraBLL.Save(gMaestraInfo, Nothing, SQLCmd)

                            'Agregamos el registro a la Bitacora
                            BitacoraInfo = FillBitacoraObject(gMaestraInfo)

                            ' The helpers take a DataRow whose "XML" column holds a file path
                            ' rather than XML text, so the master XML is saved to the shared
                            ' temporary file and its path wrapped in a single-row table.
                            Dim doc As New Xml.XmlDocument
                            doc.LoadXml(gMaestraInfo.XML)
                            doc.Save(IO.Path.Combine(Windows.Forms.Application.StartupPath, "temporal_new.xml"))
                            Dim dt As New DataTable
                            dt.Columns.Add("XML")
                            Dim dr As DataRow = dt.NewRow
                            dr.Item("XML") = IO.Path.Combine(Windows.Forms.Application.StartupPath, "temporal_new.xml")
                            dt.Rows.Add(dr)

                            gComprobanteInfo = Business.CLS_IoXMLBAL.CreategComprobanteObject(dr, gMaestraInfo.ID, ComprobanteInfo.Version, String.Empty)
                            comprobante_BLL.Save(gComprobanteInfo, SQLCmd)

                            'Actualizamos la Bitacora y confirmamos los Cambios
                            BitacoraInfo = FillBitacoraObject(gMaestraInfo)

                            ' Only the master and comprobante rows are in this transaction; the
                            ' additional books and the tax rows below are written through the
                            ' connection string after the commit, so a later error rolls back
                            ' nothing already saved.
                            SQLCmd.CommitTransaction()

                            'Vamos a Importar la informacion automaticamente.
                            Dim AdditionalComponents_BLL As New CLS_AdditionalComponentsBAL
                            AdditionalComponents_BLL.ConnectionString = ConnectionString
                            ' Passes the six automatic-import flags read from the general
                            ' configuration, so customers, suppliers, workers and products are
                            ' created only where enabled.
                            AdditionalComponents_BLL.FillAdditionalBooks(Origen, IO.Path.Combine(Windows.Forms.Application.StartupPath, "temporal_new.xml"), automaticimportation)

                            ' Any version other than "3.3" is read with the 3.2 schema.
                            ' Transferred and withheld taxes are each saved only when the XML
                            ' lists at least one, one row per entry, linked to the new master ID.
                            If ComprobanteInfo.Version = "3.3" Then
                                Dim cfdiXML As EntityObjects.cfdv3_3.Comprobante = EntityObjects.cfdv3_3.Comprobante.LoadFromFile(dr("XML"))
                                If cfdiXML.Impuestos.Traslados.Count > 0 Then
                                    Dim trasladosList = CLS_IoXMLBAL.ImpuestosTrasladosComprobante(dr, gMaestraInfo.ID, "3.3")

                                    For Each trasladoInfo As CLS_gTrasladosInfo In trasladosList
                                        gTrasladosBAL.Save(trasladoInfo, ConnectionString)
                                    Next
                                End If

                                If cfdiXML.Impuestos.Retenciones.Count > 0 Then
                                    Dim retencionesList = CLS_IoXMLBAL.ImpuestosRetencionesComprobante(dr, gMaestraInfo.ID, "3.3")

                                    For Each retencionInfo As CLS_gRetencionesInfo In retencionesList
                                        gRetencionesBAL.Save(retencionInfo, ConnectionString)
                                    Next
                                End If
                            Else
                                Dim cfdiXML As EntityObjects.cfdv3_2.Comprobante = EntityObjects.cfdv3_2.Comprobante.LoadFromFile(dr("XML"))
                                If cfdiXML.Impuestos.Traslados.Count > 0 Then
                                    Dim trasladosList = CLS_IoXMLBAL.ImpuestosTrasladosComprobante(dr, gMaestraInfo.ID, "3.2")

                                    For Each trasladoInfo As CLS_gTrasladosInfo In trasladosList
                                        gTrasladosBAL.Save(trasladoInfo, ConnectionString)
                                    Next
                                End If

                                If cfdiXML.Impuestos.Retenciones.Count > 0 Then
                                    Dim retencionesList = CLS_IoXMLBAL.ImpuestosRetencionesComprobante(dr, gMaestraInfo.ID, "3.2")

                                    For Each retencionInfo As CLS_gRetencionesInfo In retencionesList
                                        gRetencionesBAL.Save(retencionInfo, ConnectionString)
                                    Next
                                End If
                            End If

                            'Buscamos si el Comprobante tiene algun complemento y revisaremos si este esta aAutorizado o no
                            SaveComplemento_Pago(ComprobanteInfo, Origen, ConnectionString, uuid)

                            ' The temporary file is removed once every helper has read it; a
                            ' delete failure is rethrown and marks the UUID as failed even though
                            ' its data is already committed.
                            Try
                                IO.File.Delete(IO.Path.Combine(Windows.Forms.Application.StartupPath, "temporal_new.xml"))
                            Catch ex As Exception
                                Throw ex
                            End Try

                            Counter += 1
                            System.Windows.Forms.Application.DoEvents()

                        End If
                    Else
                        ' GetComprobanteInfo returning Nothing means the source document could not
                        ' be read; throwing here sends the UUID to the error table and the log.
                        Throw New Exception("El archivo no existe en el Folder o no hay Permisos. La información almacenada en la Localidad de Operación no esta disponible.")
                    End If

                Catch ex As Exception
                    ' Rolls back whatever this UUID wrote that was not yet committed.
                    SQLCmd?.RollBackTransaction()
                    ' Hashtable.Add throws on a repeated key, so a UUID listed twice that fails
                    ' both times escapes this handler and ends the whole run through the outer
                    ' catch.
                    errores.Add(uuid, ex.Message)
                    'Actualizamos la Bitacora y confirmamos los Cambios
                    If BitacoraInfo Is Nothing OrElse String.IsNullOrEmpty(BitacoraInfo.Evento) Then
                        BitacoraInfo.Evento = "Importar Factura"
                        BitacoraInfo.FechaDeEvento = Now.Date
                        BitacoraInfo.FechaImportacion = Now.Date
                        If ComprobanteInfo IsNot Nothing Then
                            BitacoraInfo.FileName = ComprobanteInfo.FolioSeries
                        End If
                        BitacoraInfo.IdgMaestra = 0
                        BitacoraInfo.Origen = Origen
                        BitacoraInfo.Usuario = gUsuario.Login
                        BitacoraInfo.XML = "No Disponible"
                    End If
                    BitacoraInfo.Message = ex.Message
                Finally
                    ' Saving the log in Finally gives every UUID one log row, whether it succeeded
                    ' or failed.
                    Bitadora.ConnectionString = ConnectionString
                    Bitadora.Save(BitacoraInfo)
                    SQLCmd?.Dispose()
                End Try
            Next

            Return errores

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds an empty table with 26 columns, all typed as String because no DataType is given,
    ''' laid out for listing invoice files with issuer, receiver, amount, dates and installment
    ''' data.
    ''' </summary>
    Private Function CreateDataTable() As DataTable
        Dim dt As New DataTable
        Dim columns As String() = {"Archivo", "Version", "Serie", "Folio", "UUID", "TimbreFiscal", "Mensaje", "RFCEmisor",
                                   "NombreEmisor", "RFCReceptor", "NombreReceptor", "XML", "Importe",
                                   "Moneda", "TipoDeComprobante", "Proveedor", "Cliente", "OrdenCompra", "Fecha1",
                                   "Fecha2", "Fecha3", "FBT1", "FBT2", "FBT3", "Parcialidad", "Numero_De_Parcialidad"}
        For Each column As String In columns
            Dim _column As New DataColumn(column)
            dt.Columns.Add(_column)
        Next
        Return dt

    End Function

    ''' <summary>
    ''' Imports the payment receipts related to an invoice's UUID, but only when the invoice is CFDI
    ''' 3.3; other versions return at once. Each receipt gets its own transaction and log row, and
    ''' receipts already imported are only refreshed. Errors are rolled back and caught here, so
    ''' nothing is thrown to the caller.
    ''' </summary>
    Public Function SaveComplemento_Pago(ComprobanteInfo As CLS_ComprobanteInfo, Origen As String, GuardataonnectionString As String, ByVal UUID As String) As String

        Dim index As Integer = 0
        ComplementosPagosImportados = String.Empty
        Dim sqlcmd As New CLS_SqlCommandWithTransaction(GuardataonnectionString)
        Dim Bitadora As New Business.CLS_BitacoraBAL With {.ConnectionString = GuardataonnectionString}
        Dim BitacoraInfo As New Entity.CLS_BitacoraInfo
        Dim Reciboparametersbal As CLS_ReciboBAL
        Dim Complementos As CLS_ComplementosPagosBAL
        Dim pagos As List(Of CLS_DoctoRelacionado)
        Try

            ' Si el papá es la version 3.3....
            If ComprobanteInfo.Version = "3.3" Then
                Dim factbal As Object = New BusinessLayer.CLS_ComprobanteBAL
                Dim gComprobanteInfo As Object = New Entity.CLS_gComprobanteInfo
                Reciboparametersbal = New CLS_ReciboBAL
                ComprobanteInfo = New CLS_ComprobanteInfo
                Dim recepcion As New CLS_RecepcionPagosBAL
                ' Obtiene los Recepción_Pagos por su UUID
                Complementos = New CLS_ComplementosPagosBAL
                pagos = New List(Of CLS_DoctoRelacionado)
                Dim uuid_papa As String
                Dim gMaestraInfo As Entity.CLS_gMaestraInfo
                Dim gMaestraBLL As New Business.CLS_gMaestraBAL
                ' Looks up the related documents of the payments recorded against this invoice
                ' UUID; an empty list means there is nothing to import.
                pagos = recepcion.GetDocumentsByUUID(UUID)
                If pagos.Count > 0 Then

                    For indexPago As Integer = 0 To pagos.Count - 1
                        BitacoraInfo = New Entity.CLS_BitacoraInfo
                        ' A new transaction for each receipt, so one receipt committing does not
                        ' depend on the next.
                        sqlcmd = New CLS_SqlCommandWithTransaction(GuardataonnectionString)

                        ' Esta variable obtiene el ID del pago actual
                        Dim operation_id As Integer = pagos(indexPago).OperacionId

                        Dim XMLObject As DataRow = recepcion.GetXMLByOperacionID(operation_id)

                        ' A receipt with no stored XML ends the whole method, leaving any later
                        ' receipts in the list unprocessed.
                        If XMLObject Is Nothing Then
                            Return String.Empty
                        End If
                        'Extraer la UUID padre
                        uuid_papa = XMLObject("UUID_Padre")
                        'Extraer el UUID hijo
                        Dim uuid_hijo As String = XMLObject("UUID")

                        ' Or evaluates both sides, so the receipt is processed when either the
                        ' parent or its own UUID is present.
                        If Not String.IsNullOrEmpty(uuid_papa) Or Not String.IsNullOrEmpty(uuid_hijo) Then

                            'Verificar si ya existe el comprobante de recepción de pagos por su UUID
                            Dim existeCompPago = Complementos.GetCompPagoByOperationID(uuid_hijo, GuardataonnectionString)
                            ' Existence is checked by the receipt's own UUID, so a receipt linked
                            ' to several invoices is created once and only refreshed afterwards.
                            If existeCompPago = False Then
                                ComprobanteInfo = GetComprobanteInfo(Origen, uuid_hijo)
                                UpdateComprobanteTable(ComprobanteInfo, Origen, sqlcmd)

                                gMaestraInfo = FillgMaestraObject(ComprobanteInfo, Origen, GuardataonnectionString)
                                gMaestraInfo.ID = gMaestraBLL.Save(gMaestraInfo, Nothing, sqlcmd)

                                BitacoraInfo = FillBitacoraObject(gMaestraInfo)

                                Dim doc As New Xml.XmlDocument
                                doc.LoadXml(gMaestraInfo.XML)
                                doc.Save(IO.Path.Combine(Windows.Forms.Application.StartupPath, "temporal_new.xml"))
                                Dim dt As New DataTable
                                dt.Columns.Add("XML")
                                Dim dr As DataRow = dt.NewRow
                                dr.Item("XML") = IO.Path.Combine(Windows.Forms.Application.StartupPath, "temporal_new.xml")
                                dt.Rows.Add(dr)

                                ' Payment receipts are always stored with version "3.3", matching
                                ' the parent-version check above.
                                gComprobanteInfo = Business.CLS_IoXMLBAL.CreategComprobanteObject(dr, gMaestraInfo.ID, "3.3", String.Empty)
                                factbal.Save(gComprobanteInfo, sqlcmd)

                                BitacoraInfo = FillBitacoraObject(gMaestraInfo)

                                sqlcmd.CommitTransaction()
                                ' Runs after the commit because it needs the receipt's committed
                                ' master ID; it links the payment to the parent invoice UUID
                                ' through the connection string, outside the transaction.
                                Reciboparametersbal.Save3_3Pagos(uuid_papa, gMaestraInfo.ID, GuardataonnectionString, False)
                                index += 1
                                Bitadora.Save(BitacoraInfo)
                            Else
                                ' Already imported: the source table is refreshed and the existing
                                ' row is logged as found, with no new master record.
                                gMaestraInfo = gMaestraBLL.GetEntityObjectsByUUID(uuid_hijo, sqlcmd)
                                ComprobanteInfo = GetComprobanteInfo(Origen, uuid_hijo)
                                UpdateComprobanteTable(ComprobanteInfo, Origen, sqlcmd)
                                BitacoraInfo = FillBitacoraObject(gMaestraInfo)
                                BitacoraInfo.Message = "Complemento se encontro en el Sistema"
                                sqlcmd.CommitTransaction()
                                Bitadora.Save(BitacoraInfo)
                            End If
                        End If

                    Next
                End If
            End If

        Catch ex As Exception
            ' Rolls back the transaction of the receipt that failed; receipts committed before it
            ' stay saved.
            sqlcmd.RollBackTransaction()
            'Actualizamos la Bitacora y confirmamos los Cambios
            If BitacoraInfo Is Nothing OrElse String.IsNullOrEmpty(BitacoraInfo.Evento) Then
                BitacoraInfo.Evento = "Importar Factura"
                BitacoraInfo.FechaDeEvento = Now.Date
                BitacoraInfo.FechaImportacion = Now.Date
                If ComprobanteInfo IsNot Nothing Then
                    BitacoraInfo.FileName = ComprobanteInfo.FolioSeries
                End If
                BitacoraInfo.IdgMaestra = 0
                BitacoraInfo.Origen = Origen
                BitacoraInfo.Usuario = gUsuario.Login
                BitacoraInfo.XML = "No Disponible"
            End If
            BitacoraInfo.Message = ex.Message

        Finally
            sqlcmd?.Dispose()
        End Try
        ' Returns the property reset at the start of the method.
        Return ComplementosPagosImportados
    End Function

    ''' <summary>
    ''' Imports one payment receipt given its document number and UUID. Returns 1 only when a new
    ''' receipt is created; when it already exists, when UUID is empty or when an error is caught,
    ''' the function ends without Return and yields the Integer default 0.
    ''' </summary>
    Public Function Save_Pago(Origen As String, GuardataonnectionString As String, Num_Doc As String, UUID As String) As Integer
        Dim ComprobanteInfo As CLS_ComprobanteInfo = Nothing
        Dim sqlcmd As New CLS_SqlCommandWithTransaction(GuardataonnectionString)
        Dim Bitadora As New Business.CLS_BitacoraBAL With {.ConnectionString = GuardataonnectionString}
        Dim BitacoraInfo As New Entity.CLS_BitacoraInfo
        Dim factbal As Object
        Dim gComprobanteInfo As Object
        Dim Reciboparametersbal As CLS_ReciboBAL
        Dim Complementos As CLS_ComplementosPagosBAL
        Dim gMaestraInfo As Entity.CLS_gMaestraInfo
        Dim gMaestraBLL As Business.CLS_gMaestraBAL
        Dim recepcion As CLS_RecepcionPagosBAL
        Try
            factbal = New BusinessLayer.CLS_ComprobanteBAL
            gComprobanteInfo = New Entity.CLS_gComprobanteInfo
            Reciboparametersbal = New CLS_ReciboBAL
            ' All helpers are created inside the Try so a failure constructing them is rolled back
            ' and caught like any other error.
            ComprobanteInfo = New CLS_ComprobanteInfo
            recepcion = New CLS_RecepcionPagosBAL
            Complementos = New CLS_ComplementosPagosBAL
            gMaestraBLL = New Business.CLS_gMaestraBAL
            BitacoraInfo = New Entity.CLS_BitacoraInfo
            sqlcmd = New CLS_SqlCommandWithTransaction(GuardataonnectionString)

            Dim XML As String


            ' An empty UUID skips all work and yields 0.
            If Not String.IsNullOrEmpty(UUID) Then

                Dim XMLObject As DataRow = recepcion.GetCFDXMLByPagos(Num_Doc, UUID)

                ' Despite the name, XML holds the parent invoice UUID, which Save3_3Pagos needs to
                ' link this payment to its invoice.
                XML = XMLObject("UUID_Padre")

                'Verificar si ya existe el comprobante de recepción de pagos por su UUID
                Dim existeCompPago = Complementos.GetCompPagoByOperationID(UUID, GuardataonnectionString)
                ' Same create-or-refresh rule as SaveComplemento_Pago, keyed by the receipt's
                ' UUID.
                If existeCompPago = False Then
                    ComprobanteInfo = GetComprobanteInfo(Origen, UUID)
                    UpdateComprobanteTable(ComprobanteInfo, Origen, sqlcmd)

                    gMaestraInfo = FillgMaestraObject(ComprobanteInfo, Origen, GuardataonnectionString)
                    gMaestraInfo.ID = gMaestraBLL.Save(gMaestraInfo, Nothing, sqlcmd)

                    BitacoraInfo = FillBitacoraObject(gMaestraInfo)

                    Dim doc As New Xml.XmlDocument
                    doc.LoadXml(gMaestraInfo.XML)
                    doc.Save(IO.Path.Combine(Windows.Forms.Application.StartupPath, "temporal_new.xml"))
                    Dim dt As New DataTable
                    dt.Columns.Add("XML")
                    Dim dr As DataRow = dt.NewRow
                    dr.Item("XML") = IO.Path.Combine(Windows.Forms.Application.StartupPath, "temporal_new.xml")
                    dt.Rows.Add(dr)

                    gComprobanteInfo = Business.CLS_IoXMLBAL.CreategComprobanteObject(dr, gMaestraInfo.ID, "3.3", String.Empty)
                    factbal.Save(gComprobanteInfo, sqlcmd)

                    'Actualizamos la Bitacora y confirmamos los Cambios
                    BitacoraInfo = FillBitacoraObject(gMaestraInfo)
                    BitacoraInfo.Message = "El comprobante se ha importado con Éxito"
                    sqlcmd.CommitTransaction()
                    ' Called after the commit because it uses the new master ID, and it runs
                    ' outside the rolled-back transaction.
                    Reciboparametersbal.Save3_3Pagos(XML, gMaestraInfo.ID, GuardataonnectionString, False)
                    Bitadora.Save(BitacoraInfo)
                    Return (1)
                Else
                    gMaestraInfo = gMaestraBLL.GetEntityObjectsByUUID(UUID, sqlcmd)
                    ComprobanteInfo = GetComprobanteInfo(Origen, UUID)
                    UpdateComprobanteTable(ComprobanteInfo, Origen, sqlcmd)
                    BitacoraInfo = FillBitacoraObject(gMaestraInfo)
                    BitacoraInfo.Message = "Complemento se encontro en el Sistema"
                    sqlcmd.CommitTransaction()
                    Bitadora.Save(BitacoraInfo)
                End If
            End If

        Catch ex As Exception
            ' Undoes the uncommitted writes of this receipt; the entry built below holds the error
            ' message.
            sqlcmd.RollBackTransaction()
            'Actualizamos la Bitacora y confirmamos los Cambios
            If BitacoraInfo Is Nothing OrElse String.IsNullOrEmpty(BitacoraInfo.Evento) Then
                BitacoraInfo.Evento = "Importar Factura"
                BitacoraInfo.FechaDeEvento = Now.Date
                BitacoraInfo.FechaImportacion = Now.Date
                If ComprobanteInfo IsNot Nothing Then
                    BitacoraInfo.FileName = ComprobanteInfo.FolioSeries
                End If
                BitacoraInfo.IdgMaestra = 0
                BitacoraInfo.Origen = Origen
                BitacoraInfo.Usuario = gUsuario.Login
                BitacoraInfo.XML = "No Disponible"
            End If
            BitacoraInfo.Message = ex.Message

        Finally
            sqlcmd?.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Walks a semicolon-separated UUID list like StartImportation, but marks each comprobante as
    ''' cancelled before saving. Existing rows are rebuilt with their ID kept, while new ones are
    ''' created with comprobante row and additional books but no PDF, payment form, taxes or
    ''' complements. Counter grows only for newly created records.
    ''' </summary>
    Public Function StartCancelacion(ListUUID As String, ConnectionString As String, splashScreenManager As SplashScreenManager, Origen As String, ByRef Counter As Integer) As Collections.Hashtable
        Try
            Dim errores As New Collections.Hashtable
            Dim ListUUIDSplitted As String() = ListUUID.Split(CChar(";"))
            'Variables Comprobante
            Dim gMaestraBLL As New Business.CLS_gMaestraBAL
            Dim Bitadora As New Business.CLS_BitacoraBAL
            Dim BitacoraInfo As New Entity.CLS_BitacoraInfo
            Dim comprobante_BLL As New BusinessLayer.CLS_ComprobanteBAL
            Dim gComprobanteInfo As New Entity.CLS_gComprobanteInfo

            For Each uuid As String In ListUUIDSplitted
                Dim ComprobanteInfo As New CLS_ComprobanteInfo
                Dim SQLCmd As New CLS_SqlCommandWithTransaction(ConnectionString)
                Dim gMaestraInfo As Entity.CLS_gMaestraInfo
                Try

                    ComprobanteInfo = GetComprobanteInfo(Origen, uuid)
                    If ComprobanteInfo IsNot Nothing Then
                        'Comprobar si existe en la Tabla de gMaestra por su UUID
                        gMaestraInfo = gMaestraBLL.GetEntityObjectsByUUID(uuid, SQLCmd)
                        ' Set before either branch, so both the comprobante table update and the
                        ' rebuilt master row carry the cancelled state.
                        ComprobanteInfo.IsCancelledInGuardata = True
                        If gMaestraInfo IsNot Nothing AndAlso gMaestraInfo.ID > 0 Then 'Ya existe en la BD

                            'Actualizamos los Datos de la Tabla del Comprobante de Guardata
                            UpdateComprobanteTable(ComprobanteInfo, Origen, SQLCmd)

                            ' Only the key is carried over here; the PDF link and payment fields
                            ' are not copied, so the rebuilt row has the values FillgMaestraObject
                            ' gives them.
                            Dim lGuid As Integer = gMaestraInfo.ID

                            'Creamos el Objeto de gMaestra
                            gMaestraInfo = FillgMaestraObject(ComprobanteInfo, Origen, ConnectionString)
                            gMaestraInfo.ID = lGuid
                            ' Save's return replaces the restored ID; the value in lGuid is what
                            ' tells Save which existing row to write.
                            gMaestraInfo.ID = gMaestraBLL.Save(gMaestraInfo, Nothing, SQLCmd)

                            'Agregamos el registro a la Bitacora
                            BitacoraInfo = FillBitacoraObject(gMaestraInfo)
                            BitacoraInfo.Message = "Importando Factura"

                            'Confirmamos los Cambios
                            SQLCmd.CommitTransaction()
                            System.Windows.Forms.Application.DoEvents()

                        Else

                            'Actualizamos los Datos de la Tabla del Comprobante de Guardata
                            UpdateComprobanteTable(ComprobanteInfo, Origen, SQLCmd)

                            'Creamos el Objeto de gMaestra
                            gMaestraInfo = FillgMaestraObject(ComprobanteInfo, Origen, ConnectionString)
                            gMaestraInfo.ID = gMaestraBLL.Save(gMaestraInfo, Nothing, SQLCmd)
                            'Agregamos el registro a la Bitacora
                            BitacoraInfo = FillBitacoraObject(gMaestraInfo)

                            Dim doc As New Xml.XmlDocument
                            doc.LoadXml(gMaestraInfo.XML)
                            doc.Save(IO.Path.Combine(Windows.Forms.Application.StartupPath, "temporal_new.xml"))
                            Dim dt As New DataTable
                            dt.Columns.Add("XML")
                            Dim dr As DataRow = dt.NewRow
                            dr.Item("XML") = IO.Path.Combine(Windows.Forms.Application.StartupPath, "temporal_new.xml")
                            dt.Rows.Add(dr)


                            ' Same temporary-file handoff as the import path: the DataRow's "XML"
                            ' column carries the file path, not the XML text.
                            gComprobanteInfo = Business.CLS_IoXMLBAL.CreategComprobanteObject(dr, gMaestraInfo.ID, ComprobanteInfo.Version, String.Empty)
                            comprobante_BLL.Save(gComprobanteInfo, SQLCmd)

                            'Actualizamos la Bitacora y confirmamos los Cambios
                            BitacoraInfo = FillBitacoraObject(gMaestraInfo)
                            SQLCmd.CommitTransaction()


                            Dim AdditionalComponents_BLL As New CLS_AdditionalComponentsBAL
                            AdditionalComponents_BLL.ConnectionString = ConnectionString
                            ' Nothing is passed instead of the six configuration flags, so the
                            ' additional books are filled without the automatic-import settings.
                            AdditionalComponents_BLL.FillAdditionalBooks(Origen, IO.Path.Combine(Windows.Forms.Application.StartupPath, "temporal_new.xml"), Nothing)

                            ' Unlike the import path, a failed delete is ignored here, so the UUID
                            ' still counts as cancelled.
                            Try
                                IO.File.Delete(IO.Path.Combine(Windows.Forms.Application.StartupPath, "temporal_new.xml"))
                            Catch
                            End Try

                            Counter += 1
                            System.Windows.Forms.Application.DoEvents()
                        End If

                    Else
                        Throw New Exception("El archivo no existe en el Folder o no hay Permisos. La información almacenada en la Localidad de Operación no esta disponible.")
                    End If
                Catch ex As Exception
                    ' Each UUID's transaction is rolled back alone; earlier UUIDs stay committed.
                    SQLCmd.RollBackTransaction()
                    errores.Add(uuid, ex.Message)
                    'Actualizamos la Bitacora y confirmamos los Cambios
                    If BitacoraInfo Is Nothing OrElse String.IsNullOrEmpty(BitacoraInfo.Evento) Then
                        BitacoraInfo.Evento = "Importar Factura"
                        BitacoraInfo.FechaDeEvento = Now.Date
                        BitacoraInfo.FechaImportacion = Now.Date
                        If ComprobanteInfo IsNot Nothing Then
                            BitacoraInfo.FileName = ComprobanteInfo.FolioSeries
                        End If
                        BitacoraInfo.IdgMaestra = 0
                        BitacoraInfo.Origen = Origen
                        BitacoraInfo.Usuario = gUsuario.Login
                        BitacoraInfo.XML = "No Disponible"
                    End If
                    BitacoraInfo.Message = ex.Message

                Finally
                    ' Every UUID is logged in Finally, success or failure, using the log object
                    ' shared across the loop.
                    Bitadora.Save(BitacoraInfo)
                    SQLCmd?.Dispose()
                End Try
            Next

            Return errores

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns the UUID found in the XML's fiscal stamp after writing it and the stamp time to the
    ''' header row with key ComprobanteId, or an empty string when the XML has no stamp or no UUID.
    ''' </summary>
    Public Function VerificaUUID(ComprobanteId As Integer, CFDXML As String) As String
        Try
            Dim facturaHandler = New CFDLib.Bussines.FacturaHandler()
            Dim timbreFiscal As CFDLib.Entities.TimbreFiscalDigitalEntity = facturaHandler.GetTimbreFiscalDigital(CFDXML)

            ' Without a stamp UUID there is nothing to record, so the header table is left
            ' untouched.
            If timbreFiscal IsNot Nothing AndAlso Not String.IsNullOrEmpty(timbreFiscal.UUID) Then
                ' The header table name comes from the book definition rather than a fixed name,
                ' so the update follows whichever table that book uses.
                Dim headTableName As String = (New CoreFoundation.eBook.BusinessLayer.CLS_Book()).GetBook(Builder.BuilderInfo.BOOK_NAME).HeaderTableName

                ' Zero-padded to a fixed year/month/day hour:minute:second text so it does not
                ' depend on the machine's culture; month 3, day 5 and hour 7 become "03", "05" and
                ' "07".
                Dim timbreFechaTimbrado As String = String.Format("{0}/{1}/{2} {3}:{4}:{5}",
                    timbreFiscal.FechaTimbrado.Year.ToString("0000"),
                    timbreFiscal.FechaTimbrado.Month.ToString("00"),
                    timbreFiscal.FechaTimbrado.Day.ToString("00"),
                    timbreFiscal.FechaTimbrado.Hour.ToString("00"),
                    timbreFiscal.FechaTimbrado.Minute.ToString("00"),
                    timbreFiscal.FechaTimbrado.Second.ToString("00"))

                ' Single quotes in the UUID are doubled so it stays inside its SQL string literal;
                ' ComprobanteId is an Integer, so it is inserted as a number.
                Dim sqlUpdateTimbre = String.Format("UPDATE {0} SET Folio_Fiscal='{1}', Timbre_Fecha='{2}' WHERE ZFolio_Factura_ID = {3}",
                    headTableName,
                    timbreFiscal.UUID.Replace("'", "''"),
                    timbreFechaTimbrado,
                    ComprobanteId)
                ' Runs directly on the system connection, outside any of the import transactions,
                ' so it commits at once.
                SqlHelper.ExecuteNonQuery(sqlUpdateTimbre, [GLOBAL].CONFIG.SystemConnectionString)

                Return timbreFiscal.UUID
            End If

            Return String.Empty

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
