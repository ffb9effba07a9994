' A window that lists the payment receipts issued in a chosen year and month, optionally filtered
' by series, in a check-mark grid. Each receipt row is linked to the received documents that share
' its UUID. The Load handler builds shared objects that every other handler depends on: the
' check-mark selection wrapper, the invoice helper that saves and restores the grid layout and
' produces XML and PDF, and the general configuration. The form must therefore finish loading
' before any button or the closing event is used. Each handler clears bEnableEvents on entry and
' sets it back in Finally, so events raised while work is under way are ignored.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

Imports LORVAVEX.PROCNASA.GLOBAL

Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak

Imports LORVAVEX.MINETRA.WinForms.Common.Classes

Partial Public Class xFEC540112
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnEMI_STATUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_UUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn_ESTATUS_CANCELACION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTIPO_CAMBIO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents GridColumn_FECHA_PAGO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_TIPO_CAMBIO_PAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ShowXMLBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowPDFBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportToExcelBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn_IMPORTE_PAG_MXN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn_IMPORTE_PAG_USD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ShowAcusePDFBarButtonItem As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Check-mark wrapper over gGrid, created in Load and also published as gvEmisor. The XML, PDF
    ''' and Excel actions read its selection, and it is cleared after every reload of the grid.
    ''' </summary>
    Private ggridcheckmarksselection As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' Created in Load and also exposed as gInvoiceFunctions. FormClosing and the XML and PDF
    ''' buttons call it, so it is Nothing until Load has run.
    ''' </summary>
    Private gclsInvoices As CLS_Invoices
    ''' <summary>
    ''' After trimming, an empty value chooses the unfiltered queries and any other value chooses
    ''' the "WithOperation" queries.
    ''' </summary>
    Private _SerieFilter As String
    ''' <summary>
    ''' Only passed to the "Table33" query variants; the older filtered query takes the series
    ''' alone.
    ''' </summary>
    Private _OperationFilter As String

    ''' <summary>
    ''' Picks which of two window titles is shown at load time and after each reload.
    ''' </summary>
    Public Property IsReciboNet As Boolean
    Public Property ViewSeries As String

#Region "Form"

    ''' <summary>
    ''' bStart makes the setup run only once. Clearing bEnableEvents during setup keeps handlers
    ''' that test it from reacting while the lookups, spin edit and combo box are filled.
    ''' </summary>
    Private Sub xFEC540112_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Cursor = Cursors.WaitCursor

                FormNameBarStaticItem.Caption = Me.Name

                Try

                    gGrid.ShowFindPanel()
                    ' The wrapper adds the "CheckMarkSelection" column, which gView_RowStyle reads
                    ' to colour checked rows.
                    ggridcheckmarksselection = New LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection(gGrid)
                    gvEmisor = ggridcheckmarksselection

                    'Load General config
                    If gGeneralConfig Is Nothing Then
                        ' The configuration is loaded only if nothing has loaded it yet; the
                        ' reload handler repeats the same check.
                        gGeneralConfig = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL().LoadGeneralConfiguracion
                    End If

                    SetRepositoryItemGridLookUpEdit4Empresas()
                    SerieGridLookUpEdit()
                    SetRepositoryItemCheckEditSend()
                    SetRepositoryItemCheckEditComPag()

                    ' The year and the month come from today's date; the month's name is in Spanish
                    ' and title-cased, so month 3 shows as "Marzo".
                    YearSpinEdit.Value = Year(Now)
                    Dim _DateTimeInfo As System.Globalization.DateTimeFormatInfo = (New System.Globalization.CultureInfo("es-ES", False)).DateTimeFormat
                    MonthComboBoxEdit.Text = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(
                        _DateTimeInfo.GetMonthName(Month(Now)))

                    ' Makes every column's auto-filter match by substring instead of by prefix.
                    For n As Integer = 0 To Convert.ToInt32(gGrid.Columns.Count) - 1
                        gGrid.Columns.Item(n).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
                    Next

                    gclsInvoices = New CLS_Invoices
                    gInvoiceFunctions = gclsInvoices
                    ' Restores the grid layout that FormClosing saved, so the two calls act as a
                    ' pair.
                    gclsInvoices.RestoreDevexpressLayout(Me, gGrid)

                    Me.Text = IIf(IsReciboNet, "Recepción de Pago Electrónica", "Emisión de Recibos de pago")

                    'Se muestran los documentos asociados al producto PDF
                    AcusedeRecibo.Visibility = IIf(gGeneralConfig.SavePDFInDB, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

                Catch ex As Exception
                    MessageBox.Show(String.Format("Ocurrió un error al iniciar la recepción de complementos de pago. Favor de notificar a Soporte Técnico. {0}", ex.Message))
                Finally
                    ' Runs on success and on failure, so the status message, the event flag and
                    ' the cursor are always reset.
                    SetProgramMessage()
                    bEnableEvents = True
                    Cursor = Cursors.Default
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Persists the grid layout for the next Load. It relies on gclsInvoices, which is set only if
    ''' Load got that far.
    ''' </summary>
    Private Sub xFEC540112_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        gclsInvoices.SaveDevexpressLayout(Me, gGrid)

    End Sub


    ''' <summary>
    ''' A checked row wins: it turns salmon and exits early. An unchecked row with EMI_STATUS 6 gets
    ''' the orange-to-yellow gradient. For example, a checked row with status 6 still shows salmon.
    ''' Negative row handles, such as group rows, are skipped.
    ''' </summary>
    Private Sub gView_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gGrid.RowStyle

        Dim _View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.RowHandle >= 0 Then
            If CBool(_View.GetRowCellValue(e.RowHandle, _View.Columns.Item("CheckMarkSelection"))) Then
                e.Appearance.BackColor = Color.Salmon
                e.Appearance.BackColor2 = Color.SeaShell
                Exit Sub
            End If

            ' The DBNull test comes first because CInt on DBNull throws; AndAlso stops before the
            ' conversion.
            If Not IsDBNull(_View.GetRowCellValue(e.RowHandle, _View.Columns.Item("EMI_STATUS"))) AndAlso
                CInt(_View.GetRowCellValue(e.RowHandle, _View.Columns.Item("EMI_STATUS"))) = 6 Then
                e.Appearance.BackColor = Color.FromArgb(255, 200, 100)
                e.Appearance.BackColor2 = Color.LightYellow
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same salmon colouring keyed on "CheckMarkCancel", with no status fallback. It has no Handles
    ''' clause, so it runs only if attached with AddHandler.
    ''' </summary>
    Private Sub gGridCancelados_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)

        Dim _View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.RowHandle >= 0 Then
            If CBool(_View.GetRowCellValue(e.RowHandle, _View.Columns.Item("CheckMarkCancel"))) Then
                e.Appearance.BackColor = Color.Salmon
                e.Appearance.BackColor2 = Color.SeaShell
            End If
        End If

    End Sub

