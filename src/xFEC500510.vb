' A Windows form for finding an invoice that is waiting to be processed, reviewing its customer
' data, editing its payment fields and saving them back. Loading the form builds the connection
' string once, creates the shared data-access object, loads the invoice header table and the
' payment-form and payment-method catalogs, and locks the display-only fields. A search on the
' first tab (by typed key or F4 help) copies the matched header row into geioEditableOperation,
' and the data-access object completes it. Its values then fill the detail tab, where five
' controls stay editable. Processing validates those five, writes them back, reloads the header
' table and returns to the search tab.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.PROCNASA
Imports DevExpress.XtraEditors.Repository
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataLayer.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
''' <summary>
''' Form with two tabs: tpEditar for searching and tpDetalles for editing, where the process button
''' is only meant to act after a search has loaded an invoice.
''' </summary>
Public Class xFEC500510

#Region "Constants"

    Public Const ProgramName As String = "InterfaseAlpha"
    Public Const SectionName As String = "ProcessFacturas"

#End Region

#Region "Declarations"

    ''' <summary>
    ''' Connection descriptor returned by CLS_DatabaseConnection; set once, together with
    ''' strConnection, in __makeBuscarFactcon.
    ''' </summary>
    Private dbInternalBook As CLS_DatabaseConnectionInfo
    ''' <summary>
    ''' Stays empty until __makeBuscarFactcon fills it; every data-access object in this form is
    ''' built from it, so that method must run first.
    ''' </summary>
    Private strConnection As String = String.Empty

    ''' <summary>
    ''' Shared data-access object created in fillFactCombos and used only by createFacturasDt; the
    ''' search and process handlers each build their own instance from the same connection string.
    ''' </summary>
    Private myGenericSQLInterface As CLS_GenericSQLInterfaseDAO
    ''' <summary>
    ''' Invoice currently being edited: set by btnEditarMaster_Click and read back by
    ''' tblbtnProcessText_ItemClick, so its state carries over from search to processing.
    ''' </summary>
    Private geioEditableOperation As CLS_InterfaseGenericOperationInfo = Nothing

    ''' <summary>
    ''' Header rows of invoices that can still be edited; column Expr5 is the search key.
    ''' createFacturasDt replaces the whole table each time it runs.
    ''' </summary>
    Private dtFacturasCabeceros As DataTable
    ''' <summary>
    ''' Catalog table bound to cboTerminoOperacion and also shown by the payment-form help.
    ''' </summary>
    Private dtFormasPago As DataTable
    ''' <summary>
    ''' Catalog table bound to cboTiempoEntrega and also shown by the payment-method help.
    ''' </summary>
    Private dtMetodosPago As DataTable

#End Region

