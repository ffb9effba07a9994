''' <summary>
''' Lists pending operations in a grid with checkbox row selection and runs actions on the checked
''' rows: bulk CFD creation, a preview selector, addenda editing and a linked book viewer. Form_Load
''' reads the user's permissions to enable toolbar buttons. LoadComboValues then fills the combo,
''' warns about series near their last folio and fetches the pending operations table, which
''' LoadGridData binds through a filtered DataView. Each row action reads the operation id and
''' series from a selected DataRowView, then resolves the series, voucher type and operation through
''' the business-layer classes, and clears the selection when done. The bulk and preview actions
''' share the progress control, which is kept centered on resize.
''' </summary>
Public Class xFEC500010

#Region "Miembros"

    ''' <summary>
    ''' Guards the addenda handler against re-entry; it starts True so the first click runs, is
    ''' cleared while work runs, and is reset to True in its Finally block.
    ''' </summary>
    Dim _initializing As Boolean = True

    ''' <summary>
    ''' Checkbox selection over ClientesView; every row action reads its selected rows from it and
    ''' clears it afterwards.
    ''' </summary>
    Dim _gridSelection As GridCheckMarksSelection

    ''' <summary>
    ''' In-memory pending operations table; it is replaced on each LoadComboValues call and is the
    ''' source of the DataView built by LoadGridData.
    ''' </summary>
    Private mlyClientesDataTable As DataTable