#End Region

#Region "Menú principal"

    ''' <summary>
    ''' Every menu handler uses the same guard: it leaves a click alone while another operation
    ''' holds bEnableEvents, and it restores the flag, the cursor and the status message in Finally.
    ''' </summary>
    Private Sub ShowXMLBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowXMLBarButtonItem.ItemClick

        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try

                SetProgramMessage("Generando Archivo XML...")
                ' The selection wrapper is passed along, so the XML is produced for the rows the
                ' user has checked.
                gclsInvoices.ShowXML(ggridcheckmarksselection, Me)

            Catch ex As Exception
                MessageBox.Show(String.Format("Problemas al generar el archivo XML. Consulte a Soporte Técnico. {0}", ex.Message))
            Finally
                SetProgramMessage()
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub ShowPDFBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowPDFBarButtonItem.ItemClick

        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try

                SetProgramMessage("Generando Archivo PDF...")
                ' Same flow as the XML item, producing PDFs for the checked rows.
                gclsInvoices.ShowPDF(ggridcheckmarksselection, Me)

            Catch ex As Exception
                MessageBox.Show(String.Format("Problemas al generar el archivo PDF. Consulte a Soporte Técnico. {0}", ex.Message))
            Finally
                SetProgramMessage()
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub ExportToExcelBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportToExcelBarButtonItem.ItemClick

        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try
                ' Nothing happens, and no message appears, unless the grid has rows and at least
                ' one is checked. The whole GridControl1 is handed to the exporter, not just the
                ' selection.
                If gGrid.RowCount > 0 AndAlso ggridcheckmarksselection.SelectedCount > 0 Then
                    SetProgramMessage("Exportando datos a Excel...")
                    CLS_Excel.ExportAndOpenExcelFile(GridControl1)
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("Problemas al mostrar los datos en Excel. Notifique a Soporte Técnico. {0}", ex.Message))
            Finally
                SetProgramMessage()
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If

    End Sub