#Region "Form's Constructors"

    ''' <summary>
    '''   Creates a new instance of this class.
    ''' </summary>
    Public Sub New()

        'Esta llamada es exigida por el Diseñador de Windows Forms.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#End Region

#Region "Methods"

    Private Sub __ePress(ByVal sender As Object, _
                         ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                          Handles Me.KeyPress

        ' Enter moves focus to the next control in tab order, the same way Tab does.
        If e.KeyChar = Chr(Keys.Return) Then
            Me.ProcessTabKey(True)
        End If

    End Sub

    Private Sub xFEC500510_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' The wait cursor covers the database loads in fillFactCombos; Finally puts the
            ' default cursor back even when loading fails.
            Me.Cursor = Cursors.WaitCursor

            ' Must run before anything that reads dtFacturasCabeceros or the catalog tables,
            ' because it creates the connection, the shared data-access object and all three
            ' tables.
            Call fillFactCombos()

            '-- Establecer controles y datos en pantalla -------------------------------
            Call SetInitialStateControls()

            '-- Establecer información en el bo`tom bar -------------------------------
            Me.bsiInfo.Caption = Me.Name
            ' Status bar shows the form name and the application's product version; the other two
            ' panels start blank.
            Me.bsiRecordMode.Caption = Application.ProductVersion
            Me.bsiModifiedMode.Caption = String.Empty
            Me.bsiMessages.Caption = String.Empty
            Me.txtBuscaRFC.Focus()

        Catch ex As Exception
            ' Any load failure is shown to the user and the form stays open with whatever data was
            ' loaded before the error.
            MessageBox.Show("Ha ocurrido un error al cargar la pantalla:" & ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            Me.txtBuscaRFC.Focus()
        End Try
    End Sub

    Private Sub txtBuscaRFC_DoubleClick(sender As Object, e As EventArgs) Handles txtBuscaRFC.DoubleClick

        ' The flag is lowered while the help window is open, so a second double-click raised
        ' during that time does not open another window; it is raised again afterwards.
        If __diaNoCapturaF4 Then
            __diaNoCapturaF4 = False
            Call __ayudaF4()
            __diaNoCapturaF4 = True
        End If

    End Sub

    Private Sub txtBuscaRFC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBuscaRFC.GotFocus
        bsiMessages.Caption = "Presione la tecla F4 para consultar ayuda ..."
    End Sub

    Private Sub txtBuscaRFC_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBuscaRFC.LostFocus
        bsiMessages.Caption = String.Empty
    End Sub

    Private Sub txtBuscaRFC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRFC.KeyDown

        ' F4 opens help without checking the flag; the flag is still lowered during the call, so a
        ' double-click raised meanwhile is ignored.
        If e.KeyCode = Keys.F4 Then
            __diaNoCapturaF4 = False
            Call __ayudaF4()
            __diaNoCapturaF4 = True
        End If

    End Sub

    Private Sub txtFoP_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Same re-entry guard as the search box, using the payment-form catalog.
        If __diaNoCapturaF4 Then
            __diaNoCapturaF4 = False
            Call __ayudaFoP()
            __diaNoCapturaF4 = True
        End If

    End Sub

    Private Sub txtFoP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        bsiMessages.Caption = "Presione la tecla F4 para ayuda ..."
    End Sub

    Private Sub txtFoP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        bsiMessages.Caption = String.Empty
    End Sub

    Private Sub txtFoP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.F4 Then
            __diaNoCapturaF4 = False
            Call __ayudaFoP()
            __diaNoCapturaF4 = True
        End If

    End Sub

    Private Sub txtMPG_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Same re-entry guard, using the payment-method catalog.
        If __diaNoCapturaF4 Then
            __diaNoCapturaF4 = False
            Call __ayudaMpG()
            __diaNoCapturaF4 = True
        End If

    End Sub

    Private Sub txtMpG_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        bsiMessages.Caption = "Presione la tecla F4 para ayuda ..."
    End Sub

    Private Sub txtMPG_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        bsiMessages.Caption = String.Empty
    End Sub

    Private Sub txtMpG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.F4 Then
            __diaNoCapturaF4 = False
            Call __ayudaMpG()
            __diaNoCapturaF4 = True
        End If

    End Sub

    ''' <summary>
    ''' Finds the typed key in the cached header table, builds an operation from that row, asks the
    ''' data-access object for the full editable record, then fills the detail tab and switches to
    ''' it.
    ''' </summary>
    Private Sub btnEditarMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditarMaster.Click

        Dim strSQL As String
        Dim drFactura As DataRow
        Dim drFacturas As DataRow()
        Dim myDA As New CLS_GenericSQLInterfaseDAO(Me.strConnection)

        Try

            If Me.txtBuscaRFC.Text.Trim() <> String.Empty Then

                ' Single quotes are doubled so the value stays a literal inside the Select filter;
                ' for example O'Neil becomes Expr5 = 'O''Neil'.
                strSQL = String.Format("Expr5 = '{0}'", Me.txtBuscaRFC.Text.Replace("'", "''"))
                drFacturas = Me.dtFacturasCabeceros.Select(strSQL)

                ' Select returns an empty array when nothing matches; if several rows share the
                ' key, only the first is used.
                If drFacturas IsNot Nothing AndAlso drFacturas.Length > 0 Then

                    drFactura = drFacturas(0)

                    Me.geioEditableOperation = New CLS_InterfaseGenericOperationInfo()
                    ' Each column is read with DBNull replaced by an empty string before
                    ' conversion; a conversion failure here ends in the Catch below and is shown
                    ' as a search error.
                    Me.geioEditableOperation.Id = CInt(IIf(Not IsDBNull(drFactura("Id")), drFactura("Id"), String.Empty))
                    Me.geioEditableOperation.NumeroControl = CStr(IIf(Not IsDBNull(drFactura("Expr5")), drFactura("Expr5"), String.Empty))
                    Me.geioEditableOperation.NumeroOrden = CStr(IIf(Not IsDBNull(drFactura("NumeroOrden")), drFactura("NumeroOrden"), String.Empty))
                    Me.geioEditableOperation.NumeroRemision = IIf(Not IsDBNull(drFactura("NumeroRemision")), drFactura("NumeroRemision"), String.Empty)
                    Me.geioEditableOperation.Serie.Serie = CStr(IIf(Not IsDBNull(drFactura("Serie")), drFactura("Serie"), String.Empty))
                    Me.geioEditableOperation.FechaFactura = CDate(IIf(Not IsDBNull(drFactura("FechaFactura")), drFactura("FechaFactura"), String.Empty))

                    ' The returned object replaces the one built above; if Nothing comes back, the
                    ' form stays unchanged and no message is shown.
                    Me.geioEditableOperation = myDA.GetEditableGenericSQLOperation(Me.geioEditableOperation)

                    If Me.geioEditableOperation IsNot Nothing Then

                        ' Bindings are cleared so that the direct Text assignments below are not
                        ' overwritten by earlier bindings.
                        Call clearAllDataBindings()

                        ' Control names do not describe what they hold (this one receives the
                        ' customer RFC); this mapping decides what each control shows, and five of
                        ' these controls are read back when processing.
                        Me.txtNumeroIntMTO.Text = Me.geioEditableOperation.Receptor.Rfc
                        Me.txtNumeroExtMTO.Text = Me.geioEditableOperation.Receptor.RazonSocial
                        Me.txtCambiaCalleKey.Text = Me.geioEditableOperation.Receptor.DomicilioFical.Calle
                        Me.txtEmail.Text = Me.geioEditableOperation.Receptor.DomicilioFical.noExterior
                        Me.txtNumCtaPago.Text = Me.geioEditableOperation.Receptor.DomicilioFical.noInterior
                        Me.txtCondiciones.Text = Me.geioEditableOperation.Receptor.DomicilioFical.Referencia
                        Me.txtNoSerie.Text = Me.geioEditableOperation.Receptor.DomicilioFical.Colonia
                        Me.txtURL.Text = Me.geioEditableOperation.Receptor.DomicilioFical.Localidad
                        Me.txtUsoCFDI.Text = Me.geioEditableOperation.Receptor.DomicilioFical.Municipio
                        Me.txtObservacionesMarco3.Text = Me.geioEditableOperation.Receptor.DomicilioFical.Estado
                        Me.txtObservacionesMarco2.Text = Me.geioEditableOperation.Receptor.DomicilioFical.Pais
                        Me.txtObservacionesMarco1.Text = Me.geioEditableOperation.Receptor.DomicilioFical.CodigoPostal
                        Me.txtMoneda.Text = Me.geioEditableOperation.Observaciones1
                        Me.txtTipoCambio.Text = Me.geioEditableOperation.Observaciones2
                        Me.txtCondiCred.Text = Me.geioEditableOperation.Observaciones3
                        Me.txtObservacionesMTO.Text = Me.geioEditableOperation.Observaciones4
                        Me.txtDireccionALT.Text = Me.geioEditableOperation.FolioSerie
                        Me.txtImporteMTO.Text = Me.geioEditableOperation.CondicionesPago
                        Me.txtImporteOPC.Text = Me.geioEditableOperation.NumCtaPago
                        Me.txtMargenFactOPC.Text = Me.geioEditableOperation.Receptor.Email
                        Me.cboTerminoOperacion.Text = Me.geioEditableOperation.FormaPago
                        Me.cboTiempoEntrega.Text = Me.geioEditableOperation.MetodoPago

                        ' The process button and detail tab are enabled only once an invoice has
                        ' loaded; selecting the tab also raises SelectedPageChanged, which enables
                        ' the button as well.
                        tblbtnProcessText.Enabled = True
                        tpDetalles.PageEnabled = True

                        tcMain.SelectedTabPage = tpDetalles
                        cboTerminoOperacion.Focus()
                    End If

                Else
                    MessageBox.Show("No se encontró la factura indicada.", "Búsqueda de facturas...", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                End If

            Else
                MessageBox.Show("Es necesario indicar la factura a buscar.", "Búsqueda de facturas...", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                txtBuscaRFC.Focus()
            End If

        Catch ex As Exception

            ' Errors from the filter, the conversions or the data-access call all end up in this
            ' one message.
            MessageBox.Show("Ha ocurrido un error en la búsqueda :" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the editable fields, copies them into the loaded operation, saves it, refreshes
    ''' the header table and returns the form to the search state.
    ''' </summary>
    Private Sub tblbtnProcessText_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                            Handles tblbtnProcessText.ItemClick

        Dim myDA As New CLS_GenericSQLInterfaseDAO(Me.strConnection)

        Try

            If verifySelectedDataBeforeInsert() Then

                ' Checked because switching tabs can enable the button before any search has
                ' loaded an invoice.
                If Me.geioEditableOperation IsNot Nothing Then

                    ' Only these five values come from the form; every other field keeps what
                    ' GetEditableGenericSQLOperation returned. Combo Text holds the
                    ' INV_Descripcion display value.
                    Me.geioEditableOperation.FormaPago = cboTerminoOperacion.Text
                    Me.geioEditableOperation.CondicionesPago = txtImporteMTO.Text
                    Me.geioEditableOperation.MetodoPago = cboTiempoEntrega.Text
                    Me.geioEditableOperation.NumCtaPago = txtImporteOPC.Text
                    Me.geioEditableOperation.Receptor.Email = txtMargenFactOPC.Text

                    myDA.UpdateEditableInvoiceToProcess(geioEditableOperation)

                    ' Reloads the header table so the next search and F4 help see the database as
                    ' it is after this update.
                    Call createFacturasDt()

                    tblbtnProcessText.Enabled = False
                    tpDetalles.PageEnabled = False

                    ' Selecting tpEditar also raises SelectedPageChanged, which keeps the button
                    ' disabled.
                    tcMain.SelectedTabPage = tpEditar
                    txtBuscaRFC.Text = String.Empty
                    txtBuscaRFC.Focus()
                End If

            End If

        Catch ex As Exception

            MessageBox.Show("Ha ocurrido el siguiente error en la búsqueda :" + ex.Message)
        End Try
    End Sub

    Private Sub tcmMain_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) _
                                            Handles tcMain.SelectedPageChanged
        ' Any page other than tpEditar enables the button, whether or not an invoice is loaded.
        If e.Page Is tpEditar Then
            tblbtnProcessText.Enabled = False
        Else
            tblbtnProcessText.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the connection string first, then the shared data-access object, then the
    ''' header table that depends on it, then the two catalogs. An exception skips the remaining
    ''' steps and is only shown as a message.
    ''' </summary>
    Private Sub fillFactCombos()

        Try

            Call __makeBuscarFactcon()
            myGenericSQLInterface = New CLS_GenericSQLInterfaseDAO(Me.strConnection)
            Call createFacturasDt()

            '// Catalogo de Formas de Pago ----------------
            Dim myCatalogos As New CLS_CatalogosBAL
            dtFormasPago = myCatalogos.GetFormasPagoTable()
            dtMetodosPago = myCatalogos.GetMetodosPagoTable()
            '// ==== Combo de Formas de Pago ==================

            Me.cboTerminoOperacion.DataSource = dtFormasPago
            ' With INV_Descripcion as the display member, the combo's Text is the description;
            ' that text is what gets saved and what is compared with "01".
            Me.cboTerminoOperacion.DisplayMember = "INV_Descripcion"
            '// ==== Combo de tipo Método de Pago =========
            Me.cboTiempoEntrega.DataSource = dtMetodosPago
            Me.cboTiempoEntrega.DisplayMember = "INV_Descripcion"
            ' The account-number field starts disabled and empty;
            ' cboTiempoEntrega_SelectedIndexChanged enables it for any method other than "01".
            Me.txtImporteOPC.Enabled = False
            Me.txtImporteOPC.Text = String.Empty

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Needs myGenericSQLInterface from fillFactCombos; it is called at load, before each F4 search
    ''' help and after each update.
    ''' </summary>
    Private Sub createFacturasDt()
        dtFacturasCabeceros = myGenericSQLInterface.GetEditableInvoicesToProcess()
    End Sub


    Private Sub __ayudaF4()

        ' Reloaded before the picker opens, so the list includes changes made since the form
        ' loaded.
        createFacturasDt()

        Dim drFacturas As DataRow = Funciones.ayudaF4x_(Me.dtFacturasCabeceros, String.Empty, _
                      "Facturas de Venta", "Expr5", "Rfc", "Cliente", "Fecha", _
                      "Factura", "DatoT7", "NS", "Almacen")

        ' Nothing means the help was closed without a choice, and the search box is left as it
        ' was.
        If Not drFacturas Is Nothing Then
            Me.txtBuscaRFC.Text = drFacturas("Expr5").ToString()
            Me.txtBuscaRFC.Properties.Tag = drFacturas("AVS_key")
        End If

    End Sub

    Private Sub __ayudaFoP()

        ' Shows the payment-form catalog using INV_Descripcion as both the key column and the
        ' display column.
        Funciones.ayudaF4x_(Me.dtFormasPago, String.Empty, "Formas de Pago", _
                            "INV_Descripcion", "INV_Descripcion", String.Empty, String.Empty, _
                            String.Empty, String.Empty, String.Empty, String.Empty)

    End Sub

    Private Sub __ayudaMpG()

        ' Shows the payment-method catalog with the same column layout as the payment-form help.
        Funciones.ayudaF4x_(Me.dtMetodosPago, String.Empty, "Métodos de Pago", _
                            "INV_Descripcion", "INV_Descripcion", String.Empty, String.Empty, _
                            String.Empty, String.Empty, String.Empty, String.Empty)

    End Sub


    ''' <summary>
    ''' Builds the connection string only while strConnection is empty, so every later call reuses
    ''' the first one. A failure is shown as a message and the remaining steps are skipped.
    ''' </summary>
    Private Sub __makeBuscarFactcon()

        Try

            If String.IsNullOrEmpty(strConnection) Then

                Dim myInternalBook As New CLS_DatabaseConnection

                dbInternalBook = myInternalBook.GetEntityObject("If Kascuentas", "If Kascuentas")

                strConnection = myInternalBook.GetConnectionString(dbInternalBook)

                Call SqlHelper.VerifyDatabaseConnection(Me.strConnection)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    '''   Quita irerralce entre los controles en pantalla y la tabla.
    ''' </summary>
    Private Sub clearAllDataBindings()

        '// -- Fuerza a que los DataControl se vacíen -----------
        Me.txtNumeroIntMTO.DataBindings.Clear()
        ' The same controls are filled in btnEditarMaster_Click and, for five of them, read in
        ' tblbtnProcessText_ItemClick.
        Me.txtNumeroExtMTO.DataBindings.Clear()
        Me.txtCambiaCalleKey.DataBindings.Clear()
        Me.txtEmail.DataBindings.Clear()
        Me.txtNumCtaPago.DataBindings.Clear()
        Me.txtCondiciones.DataBindings.Clear()
        Me.txtNoSerie.DataBindings.Clear()
        Me.txtURL.DataBindings.Clear()
        Me.txtUsoCFDI.DataBindings.Clear()
        Me.txtObservacionesMarco3.DataBindings.Clear()
        Me.txtObservacionesMarco2.DataBindings.Clear()
        Me.txtObservacionesMarco1.DataBindings.Clear()
        Me.txtMoneda.DataBindings.Clear()
        Me.txtTipoCambio.DataBindings.Clear()
        Me.txtCondiCred.DataBindings.Clear()
        Me.txtObservacionesMTO.DataBindings.Clear()
        Me.txtDireccionALT.DataBindings.Clear()
        Me.cboTerminoOperacion.DataBindings.Clear()
        Me.txtImporteMTO.DataBindings.Clear()
        Me.cboTiempoEntrega.DataBindings.Clear()
        Me.txtImporteOPC.DataBindings.Clear()
        Me.txtMargenFactOPC.DataBindings.Clear()
    End Sub

    ''' <summary>
    ''' Locks the customer and observation fields against focus and editing. The two combos,
    ''' txtImporteMTO, txtImporteOPC and txtMargenFactOPC are left out so the user can still change
    ''' them.
    ''' </summary>
    Private Sub SetInitialStateControls()
        Me.txtNumeroIntMTO.Properties.AllowFocused = False
        Me.txtNumeroExtMTO.Properties.AllowFocused = False
        Me.txtCambiaCalleKey.Properties.AllowFocused = False
        Me.txtEmail.Properties.AllowFocused = False
        Me.txtNumCtaPago.Properties.AllowFocused = False
        Me.txtCondiciones.Properties.AllowFocused = False
        Me.txtNoSerie.Properties.AllowFocused = False
        Me.txtURL.Properties.AllowFocused = False
        Me.txtUsoCFDI.Properties.AllowFocused = False
        Me.txtObservacionesMarco3.Properties.AllowFocused = False
        Me.txtObservacionesMarco2.Properties.AllowFocused = False
        Me.txtObservacionesMarco1.Properties.AllowFocused = False
        Me.txtMoneda.Properties.AllowFocused = False
        Me.txtTipoCambio.Properties.AllowFocused = False
        Me.txtCondiCred.Properties.AllowFocused = False
        Me.txtObservacionesMTO.Properties.AllowFocused = False
        Me.txtDireccionALT.Properties.AllowFocused = False
        Me.txtNumeroIntMTO.Properties.ReadOnly = True
        Me.txtNumeroExtMTO.Properties.ReadOnly = True
        Me.txtCambiaCalleKey.Properties.ReadOnly = True
        Me.txtEmail.Properties.ReadOnly = True
        Me.txtNumCtaPago.Properties.ReadOnly = True
        Me.txtCondiciones.Properties.ReadOnly = True
        Me.txtNoSerie.Properties.ReadOnly = True
        Me.txtURL.Properties.ReadOnly = True
        Me.txtUsoCFDI.Properties.ReadOnly = True
        Me.txtObservacionesMarco3.Properties.ReadOnly = True
        Me.txtObservacionesMarco2.Properties.ReadOnly = True
        Me.txtObservacionesMarco1.Properties.ReadOnly = True
        Me.txtMoneda.Properties.ReadOnly = True
        Me.txtTipoCambio.Properties.ReadOnly = True
        Me.txtCondiCred.Properties.ReadOnly = True
        Me.txtObservacionesMTO.Properties.ReadOnly = True
        Me.txtDireccionALT.Properties.ReadOnly = True
    End Sub

    Private Sub btnNO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNO.Click

        ' Closing the form discards any unsaved edits on the detail tab.
        Me.Close()

    End Sub

    Private Sub txtImporteOPC_EditValueChanged(sender As Object, e As EventArgs) Handles txtImporteOPC.EditValueChanged

    End Sub

    Private Sub txtImporteOPC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImporteOPC.KeyPress

    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure shows a message, moves focus to that control and
    ''' returns False. With the method "01", an empty account field passes; with "PPD" and an empty
    ''' account field, the first check fails. If the method is empty and the account field is too,
    ''' the first check fires before the empty-method check.
    ''' </summary>
    Private Function verifySelectedDataBeforeInsert() As Boolean

        If Me.txtImporteOPC.Text = String.Empty And Me.cboTiempoEntrega.Text.ToLower.Trim <> "01" Then
            MessageBox.Show("Para el MARGEN DE FACTURACIÓN si se captura %00 (Cliente paga todo), entonces EL MONTO NO APLICA en el método de pago.",
                      "Validación de datos...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txtImporteOPC.Focus()
            Return False
        ElseIf Me.cboTiempoEntrega.Text = String.Empty Then
            MessageBox.Show("Es necesario indicar el Método de Pago PPD No identificado o PUE Pago en una exhibición, para continuar con la captura de datos de la factura electrónica.",
                      "Validación de datos...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.cboTiempoEntrega.Focus()
            Return False
        ElseIf Me.cboTerminoOperacion.Text = String.Empty Then
            MessageBox.Show("Es necesario indicar la forma de pago para continuar con la captura de datos de la factura electrónica.",
                      "Validación de datos...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.cboTerminoOperacion.Focus()
            Return False
        ElseIf Me.txtImporteMTO.Text = String.Empty Then
            MessageBox.Show("Es necesario indicar las condiciones de pago para continuar con la captura de datos de la factura electrónica.",
                      "Validación de datos...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txtImporteMTO.Focus()
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Method "01" disables and clears the account field, which is what lets an empty account pass
    ''' validation; any other text enables the field.
    ''' </summary>
    Private Sub cboTiempoEntrega_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTiempoEntrega.SelectedIndexChanged

        If Me.cboTiempoEntrega.Text.ToLower.Trim = "01" Then
            Me.txtImporteOPC.Enabled = False
            Me.txtImporteOPC.Text = String.Empty
        Else
            Me.txtImporteOPC.Enabled = True
        End If

    End Sub

    Private Sub cboTiempoEntrega_TextChanged(sender As Object, e As EventArgs) Handles cboTiempoEntrega.TextChanged

    End Sub

#End Region

#Region "Variable's Declaration"

    ''' <summary>
    ''' True while no help window is open; the help handlers lower it for the length of their call.
    ''' </summary>
    Private __diaNoCapturaF4 As Boolean = True

#End Region

End Class
