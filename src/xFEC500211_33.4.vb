' Edits the header and detail of one document from the book given by OperationInfo, then saves it
' or previews it for printing. On the first activation the form loads the general configuration,
' which sets the tax percentages and which fields can be edited. It then builds the book document,
' copies its header row into the editors, binds the detail rows to the grid and fills three lookup
' editors from catalog books. Stored date strings pass through comprobarFechaInicial and
' comprobarFechaFinal before they are shown. Saving and quick printing both recalculate first;
' printing then reloads the operation by its series and opens a preview selector.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports LORVAVEX.MINETRA.Framework.Base.Presentation
Imports LORVAVEX.MINETRA.Framework.Base.BusinessLayer
Imports LORVAVEX.MINETRA.Framework.Base.Shared
Imports LORVAVEX.MINETRA.Framework.Base.EntityObjects
Imports LORVAVEX.MINETRA.Framework.Base.DataAccess
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_TipificacionDeComprobante
Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces

Partial Public Class xFEC500211_33
    Inherits MinetraGeneralXtraForm

    ''' <summary>
    ''' Business object for the document being edited. The Activated handler builds it from the book
    ''' and the operation id. Row 0 of its dtEnc fills the header editors, and its dtDet is the
    ''' grid's data source.
    ''' </summary>
    Private _BookDocument As CoreFoundation.eBook.BusinessLayer.CLS_Book_Document
    Private _ClienteBAL As New CLS_ClienteBAL
    Private dtClientes As DataTable
    ''' <summary>
    ''' Loaded when the form is constructed, so it has a value even when the import mode is neither
    ''' 2 nor 3. Its EditarDetalle value decides which columns and editors can be changed.
    ''' </summary>
    Private _ConfiHamptonOnQ As EntityObjects.CLS_HamptonOnQInfo = New BusinessLayer.Interfaces.CLS_HamptonOnQBAL().LoadGeneralConfiguracion()
    ''' <summary>
    ''' IVA and ISH percentages. They are filled only for import modes 2 and 3; otherwise they stay
    ''' 0, so the labels read "Calcular IVA (0%)".
    ''' </summary>
    Private _Porciva As Double
    Private _PorcIsh As Double
    ''' <summary>
    ''' Set only in import mode 3, and loaded by the same configuration class as _ConfiHamptonOnQ.
    ''' </summary>
    Private _ConfiImportacion As EntityObjects.CLS_HamptonOnQInfo
    Private _cls As New BusinessLayer.CLS_GeneralConfigBAL
    Private _Configuracion As CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
    ''' <summary>
    ''' Taken from the header's Iva column when the form activates.
    ''' </summary>
    Private _TotalAnterior As Double
    ''' <summary>
    ''' The header's Serie_Folio, or an empty string when that column is DBNull.
    ''' </summary>
    Private _FolioDesdeOrigen As String

    ''' <summary>
    ''' The body runs only on the first activation, because bStart is cleared at once, and only
    ''' while events are enabled. Activating the window again therefore does not reload the document
    ''' over the user's edits.
    ''' </summary>
    Private Sub xFEC500211_33_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Cursor = Cursors.WaitCursor

                'Se establece el título del progrma
                Me.Text = String.Format(xFec600211.ArrTitle(0).Text, xFec600211.ArrTitle(1).Text)

                'Mostramos el prorgama al que pertenece esta ventana
                Me.StatusMinetraXtraStatusBar.FormName = xFec600211.ProgramaTitulo

                Try
                    Dim intIDLibro As Integer = OperationInfo.BookId
                    Dim libro As New CoreFoundation.eBook.BusinessLayer.CLS_Book
                    Dim libroInfo = libro.GetBook(intIDLibro)
                    _Configuracion = _cls.LoadGeneralConfiguracion()

                    If _Configuracion IsNot Nothing Then
                        ' Mode 2 reloads the configuration, takes its IVA and ISH, unlocks service
                        ' code and unit, and locks the CURLIE combo. Mode 3 reverses those three
                        ' enabled states.
                        If _Configuracion.ImportProcessPrefacturas = 2 Then
                            Dim _HamptonOnQ As New BusinessLayer.Interfaces.CLS_HamptonOnQBAL
                            _ConfiHamptonOnQ = _HamptonOnQ.LoadGeneralConfiguracion()
                            _Porciva = _ConfiHamptonOnQ.IVA
                            _PorcIsh = _ConfiHamptonOnQ.ISH
                            txtCodigoServicio.Enabled = True
                            txtUnidadMedida.Enabled = True
                            CmbCURLIE.Enabled = False
                        End If

                        If _Configuracion.ImportProcessPrefacturas = 3 Then
                            Dim _ImportacionBAL As New BusinessLayer.Interfaces.CLS_HamptonOnQBAL
                            _ConfiImportacion = _ImportacionBAL.LoadGeneralConfiguracion()
                            _Porciva = _ConfiImportacion.IVA
                            _PorcIsh = _ConfiImportacion.ISH
                            txtCodigoServicio.Enabled = False
                            txtUnidadMedida.Enabled = False
                            CmbCURLIE.Enabled = True
                        End If
                    End If

                    'Se carga el documento 
                    _BookDocument = New CoreFoundation.eBook.BusinessLayer.CLS_Book_Document(libroInfo)

                    'Se carga el documento del libro seleccionado
                    _BookDocument.SetNumDocto(OperationInfo.Id)
                    _dtDocuments = _BookDocument

                    LayoutControlItem6.Text = String.Format("Calcular IVA ({0}%)", _Porciva)
                    LayoutControlItem27.Text = String.Format("Calcular ISH ({0}%)", _PorcIsh)
                    txtCuentaPago.Text = OperationInfo.NumCtaPago
                    txtFolio.Text = OperationInfo.FolioSerie
                    deFechaFacturacion.Text = CStr(OperationInfo.FechaFactura)
                    ' Every header value comes from row 0 of dtEnc. If the header table is empty
                    ' this raises an exception, and the Catch reports it as a failure to get the
                    ' document.
                    txtForma.Text = Me._BookDocument.dtEnc.Rows(0)("forma").ToString()
                    txtFacti.Text = Me._BookDocument.dtEnc.Rows(0)("IdFacturacion").ToString()
                    txtNumCliente.Text = Me._BookDocument.dtEnc.Rows(0)("numcte").ToString()
                    txtRFC.Text = Me._BookDocument.dtEnc.Rows(0)("rfc").ToString()
                    txtCpostal.Text = Me._BookDocument.dtEnc.Rows(0)("cpostal").ToString()
                    txtPais.Text = Me._BookDocument.dtEnc.Rows(0)("pais").ToString()
                    txtLocalidad.Text = Me._BookDocument.dtEnc.Rows(0)("localidad").ToString()
                    txtCiudad.Text = Me._BookDocument.dtEnc.Rows(0)("municipio").ToString()
                    txtColonia.Text = Me._BookDocument.dtEnc.Rows(0)("colonia").ToString()
                    txtCalle.Text = Me._BookDocument.dtEnc.Rows(0)("calle").ToString()
                    txtNumExterior.Text = Me._BookDocument.dtEnc.Rows(0)("numext").ToString()
                    txtTelefono.Text = Me._BookDocument.dtEnc.Rows(0)("telefono").ToString()
                    txtReferencia.Text = Me._BookDocument.dtEnc.Rows(0)("Referencia").ToString()
                    txtObservaciones.Text = Me._BookDocument.dtEnc.Rows(0)("estadoResul").ToString()
                    ' Each stored date is split on "/" and rebuilt. A blank value gives a
                    ' one-element array, so the helper returns the default Date, whose year is 1.
                    deFechaInicialCEfos.EditValue = comprobarFechaInicial(Split(Me._BookDocument.dtEnc.Rows(0)("fechaini").ToString().Trim(), "/"))
                    deFechaFinalCEfos.EditValue = comprobarFechaFinal(Split(Me._BookDocument.dtEnc.Rows(0)("fechafin").ToString().Trim(), "/"))
                    ' Any year before 2000 is replaced with the current date, including the year-1
                    ' default from a blank date.
                    If DateAndTime.Year(CDate(deFechaInicialCEfos.EditValue)) < 2000 Then deFechaInicialCEfos.EditValue = Now
                    If DateAndTime.Year(CDate(deFechaFinalCEfos.EditValue)) < 2000 Then deFechaFinalCEfos.EditValue = Now
                    txtCURLIE.Text = CStr(Me._BookDocument.dtEnc.Rows(0)("curlie"))
                    txtForPago.Text = CStr(Me._BookDocument.dtEnc.Rows(0)("forpago"))
                    txtMetodoPago.Text = CStr(Me._BookDocument.dtEnc.Rows(0)("pago"))
                    txtImpuestos.Text = CStr(Me._BookDocument.dtEnc.Rows(0)("impuestos"))
                    txtComentarios.Text = CStr(IIf(Not IsDBNull(Me._BookDocument.dtEnc.Rows(0)("comentarios")), Me._BookDocument.dtEnc.Rows(0)("comentarios"), String.Empty))
                    txtMetrica.Text = CStr(IIf(Not IsDBNull(Me._BookDocument.dtEnc.Rows(0)("metrica")), Me._BookDocument.dtEnc.Rows(0)("metrica"), String.Empty))
                    TxtSubTotal.Text = CStr(Me._BookDocument.dtEnc.Rows(0)("monto"))
                    txtBanco.Text = CStr(Me._BookDocument.dtEnc.Rows(0)("Banco"))
                    ' The shown total is the subtotal plus the header's impuestos amount. For
                    ' example, monto 1000 and impuestos 160 give 1160.
                    TxtTotalOperacion.Text = CStr(Convert.ToDouble(TxtSubTotal.Text) + Convert.ToDouble(Me._BookDocument.dtEnc.Rows(0)("impuestos")))
                    _TotalAnterior = CDbl(Me._BookDocument.dtEnc.Rows(0)("Iva"))

                    ' Shows the stored Total as currency with thousands separators and two
                    ' decimals, so 1160 appears as $1,160.00.
                    ToolStripMTotal.Caption = String.Format("Total anterior: {0:$,##0.00}", Me._BookDocument.dtEnc.Rows(0)("Total"))
                    _FolioDesdeOrigen = CStr(IIf(IsDBNull(Me._BookDocument.dtEnc.Rows(0)("Serie_Folio")), String.Empty, Me._BookDocument.dtEnc.Rows(0)("Serie_Folio")))
                    GridControlDet.DataSource = Me._BookDocument.dtDet

                    dtClientes = _ClienteBAL.GetCatalogoDeClientes()

                    'Se asigna la tabla para el cliente o Receptor
                    Dim RepositorycbccCliente As String = libro.GetBook(ConfigSet.clientes).HeaderTableName
                    ' Each lookup reads the whole header table of a catalog book over the system
                    ' connection. The book's table name is inserted into the MySqlSelectAll
                    ' template.
                    Dim dtRepositorycbccCliente As DataTable = PROCNASA.DataAccess.SqlHelper.ExecuteDatatable(String.Format(xFec600211.MySqlSelectAll, RepositorycbccCliente), PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
                    cbccCliente_CteReceptor.Properties.DataSource = dtRepositorycbccCliente
                    cbccCliente_CteReceptor.Text = CStr(Me._BookDocument.dtEnc.Rows(0)("Cliente"))
                    ' A DBNull client leaves the editor text empty.
                    cbccCliente_CteReceptor.Text = CStr(If(IsDBNull(Me._BookDocument.dtEnc.Rows(0)("Cliente")), String.Empty, Me._BookDocument.dtEnc.Rows(0)("Cliente")))

                    'Se asigna la tabla para el Periodo
                    Dim RepositorycbccCatPeriodos As String = libro.GetBook(ConfigSet.Periodos).HeaderTableName
                    Dim dtRepositorycbccCatPeriodos As DataTable = PROCNASA.DataAccess.SqlHelper.ExecuteDatatable(String.Format(xFec600211.MySqlSelectAll, RepositorycbccCatPeriodos), PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
                    RepositorycbccPeriodos.Properties.DataSource = dtRepositorycbccCatPeriodos
                    RepositorycbccPeriodos.Text = CStr(Me._BookDocument.dtEnc.Rows(0)("Periodo"))
                    RepositorycbccPeriodos.Text = CStr(If(IsDBNull(Me._BookDocument.dtEnc.Rows(0)("Periodo")), String.Empty, Me._BookDocument.dtEnc.Rows(0)("Periodo")))

                    'Se asigna la tabla para la ciudad
                    Dim RepositorycbccEstado As String = libro.GetBook(ConfigSet.Estados).HeaderTableName
                    Dim RepositorycbccCiudad As String = libro.GetBook(ConfigSet.Ciudades).HeaderTableName
                    Dim dtRepositorycbccCiudad As DataTable = PROCNASA.DataAccess.SqlHelper.ExecuteDatatable(String.Format(xFec600211.MySqlSelectAll, RepositorycbccCiudad), PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
                    RepositorycbccCiudad_Ciudad.Properties.DataSource = dtRepositorycbccCiudad
                    ' A DBNull city falls back to the text DEMO.
                    RepositorycbccCiudad_Ciudad.Text = CStr(IIf(IsDBNull(Me._BookDocument.dtEnc.Rows(0)("Ciudad")), "DEMO", Me._BookDocument.dtEnc.Rows(0)("Ciudad")))

                    ' Closes the three lookup popups before the user starts editing.
                    cbccCliente_CteReceptor.ClosePopup()
                    RepositorycbccPeriodos.ClosePopup()
                    RepositorycbccCiudad_Ciudad.ClosePopup()

                    ' When the configuration does not allow detail editing, it is still allowed
                    ' for the HamptonMarketing origin. The change is made on the loaded
                    ' configuration object and lasts for the rest of this form's life.
                    If _ConfiHamptonOnQ.EditarDetalle = 0 Then
                        _ConfiHamptonOnQ.EditarDetalle = CInt(IIf(Origen = "HamptonMarketing", 1, 0))
                    End If

                    ' EditarDetalle equal to 1 unlocks the SAT and product columns and the related
                    ' header editors; any other value locks them. This overrides the enabled
                    ' states set for service code and unit by the import mode above.
                    ClaveProd.OptionsColumn.AllowEdit = _ConfiHamptonOnQ.EditarDetalle = 1
                    IdSat.OptionsColumn.AllowEdit = _ConfiHamptonOnQ.EditarDetalle = 1
                    UnidadSAT.OptionsColumn.AllowEdit = _ConfiHamptonOnQ.EditarDetalle = 1
                    ClaveProducto.OptionsColumn.AllowEdit = _ConfiHamptonOnQ.EditarDetalle = 1
                    NoIdentificacion.OptionsColumn.AllowEdit = _ConfiHamptonOnQ.EditarDetalle = 1
                    CNS.OptionsColumn.AllowEdit = _ConfiHamptonOnQ.EditarDetalle = 1
                    CURLIE.OptionsColumn.AllowEdit = _ConfiHamptonOnQ.EditarDetalle = 1
                    txtUnidadMedida.Enabled = _ConfiHamptonOnQ.EditarDetalle = 1
                    txtCodigoServicio.Enabled = _ConfiHamptonOnQ.EditarDetalle = 1
                    txtObservaciones.Enabled = _ConfiHamptonOnQ.EditarDetalle = 1
                    txtReferencia.Enabled = _ConfiHamptonOnQ.EditarDetalle = 1
                    deFechaInicialCEfos.Enabled = _ConfiHamptonOnQ.EditarDetalle = 1
                    deFechaFinalCEfos.Enabled = _ConfiHamptonOnQ.EditarDetalle = 1
                    ' Runs after every value is in place, so the totals reflect the loaded detail.
                    Recalcula()
                    txtForma.Focus()

                Catch ex As Exception
                    ' Any failure while loading is shown to the user. The form stays open with
                    ' whatever fields were already filled.
                    MessageBox.Show(String.Format("No se pudo obtener el documento del libro. Error: {0}", ex.Message))
                Finally
                    ' Restores events and the cursor even after an error.
                    SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    Private Sub BarMButtonClose_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarMButtonClose.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds a date string from its "/" parts in one of two orders and converts it with CDate,
    ''' which reads it in the current culture. When the third part is longer than 4 characters (a
    ''' year with a time attached), the parts keep their order, so "5/3/2023 12:00:00" gives
    ''' "05/03/2023". Otherwise the first two parts are exchanged, so "5/3/2023" gives "03/05/2023".
    ''' With fewer than two parts the default Date is returned.
    ''' </summary>
    Public Function comprobarFechaInicial(FechaInicialArray As Array) As Date
        Dim fechaArmada As Date
        Dim fechaInicial As String = String.Empty

        If FechaInicialArray.Length > 1 Then
            If FechaInicialArray(2).ToString.Length > 4 Then
                ' Single-digit day or month parts are padded with a leading zero.
                If FechaInicialArray(0).ToString.Length < 2 Then
                    fechaInicial = fechaInicial + "0" + FechaInicialArray(0).ToString() + "/"
                Else
                    fechaInicial = fechaInicial + FechaInicialArray(0).ToString() + "/"
                End If

                If FechaInicialArray(1).ToString.Length < 2 Then
                    fechaInicial = fechaInicial + "0" + FechaInicialArray(1).ToString() + "/"
                Else
                    fechaInicial = fechaInicial + FechaInicialArray(1).ToString() + "/"
                End If

                ' Mid is 1-based here; it keeps the first four characters of the third part, which
                ' drops any time.
                fechaInicial = fechaInicial + Mid(FechaInicialArray(2).ToString(), 1, 4)

            Else
                If FechaInicialArray(1).ToString.Length < 2 Then
                    fechaInicial = fechaInicial + "0" + FechaInicialArray(1).ToString() + "/"
                Else
                    fechaInicial = fechaInicial + FechaInicialArray(1).ToString() + "/"
                End If

                If FechaInicialArray(0).ToString.Length < 2 Then
                    fechaInicial = fechaInicial + "0" + FechaInicialArray(0).ToString() + "/"
                Else
                    fechaInicial = fechaInicial + FechaInicialArray(0).ToString() + "/"
                End If

                fechaInicial = fechaInicial + Mid(FechaInicialArray(2).ToString(), 1, 4)
            End If

            ' CDate throws if the rebuilt text is not a valid date in the current culture, and the
            ' exception reaches the caller.
            fechaArmada = CDate(fechaInicial)

        End If

        Return fechaArmada
    End Function

    ''' <summary>
    ''' Applies the same rules as comprobarFechaInicial to the header's final date. The parts keep
    ''' their order when the third part exceeds 4 characters and the first two are exchanged
    ''' otherwise. Each part is padded to two digits, and fewer than two parts give the default
    ''' Date.
    ''' </summary>
    Public Function comprobarFechaFinal(FechaFinalArray As Array) As Date
        Dim fechaArmada As Date
        Dim fechaFinal As String = String.Empty

        If FechaFinalArray.Length > 1 Then

            If FechaFinalArray(2).ToString.Length > 4 Then
                If FechaFinalArray(0).ToString.Length < 2 Then
                    fechaFinal = fechaFinal + "0" + FechaFinalArray(0).ToString() + "/"
                Else
                    fechaFinal = fechaFinal + FechaFinalArray(0).ToString() + "/"
                End If

                If FechaFinalArray(1).ToString.Length < 2 Then
                    fechaFinal = fechaFinal + "0" + FechaFinalArray(1).ToString() + "/"
                Else
                    fechaFinal = fechaFinal + FechaFinalArray(1).ToString() + "/"
                End If

                fechaFinal = fechaFinal + Mid(FechaFinalArray(2).ToString(), 1, 4)

            Else
                If FechaFinalArray(1).ToString.Length < 2 Then
                    fechaFinal = fechaFinal + "0" + FechaFinalArray(1).ToString() + "/"
                Else
                    fechaFinal = fechaFinal + FechaFinalArray(1).ToString() + "/"
                End If

                If FechaFinalArray(0).ToString.Length < 2 Then
                    fechaFinal = fechaFinal + "0" + FechaFinalArray(0).ToString() + "/"
                Else
                    fechaFinal = fechaFinal + FechaFinalArray(0).ToString() + "/"
                End If

                fechaFinal = fechaFinal + Mid(FechaFinalArray(2).ToString(), 1, 4)

            End If
            ' The caller replaces a default or pre-2000 result with the current date.
            fechaArmada = CDate(fechaFinal)

        End If

        Return fechaArmada
    End Function

    ''' <summary>
    ''' Guarded by bEnableEvents, so a second click during a save is ignored.
    ''' </summary>
    Private Sub ToolStripMButtonSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ToolStripMButtonSave.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try

                txtForma.Focus()
                ' Recalcula runs before Cls_Recalcula. An exception from either skips the success
                ' message and keeps the form open.
                Recalcula()
                Cls_Recalcula()
                MessageBox.Show("Los cambios se guardaron exitosamente.", "No fue posible guardar los cambios.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()

            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió un error al intentar guardar los cambios. Error: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then recalculates with Cls_Recalcula so the preview reflects the
    ''' edited data. It looks up the series from the operation's FolioSerie, the voucher type from
    ''' that series' OperationType, and the operation by series and id.
    ''' </summary>
    Private Sub ToolStripMButtonQuickPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ToolStripMButtonQuickPrint.ItemClick
        Dim OperacionBAL As CLS_OperacionBAL
        Dim Serie As CLS_SerieInfo
        Dim TipoComprobante As CLS_TipoComprobanteInfo
        Try
            If MessageBox.Show("El comprobante fiscal será impreso con los datos modificados", String.Empty, MessageBoxButtons.OKCancel) = DialogResult.OK Then
                Cls_Recalcula()
                OperacionBAL = New CLS_OperacionBAL()
                Dim SerieBAL As New BusinessLayer.CLS_SerieBAL()
                Dim clsTipoComprobanteBal = New CLS_TipoComprobanteBAL()
                Dim clsNumeroOperacionTexto As String
                clsNumeroOperacionTexto = CStr(OperationInfo.Id)
                Dim clsFolioSerieTexto As String = OperationInfo.FolioSerie
                Serie = SerieBAL.GetSeriesBySerie(clsFolioSerieTexto)
                TipoComprobante = clsTipoComprobanteBal.GetTipoComprobante(Serie.OperationType)

                ' The reloaded operation gets the current time as its invoice date and the voucher
                ' type found above before the preview selector opens.
                Dim OperationInfo1 = OperacionBAL.GetOperacion(Serie, CInt(clsNumeroOperacionTexto))
                OperationInfo1.InvoiceDate = Now
                OperationInfo1.TipoComprobante = TipoComprobante
                CLS_FacturaPreview.ShowPreviewSelector(OperationInfo1, Serie, TipoComprobante)

            Else
                ' Cancelling shows a short message instead of printing.
                MessageBox.Show("no")
            End If
        Catch ex As Exception
            ' Reports errors from the lookups or the preview. Unlike the save handler, this one
            ' does not change bEnableEvents or the cursor.
            MessageBox.Show(String.Format("Ocurrió un error al obtener la impresión. Error: {0}", ex.Message))
        End Try
    End Sub
End Class