#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Positional permission flags; LoadPermissions maps indexes 0 to 4 onto toolbar buttons.
    ''' </summary>
    Private mlyPermisos As LORVAVEX.EVRERA.Classes.CLS_PERMISOS

#End Region

#Region " Eventos "

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Permissions come first so buttons are enabled or disabled before data loads;
        ' LoadComboValues also binds the grid, so the selection helper is created after it.
        Call LoadPermissions()
        Call LoadComboValues()
        _gridSelection = New GridCheckMarksSelection(ClientesView)
        XtraProgressControl.Visible = False
        Call SetXtraProgressControlLocation()
        BarStaticItem3.Caption = "" & My.Application.Info.Version.ToString()

        ' Every column's auto-filter row matches by substring rather than the default condition.
        For I = 0 To ClientesView.Columns.Count - 1
            ClientesView.Columns.Item(I).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next

        ' Runs after the columns are configured; Form_Closing writes the layout back with
        ' SaveDevexpressLayout.
        Call RestoreDevexpressLayout(Me, ClientesView)
    End Sub

    Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Call SaveDevexpressLayout(Me, ClientesView)
    End Sub

    Private Sub NuevoClienteBtn_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem1.ItemClick
        ' Bound to BarLargeButtonItem1. After the new-operation flow, LoadComboValues fetches the
        ' table again so the grid reflects any new operation.
        Call PerformMenuNuevaOperacionClick(String.Empty, String.Empty)
        _gridSelection.ClearSelection()
        Call LoadComboValues()
    End Sub

    Private Sub BarLargeButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem5.ItemClick
        Try

            ' Only the first checked row is used, even when several are checked.
            If _gridSelection.SelectedCount > 0 Then
                Dim intOperacionId As Integer = CType(_gridSelection.GetSelectedRow(0), DataRowView)("")
                Dim strSerie As String = CType(_gridSelection.GetSelectedRow(0), DataRowView)("")

                Dim lserie As CLS_SerieInfo = (New MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL).GetSeriesBySerie(strSerie)

                Dim l_operacion = (New CLS_OperacionBAL).GetOperacion(lserie, intOperacionId)

                ' The viewer opens only when the series is linked to a book; otherwise the click
                ' does nothing visible and the selection stays as it was.
                If lserie.BookId > 0 Then
                    Dim _bookView As New MINETRA.WinForms.eBook.xEBC110014
                    _bookView.BookId = lserie.BookId
                    ' The operation id serves as the book's document number.
                    _bookView.DocumentNumber = intOperacionId
                    _bookView.OnlyOneDocument = True
                    _bookView.ShowDialog()

                    _gridSelection.ClearSelection()
                    Call LoadComboValues()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message())
        End Try
    End Sub

    Private Sub MlyCrearTodos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem6.ItemClick
        Try
            If (_gridSelection IsNot Nothing) AndAlso _gridSelection.SelectedCount > 0 Then
                Dim l_operacionBal As New CLS_OperacionBAL,
                    lserieBal As New MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL,
                    l_tipoComprobanteBal As New CLS_TipoComprobanteBAL,
                    l_operacion As CLS_OperacionInfo,
                    l_tipoComprobanteInfo As CLS_TipoComprobanteInfo,
                    l_serie As CLS_SerieInfo, intOperacionId As Integer, strSerie As String

                Dim frm_fechaCfd As xFEC520010,
                    pDialogResult As DialogResult,
                    pSelectedDate As DateTime

                ' The general configuration decides whether the user picks the invoice date;
                ' otherwise the date is now and the flow proceeds as if OK had been pressed.
                If New MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion.MostrarFhaGenerarCFD Then
                    frm_fechaCfd = New xFEC520010
                    pDialogResult = frm_fechaCfd.ShowDialog(Me)
                    pSelectedDate = frm_fechaCfd.SelectedDate
                Else
                    pDialogResult = Windows.Forms.DialogResult.OK
                    pSelectedDate = DateTime.Now
                End If

                ' Cancelling the date dialog skips all work; the Finally block still clears the
                ' selection.
                If (pDialogResult = Windows.Forms.DialogResult.OK) Then
                    XtraProgressControl.Visible = True
                    XtraProgressControl.BringToFront()
                    XtraProgressControl.Reset()
                    ' One step per checked row, e.g. 5 checked rows give a maximum of 5 and five
                    ' PerformStep calls; DoEvents lets the control repaint during the synchronous
                    ' loop.
                    XtraProgressControl.MaxValue = _gridSelection.SelectedCount
                    Application.DoEvents()

                    Dim intSelectedCount As Integer

                    ' Each row is resolved on its own. An exception in any row jumps to Catch and
                    ' stops the remaining rows, while rows already processed keep their results.
                    For intSelectedCount = 0 To _gridSelection.SelectedCount - 1
                        intOperacionId = CType(_gridSelection.GetSelectedRow(intSelectedCount), DataRowView)("")
                        strSerie = CType(_gridSelection.GetSelectedRow(intSelectedCount), DataRowView)("")
                        l_serie = lserieBal.GetSeriesBySerie(strSerie)
                        l_tipoComprobanteInfo = l_tipoComprobanteBal.GetTipoComprobante(l_serie.OperationType)

                        l_operacion = l_operacionBal.GetOperacion(l_serie, intOperacionId)

                        l_operacion.InvoiceDate = pSelectedDate
                        l_operacion.TipoComprobante = l_tipoComprobanteInfo

                        ' The addenda is chosen from the receptor RFC, the voucher's operation
                        ' type and the order number, so TipoComprobante must be assigned before
                        ' this call.
                        Dim pAddenda = CLS_Addenda.SelectAddenda(l_operacion.Receptor.Rfc, CStr(l_operacion.TipoComprobante.TipoOperacion), l_operacion.NumeroOrden)

                        ' A result above zero counts as success, and the row's column is set to 1
                        ' in the in-memory table; failed rows are left unchanged.
                        If l_operacionBal.CreateCfdWithLorvavexLibrary(l_operacion, pAddenda) > 0 Then
                            CType(_gridSelection.GetSelectedRow(intSelectedCount), DataRowView)("") = 1
                        End If

                        XtraProgressControl.PerformStep()
                        Application.DoEvents()
                    Next
                    XtraProgressControl.Visible = False
                    _gridSelection.ClearSelection()
                    ' Rebinds the same in-memory table without fetching it again, applying the
                    ' Estado filter anew.
                    LoadGridData()
                    System.Windows.Forms.MessageBox.Show("El proceso de timbrado ha finalizado, revise el estado de las operaciones generadas.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                System.Windows.Forms.MessageBox.Show("Debe seleccionar al menos un registro")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message())
        Finally
            ' Runs even after an error, so the progress control never stays visible and stale
            ' checks are dropped.
            XtraProgressControl.Visible = False
            _gridSelection.ClearSelection()
        End Try
    End Sub

    Private Sub MlyExportar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem2.ItemClick
        MINETRA.WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(ClientesGrid)
    End Sub

    Private Sub EditarAddendaBtn_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExaminarPbjtoBtn.ItemClick
        ' A click that arrives while a previous one is still running is ignored.
        If _initializing Then
            _initializing = False
            Me.Cursor = Cursors.WaitCursor

            Try
                If (_gridSelection IsNot Nothing) AndAlso _gridSelection.SelectedCount > 0 Then
                    Dim l_operacionInfo As CLS_OperacionInfo,
                        l_serieBal As New MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL,
                        l_operacionBal = New CLS_OperacionBAL,
                        l_serie As CLS_SerieInfo, intOperacionId As Integer, strSerie As String,
                        l_tipoComprobanteBal As New CLS_TipoComprobanteBAL,
                        l_tipoComprobanteInfo As CLS_TipoComprobanteInfo

                    intOperacionId = CType(_gridSelection.GetSelectedRow(0), DataRowView)("")
                    strSerie = CType(_gridSelection.GetSelectedRow(0), DataRowView)("")
                    l_serie = l_serieBal.GetSeriesBySerie(strSerie)
                    l_tipoComprobanteInfo = l_tipoComprobanteBal.GetTipoComprobante(l_serie.OperationType)

                    l_operacionInfo = l_operacionBal.GetOperacion(l_serie, intOperacionId)
                    ' The voucher type is attached before SelectAddenda, which reads its
                    ' TipoOperacion.
                    l_operacionInfo.TipoComprobante = l_tipoComprobanteInfo

                    Dim addenda = CLS_Addenda.SelectAddenda(
                         l_operacionInfo.Receptor.Rfc,
                         CStr(l_operacionInfo.TipoComprobante.TipoOperacion),
                         l_operacionInfo.NumeroOrden
                    )

                    ' The edit form receives the operation together with the addenda chosen for
                    ' it.
                    Call CLS_Addenda.PerformAddendaEditForm(l_operacionInfo, addenda)

                Else
                    System.Windows.Forms.MessageBox.Show("Debe seleccionar una operación")
                End If
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(String.Format("Error al crear la impresión previa: {0}", ex.Message))
            Finally
                _gridSelection.ClearSelection()
                _initializing = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnPreviewSelector_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BitacoraBtn.ItemClick
        Try
            Dim l_operacionBal As New CLS_OperacionBAL,
                lserieBal As New MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL,
                l_tipoComprobanteBal As New CLS_TipoComprobanteBAL,
                l_operacion As CLS_OperacionInfo,
                l_tipoComprobanteInfo As CLS_TipoComprobanteInfo,
                l_serie As CLS_SerieInfo

            XtraProgressControl.Visible = True
            XtraProgressControl.BringToFront()
            XtraProgressControl.Reset()
            ' The maximum is the checked count, but only the first row is previewed and stepped.
            XtraProgressControl.MaxValue = _gridSelection.SelectedCount
            Application.DoEvents()
            If _gridSelection.SelectedCount > 0 Then
                Dim strOperacionId As String = CType(_gridSelection.GetSelectedRow(0), DataRowView)("")
                Dim strSerie As String = CType(_gridSelection.GetSelectedRow(0), DataRowView)("")

                l_serie = lserieBal.GetSeriesBySerie(strSerie)
                l_tipoComprobanteInfo = l_tipoComprobanteBal.GetTipoComprobante(l_serie.OperationType)

                ' The id is read as a string here and converted with CInt, so a non-numeric value
                ' reaches the Catch block.
                l_operacion = l_operacionBal.GetOperacion(l_serie, CInt(strOperacionId))

                ' The preview uses the current time as the invoice date.
                l_operacion.InvoiceDate = Now
                l_operacion.TipoComprobante = l_tipoComprobanteInfo

                CLS_FacturaPreview.ShowPreviewSelector(l_operacion, l_serie, l_tipoComprobanteInfo)

                XtraProgressControl.PerformStep()
                Application.DoEvents()
            Else
                System.Windows.Forms.MessageBox.Show("Debe seleccionar al menos un registro")
            End If
            XtraProgressControl.Visible = False
            _gridSelection.ClearSelection()
        Catch ex As Exception
            MessageBox.Show(String.Format("{0}", ex.Message))
        Finally
            XtraProgressControl.Visible = False
            _gridSelection.ClearSelection()
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ClientesView.ShowFindPanel()
        Catch ex As Exception
            MessageBox.Show("No se puede desplegar el panel de búsqueda. " + ex.Message)
        End Try
    End Sub

    Private Sub BarLargeButtonItem6_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AjustesFoliosBtn.ItemClick
        ' Closing raises FormClosing, which saves the grid layout.
        Me.Close()
    End Sub

    Private Sub BarLargeButtonItem5_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles EditarAddendaBtn.ItemClick
        System.Diagnostics.Process.Start(String.Empty)
    End Sub

#End Region


#Region " Metodos Privados "

    ''' <summary>
    ''' Fills mlyPermisos and enables one button per index. If the business layer returns Nothing,
    ''' the buttons keep their designer state; an error only shows a message.
    ''' </summary>
    Private Sub LoadPermissions()
        Try
            Dim l_permissionBal As New MINETRA.Satelites.Facturak.BusinessLayer.CLS_PermissionBAL

            mlyPermisos = l_permissionBal.GetUserPermissionsOverFacturak

            If Not mlyPermisos Is Nothing Then
                BarLargeButtonItem1.Enabled = mlyPermisos(0)
                BarLargeButtonItem5.Enabled = mlyPermisos(1)
                BitacoraBtn.Enabled = mlyPermisos(2)
                ExaminarPbjtoBtn.Enabled = mlyPermisos(3)
                BarLargeButtonItem6.Enabled = mlyPermisos(4)
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("No se pueden cargar los permisos. {0}", ex.Message))
        End Try
    End Sub

    Private Sub LoadComboValues()
        Dim operacionSerieInfo As CLS_SerieInfo
        Try
            Dim tipoComprobanteList As List(Of CLS_TipoComprobanteInfo) = New CLS_TipoComprobanteBAL().GetTiposComprobante()
            Dim itemsCollection As DevExpress.XtraEditors.Controls.ComboBoxItemCollection = SerieCmb.Properties.Items
            itemsCollection.BeginUpdate()
            For Each tipoComprobante In tipoComprobanteList
                itemsCollection.Add(tipoComprobante.Descripcion)
            Next

            itemsCollection.EndUpdate()

            ' Each series is fetched again by Id to get its folio counters before the
            ' remaining-folio check.
            Dim serieBal As New MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL

            Dim List As List(Of CLS_SerieInfo) = serieBal.GetSeries()
            Dim FolioFinal As Integer
            For Each Serieinfo As CLS_SerieInfo In List
                operacionSerieInfo = serieBal.GetSerie(Serieinfo.Id)
                ' The Double result 0.9 × LastFolio is converted to Integer with banker's
                ' rounding. For example, LastFolio 1000 gives 900, so when NextFolio is 901 the
                ' warning reports 100 folios left; LastFolio 1005 gives 904.5, which rounds to
                ' 904.
                FolioFinal = operacionSerieInfo.LastFolio * (-0.1) + operacionSerieInfo.LastFolio
                ' The warning fires only on exact equality, i.e. when the last used folio is
                ' exactly that 90 percent mark, not on every folio after it.
                If FolioFinal = operacionSerieInfo.NextFolio - 1 Then
                    Call System.Windows.Forms.MessageBox.Show(String.Format("La serie '{0}' tiene:{1}(e) folios. " & vbNewLine & "Verifique que esta serie aún esté vigente", operacionSerieInfo.Serie.ToString.Trim, operacionSerieInfo.LastFolio - FolioFinal), "Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Next

            Dim operacionBal As New CLS_OperacionBAL

            ' Replaces the cached table with a fresh fetch; LoadGridData then binds it.
            mlyClientesDataTable = operacionBal.GetOperacionesPendientesTable(String.Empty, Nothing)
            Call LoadGridData()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub LoadGridData()
        Try
            ' Detaching the source first makes the grid drop its old binding before a new DataView
            ' is attached.
            ClientesGrid.DataSource = Nothing
            Application.DoEvents()
            Dim dv As New DataView(mlyClientesDataTable)
            ' Operations whose Estado is 3 are hidden from the grid but stay in the table.
            dv.RowFilter = "Estado <> 3"
            ClientesGrid.DataSource = dv
            Application.DoEvents()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("No se pueden cargar los datos. {0}", ex.Message))
        End Try
    End Sub

    Private Sub mrnClientesWindow_ClientSizeChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps the progress control centered whenever the form is resized.
        Call SetXtraProgressControlLocation()
    End Sub

    Private Sub SetXtraProgressControlLocation()
        ' The division yields a Double that is implicitly rounded into the Integer property; e.g.
        ' a client height of 600 and a control height of 50 give a Top of 275.
        XtraProgressControl.Top = (Me.ClientSize.Height / 2) - (XtraProgressControl.Height / 2)
        XtraProgressControl.Left = (Me.ClientSize.Width / 2) - (XtraProgressControl.Width / 2)
    End Sub

#End Region

End Class
