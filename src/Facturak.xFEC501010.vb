' Lists pending billing operations in a DevExpress grid with check-mark row selection and runs
' toolbar actions on the checked rows: editing, previewing, generating and printing or mailing
' fiscal comprobantes, addenda and complement editors, credit notes, related-document screens and
' deletion. On load it applies user permissions and adds configured columns, which also builds the
' extra column list sent to the pending-operations query, then loads the table and binds a
' filtered view. Most handlers read Folio and Serie from the checked DataRowView, resolve the
' series with CLS_SerieBAL, load the operation with CLS_OperacionBAL, pass it to another form or
' business call, then clear the checks and often reload. AddFieldsGridView has to run before
' RefreshOperaciones, and gridCheckMarksSelection has to exist before any row handler runs.
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.MINETRA
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports LORVAVEX.PROCNASA.Classes
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen

Public Class xFEC501010

    Public Property ViewOperation As String
    ''' <summary>
    ''' When not empty, RefreshGridControlDV appends this text unchanged to the row filter as the
    ''' value compared with SerieId, so it has to be something the DataView expression can compare
    ''' as a number.
    ''' </summary>
    Public Property ViewSeries As String
    ''' <summary>
    ''' Filled by AddFieldsGridView from the general configuration; it holds pipe-separated entries,
    ''' each split by an ampersand into a query column name and a grid field name.
    ''' </summary>
    Public Property FieldOperation As String


    ''' <summary>
    ''' Created in the Load handler over GridView1; the row handlers read the checked rows through
    ''' it, and GetSelectedRow(i) returns the DataRowView the grid is bound to, so writes to that
    ''' view land in dtDataTable.
    ''' </summary>
    Private gridCheckMarksSelection As WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' Permission array loaded in PermisosBtn and read by position 0 to 4; it stays Nothing if the
    ''' permission call returns nothing or throws.
    ''' </summary>
    Private mPermisos As CLS_PERMISOS
    ''' <summary>
    ''' Extra column list built by AddFieldsGridView and handed to GetOperacionesPendientesTable; it
    ''' starts empty so the first entry gets no leading comma, and it is only appended to, never
    ''' reset, within the form's lifetime.
    ''' </summary>
    Dim lQueryStringSeries As String = String.Empty
    ''' <summary>
    ''' The table last loaded by RefreshOperaciones; RefreshGridControlDV wraps this same table in a
    ''' new DataView, so the generated flag written in btnImprimir shows up after rebinding without
    ''' another query.
    ''' </summary>
    Dim dtDataTable As DataTable
    ''' <summary>
    ''' Recreated on each RefreshOperaciones with this form's status bar item and splash manager;
    ''' btnImprimir uses it to open the payment-account helper, so it is only set once a refresh has
    ''' reached its assignment.
    ''' </summary>
    Private BALRecpcionPagos As CLS_RecepcionPagos

    ''' <summary>
    ''' InitializeComponent runs here, before Load, so the designer controls that the Load handler
    ''' touches already exist.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Period month and year used by btnImprimir to reject issue dates before the start of the
    ''' period; both start from the clock when the form is built and CargarPeriodoActual replaces
    ''' them before each generation run.
    ''' </summary>
    Private CurrentMonth As Integer = Now.Month
    Private CurrentYear As Integer = Now.Year

#Region "Events"
    ''' <summary>
    ''' The calls run in a fixed order: permissions first, then AddFieldsGridView so
    ''' lQueryStringSeries holds the configured columns when RefreshOperaciones queries, and only
    ''' after that the check-mark helper, filter settings and layout restore.
    ''' </summary>
    Private Sub xFEC501010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormNameBarStaticItem.Caption = Me.Name

        PermisosBtn()
        AddFieldsGridView()
        RefreshOperaciones()

        ' The row handlers dereference this field without a guard, so it has to be assigned here
        ' before any toolbar click can reach them.
        gridCheckMarksSelection = New WinForms.Common.GridCheckMarksSelection(GridView1)
        ' The progress control stays hidden until a batch action shows it, sets its maximum to the
        ' number of checked rows and steps it per row.
        XtraProgressControl1.Visible = False

        'Mostrar la barra de busqueda
        GridView1.ShowFindPanel()
        ' Centering uses the client size at load time only; nothing shown here moves the bar again
        ' if the form is resized.
        CentrarBarraProgreso()
        ' Runs after AddFieldsGridView, so the configured columns added there also get Contains
        ' matching in their auto-filter row.
        For i As Integer = 0 To Convert.ToInt32(GridView1.Columns.Count) - 1
            GridView1.Columns(i).OptionsFilter.AutoFilterCondition = AutoFilterCondition.Contains


        Next

        ' Runs last, once the dynamic columns and their filter conditions are in place, so the
        ' saved layout is applied to the complete column set.
        RestoreDevexpressLayout(Me, GridView1)


    End Sub

    ''' <summary>
    ''' Layout saving errors are caught and ignored here, so a failure while saving does not stop
    ''' the form from closing.
    ''' </summary>
    Private Sub xFEC501010_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            SaveDevexpressLayout(Me, GridView1)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Starts a new operation using the Id of the first comprobante type whose TipoOperacion is
    ''' PreFactura; if no such type exists, an empty series string is passed on instead.
    ''' </summary>
    Private Sub btnNuevaFactura_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNuevaFactura.ItemClick
        Dim strSerieFactura As String = String.Empty
        Dim seriesComprobantes As List(Of CLS_TipoComprobanteInfo) = New CLS_TipoComprobanteBAL().GetTiposComprobanteParaEmision()
        For Each tipoComprobante As CLS_TipoComprobanteInfo In seriesComprobantes
            If tipoComprobante.TipoOperacion = TipoOperacion.PreFactura Then
                strSerieFactura = tipoComprobante.Id.ToString
                Exit For
            End If
        Next
        ' Checks are cleared and the list reloaded once this call returns, so the grid reflects
        ' whatever the new-operation flow stored.
        PerformMenuNuevaOperacionClick(strSerieFactura, String.Empty)
        gridCheckMarksSelection.ClearSelection()
        RefreshOperaciones()
    End Sub

    ''' <summary>
    ''' Opens the document editor for exactly one checked row; no checks stops with a message, and
    ''' several checks stop with a message and also clear the checks so the user starts over.
    ''' </summary>
    Private Sub btnEditar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEditar.ItemClick
        Try
            If gridCheckMarksSelection.SelectedCount = 0 Then
                System.Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            If gridCheckMarksSelection.SelectedCount > 1 Then
                Windows.Forms.MessageBox.Show(String.Format("Solo puede editar {0} a la vez", "un comprobante"), "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gridCheckMarksSelection.ClearSelection()
                Exit Sub
            End If

            If gridCheckMarksSelection.SelectedCount > 0 Then
                ' Folio is converted implicitly to Integer; a value that cannot convert throws and
                ' ends in the message box of the Catch below.
                Dim NumeroFactura As Integer = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio")
                Dim Serie As String = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Serie")
                Dim serieInfo = New CLS_SerieBAL().GetSeriesBySerie(Serie)
                Dim operacionInfo = New CLS_OperacionBAL().GetOperacion(serieInfo, NumeroFactura)
                ' Only a series bound to a book, BookId greater than zero, can be edited; for any
                ' other series the click ends without a message.
                If serieInfo.BookId > 0 Then
                    Dim frmDocument As New xFEC501011
                    frmDocument.BookId = serieInfo.BookId
                    frmDocument.DocumentNumber = NumeroFactura
                    frmDocument.OnlyOneDocument = True

                    ' ShowDialog is modal, so the clearing and reload below run only after the
                    ' editor closes, picking up its changes.
                    frmDocument.ShowDialog()

                    gridCheckMarksSelection.ClearSelection()
                    RefreshOperaciones()

                End If
            End If
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a preview for one checked operation stamped with the current time. The progress bar
    ''' is shown before the selection checks, and the early Exit Sub paths still pass through
    ''' Finally, which hides it and clears the checks again.
    ''' </summary>
    Private Sub btnGenerarComprobante_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGenerarComprobante.ItemClick
        Try
            Dim oOperacionBAL = New CLS_OperacionBAL()
            Dim oSerieBAL As New CLS_SerieBAL()
            Dim oTipoComprobanteBAL As New CLS_TipoComprobanteBAL()

            Me.XtraProgressControl1.Visible = True
            XtraProgressControl1.BringToFront()
            XtraProgressControl1.Reset()
            XtraProgressControl1.MaxValue = gridCheckMarksSelection.SelectedCount
            Application.DoEvents()

            If gridCheckMarksSelection.SelectedCount = 0 Then
                Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If gridCheckMarksSelection.SelectedCount > 1 Then
                Windows.Forms.MessageBox.Show(String.Format("Solo puede generar {0} a la vez", "un comprobante"), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gridCheckMarksSelection.ClearSelection()
                Exit Sub
            End If

            If gridCheckMarksSelection.SelectedCount > 0 Then

                ' Folio is read as a String here and converted with CInt when the operation is
                ' loaded.
                Dim NumeroFactura As String = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio")
                Dim Serie As String = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Serie")

                Dim oSerieInfo As CLS_SerieInfo = oSerieBAL.GetSeriesBySerie(Serie)
                ' The comprobante type comes from the series' OperationType and is attached to the
                ' operation so the preview selector sees it.
                Dim oTipoComprobanteInfo As CLS_TipoComprobanteInfo = oTipoComprobanteBAL.GetTipoComprobante(oSerieInfo.OperationType)
                Dim operacionInfo As CLS_OperacionInfo = oOperacionBAL.GetOperacion(oSerieInfo, CInt(NumeroFactura))

                ' The current time is set on the in-memory operation just before it is handed to
                ' the preview selector.
                operacionInfo.InvoiceDate = Now

                operacionInfo.TipoComprobante = oTipoComprobanteInfo

                CLS_FacturaPreview.ShowPreviewSelector(operacionInfo, oSerieInfo, oTipoComprobanteInfo)

                XtraProgressControl1.PerformStep()
                Application.DoEvents()

            Else
                Windows.Forms.MessageBox.Show("La versión de desarrollo solo puede Generar un Comprobante a la vez")

            End If

            Me.XtraProgressControl1.Visible = False
            gridCheckMarksSelection.ClearSelection()

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Ha ocurrido un error al generar el archivo de impresión : {0}.", ex.Message))
        Finally
            XtraProgressControl1.Visible = False
            Me.gridCheckMarksSelection.ClearSelection()
        End Try
    End Sub

    ''' <summary>
    ''' bEnableEvents acts as a re-entry guard: it is cleared on entry and restored in Finally, so a
    ''' second click arriving while this handler is still running is ignored.
    ''' </summary>
    Private Sub BarButtonEnviarCorreo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonEnviarCorreo.ItemClick


        If bEnableEvents Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor

            Try
                If gridCheckMarksSelection.SelectedCount = 0 Then
                    Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Exit Try jumps to Finally, which still clears the checks and restores the
                    ' flag and the cursor.
                    Exit Try
                End If

                If gridCheckMarksSelection.SelectedCount > 1 Then
                    Windows.Forms.MessageBox.Show(String.Format("Solo puede editar {0} a la vez", "un comprobante"), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    gridCheckMarksSelection.ClearSelection()
                    Exit Try
                End If


                If gridCheckMarksSelection IsNot Nothing AndAlso gridCheckMarksSelection.SelectedCount > 0 Then

                    Dim NumeroFactura As Integer = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio")
                    Dim Serie As String = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Serie")


                    Dim oSerieInfo As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(Serie)

                    ' The type lookup comes before loading the operation so TipoComprobante can be
                    ' set on it; the addenda selection below reads TipoOperacion from that object.
                    Dim oTipoComprobanteInfo As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante(oSerieInfo.OperationType)

                    Dim operacionInfo As CLS_OperacionInfo = New CLS_OperacionBAL().GetOperacion(oSerieInfo, NumeroFactura)


                    operacionInfo.TipoComprobante = oTipoComprobanteInfo

                    ' The addenda is chosen from the receiver RFC, the operation type converted to
                    ' text and the order number, and the result is passed with the operation to
                    ' the addenda edit form.
                    Dim addendaSelected As CLS_AddendaInfo = CLS_Addenda.SelectAddenda(operacionInfo.Receptor.Rfc, CStr(operacionInfo.TipoComprobante.TipoOperacion), operacionInfo.NumeroOrden)

                    CLS_Addenda.PerformAddendaEditForm(operacionInfo, addendaSelected)

                Else
                    Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.")
                End If

            Catch ex As Exception
                ' Any failure in the lookups or the edit form is reported here, with the exception
                ' message appended.
                Windows.Forms.MessageBox.Show(String.Format("No ha sido posible acceder a los catalogos de ayuda para esta addenda. {0}.", ex.Message))
            Finally
                gridCheckMarksSelection.ClearSelection()
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Generates fiscal comprobantes for the checked rows: asks for an issue date if configured,
    ''' checks the period, the client account and the product accounts, creates the CFD with its
    ''' addenda, optionally prints or mails it, marks the grid row and optionally posts accounting.
    ''' A problem with one row is reported and the loop moves on, except when no payment account is
    ''' picked, which abandons the remaining rows.
    ''' </summary>
    Private Sub btnImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Dim oClientBAL As New Client()
        Dim oProductoInfo As New CLS_ProductoInfo()
        Dim oProductoBAL As New CLS_ProductoBAL()
        Dim ParteCtaSelect As String = String.Empty
        ' Starts True and is set False when a line item matches the list of products lacking an
        ' account; it is declared once for the whole click, so a False set for one row carries
        ' into the rows after it, and it also decides whether the final summary appears.
        Dim MsgCtaProducto As Boolean = True
        ' Set when any row's date falls before the period start; it changes the summary wording
        ' from deben to NO PUEDEN.
        Dim NoPuedeGenerar As Boolean = False

        Try

            If gridCheckMarksSelection IsNot Nothing AndAlso gridCheckMarksSelection.SelectedCount > 0 Then
                Dim oSerieBAL As New CLS_SerieBAL()
                Dim oOperacionBAL = New CLS_OperacionBAL()

                Dim oTipoComprobanteBAL As New CLS_TipoComprobanteBAL()
                Dim NumeroFactura As Integer
                Dim SerieFactura As String

                Dim oTipoComprobanteInfo As CLS_TipoComprobanteInfo
                Dim oComprobanteBAL As CLS_ComprobanteBAL

                ' Configuración general
                Dim gCnfig As CLS_GeneralConfigInfo = CType(New CLS_GeneralConfigBAL(), LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion()

                Dim DResult As DialogResult

                Dim SelectedDate As DateTime

                ' When configured, a date dialog supplies the issue date and its result decides
                ' whether generation proceeds; otherwise the current time is used and the result
                ' is treated as OK.
                If gCnfig.MostrarFhaGenerarCFD = True Then
                    SelectedDate = DateAndTime.Now
                    Dim frm As New xFEC520010

                    DResult = frm.ShowDialog(Me)

                    SelectedDate = frm.SelectedDate
                Else
                    DResult = System.Windows.Forms.DialogResult.OK

                    SelectedDate = Now
                End If
                If (gCnfig IsNot Nothing) Then
                    Dim strAuxConString As String = MOD_Funciones.GetSinfConnectionString()

                Else
                    Throw (New Exception("No hay una configuración valida de Facturak, favor de verificar"))
                End If

                ' Anything other than OK from the date dialog skips the whole batch without a
                ' message.
                If DResult = System.Windows.Forms.DialogResult.OK Then

                    XtraProgressControl1.Visible = True
                    XtraProgressControl1.BringToFront()
                    XtraProgressControl1.Reset()
                    XtraProgressControl1.MaxValue = gridCheckMarksSelection.SelectedCount
                    Application.DoEvents()

                    'Imprimir
                    CargarPeriodoActual()
                    Dim value As Integer = 0
                    For i As Integer = 0 To gridCheckMarksSelection.SelectedCount - 1
                        NumeroFactura = CType(gridCheckMarksSelection.GetSelectedRow(i), DataRowView).Item("Folio")
                        SerieFactura = CType(gridCheckMarksSelection.GetSelectedRow(i), DataRowView).Item("Serie")

                        Dim oSerieInfo As CLS_SerieInfo = oSerieBAL.GetSeriesBySerie(SerieFactura)

                        ' Rows from a series marked OmitirFactura get a message each and are
                        ' skipped without advancing the progress bar.
                        If oSerieInfo.OmitirFactura Then

                            Windows.Forms.MessageBox.Show("No puede generar un comprobante omitido en FACTURAK")

                        Else
                            oTipoComprobanteInfo = oTipoComprobanteBAL.GetTipoComprobante(oSerieInfo.OperationType)

                            Dim operacionInfo As CLS_OperacionInfo = oOperacionBAL.GetOperacion(oSerieInfo, NumeroFactura)

                            ' Every row in the batch gets the same chosen date.
                            operacionInfo.InvoiceDate = SelectedDate

                            operacionInfo.TipoComprobante = oTipoComprobanteInfo
                            ' Compares with the first day of the loaded period: with period month
                            ' 5, a date anywhere in month 4 or earlier fails. The row is only
                            ' flagged here, with no message until the summary.
                            If operacionInfo.InvoiceDate < New DateTime(CurrentYear, CurrentMonth, 1) Then
                                NoPuedeGenerar = True
                            Else

                                Dim oClient As CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo = oClientBAL.GetClient(operacionInfo.Receptor.Rfc)

                                ' Only under CFDI version 4.0 does a client without an accounting
                                ' key block the row; Continue For skips it without advancing the
                                ' progress bar.
                                If String.IsNullOrEmpty(oClient.CveCtaContable) AndAlso gCnfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version40 Then
                                    MessageBox.Show("El cliente con RFC: " & CType(oClient.RFC, String) & " no cuenta con cuenta de cliente dentro del sistema de contabilidad. " & vbCrLf & "SERIE : " & CType(SerieFactura, String) & CType(NumeroFactura, String), "Error de Validación", MessageBoxButtons.OK)
                                    Continue For
                                End If

                                ' Operations without detail lines fall through without a message
                                ' or a progress step.
                                If operacionInfo.Detalle.Count > 0 Then


                                    If gCnfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version40 Then
                                        ' The list of products lacking an account is loaded once
                                        ' per row, before its lines are scanned.
                                        Dim dt As DataTable = CLS_ProductoBAL.cxc_ObtenProductosSinCuenta()

                                        For data As Integer = 0 To operacionInfo.Detalle.Count - 1

                                            ' Quotes are doubled because DataTable.Select uses
                                            ' SQL-like string literals, so a part O'Ring becomes
                                            ' 'O''Ring'; only entries with bActivo=1 count.
                                            Dim datos As DataRow() = dt.Select("Parte = '" & CType(operacionInfo.Detalle(data).Identificacion.ToString(), String).Replace("'", "''") & "' AND bActivo=1")

                                            If (Not IsNothing(datos)) AndAlso datos.Length > 0 Then
                                                ' If several lines match, ParteCtaSelect keeps the
                                                ' last one, which is the part named in the message
                                                ' further down.
                                                ParteCtaSelect = operacionInfo.Detalle(data).Identificacion.ToString()
                                                MsgCtaProducto = False
                                            End If

                                        Next

                                    End If


                                    If MsgCtaProducto = True Then

                                        ' The addenda is chosen before the payment-account
                                        ' question, so the same addenda reaches creation whichever
                                        ' path arrives at continua.
                                        Dim oAddenda As CLS_AddendaInfo = CLS_Addenda.SelectAddenda(operacionInfo.Receptor.Rfc, CStr(operacionInfo.TipoComprobante.TipoOperacion), operacionInfo.NumeroOrden)


                                        ' Only version 4.0 income comprobantes with payment method
                                        ' PPD get the payment-account prompt; all others go
                                        ' straight to creation.
                                        If gCnfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version40 AndAlso operacionInfo.TipoComprobante.TipoCfd = TypeCFD.Ingreso AndAlso operacionInfo.MetodoPago = "PPD" Then


                                            Dim Result As Object = MessageBox.Show("¿Desea Agregar alguna cuenta contable?" & vbCrLf &
                                                                                        "De lo contrario la cuenta se establecera tomando como base el Cliente.", "Facturak", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                                            ' GenPago records the Yes or No answer on the
                                            ' operation before the CFD is created.
                                            operacionInfo.GenPago = IIf(Result = Windows.Forms.DialogResult.Yes, True, False)
                                            If Result = Windows.Forms.DialogResult.Yes Then
                                                ' An account already stored on the operation is kept
                                                ' and the helper is skipped.
                                                If Not String.IsNullOrEmpty(operacionInfo.CveCtaContablePago) Then
                                                    GoTo continua
                                                End If

                                                Dim Selector As New DevExpress.XtraEditors.ButtonEdit
                                                ' Opens the payment-account helper on a throwaway
                                                ' ButtonEdit and reads the choice from its
                                                ' EditValue; this relies on BALRecpcionPagos having
                                                ' been created by RefreshOperaciones.
                                                BALRecpcionPagos.AyudaCuentasPago(Selector)

                                                If Selector.EditValue IsNot Nothing Then
                                                    operacionInfo.CveCtaContablePago = Selector.EditValue
                                                    GoTo continua
                                                Else
                                                    MessageBox.Show("Porde Asignar cuenta contable ")
                                                End If
                                                ' Reached when no account was picked: Exit Sub
                                                ' abandons the remaining rows, Finally hides the
                                                ' progress bar and clears the checks, and the grid
                                                ' is not rebound.
                                                Exit Sub
                                            End If

                                        End If

continua:



                                        ' A Nothing result means no comprobante was produced for
                                        ' this row, so it is neither printed nor mailed here.
                                        Dim e2 As CLS_ComprobanteInfo = oOperacionBAL.CreateCfdWithLorvavexLibrary2(operacionInfo, oAddenda)

                                        If e2 IsNot Nothing Then
                                            ' A new comprobante layer bound to the system
                                            ' connection string handles printing and mailing of
                                            ' the created comprobante.
                                            oComprobanteBAL = New CLS_ComprobanteBAL() With {.ConnectionString = PROCNASA.[GLOBAL].CONFIG.SystemConnectionString}

                                            ' Printing and mailing happen only if at least one
                                            ' setting is on: both on gives (True, True), sending
                                            ' alone gives (False, True), otherwise printing alone
                                            ' gives (True, False).
                                            If gGeneralConfig.SeEnviaAlGenerar Or gGeneralConfig.SeImprimeAlGenerar Then
                                                If (gCnfig.SeEnviaAlGenerar And gGeneralConfig.SeImprimeAlGenerar) Then
                                                    oComprobanteBAL.PrintAndSendByMail(e2, True, True)

                                                ElseIf (gGeneralConfig.SeEnviaAlGenerar) Then
                                                    oComprobanteBAL.PrintAndSendByMail(e2, False, True)

                                                Else
                                                    oComprobanteBAL.PrintAndSendByMail(e2, True, False)

                                                End If

                                            End If

                                            ' value switches to 1 here and gates the row marking
                                            ' and the accounting step below.
                                            value = 1
                                        End If


                                        If value > 0 Then


                                            ' Writes straight into the bound DataRowView, that is
                                            ' into dtDataTable, so RefreshGridControlDV later
                                            ' shows the row as generated without a new query.
                                            CType(gridCheckMarksSelection.GetSelectedRow(i), DataRowView).Item("bGeneradoEnSatelite") = 1

                                            ' Automatic accounting: the document is fetched by
                                            ' series name and folio, then posted as an invoice for
                                            ' Ingreso types or as a credit note for nc types; any
                                            ' other type posts nothing.
                                            If gCnfig.CxCContabilizaAutomatica Then
                                                Dim mssg As String = String.Empty
                                                Dim oContabilizaBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.CLS_ContabilizaBAL
                                                Dim SerieOV = oSerieInfo.BookId
                                                Dim Folio = CInt(operacionInfo.FolioNumber)
                                                Dim Documento As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book_Document


                                                Documento = oContabilizaBAL.ObtenInfoFACTURA(oSerieInfo.Serie, CStr(Folio))

                                                ' The comprobante type is looked up again from the
                                                ' series for each of the two checks.
                                                If New CLS_TipoComprobanteBAL().GetTipoComprobante(oSerieInfo.OperationType).TipoCfd = TypeCFD.Ingreso Then
                                                    mssg = oContabilizaBAL.ContabilizaFactura("ANT_FAC", Documento)
                                                    MessageBox.Show("El Documento se genero y por tanto se contabilizó" + vbCrLf + mssg, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)

                                                End If

                                                If New CLS_TipoComprobanteBAL().GetTipoComprobante(oSerieInfo.OperationType).TipoCfd = TypeCFD.nc Then

                                                    mssg = oContabilizaBAL.ContabilizaNotaDeCredito("NOTA_C_ANTI", Documento)
                                                    MessageBox.Show("La Nota de Credito se genero y por tanto se contabilizó" + vbCrLf + mssg, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)

                                                End If
                                            End If


                                        End If

                                        ' Progress advances only for rows that reach this point,
                                        ' so the bar may end short of its maximum when rows were
                                        ' skipped.
                                        XtraProgressControl1.PerformStep()
                                        Application.DoEvents()
                                    Else
                                        ' Shown when a line matched a product lacking an account,
                                        ' naming the last matching part together with series and
                                        ' folio.
                                        MessageBox.Show("No tiene establecido la configuración de cuentas de producto : " & CType(ParteCtaSelect, String) & " por tanto su factura no se generará. SERIE : " & CType(SerieFactura, String) & CType(NumeroFactura, String), "Facturak", MessageBoxButtons.OK)
                                    End If


                                End If

                            End If

                        End If

                    Next

                    XtraProgressControl1.Visible = False
                    gridCheckMarksSelection.ClearSelection()
                    ' Rebinds from the in-memory table rather than reloading, keeping the
                    ' generated flags written above.
                    RefreshGridControlDV()

                    ' The summary appears only while MsgCtaProducto is still True after the loop.
                    If MsgCtaProducto = True Then

                        Dim Messag As String = "deben"
                        Dim Msg2 As String = String.Empty
                        Dim Msg3 As String = String.Empty
                        If NoPuedeGenerar = True Then
                            Messag = "NO PUEDEN"
                        End If

                        ' Wording by version: 2.2 and 3.2 use TIMBRADOS; 3.0 or 3.3 outside
                        ' production use GENERADOS, add de PRODUCCIÓN and jump to finish; 3.0 or
                        ' 3.3 in production use GENERADOS; other versions leave the middle word
                        ' empty.
                        If gCnfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version22 OrElse gCnfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version32 Then
                            Msg2 = " TIMBRADOS "

                        Else
                            If gCnfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version30 OrElse gCnfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version33 Then
                                If gCnfig.CFDIEnProduccion = False Then
                                    Msg2 = " GENERADOS"
                                    Msg3 = "de PRODUCCIÓN"
                                    GoTo finish
                                End If
                            End If
                            If (gCnfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version30 OrElse gCnfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version33) Then
                                If gCnfig.CFDIEnProduccion = True Then
                                    Msg2 = " GENERADOS"
                                End If

                            End If
                        End If
finish:
                        ' For version 3.3 in production with no period rejections this reads "Los
                        ' comprobantes seleccionados  GENERADOS estar deben ".
                        MessageBox.Show(String.Format("Los comprobantes seleccionados {0} estar {1} {2}", Msg2, Messag, Msg3), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)


                    End If


                End If
            Else
                Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.")
            End If


        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message & String.Empty)

        Finally
            ' Runs on every exit, including Exit Sub and exceptions, so the progress bar never
            ' stays visible and no checks carry into the next action.
            XtraProgressControl1.Visible = False
            Me.gridCheckMarksSelection.ClearSelection()
        End Try

    End Sub


    ''' <summary>
    ''' Exports the grid contents through the shared Excel helper, which also opens the resulting
    ''' file.
    ''' </summary>
    Private Sub btnExportToExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportToExcel.ItemClick
        WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(GridControl1)
    End Sub

    Private Sub btnPrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrintPreview.ItemClick
        GridView1.ShowPrintPreview()

    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GridView1.ShowFindPanel()

    End Sub

    ''' <summary>
    ''' Opens the comprobante viewer for one checked row, passing only its Folio as OperationId; the
    ''' form is disposed in Finally even if ShowDialog throws.
    ''' </summary>
    Private Sub btnVerComprobante_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVerComprobante.ItemClick
        Try
            If gridCheckMarksSelection.SelectedCount = 0 Then
                System.Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If gridCheckMarksSelection.SelectedCount > 1 Then
                Windows.Forms.MessageBox.Show(String.Format("Solo puede editar {0} a la vez", "un comprobante"), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gridCheckMarksSelection.ClearSelection()
                Exit Sub
            End If

            Dim NumeroFactura As Integer = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio")
            Dim frm As New xFEC860010
            Try

                frm.OperationId = NumeroFactura
                frm.ShowDialog()
            Finally
                frm.Dispose()
            End Try
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, "eFactura", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Same re-entry guard and single-row pattern as the addenda handler, but opens the
    ''' used-vehicle complement editor with the loaded operation and Nothing as the second argument.
    ''' </summary>
    Private Sub btnTDVehiculoUsado_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVehiculoUsado.ItemClick

        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor

            Try
                If gridCheckMarksSelection.SelectedCount = 0 Then
                    Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Try
                End If

                If gridCheckMarksSelection.SelectedCount > 1 Then
                    Windows.Forms.MessageBox.Show(String.Format("Solo puede editar {0} a la vez", "un comprobante"), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    gridCheckMarksSelection.ClearSelection()
                    Exit Try
                End If

                If gridCheckMarksSelection IsNot Nothing AndAlso gridCheckMarksSelection.SelectedCount > 0 Then

                    Dim NumeroFactura As Integer = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio")
                    Dim Serie As String = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Serie")


                    Dim oSerieInfo As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(Serie)

                    Dim oTipoComprobanteInfo As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante(oSerieInfo.OperationType)

                    Dim operacionInfo As CLS_OperacionInfo = New CLS_OperacionBAL().GetOperacion(oSerieInfo, NumeroFactura)


                    ' TipoComprobante is attached before the editor opens, so the editor receives
                    ' a fully loaded operation with its type.
                    operacionInfo.TipoComprobante = oTipoComprobanteInfo

                    CLS_VehiculosUsados.PerformComplementoVehiculoUsadoEditForm(operacionInfo, Nothing)


                Else
                    Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                Windows.Forms.MessageBox.Show(String.Format("No ha sido posible acceder a los catalogos de ayuda para plan comision. {0}. ", ex.Message))
            Finally
                gridCheckMarksSelection.ClearSelection()
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same guard and single-row pattern, opening the vehicle-sale complement editor with the
    ''' loaded operation and Nothing as the second argument.
    ''' </summary>
    Private Sub btnVentaVehiculos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVentaVehiculos.ItemClick


        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor

            Try
                If gridCheckMarksSelection.SelectedCount = 0 Then
                    Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Try
                End If

                If gridCheckMarksSelection.SelectedCount > 1 Then
                    Windows.Forms.MessageBox.Show(String.Format("Solo puede editar {0} a la vez", "un comprobante"), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    gridCheckMarksSelection.ClearSelection()
                    Exit Try
                End If

                If gridCheckMarksSelection IsNot Nothing AndAlso gridCheckMarksSelection.SelectedCount > 0 Then

                    Dim NumeroFactura As Integer = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio")
                    Dim Serie As String = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Serie")


                    Dim oSerieInfo As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(Serie)

                    Dim oTipoComprobanteInfo As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante(oSerieInfo.OperationType)

                    Dim operacionInfo As CLS_OperacionInfo = New CLS_OperacionBAL().GetOperacion(oSerieInfo, NumeroFactura)


                    operacionInfo.TipoComprobante = oTipoComprobanteInfo

                    CLS_VentaVehiculos.PerformComplementoVentaVehiculosEditForm(operacionInfo, Nothing)


                Else
                    Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                Windows.Forms.MessageBox.Show(String.Format("No ha sido posible acceder a los catalogos de ayuda para plan comision. {0}. ", ex.Message))
            Finally
                gridCheckMarksSelection.ClearSelection()
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If



    End Sub
    ''' <summary>
    ''' TD Servicios Parciales
    ''' </summary>
    Private Sub btnServParciales_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnServParciales.ItemClick

        ' Opens the partial-services form for one checked row identified by its Folio alone;
        ' errors are shown with the Emisión caption.
        Try

            If gridCheckMarksSelection.SelectedCount = 0 Then
                Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            If gridCheckMarksSelection.SelectedCount > 1 Then
                Windows.Forms.MessageBox.Show(String.Format("Solo puede editar {0} a la vez", "un comprobante"), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gridCheckMarksSelection.ClearSelection()
                Exit Sub
            End If

            Dim NumeroFactura As Integer = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio")


            Dim GeneralBook = New CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook(CLS_ServiciosParcialesBAL.BookName)


            Dim frm As New xFEC890010
            Try

                frm.OperationID = NumeroFactura
                frm.ShowDialog()
            Finally
                frm.Dispose()
            End Try

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub


    ''' <summary>
    ''' Opens the INE form for one checked row identified by its Folio alone, disposing it in
    ''' Finally.
    ''' </summary>
    Private Sub btnTDINE_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTDINE.ItemClick
        Try

            If gridCheckMarksSelection.SelectedCount = 0 Then
                Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            If gridCheckMarksSelection.SelectedCount > 1 Then
                Windows.Forms.MessageBox.Show(String.Format("Solo puede editar {0} a la vez", "un comprobante"), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gridCheckMarksSelection.ClearSelection()
                Exit Sub
            End If

            Dim NumeroFactura As Integer = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio")

            Dim GeneralBook = New CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook(CLS_INEBAL.BookName)

            Dim frm As New xFEC960010
            Try

                frm.OperationID = NumeroFactura
                frm.ShowDialog()
            Finally
                frm.Dispose()
            End Try

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Opens the fiscal legends form for one checked row; unlike the Folio-only forms it also needs
    ''' the operation's BookId, so the series, type and operation are loaded first.
    ''' </summary>
    Private Sub btnTDLeyendasFiscales_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTDLeyendasFiscales.ItemClick


        Try

            If gridCheckMarksSelection.SelectedCount = 0 Then
                Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            If gridCheckMarksSelection.SelectedCount > 1 Then
                Windows.Forms.MessageBox.Show(String.Format("Solo puede editar {0} a la vez", "un comprobante"), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gridCheckMarksSelection.ClearSelection()
                Exit Sub
            End If

            Dim NumeroFactura As Integer = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio")
            Dim Serie As String = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Serie")


            Dim oSerieInfo As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(Serie)

            Dim oTipoComprobanteInfo As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante(oSerieInfo.OperationType)

            Dim operacionInfo As CLS_OperacionInfo = New CLS_OperacionBAL().GetOperacion(oSerieInfo, NumeroFactura)


            operacionInfo.TipoComprobante = oTipoComprobanteInfo

            Dim frm As New xFEC1020010
            Try

                frm.OperationID = NumeroFactura
                frm.BookID = operacionInfo.BookId

                frm.ShowDialog()
            Finally
                frm.Dispose()
            End Try

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub
#End Region


#Region "Methods"

    ''' <summary>
    ''' Reads two project variables and converts each NumeroValue to Integer, replacing CurrentMonth
    ''' and then CurrentYear; a failure is rethrown to the caller, which is btnImprimir's batch.
    ''' </summary>
    Private Sub CargarPeriodoActual()
        Try
            Dim oProjectVariableBAL As New CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_ProjectVariableBAL()
            Dim oVariable As CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_ProjectVariableInfo = oProjectVariableBAL.GetProjectVariable("", "", "")
            CurrentMonth = CInt(oVariable.NumeroValue)
            oVariable = oProjectVariableBAL.GetProjectVariable("", "", "")
            CurrentYear = CInt(oVariable.NumeroValue)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Permission flags map by position: 0 new, 1 edit, 2 generate, 3 the addenda button, 4 print.
    ''' If no permissions come back these buttons keep their designer state; an error shows a
    ''' message and leaves the form open.
    ''' </summary>
    Private Sub PermisosBtn()


        Try
            Dim mPermissionBAL As New CLS_PermissionBAL

            mPermisos = mPermissionBAL.GetUserPermissionsOverFacturak()

            If mPermisos IsNot Nothing Then
                btnNuevaFactura.Enabled = mPermisos(0)
                btnEditar.Enabled = mPermisos(1)
                btnGenerarComprobante.Enabled = mPermisos(2)
                BarButtonEnviarCorreo.Enabled = mPermisos(3)
                btnImprimir.Enabled = mPermisos(4)

            End If

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("A ocurrido un error y no es posible recuperar el comprobante completo: {0}.", ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the comprobante type list, loads the general configuration if still missing, warns
    ''' about series near their folio limit, then queries pending operations for eligible series and
    ''' rebinds the grid. Any error shows a message and leaves the previous table in place.
    ''' </summary>
    Private Sub RefreshOperaciones()
        Dim dtCurrentPreviusMonth As Integer

        Try


            Dim oTipoComprobanteBAL As New CLS_TipoComprobanteBAL()
            Dim oSeriesComprobantes As List(Of CLS_TipoComprobanteInfo)
            Dim oSeries As List(Of CLS_SerieInfo)
            Dim oSerieBAL As CLS_SerieBAL
            Dim oSeriesComprobantesIds As List(Of Integer)
            Dim oOperacionBAL As CLS_OperacionBAL

            oSeriesComprobantes = oTipoComprobanteBAL.GetTiposComprobante()


            ' Type descriptions are added inside BeginUpdate and EndUpdate so the editor redraws
            ' once for the whole batch.
            Dim items = TextEditComprobantes.Properties.Items
            items.BeginUpdate()
            For Each cItem As CLS_TipoComprobanteInfo In oSeriesComprobantes
                items.Add(cItem.Descripcion)
            Next

            items.EndUpdate()

            oSerieBAL = New CLS_SerieBAL()

            oSeries = oSerieBAL.GetSeriesComprobantes()

            ' gGeneralConfig is shared configuration loaded here only while it is still Nothing;
            ' btnImprimir's print and mail choice reads it.
            If IsNothing(gGeneralConfig) Then
                gGeneralConfig = CType(New CLS_GeneralConfigBAL(), LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion()
            End If

            ' The folio-limit warning runs for every version except 4.0.
            If gGeneralConfig.CFDVersion <> CLS_GeneralConfigInfo.eCFDVersion.Version40 Then 'Ya no se valida mostrar folios 
                Dim operacionInfo As CLS_SerieInfo

                For Each serieInfo In oSeries

                    operacionInfo = oSerieBAL.GetSerie(serieInfo.Id)

                    ' The threshold is ninety percent of LastFolio, rounded to Integer: with
                    ' LastFolio 1000 it is 900, and the warning fires when NextFolio is 901,
                    ' reporting 100 folios left.
                    dtCurrentPreviusMonth = -(operacionInfo.LastFolio * 0.1) + operacionInfo.LastFolio

                    ' The warning fires only when the last used folio equals that threshold
                    ' exactly, not for folios above it.
                    If dtCurrentPreviusMonth = operacionInfo.NextFolio - 1 Then

                        MessageBox.Show(String.Format("  La serie {0} esta a punto de llegar a su Folio Máximo :  {1}", operacionInfo.Serie.ToString().Trim, operacionInfo.LastFolio - dtCurrentPreviusMonth), "Serie Próxima a Folios Máximos", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If

                Next

            End If

            oSeriesComprobantesIds = New List(Of Integer)


            ' Keeps series whose OperationType matches the Id of a comprobante type other than
            ' PreFactura, so PreFactura series never reach the pending list.
            For Each serieInfo In oSeries
                For Each tipoComprobante In oSeriesComprobantes
                    If tipoComprobante.TipoOperacion <> TipoOperacion.PreFactura Then
                        If serieInfo.OperationType = tipoComprobante.Id Then
                            oSeriesComprobantesIds.Add(serieInfo.Id)
                        End If
                    End If
                Next
            Next

            oOperacionBAL = New CLS_OperacionBAL()

            ' The query gets the extra column list built by AddFieldsGridView and the eligible
            ' series Ids; its result replaces dtDataTable.
            dtDataTable = oOperacionBAL.GetOperacionesPendientesTable(lQueryStringSeries, oSeriesComprobantesIds)
            BALRecpcionPagos = New CLS_RecepcionPagos With {.ProgramMessageBarStaticItem = Me.ProgramMessageBarStaticItem, .SplashScreenManager1 = Me.SplashScreenManager1}


            RefreshGridControlDV()


        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Clears the DataSource and pumps events before binding a fresh DataView, so the grid lets go
    ''' of the old view before the new one arrives.
    ''' </summary>
    Private Sub RefreshGridControlDV()


        Try
            Me.GridControl1.DataSource = Nothing
            Application.DoEvents()

            Dim dvOperaciones As New DataView(dtDataTable)

            ' Hides cancelled rows; when ViewSeries is set, its text is appended as a SerieId
            ' condition.
            dvOperaciones.RowFilter = "bCancelado = 0" & IIf(Me.ViewSeries <> String.Empty, String.Format("AND SerieId = {0}", Me.ViewSeries), String.Empty)
            Me.GridControl1.DataSource = dvOperaciones

            Application.DoEvents()

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Ocurrio un error al refrescar la información {0}.", ex.Message))

        End Try
    End Sub
    ''' <summary>
    ''' With a client area of 800 by 600 and a 300 by 40 bar, Top becomes 280 and Left becomes 250.
    ''' </summary>
    Private Sub CentrarBarraProgreso()
        XtraProgressControl1.Top = CInt((Me.ClientSize.Height / 2) - (XtraProgressControl1.Height / 2))
        XtraProgressControl1.Left = CInt((Me.ClientSize.Width / 2) - (XtraProgressControl1.Width / 2))
    End Sub


    ''' <summary>
    ''' Adds one currency-formatted grid column per configured entry and builds the matching query
    ''' column list. With Total&amp;Importe|Iva&amp;IVA it adds columns Importe and IVA and sets
    ''' lQueryStringSeries to "  [Total] , [Iva]".
    ''' </summary>
    Private Sub AddFieldsGridView()
        ' Any error, such as an entry without an ampersand, ends column creation without a
        ' message; columns and query text added before it remain.
        Try

            Dim oGeneralCnfitInfo = CType(New CLS_GeneralConfigBAL(), LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion()
            FieldOperation = oGeneralCnfitInfo.FieldsOperation
            Dim newColumn As DevExpress.XtraGrid.Columns.GridColumn
            Dim fields As String() = CStr(FieldOperation).Split("|")
            If Not FieldOperation = String.Empty Then

                For u As Integer = 0 To fields.Count - 1
                    newColumn = New DevExpress.XtraGrid.Columns.GridColumn()
                    Dim Field As String = fields(u)
                    Dim InFields() As String = Field.Split("&")

                    ' The first part of each entry goes into the bracketed query list, with a
                    ' comma before every entry except the first.
                    lQueryStringSeries &= String.Format(" {0} [{1}]", IIf(lQueryStringSeries = String.Empty, String.Empty, ","), CStr(InFields(0)), CStr(InFields(1)))


                    ' The second part of each entry becomes both FieldName and Caption, so it has
                    ' to match a column returned by the pending-operations query.
                    newColumn.FieldName = (CStr(InFields(1)))
                    newColumn.Caption = (CStr(InFields(1)))
                    ' Cells and summaries use a currency format with two decimals, so configured
                    ' fields are expected to be amounts.
                    newColumn.SummaryItem.DisplayFormat = "{0:c2}"
                    newColumn.DisplayFormat.FormatString = "{0:c2}"
                    newColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom

                    GridView1.Columns.Add(newColumn)
                Next

            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Creates and fills the help catalog books, then attaches them as help to location fields in
    ''' other tables, showing progress on a wait form. It is run from btnNuevoCliente only while the
    ''' postal-code book is not yet created.
    ''' </summary>
    Private Sub CreateHelpBooks()
        Dim objUtils As New cceUtils
        Dim booksNames As String
        Dim ObjAll As New List(Of CoreFoundation.eBook.EntityObjects.CLS_BookStructure)

        ' One comma-separated list of book names is passed unchanged to each GetBookStructure call
        ' below.
        booksNames = CType("ccePais," & "cceCodigosPostales,cceColonias,cceMunicipio,cceLocalidades,cceEstado,ObjUso," & "cceFraccionArancelaria,ccePedimento,cceProductoServicio,cceRegimenFiscal," & "cceIncoterm" & ",cceMoneda,cceUnidadMedida", String)

        Dim structureBAL As BusinessLayer.AssemblyStructures.CLS_eFacturacion

        structureBAL = New BusinessLayer.AssemblyStructures.CLS_eFacturacion()

        Dim cBalComExt As CLS_ComercioExteriorBAL = New CLS_ComercioExteriorBAL()
        Dim CLSMercanciaBAL As CLS_MercanciaBAL = New CLS_MercanciaBAL()
        Dim mCLS_DescripcionEspecificaBAL As Complementos.CLS_DescripcionEspecificaBAL = New Complementos.CLS_DescripcionEspecificaBAL()
        Dim cCodP As BookDeAyudas.cceCodigosPostales = New BookDeAyudas.cceCodigosPostales()
        Dim cColo As BookDeAyudas.cceColonias = New BookDeAyudas.cceColonias()
        Dim cEstado As BookDeAyudas.cceEstado = New BookDeAyudas.cceEstado()
        Dim cFracArace As cceFraccionArancelaria = New cceFraccionArancelaria()
        Dim cIncoter As cceIncoterm = New cceIncoterm()
        Dim cLocalidad As BookDeAyudas.cceLocalidades = New BookDeAyudas.cceLocalidades()
        Dim cMoneda As cceMoneda = New cceMoneda()
        Dim cMunicipio As BookDeAyudas.cceMunicipio = New BookDeAyudas.cceMunicipio()
        Dim cPais As BookDeAyudas.ccePais = New BookDeAyudas.ccePais()
        Dim cUniMedida As cceUnidadMedida = New cceUnidadMedida()
        Dim objTablas() As String

        ' The entries name the two tables whose location fields get the help catalogs in the loop
        ' below.
        objTablas = {
                     "comext_RPT_Mercancias",
                     "ccc_Utilerias[Descripcion_Especifica]"
                     }

        ' The wait form opens before the structure work so its description can be updated at each
        ' step.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        SplashScreenManager.Default.SetWaitFormDescription("Agregando estructuras de libros")
        ObjAll.Add(cBalComExt.GetBookStructure(booksNames))
        ObjAll.Add(CLSMercanciaBAL.GetBookStructure(booksNames))
        ObjAll.Add(mCLS_DescripcionEspecificaBAL.GetBookStructure(booksNames))

        ObjAll.Add(cCodP.GetBookStructure(booksNames))
        ObjAll.Add(cColo.GetBookStructure(booksNames))
        ObjAll.Add(cEstado.GetBookStructure(booksNames))
        ObjAll.Add(cFracArace.GetBookStructure(booksNames))
        ObjAll.Add(cIncoter.GetBookStructure(booksNames))

        ObjAll.Add(cLocalidad.GetBookStructure(booksNames))
        ObjAll.Add(cMoneda.GetBookStructure(booksNames))
        ObjAll.Add(cMunicipio.GetBookStructure(booksNames))
        ObjAll.Add(cPais.GetBookStructure(booksNames))
        ObjAll.Add(cUniMedida.GetBookStructure(booksNames))

        ' Structures are verified before any FillHelpBook call, so each book exists before it is
        ' filled.
        structureBAL.VerifyStruct(ObjAll, SplashScreenManager.Default)
        SplashScreenManager.Default.SetWaitFormDescription("Llenando catálogos de ayuda para códigos postales")
        cCodP.FillHelpBook()
        SplashScreenManager.Default.SetWaitFormDescription("Llenando catálogos de ayuda para colonias")
        cColo.FillHelpBook()
        SplashScreenManager.Default.SetWaitFormDescription("Llenando catálogos de ayuda para estados")
        cEstado.FillHelpBook()
        SplashScreenManager.Default.SetWaitFormDescription("Llenando catálogos de ayuda para fracciones arancelarias")
        cFracArace.FillHelpBook()
        SplashScreenManager.Default.SetWaitFormDescription("Llenando catálogos de ayuda para incoterms")
        cIncoter.FillHelpBook()
        SplashScreenManager.Default.SetWaitFormDescription("Llenando catálogos de ayuda para locaciones")
        cLocalidad.FillHelpBook()
        SplashScreenManager.Default.SetWaitFormDescription("Llenando catálogos de ayuda para monedas")
        cMoneda.FillHelpBook()
        SplashScreenManager.Default.SetWaitFormDescription("Llenando catálogos de ayuda para municipios")
        cMunicipio.FillHelpBook()
        SplashScreenManager.Default.SetWaitFormDescription("Llenando catálogos de ayuda para países")
        cPais.FillHelpBook()
        SplashScreenManager.Default.SetWaitFormDescription("Llenando catálogos de ayuda para unidades de medida")
        cUniMedida.FillHelpBook()
        SplashScreenManager.Default.SetWaitFormDescription("Verificando catálogos de ayuda")

        ' Links each location help catalog to the matching cost_ field of both entries in
        ' objTablas; only the country help is linked in ccc_CuentasCobrar.
        For Each str As String In objTablas
            objUtils.VerifyHelpInField(str, "cost_Pais", cPais.GetorCreateHelp())
            objUtils.VerifyHelpInField(str, "cost_Estado", cEstado.GetorCreateHelp())
            objUtils.VerifyHelpInField(str, "cost_Delegacion", cMunicipio.GetorCreateHelp())
            objUtils.VerifyHelpInField(str, "cost_Colonia", cColo.GetorCreateHelp())
            objUtils.VerifyHelpInField(str, "cost_Localidad", cLocalidad.GetorCreateHelp())
            objUtils.VerifyHelpInField(str, "cost_CodP", cCodP.GetorCreateHelp())
        Next
        objUtils.VerifyHelpInField("ccc_CuentasCobrar", "cost_Pais", cPais.GetorCreateHelp())

        cBalComExt.ChangeHelpMoneda()

        ' Closed only after the last step; the wait form remains open if any step above throws.
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()

    End Sub


    ''' <summary>
    ''' Opens the related-document form for one checked row, passing both its Folio and its series
    ''' name.
    ''' </summary>
    Private Sub btnCRMBC_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCRMBC.ItemClick
        Try
            If gridCheckMarksSelection.SelectedCount = 0 Then
                System.Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If gridCheckMarksSelection.SelectedCount > 1 Then
                Windows.Forms.MessageBox.Show(String.Format("Solo puede editar {0} a la vez", "un comprobante"), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gridCheckMarksSelection.ClearSelection()
                Exit Sub
            End If

            Dim NumeroFactura As Integer = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio")
            Dim SerieFactura As String = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Serie")

            Dim frm As New xFED100010
            Try
                frm.OperationID = NumeroFactura
                frm.SerieName = SerieFactura
                frm.ShowDialog()
            Finally
                frm.Dispose()
            End Try

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, "eFactura", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the client form for one checked row with its Folio and the operation's BookId; the
    ''' help books are created first when the postal-code book does not exist yet.
    ''' </summary>
    Private Sub btnNuevoCliente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNuevoCliente.ItemClick
        Try
            If gridCheckMarksSelection.SelectedCount = 0 Then
                System.Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If gridCheckMarksSelection.SelectedCount > 1 Then
                Windows.Forms.MessageBox.Show(String.Format("Solo puede editar {0} a la vez", "un comprobante"), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gridCheckMarksSelection.ClearSelection()
                Exit Sub
            End If
            If Not New CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas.cceCodigosPostales().BookIsCreated Then
                Me.CreateHelpBooks()
            End If

            Dim NumeroFactura As Integer = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio")
            Dim SerieFactura As String = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Serie")
            Dim oSerieInfo As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(SerieFactura)
            ' The operation is loaded only to obtain its BookId for the form.
            Dim operacionInfo As CLS_OperacionInfo = New CLS_OperacionBAL().GetOperacion(oSerieInfo, NumeroFactura)

            Dim frm As New xFEC900010
            Try
                frm.OperationID = NumeroFactura
                frm.OperationBookID = operacionInfo.BookId
                frm.ShowDialog()
            Finally
                frm.Dispose()
            End Try

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    ''' <summary>
    ''' Opens the same form as btnCRMBC with the same Folio and series name, under a different
    ''' toolbar entry.
    ''' </summary>
    Private Sub btnCtaPagoConsulta_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCtaPagoConsulta.ItemClick
        Try

            If gridCheckMarksSelection.SelectedCount = 0 Then
                Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            If gridCheckMarksSelection.SelectedCount > 1 Then
                Windows.Forms.MessageBox.Show(String.Format("Solo puede editar {0} a la vez", "un comprobante"), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gridCheckMarksSelection.ClearSelection()
                Exit Sub
            End If

            Dim NumeroFactura As Integer = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio")
            Dim SerieFactura As String = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Serie")

            Dim frm As New xFED100010
            Try

                frm.OperationID = NumeroFactura
                frm.SerieName = SerieFactura


                frm.ShowDialog()
            Finally
                frm.Dispose()
            End Try

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, "eFactura", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub btnNotaDeCredito_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNotaDeCredito.ItemClick

        ' Relates credit notes to one checked operation; any exception is swallowed without a
        ' message.
        Try
            If gridCheckMarksSelection.SelectedCount = 0 Then
                System.Windows.Forms.MessageBox.Show("Debe seleccionar al menos un comprobante.", "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            If gridCheckMarksSelection.SelectedCount > 1 Then
                Windows.Forms.MessageBox.Show(String.Format("Solo puede editar {0} a la vez", "un comprobante"), "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gridCheckMarksSelection.ClearSelection()
                Exit Sub
            End If

            If gridCheckMarksSelection.SelectedCount > 0 Then
                ' Folio is read as Double here and passed as such to GetOperacion and to the
                ' credit-note form.
                Dim NumeroFactura As Double = CDbl(CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Folio"))
                Dim SerieFactura As String = CType(gridCheckMarksSelection.GetSelectedRow(0), DataRowView).Item("Serie")
                Dim oSerieInfo As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(SerieFactura)
                Dim oOperacion1 As CLS_OperacionBAL = New CLS_OperacionBAL
                Dim oOperacion As CLS_OperacionInfo = oOperacion1.GetOperacion(oSerieInfo, NumeroFactura)

                'validar si la serie de NC puede relacionar
                Dim oTipoComprobanteBAL As New CLS_TipoComprobanteBAL
                Dim oTipoComprobante As New CLS_TipoComprobanteInfo

                oTipoComprobante = oTipoComprobanteBAL.GetTipoComprobante(oSerieInfo.OperationType)

                ' Comprobantes whose type has TipoOperacion Ingreso are refused with a message
                ' before any form opens.
                If oTipoComprobante.TipoOperacion = TipoOperacion.Ingreso Then

                    MessageBox.Show(String.Format("El comprobante no puede relacionar Notas de Crédito"), "Emisión", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' Only a series bound to a book opens the credit-note form; afterwards the checks
                ' are cleared and the list reloaded.
                If oSerieInfo.BookId > 0 Then
                    Dim NewNotaCredApp As New xFEC590010
                    NewNotaCredApp.SerieInfo = oSerieInfo
                    NewNotaCredApp.OperationId = NumeroFactura
                    NewNotaCredApp.ShowDialog()

                    gridCheckMarksSelection.ClearSelection()
                    RefreshOperaciones()


                End If
            End If
        Catch x As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes every checked operation after one Yes/No confirmation, stepping the progress bar per
    ''' row; exceptions are swallowed without a message.
    ''' </summary>
    Private Sub btnCancelarFactura_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancelarFactura.ItemClick
        Try
            If gridCheckMarksSelection.SelectedCount > 0 Then
                If Windows.Forms.MessageBox.Show("¿Está seguro que desea eliminar la Operación?",
               "Emisión", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Me.XtraProgressControl1.Visible = True
                    XtraProgressControl1.BringToFront()
                    XtraProgressControl1.Reset()
                    XtraProgressControl1.MaxValue = gridCheckMarksSelection.SelectedCount
                    Application.DoEvents()

                    ' Deletion runs row by row, so an exception partway through leaves the earlier
                    ' rows deleted and skips the rest.
                    For u As Integer = 0 To gridCheckMarksSelection.SelectedCount - 1
                        Dim NumeroFactura As Double = CType(gridCheckMarksSelection.GetSelectedRow(u), DataRowView).Item("Folio")

                        Dim SerieFactura As String = CType(gridCheckMarksSelection.GetSelectedRow(u), DataRowView).Item("Serie")

                        Dim oSerie = New CLS_SerieBAL().GetSeriesBySerie(SerieFactura)
                        ' Each delete uses the BookId of the row's series and its Folio.
                        Call New CLS_OperacionBAL().Delete(oSerie.BookId, NumeroFactura)

                        XtraProgressControl1.PerformStep()
                        Application.DoEvents()
                    Next

                    XtraProgressControl1.Visible = False
                    gridCheckMarksSelection.ClearSelection()
                    ' The reload runs only after the whole loop, so the deleted rows disappear
                    ' from the grid together.
                    RefreshOperaciones()
                End If

            End If
        Catch x As Exception

        End Try

    End Sub

#End Region

End Class