#End Region


#Region "Inicio de la proceso de importación"

    ''' <summary>
    ''' Loads the grid for the chosen period. It validates the year and month, works out which
    ''' company database to query, fetches the issued receipts, removes the rows whose relation code
    ''' matches a payment series, and fetches the received documents for the rest. It then binds
    ''' both tables as master and detail.
    ''' </summary>
    Private Sub ShowInfoBarButtonItem_ItemClick(sender As System.Object, e As System.EventArgs) Handles SimpleButton3.Click

        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try

                ' The wait form is opened only if it is not already showing; Finally closes it.
                If Not SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.ShowWaitForm()
                End If
                SplashScreenManager1.SetWaitFormDescription("Cargando comprobantes emitidos...")

                Dim NetComprobantesDA = New CLS_ComprobanteBAL

                'Load Comprobantes Emitidos
                Dim _EmisorTable As DataTable
                Dim _Year As Integer = (Convert.ToInt32(YearSpinEdit.Value))

                ' GetMonth turns the Spanish month name chosen in the combo box into the month
                ' value used by the checks and queries.
                Dim _Month As String = GetMonth(MonthComboBoxEdit.Text)

                Me.Text = String.Format("{0} {1}", IIf(IsReciboNet, "Recepción de Pagos Electrónica", "Emisión de Recibos de pago"), MonthComboBoxEdit.Text)

                ' Years up to 2008 are rejected. Exit Sub inside Try still runs Finally, so the
                ' wait form closes and events are re-enabled.
                If _Year <= 2008 Then
                    MessageBox.Show("- Se debe especificar un año válido a partir del 2009.", "Complementos de Pago", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                If _Month <= 0 Then
                    MessageBox.Show("- Se debe especificar un mes válido.", "Complementos de Pago", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                If gGeneralConfig Is Nothing Then
                    gGeneralConfig = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL().LoadGeneralConfiguracion
                End If

                Dim SINFEmpresaId As New CLS_ProjectInfo

                ' A blank result sends the code to the project lookup below. Otherwise
                ' SINFEmpresaId stays a new, empty CLS_ProjectInfo and this string is used as the
                ' database name.
                Dim EmpresaGuardata As String = FindProjectSinfGuardata("Facturak")


                If String.IsNullOrWhiteSpace(EmpresaGuardata) = True Then

                    ' A project id of 0 falls back to CONFIG.ProjectCode.
                    If gGeneralConfig.IdSINFProject = 0 Then
                        gGeneralConfig.IdSINFProject = CInt(CONFIG.ProjectCode)
                    End If


                    Dim actauthkey As New CLS_LicenseServiceProxy
                    actauthkey.LicenseServiceActive()
                    ' The project is looked up locally first and fetched from the license service
                    ' only when the local lookup returns Nothing.
                    SINFEmpresaId = New CLS_Project().GetProjectFromSys(gGeneralConfig.IdSINFProject)

                    If SINFEmpresaId Is Nothing Then
                        SINFEmpresaId = actauthkey.GetProject(gGeneralConfig.IdSINFProject)
                    End If


                End If


                ' With version 4 configured, a project with Id > 0 supplies its EbookDatabase to
                ' the "Table33" query. Failing that, a non-blank EmpresaGuardata is used as the
                ' database, and otherwise the older query without a database runs. Any other
                ' version always uses the older query. For example, with Ver4, no project and
                ' EmpresaGuardata "X", GetComprobantesEmitidosTable33(year, month, "X") runs.
                If String.IsNullOrEmpty(_SerieFilter.Trim()) Then
                    If gGeneralConfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Ver4 Then

                        If SINFEmpresaId IsNot Nothing AndAlso SINFEmpresaId.Id > 0 Then

                            _EmisorTable = NetComprobantesDA.GetComprobantesEmitidosTable33(_Year, _Month, SINFEmpresaId.EbookDatabase)

                        ElseIf String.IsNullOrWhiteSpace(EmpresaGuardata) = False Then

                            _EmisorTable = NetComprobantesDA.GetComprobantesEmitidosTable33(_Year, _Month, EmpresaGuardata)

                        Else

                            _EmisorTable = NetComprobantesDA.GetComprobantesEmitidosTable(_Year, _Month)

                        End If
                    Else
                        _EmisorTable = NetComprobantesDA.GetComprobantesEmitidosTable(_Year, _Month)
                    End If
                Else
                    ' Same three-way choice of database as above, using the series-filtered
                    ' queries instead.
                    If gGeneralConfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Ver4 Then

                        If SINFEmpresaId IsNot Nothing AndAlso SINFEmpresaId.Id > 0 Then

                            _EmisorTable = NetComprobantesDA.GetComprobantesEmitidosWithOperationTable33(_Year, _Month, _SerieFilter, _OperationFilter, SINFEmpresaId.EbookDatabase)

                        ElseIf String.IsNullOrWhiteSpace(EmpresaGuardata) = False Then

                            _EmisorTable = NetComprobantesDA.GetComprobantesEmitidosWithOperationTable33(_Year, _Month, _SerieFilter, _OperationFilter, EmpresaGuardata)

                        Else

                            _EmisorTable = NetComprobantesDA.GetComprobantesEmitidosWithOperationTable(_Year, _Month, _SerieFilter)

                        End If
                    Else
                        _EmisorTable = NetComprobantesDA.GetComprobantesEmitidosWithOperationTable(_Year, _Month, _SerieFilter)
                    End If
                End If

                SplashScreenManager1.SetWaitFormDescription("Cargando Comprobantes recibidos...")

                Dim _OK As Boolean = False
                ' If no table came back, the grid keeps its previous data source.
                If _EmisorTable IsNot Nothing Then

                    'Se recuepran las series para COmPlementos de Pago
                    Dim _SeriesCP As DataTable = New CLS_SerieBAL().GetSeriesPAG()

                    Dim _ListCmPGxEliminar As New List(Of DataRow)
                    Dim _sdocnosrelacionados As String = String.Empty
                    'Determinar si hay facturas de devolución en saldo a favor
                    For Each _DataRowEM As DataRow In _EmisorTable.Rows
                        'Modificar signo importe de documentos Relacionados: CFDIRelacionado SaldoFavor
                        If (Not IsDBNull(_DataRowEM("EMI_CFDIRELS_CF_TIPORELACI_CAT"))) AndAlso _DataRowEM("EMI_CFDIRELS_CF_TIPORELACI_CAT").ToString() = "04" Then
                            ' Amounts go through text before being negated, so 1500 becomes -1500
                            ' in the paid amount and in both balance columns.
                            _DataRowEM("EMI_DOCREL_IMPORTE_PAGADO") = Convert.ToDouble(_DataRowEM("EMI_DOCREL_IMPORTE_PAGADO").ToString()) * -1
                            _DataRowEM("EMI_DOCREL_IMPORTE_SALDO_INS") = Convert.ToDouble(_DataRowEM("EMI_DOCREL_IMPORTE_SALDO_INS").ToString()) * -1
                            _DataRowEM("EMI_DOCREL_IMPORTE_SALDO_ANT") = Convert.ToDouble(_DataRowEM("EMI_DOCREL_IMPORTE_SALDO_ANT").ToString()) * -1
                        End If

                        ' The first series match queues the row for removal and stops the scan.
                        ' Matched rows are left out of the UUID list below.
                        For Each _DataRowCP As DataRow In _SeriesCP.Rows
                            If _DataRowEM("EMI_CFDIRELS_CF_TIPORELACI_CAT").ToString() = _DataRowCP("SERIE").ToString() Then
                                _ListCmPGxEliminar.Add(_DataRowEM)
                                _OK = True
                                Exit For
                            Else
                                _OK = False
                            End If
                        Next
                        ' An unmatched row adds its UUID, with any single quote doubled, to a
                        ' quoted comma list. For example, UUIDs A then B give " 'A' ,'B'".
                        If Not _OK Then
                            If String.IsNullOrEmpty(_sdocnosrelacionados) Then
                                _sdocnosrelacionados = String.Format(" '{0}'", _DataRowEM("EMI_UUID").ToString().Replace("'", "''"))
                            Else
                                _sdocnosrelacionados &= String.Format(" ,'{0}'", _DataRowEM("EMI_UUID").ToString().Replace("'", "''"))
                            End If
                        End If
                    Next

                    ' Fetches the received documents whose UUIDs are in that list; these become
                    ' the detail rows.
                    Dim _RecieptsT1 As DataTable = New CLS_RecepcionPagosBAL().GetComprobantesByUUIDs(_sdocnosrelacionados, CLS_ComprobanteInfo.eCFDDirection.Recibido)

                    ' Rows are removed only after the For Each above has finished, because
                    ' removing them from Rows during that enumeration would break it.
                    For Each EliminarDataRow As DataRow In _ListCmPGxEliminar
                        _EmisorTable.Rows.Remove(EliminarDataRow)
                    Next

                    ' A result with no columns gets an EMI_UUID column so the relation below can
                    ' still be built.
                    If _RecieptsT1.Columns.Count = 0 Then _RecieptsT1.Columns.Add("EMI_UUID", Type.GetType("System.String"))

                    If _EmisorTable.Columns.Contains("EMI_STATUS") Then

                        If Not _EmisorTable.Columns.Contains("EMI_STATUS4CONCEPTS") Then
                            _EmisorTable.Columns.Add("EMI_STATUS4CONCEPTS", GetType(String))
                        End If

                        ' Rows with a DBNull status keep an empty EMI_STATUS4CONCEPTS; every other
                        ' row gets the text from GetEstatusCancelacion.
                        For Each _DataRow As DataRow In _EmisorTable.Rows
                            If Not IsDBNull(_DataRow("EMI_STATUS")) Then
                                _DataRow("EMI_STATUS4CONCEPTS") = CLS_CancelacionCFDI.GetEstatusCancelacion(_DataRow("EMI_STATUS"))
                            End If
                        Next

                    End If

                    ' "Comprobantes" is the name used below to choose the grid's data source.
                    _EmisorTable.TableName = "Comprobantes"
                    _RecieptsT1.TableName = "Recibos"

                    Dim _DataSetEmisor As New DataSet("dsComplementosPago")
                    _DataSetEmisor.Tables.Add(_EmisorTable)
                    _DataSetEmisor.Tables.Add(_RecieptsT1)

                    ' createConstraints is False, so no unique or foreign-key constraints are
                    ' added. Duplicate UUIDs among issued receipts and received rows without a
                    ' parent are both accepted. The grid shows matching received rows as the
                    ' "Pagos" detail of each receipt.
                    Dim _Relations As DataRelation = New DataRelation("Pagos", _EmisorTable.Columns("EMI_UUID"),
                                                                      _RecieptsT1.Columns("EMI_UUID"), False)

                    _DataSetEmisor.Relations.Add(_Relations)
                    GridControl1.DataSource = _DataSetEmisor.Tables("Comprobantes")

                End If

            Catch ex As Exception
            Finally
                ' Clearing the check marks keeps a selection made on the old data from applying to
                ' the newly loaded rows. This also runs on the validation exits above.
                ggridcheckmarksselection.ClearSelection()
                SetProgramMessage()
                If SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.CloseWaitForm()
                End If
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If

    End Sub

#End Region


End Class
