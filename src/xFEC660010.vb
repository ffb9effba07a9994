' Lists issued comprobantes for a chosen year and month in a DevExpress grid and lets the user act
' on them from toolbar buttons. A check-mark selection helper sits on top of the grid view, so the
' buttons act on the focused row (preview), the whole grid (Excel export) or the checked rows (two
' batch loops, a statement dialog, and rebuilding an operation from the stored CFD XML). Data goes
' in through CLS_ComprobanteBAL, which also loads the full comprobante from the key fields of each
' grid row. Most handlers share the bEnableEvents flag as a reentry guard: they clear it on entry
' and restore it in Finally. Errors are caught and shown in message boxes.
Imports DevExpress.Data
Imports System.Xml
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.PROCNASA.BusinessLayer


Public Class xFEC660010

#Region "Declaraciones"
    ''' <summary>
    ''' Created on first activation and bound to DbGridView, it tracks the checked rows, which
    ''' handlers read with GetSelectedRow for indexes 0 to SelectedCount - 1. It stays Nothing until
    ''' activation has run. The two batch handlers test for Nothing; the single-row handlers do not.
    ''' </summary>
    Dim ObjGridSelection As GridCheckMarksSelection

#End Region

#Region "Constructor"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "Funciones Privadas"
    ''' <summary>
    ''' Activated fires each time the form gains focus, so bStart limits the setup to the first
    ''' time. It is cleared before any work, so a failed setup is not retried. Setup runs only while
    ''' bEnableEvents allows it, and the Finally sets that flag back to True.
    ''' </summary>
    Private Sub xFEC660010_Main(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        If Not bStart Then Exit Sub
        bStart = False
        If bEnableEvents Then
            bEnableEvents = False
            Me.Text = My.Resources.Language.Cons_OblCFD_Facturas_Text
            StatusMinetraXtraStatusBar.FormName = Me.Name
            Me.Cursor = Cursors.WaitCursor
            Me.Show()
            Try
                ' The selection helper and the check editor on the Status column must exist before
                ' any toolbar handler runs, because those handlers read ObjGridSelection.
                ObjGridSelection = New GridCheckMarksSelection(DbGridView)
                Call AddCheckColumn()
                ' The default year is the current one, for example 2024, and it passes the year
                ' check in CargarGrid.
                bei_Option.EditValue = Now.Year

                ' MonthName gives the month name in the current culture. CargarGrid can turn this
                ' text back into a number only when the name is Spanish; any other name maps to 0,
                ' and the refresh then stops with a warning.
                bei_FormaPago.EditValue = MonthName(Now.Month, False)
            Catch ex As Exception
                ' The failure is written to the event log under the form's message id and also
                ' shown to the user. The Finally still restores the cursor and the event flag, so
                ' the toolbar stays usable.
                CLS_EventLog.WriteToEventLog(String.Format(My.Resources.Language.Cons_OblCFD_Buscando_text15, ex.Message), My.Resources.Language.Cons_OblCFD_Facturas_Text, EventLogEntryType.Error, My.Resources.Language.Cons_OblCFD_Facturas_MessageId)
                MessageBox.Show(ex.Message)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Handles the close button. It shares the activation handler's name but has a different
    ''' signature, so the two are separate overloads.
    ''' </summary>
    Private Sub xFEC660010_Main(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCerrar.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the grid for the selected year and month. For example, 2024 and "marzo" become
    ''' GetComprobantesEmitidosTable(2024, 3). A year of 2008 or earlier, or a month name that gives
    ''' 0, shows a warning and returns. Because Return sits inside Try, the Finally still restores
    ''' the flag and the cursor. An empty or non-numeric year makes CInt throw, and a Nothing month
    ''' makes ToString throw; both errors land in the Catch.
    ''' </summary>
    Private Sub CargarGrid(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiActualizar.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim cls As CLS_ComprobanteBAL = New CLS_ComprobanteBAL()
            Dim ds As DataTable
            Dim ListingView As DataView
            Dim Year As Integer = CInt(bei_Option.EditValue)
            Dim Month As Integer = GetMonthNumber(bei_FormaPago.EditValue.ToString())
            If Year <= 2008 Then
                MessageBox.Show(My.Resources.Language.Cons_OblCFD_Facturas_Main_text5, My.Resources.Language.Cons_OblCFD_Facturas_Main_text2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            If Month <= 0 Then
                MessageBox.Show(My.Resources.Language.Cons_OblCFD_Facturas_Main_text6, My.Resources.Language.Cons_OblCFD_Facturas_Main_text2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ds = cls.GetComprobantesEmitidosTable(Year, Month)
            ' The table is wrapped in a DataView so that rows start out sorted by receptor RFC
            ' when the grid is bound.
            ListingView = New DataView(ds)
            ListingView.Sort = "ReceptorRfc"
            DbGrid.DataSource = ListingView
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Language.Cons_OblCFD_Facturas_MessageId4, ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens a preview for the focused row only. It needs at least one row and a focused row. The
    ''' three key columns (ComprobanteId, ComprobanteBookId and Folio) fill a bare
    ''' CLS_ComprobanteInfo, and GetComprobante returns the fully loaded one that
    ''' ShowPreviewSelector receives. If the focused row is not a DataRowView, TryCast gives Nothing
    ''' and the Item access throws, which the Catch reports.
    ''' </summary>
    Private Sub bsiPreview(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCrear.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Try
            If DbGridView.RowCount > 0 AndAlso DbGridView.GetFocusedRow() IsNot Nothing Then
                Dim Id As Integer = CInt(TryCast(DbGridView.GetFocusedRow(), DataRowView).Item("ComprobanteId"))
                Dim ComprobanteBookId As Integer = CInt(TryCast(DbGridView.GetFocusedRow(), DataRowView).Item("ComprobanteBookId"))
                Dim FolioSeries As String = TryCast(DbGridView.GetFocusedRow(), DataRowView).Item("Folio").ToString
                Dim cls As CLS_ComprobanteBAL = New CLS_ComprobanteBAL()
                Dim Comprobante As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()
                Comprobante.Id = Id
                Comprobante.ComprobanteBookId = ComprobanteBookId
                Comprobante.FolioSeries = FolioSeries
                Comprobante = cls.GetComprobante(Comprobante)
                Call CLS_FacturaPreview.ShowPreviewSelector(Comprobante, 0)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Language.Cons_OblCFD_Factura_MessageId3, ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Colours each data row whose Status value converts to True with a gradient from salmon to
    ''' seashell. Negative row handles belong to non-data rows, such as group rows, and are skipped.
    ''' The Status column must exist and its value must convert to Boolean.
    ''' </summary>
    Private Sub DbGridView_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles DbGridView.RowStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.RowHandle >= 0 Then
            Dim Category As Boolean = CType(View.GetRowCellValue(e.RowHandle, View.Columns("Status")), Boolean)
            If Category Then
                e.Appearance.BackColor = Color.Salmon
                e.Appearance.BackColor2 = Color.SeaShell
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports the whole grid to Excel and opens the file. A status message shows while the export
    ''' runs and is cleared in Finally.
    ''' </summary>
    Private Sub bsiPrint(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExcel.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Try
            SetProgramMessage(My.Resources.Language.Cons_OblCFD_Print_Text)
            Call CLS_Excel.ExportAndOpenExcelFile(DbGrid)
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Language.Cons_OblCFD_Facturas_MessageId2, ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Resigns every checked row after the user confirms the count. The progress bar maximum equals
    ''' SelectedCount and advances one step per row. DoEvents keeps the form repainting; while the
    ''' loop runs, the handlers that test bEnableEvents return at once.
    ''' </summary>
    Private Sub exportarFolios(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiRevocar.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Try
            If ObjGridSelection IsNot Nothing AndAlso ObjGridSelection.SelectedCount > 0 Then
                If MessageBox.Show(String.Format(My.Resources.Language.Cons_OblCFD_Enviar_text1, ObjGridSelection.SelectedCount), My.Resources.Language.Cons_OblCFD_Sending_text1, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    'Inicia proceso
                    ProgressBarControl.Visible = True
                    ProgressBarControl.BringToFront()
                    ProgressBarControl.Reset()
                    ProgressBarControl.MaxValue = ObjGridSelection.SelectedCount

                    '=================================================================
                    Application.DoEvents()
                    Dim hasError As Boolean = False
                    For nRow As Integer = 0 To ObjGridSelection.SelectedCount - 1
                        ' Loading the row keys and calling GetComprobante happen outside the inner
                        ' Try. A failure here jumps to the outer Catch and skips the remaining
                        ' rows and the summary message.
                        Dim id As Integer = CInt(TryCast(ObjGridSelection.GetSelectedRow(nRow), DataRowView).Item("ComprobanteId"))
                        Dim bookid As Integer = CInt(TryCast(ObjGridSelection.GetSelectedRow(nRow), DataRowView).Item("ComprobanteBookId"))
                        Dim folioseries As String = TryCast(ObjGridSelection.GetSelectedRow(nRow), DataRowView).Item("Folio").ToString
                        Dim cls As CLS_ComprobanteBAL = New CLS_ComprobanteBAL()
                        Dim comprobante As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()
                        comprobante.Id = id
                        comprobante.ComprobanteBookId = bookid
                        comprobante.FolioSeries = folioseries
                        comprobante = cls.GetComprobante(comprobante)
                        ' A resign failure only sets hasError and shows the message, and the loop
                        ' goes on. For example, if 5 rows are checked and the second fails, rows 3
                        ' to 5 are still processed, and at the end the error summary appears
                        ' instead of the success message.
                        Try
                            cls.ResignComprobante(comprobante)
                        Catch ex As Exception
                            hasError = True
                            MessageBox.Show(ex.Message)
                        End Try
                        'incrementa barra
                        ProgressBarControl.PerformStep()
                        Application.DoEvents()
                    Next
                    '=================================================================
                    ProgressBarControl.Visible = False
                    If Not hasError Then
                        MessageBox.Show(My.Resources.Language.Cons_OblCFD_Enviar_text2, "Facturas", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(My.Resources.Language.Cons_OblCFD_Enviar_text3)
                    End If
                End If
            Else
                MessageBox.Show(My.Resources.Language.Cons_OblCFD_Enviar_text4, My.Resources.Language.Cons_OblCFD_Enviar_text5, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Language.Cons_OblCFD_Enviar_text6, ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens the xFEC750010 dialog for the first checked row only, even when more rows are checked.
    ''' If no rows are checked it shows a message and exits. Exit Sub is inside Try, so the Finally
    ''' still hides the progress bar and clears every check mark, whether the dialog closed normally
    ''' or failed. This handler does not use the bEnableEvents guard.
    ''' </summary>
    Private Sub DbGridView_DCStatementBook(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSalir.ItemClick
        Try
            If ObjGridSelection.SelectedCount = 0 Then
                MessageBox.Show(My.Resources.Language.Cons_OblCFD_ReGeneration_Text28)
                Exit Sub
            End If
            If ObjGridSelection.SelectedCount > 0 Then
                Dim id As Integer = CInt(TryCast(ObjGridSelection.GetSelectedRow(0), DataRowView).Item("ComprobanteId"))
                Dim bookid As Integer = CInt(TryCast(ObjGridSelection.GetSelectedRow(0), DataRowView).Item("ComprobanteBookId"))
                Dim folioseries As String = TryCast(ObjGridSelection.GetSelectedRow(0), DataRowView).Item("Folio").ToString
                Dim cls As CLS_ComprobanteBAL = New CLS_ComprobanteBAL()
                Dim comprobante As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()
                comprobante.Id = id
                comprobante.ComprobanteBookId = bookid
                comprobante.FolioSeries = folioseries
                comprobante = cls.GetComprobante(comprobante)
                Dim statement As New xFEC750010(comprobante)
                statement.ShowDialog(Me)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Language.Cons_OblCFD_Factura_MessageId1, ex.Message))
        Finally
            ProgressBarControl.Visible = False
            Me.ObjGridSelection.ClearSelection()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds and saves the operation linked to the first checked row from that comprobante's
    ''' stored CFD XML. The Files and Semestre columns, together with the serie found from the folio
    ''' series text, locate the operation through GetOperacionByComprobante. The XML is written to a
    ''' temp file and parsed by the importer, and its fields are copied into the operation and saved
    ''' with one dao.Update at the end. No database write happens before that call, so an error
    ''' while mapping reaches the Catch with the stored operation untouched.
    ''' </summary>
    Private Sub bbiRegenerar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPrint.ItemClick

        Try
            If ObjGridSelection.SelectedCount = 0 Then
                MessageBox.Show(My.Resources.Language.Cons_OblCFD_ReGeneration_Text28)
                Exit Sub
            End If
            If ObjGridSelection.SelectedCount > 0 Then
                Dim Id As Integer = CInt(TryCast(ObjGridSelection.GetSelectedRow(0), DataRowView).Item("ComprobanteId"))
                Dim BookId As Integer = CInt(TryCast(ObjGridSelection.GetSelectedRow(0), DataRowView).Item("ComprobanteBookId"))
                Dim Files As Integer = CInt(TryCast(ObjGridSelection.GetSelectedRow(0), DataRowView).Item("Files"))
                Dim Semestre As Integer = CInt(TryCast(ObjGridSelection.GetSelectedRow(0), DataRowView).Item("Semestre"))
                Dim FolioSeries As String = TryCast(ObjGridSelection.GetSelectedRow(0), DataRowView).Item("Folio").ToString

                Dim cls As CLS_ComprobanteBAL = New CLS_ComprobanteBAL()
                Dim comprobante As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()
                comprobante.Id = Id
                comprobante.ComprobanteBookId = BookId
                comprobante.FolioSeries = FolioSeries
                comprobante = cls.GetComprobante(comprobante)


                Dim clsOperacion As CLS_OperacionBAL = New CLS_OperacionBAL()
                Dim Operacion As CLS_OperacionInfo = New CLS_OperacionInfo()
                Dim serie As CLS_SerieInfo = New CLS_SerieInfo()
                Dim clsSerie As CLS_SerieBAL = New CLS_SerieBAL
                serie = clsSerie.GetSeriesBySerie(FolioSeries)
                Operacion = clsOperacion.GetOperacionByComprobante(serie, Files, Semestre)

                ' leer XML para cargar información a operación
                Dim xml As Object = New XmlDocument
                Dim NuevoImportador As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces.CLS_ImportCFDBAL

                ' The file name is the folio series followed by the folio number plus ".xml"
                ' inside the temp directory, and the Save below writes the same path. The Save
                ' must come before LoadComprobante, because the importer reads the file from disk.
                Dim ruta As String = IO.Path.Combine(gSystemConfig.TempDirectory, comprobante.FolioSeries & comprobante.FolioNumber & ".xml")

                ' Trim removes leading whitespace, which would otherwise make LoadXml reject a
                ' document that starts with an XML declaration.
                xml.LoadXml(comprobante.CFDXML.Trim())
                xml.Save(IO.Path.Combine(gSystemConfig.TempDirectory, comprobante.FolioSeries & comprobante.FolioNumber & ".xml"))

                NuevoImportador = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces.CLS_ImportCFDBAL(CLS_ComprobanteInfo.eCFDDirection.Emitido, gSystemConfig.TempDirectory)

                ' The version comes from the document's "version" attribute through
                ' FacturaHandler. It is passed to the importer and also decides below how Paridad
                ' is derived.
                Dim version As String = New CFDLib.Bussines.FacturaHandler().GetDocumentAttribute(xml, "version")

                Dim Document As Object = NuevoImportador.LoadComprobante(ruta, version)

                ' Set to Emitido, so the branches below take the issued path: the comprobante type
                ' comes from the document's TipoComprobante code, and the serie comes from the
                ' document's own FolioSerie.
                Dim CFDDirection As Object = CLS_ComprobanteInfo.eCFDDirection.Emitido

                With Operacion
                    .FolioNumber = Document.Folio
                    ' A missing series becomes an empty string. That empty string is also the
                    ' serie text looked up further down.
                    .FolioSerie = IIf(Not Document.Serie Is Nothing, Document.Serie, String.Empty)
                    .FechaFactura = Document.Fecha
                    .FormaPago = Document.FormaPago
                    .CondicionesPago = Document.CondicionesDePago
                    .MetodoPago = Document.MetodoDePago
                    .MotivoDescuento = Document.MotivoDescuento

                    ' For versions 3.0, 3.2 and 3.3, Paridad comes from TipoDeCambio when present,
                    ' and Moneda is copied when present. For other versions it is the stored
                    ' comprobante total divided by the document total; for example, 18500 / 1000
                    ' gives 18.5. A zero document total leaves the value the loaded operation
                    ' already had.
                    If version = "3.0" OrElse version = "3.2" OrElse version = "3.3" Then
                        If Not Document.Moneda Is Nothing Then .Moneda = Document.Moneda
                        If Not Document.TipoDeCambio Is Nothing Then .Paridad = CDec(Document.TipoDeCambio)
                    Else
                        If Document.Total <> 0 Then
                            .Paridad = comprobante.Total / Document.Total
                        End If
                    End If

                    ' A zero Paridad becomes 1, so the multiplications below copy the amounts
                    ' unchanged instead of zeroing them. For example, with no TipoDeCambio and no
                    ' earlier value, a subtotal of 1000 stays 1000.
                    If .Paridad = Decimal.Zero Then
                        .Paridad = Decimal.One
                    End If

                    Dim ObjSucursal As CLS_SurcursalInfo = New CLS_SurcursalInfo()
                    ' The branch address comes from the issuer's fiscal address. If the document
                    ' has no such address, the access throws and nothing is saved.
                    .Sucursal.Calle = Document.Emisor.DomicilioFiscal.Calle
                    .Sucursal.CodigoPostal = Document.Emisor.DomicilioFiscal.CodigoPostal
                    .Sucursal.Colonia = Document.Emisor.DomicilioFiscal.Colonia
                    .Sucursal.Estado = Document.Emisor.DomicilioFiscal.Estado
                    .Sucursal.Localidad = Document.Emisor.DomicilioFiscal.Localidad
                    .Sucursal.Municipio = Document.Emisor.DomicilioFiscal.Municipio
                    .Sucursal.NoExterior = Document.Emisor.DomicilioFiscal.NoExterior
                    .Sucursal.NoInterior = Document.Emisor.DomicilioFiscal.NoInterior
                    .Sucursal.Pais = Document.Emisor.DomicilioFiscal.Pais
                    .Sucursal.Referencia = Document.Emisor.DomicilioFiscal.Referencia


                    '12 Receptor
                    .Receptor.Rfc = Document.Receptor.Rfc
                    ' Both the trade name and the legal name of the receptor get the single Nombre
                    ' value from the document.
                    .Receptor.NombreComercial = Document.Receptor.Nombre
                    .Receptor.RazonSocial = Document.Receptor.Nombre
                    .Receptor.DomicilioFical.Calle = Document.Receptor.Domicilio.Calle
                    .Receptor.DomicilioFical.noExterior = Document.Receptor.Domicilio.NoExterior
                    .Receptor.DomicilioFical.noInterior = Document.Receptor.Domicilio.NoInterior
                    .Receptor.DomicilioFical.Referencia = Document.Receptor.Domicilio.Referencia
                    .Receptor.DomicilioFical.Colonia = Document.Receptor.Domicilio.Colonia
                    .Receptor.DomicilioFical.Localidad = Document.Receptor.Domicilio.Localidad
                    .Receptor.DomicilioFical.Municipio = Document.Receptor.Domicilio.Municipio
                    .Receptor.DomicilioFical.Estado = Document.Receptor.Domicilio.Estado
                    .Receptor.DomicilioFical.Pais = Document.Receptor.Domicilio.Pais
                    .Receptor.DomicilioFical.CodigoPostal = Document.Receptor.Domicilio.CodigoPostal

                    ' Amounts are converted with Paridad. For example, a subtotal of 1000 with
                    ' Paridad 18.5 becomes 18500.
                    .Subtotal = Document.Subtotal * .Paridad
                    .DescuentoImporte = Document.Descuento * .Paridad

                    If Not Document.Impuestos Is Nothing AndAlso Not Document.Impuestos.Retenciones Is Nothing AndAlso Document.Impuestos.Retenciones.Count > 0 Then
                        For Each Retenido As Object In Document.Impuestos.Retenciones
                            ' A retention with tax code 0 counts toward IsrRetenido, and any other
                            ' code counts toward IvaRetenido.
                            If CInt(Retenido.Impuesto) = 0 Then
                                .IsrRetenido += Retenido.Importe
                            Else
                                .IvaRetenido += Retenido.Importe
                            End If
                        Next
                    End If

                    If Not Document.Impuestos Is Nothing AndAlso Not Document.Impuestos.Traslados Is Nothing AndAlso Document.Impuestos.Traslados.Count > 0 Then
                        ' Only the first transfer supplies the rate and the IVA amount; any
                        ' further transfers are not read.
                        .TasaIva = Document.Impuestos.Traslados.Item(0).Tasa * .Paridad
                        .TotalIva = Document.Impuestos.Traslados.Item(0).Importe * .Paridad
                    End If
                    .TotalImporte = Document.Total * .Paridad

                    ' The detail lines are cleared and then rebuilt from the document's concepts.
                    ' When there are no concepts the operation ends up with no lines. Importe and
                    ' ValorUnitario are multiplied by Paridad, while Cantidad is copied as is.
                    .Detalle.Clear()
                    If Not Document.Conceptos Is Nothing AndAlso Document.Conceptos.Count > 0 Then
                        For Each Concepto As Object In Document.Conceptos
                            Dim Detail As CLS_OperacionDetalleInfo = New CLS_OperacionDetalleInfo()
                            Detail.Cantidad = Concepto.Cantidad
                            Detail.Descripcion = Concepto.Descripcion
                            Detail.Importe = Concepto.Importe * .Paridad
                            Detail.Codigo = Concepto.Clave
                            Detail.Unidades = Concepto.Unidad
                            Detail.ValorUnitario = Concepto.ValorUnitario * .Paridad
                            .Detalle.Add(Detail)
                        Next
                    End If

                    Dim clsTipoComprobante As CLS_TipoComprobanteBAL = New CLS_TipoComprobanteBAL()
                    Dim TipoComprobante As CLS_TipoComprobanteInfo = Nothing
                    If CFDDirection = CLS_ComprobanteInfo.eCFDDirection.Emitido Then
                        ' Type code 0 maps to clave "FC" and 1 maps to "NC". Any other code leaves
                        ' TipoComprobante as Nothing, and that value is still assigned to the
                        ' operation.
                        Select Case CInt(Document.TipoComprobante)
                            Case 0
                                TipoComprobante = clsTipoComprobante.GetTipoComprobanteByClave("FC")
                            Case 1
                                TipoComprobante = clsTipoComprobante.GetTipoComprobanteByClave("NC")
                            Case Else
                        End Select
                    Else
                        'Todos los recibidos son facturas por definición
                        TipoComprobante = New CLS_TipoComprobanteInfo()
                        TipoComprobante.CFDDirection = CLS_ComprobanteInfo.eCFDDirection.Recibido

                        Dim coll As System.Collections.Generic.List(Of CLS_TipoComprobanteInfo) = clsTipoComprobante.FindBy(TipoComprobante)
                        If Not coll Is Nothing AndAlso coll.Count > 0 Then
                            TipoComprobante = coll(0)
                        Else
                            Throw New Exception("No existe el Tipo de Comprobante Facutra en la base de datos")
                        End If
                    End If
                    .TipoComprobante = TipoComprobante

                    Dim clsSerieUpd As CLS_SerieBAL = New CLS_SerieBAL()
                    ' For issued documents the serie text is the operation's FolioSerie, which is
                    ' empty when the document had no series.
                    Dim serial As String = IIf(CFDDirection = CLS_ComprobanteInfo.eCFDDirection.Emitido, .FolioSerie, "EMITIDAS")

                    .Serie = clsSerieUpd.GetSeriesBySerie(serial)

                    ' When the serie exists, its BookId is copied, the operation is marked as
                    ' generated, and the DAO writes it. When it does not exist, an exception
                    ' naming the serie text goes to the outer Catch.
                    If Not .Serie Is Nothing Then
                        .BookId = .Serie.BookId
                        .IsGenerated = True
                        Dim clsOperacionUpd As CLS_OperacionBAL = New CLS_OperacionBAL()
                        Dim dao As CLS_OperacionDAO = New CLS_OperacionDAO()
                        dao.Update(.Serie, Operacion)
                    Else
                        Throw New Exception(String.Format("No existe la serie {0} del emisor.", serial))
                    End If

                End With


                ' Shown only after the update returns. The Finally then hides the progress bar and
                ' clears all check marks, on success and on error alike.
                MessageBox.Show("Comprobante agregado satisfactoriamente", My.Resources.Language.Cons_OblCFD_Enviar_text5, MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Language.Cons_OblCFD_Factura_MessageId1, ex.Message))
        Finally
            ProgressBarControl.Visible = False
            Me.ObjGridSelection.ClearSelection()
        End Try
    End Sub

    ''' <summary>
    ''' Maps a Spanish month name to 1 to 12 without regard to case, so "Marzo" gives 3. "feb" is
    ''' also accepted for February. Any other text, such as "March" or an empty string, gives 0,
    ''' which CargarGrid treats as invalid.
    ''' </summary>
    Private Function GetMonthNumber(ByVal mes As String) As Integer
        Select Case mes.ToLower
            Case "enero"
                Return 1
            Case "febrero", "feb"
                Return 2
            Case "marzo"
                Return 3
            Case "abril"
                Return 4
            Case "mayo"
                Return 5
            Case "junio"
                Return 6
            Case "julio"
                Return 7
            Case "agosto"
                Return 8
            Case "septiembre"
                Return 9
            Case "octubre"
                Return 10
            Case "noviembre"
                Return 11
            Case "diciembre"
                Return 12
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Puts a check editor with the Sign image on the Status column, so the RowStyle colouring and
    ''' the check marks share that column. The grid must already have a "Status" column when the
    ''' form is activated; otherwise the With block throws, and the activation Catch reports it.
    ''' </summary>
    Private Sub AddCheckColumn()
        Dim riItemCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = TryCast(Me.DbGrid.RepositoryItems.Add("CheckEdit"), DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
        riItemCheckEdit.PictureChecked = CType(My.Resources.Images.Sign, System.Drawing.Image)
        riItemCheckEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style15
        With DbGridView.Columns("Status")
            .ColumnEdit = riItemCheckEdit
            ' A Nothing caption becomes an empty string; an existing caption is kept.
            .Caption = If(.Caption, String.Empty)
        End With
    End Sub

    ''' <summary>
    ''' Runs a second confirmed batch over the checked rows, using the same guard, progress bar and
    ''' error summary as the resign loop. For each row it loads the comprobante, finds the serie by
    ''' folio series and numeric folio, and loads the operation by OperationId. These lookups sit
    ''' outside the inner Try, so a non-numeric FolioNumber or a failed lookup ends the loop in the
    ''' outer Catch.
    ''' </summary>
    Private Sub bbiRevocar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiRegenerar.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Try
            If ObjGridSelection IsNot Nothing AndAlso ObjGridSelection.SelectedCount > 0 Then
                If MessageBox.Show(String.Format(My.Resources.Language.Cons_OblCFD_ReSign_Text1, ObjGridSelection.SelectedCount), My.Resources.Language.Cons_OblCFD_Sending_text1, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    'Inicia proceso
                    ProgressBarControl.Visible = True
                    ProgressBarControl.BringToFront()
                    ProgressBarControl.Reset()
                    ProgressBarControl.MaxValue = ObjGridSelection.SelectedCount

                    '=================================================================
                    Application.DoEvents()
                    Dim hasError As Boolean = False

                    For nRow As Integer = 0 To ObjGridSelection.SelectedCount - 1
                        Dim id As Integer = CInt(TryCast(ObjGridSelection.GetSelectedRow(nRow), DataRowView).Item("ComprobanteId"))
                        Dim bookid As Integer = CInt(TryCast(ObjGridSelection.GetSelectedRow(nRow), DataRowView).Item("ComprobanteBookId"))
                        Dim folioseries As String = TryCast(ObjGridSelection.GetSelectedRow(nRow), DataRowView).Item("Folio").ToString
                        Dim cls As CLS_ComprobanteBAL = New CLS_ComprobanteBAL()
                        Dim comprobante As CLS_ComprobanteInfo = New CLS_ComprobanteInfo()

                        comprobante.Id = id
                        comprobante.ComprobanteBookId = bookid
                        comprobante.FolioSeries = folioseries
                        comprobante = cls.GetComprobante(comprobante)

                        Dim clsSerieSign As CLS_SerieBAL = New CLS_SerieBAL()
                        Dim serie As CLS_SerieInfo = clsSerieSign.GetSeriesBySerieFolio(comprobante.FolioSeries, CInt(comprobante.FolioNumber))


                        Dim clssign As CLS_OperacionBAL = New CLS_OperacionBAL
                        Dim operacion As CLS_OperacionInfo = clssign.GetOperacion(serie, comprobante.OperationId)

                        Try

                            Dim sign As LORVAVEX.MINETRA.Satelites.Facturak.DataLayer.CLS_QRCodeDAO = New LORVAVEX.MINETRA.Satelites.Facturak.DataLayer.CLS_QRCodeDAO()
                            Dim booknumbers As String = CStr(comprobante.ComprobanteBookId)

                            ' Rows whose comprobante has no operation (OperationId of 0 or less)
                            ' pass through without a message. Among the rest, versions other than
                            ' 3.2 and 3.3 get one information message per row.
                            If Not comprobante Is Nothing AndAlso comprobante.OperationId > 0 Then
                                If comprobante.Version = "3.2" Or comprobante.Version = "3.3" Then

                                    Dim clsCodeQR As CLS_QRCodeBAL = New CLS_QRCodeBAL()

                                    comprobante.ComprobanteBookId = CInt(booknumbers)
                                Else
                                    MessageBox.Show(My.Resources.Language.Cons_OblCFD_ReSign_Text2, My.Resources.Language.Cons_OblCFD_mainPrint_text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            End If

                        Catch ex As Exception
                            ' An error in one row sets hasError and the loop continues, so the
                            ' final message reports that at least one row failed.
                            hasError = True
                            MessageBox.Show(ex.Message)
                        End Try
                        'incrementa barra
                        ProgressBarControl.PerformStep()
                        Application.DoEvents()
                    Next
                    '=================================================================
                    ProgressBarControl.Visible = False
                    If Not hasError Then
                        MessageBox.Show(My.Resources.Language.Cons_OblCFD_ReSign_Text3, My.Resources.Language.Cons_OblCFD_mainPrint_text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(My.Resources.Language.Cons_OblCFD_ReSign_Text4)
                    End If

                End If
            Else
                MessageBox.Show(My.Resources.Language.Cons_OblCFD_Cancel_text1, My.Resources.Language.Cons_OblCFD_Enviar_text5, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Language.Cons_OblCFD_Cancel_text2, ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region
End Class
