' Builds payment-receipt complements in a ribbon form. On load it seeds the complement grid with
' an initial payment, resolves the issuing branch and offers to run automatable operations. The
' user can then add or remove payments before stamping them all. Rows of DtComplementos and
' entries of _pagosList are kept in step by position, and a grid rowid of n maps to list position
' n-1, so adds and deletes must touch both at the same index. Saving a payment first checks every
' operation's client ledger account, accounting entry and outstanding balance before
' GenerarPagoMulti runs. Importing builds one payment operation and CFDI for the whole list, may
' post the accounting entry, saves everything and closes the form.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.WinForms.Common

Partial Public Class xFEC1130011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents SucursalAddressTextEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents PF_ClientInfoGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PF_ClientAddressLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Check-mark selection over the related-documents grid; here it is only cleared, when every
    ''' complement is deleted at once.
    ''' </summary>
    Private GrupoDoctosRelacionadosCheckMarksSelectionControler As GridCheckMarksSelection
    ''' <summary>
    ''' Check-mark selection over the complement grid; the delete handler branches on how many of
    ''' its rows are selected.
    ''' </summary>
    Private DEB130035GridView1 As GridCheckMarksSelection

    Private _rpBAL As CLS_RecepcionPagosBAL
    ''' <summary>
    ''' Payments built in this form, in the same order as the complement rows; the save handler
    ''' reads _pagosList(rowid - 1), so position and rowid must stay aligned.
    ''' </summary>
    Private _pagosList As List(Of CLS_Pago)
    Dim _sucursalesBAL As CLS_SucursalBAL
    ''' <summary>
    ''' Filled only when PF_SucursalInfo is set; its first element supplies every blank branch field
    ''' on load.
    ''' </summary>
    Private _sucursales As List(Of CLS_SurcursalInfo)

    ''' <summary>
    ''' Extra payment data for the payment being generated; after generation it is appended to
    ''' PagoInfoExtra, whose first entry the import reads as "residence,tax id".
    ''' </summary>
    Private _PagoInfoExtra As String
    ''' <summary>
    ''' IndexFinal and IndexInicial hold the rowid (or row count) that the save handler targets;
    ''' IndexInicial also identifies the grid row to drop when generation returns Nothing.
    ''' </summary>
    Private IndexFinal As Integer

    Private IndexInicial As Integer

    ''' <summary>
    ''' When True, the save handler takes its target from the grid row count instead of the last
    ''' rowid; the load handler sets it False however the automatic loop ends.
    ''' </summary>
    Private VerificaAuto As Boolean

#Region "Load"
    Private Sub xFEC1130011_Load(sender As Object, e As EventArgs) Handles MyBase.Load
#Region "Request configuration"
        ' A suppressed event flag makes the whole load a no-op.
        If (bEnableEvents = False) Then
            Exit Sub
        End If
#End Region
        bEnableEvents = False

        Try
            ' The flag is set back to True at once, so it stays True for the rest of the load
            ' body.
            bEnableEvents = True

            If (Not SplashScreenManager1.IsSplashFormVisible) Then
                SplashScreenManager1.ShowWaitForm()
            End If
            SplashScreenManager1.SetWaitFormDescription("Inicializando...")

#Region "Carga inicial de servicios"
            Dim rpBAL As New CLS_RecepcionPagosBAL
#End Region

#Region "Carga de catalogos"


            CargaDatosComplementos()
            CargaDoctosRelacionados()
            RefrescaGridComplementos()

            ' InitialPag and its extra string become entry 0 of the two parallel lists and are
            ' registered with rowid 1, matching the rowid-1 lookup used when saving.
            _pagosList.Add(InitialPag)
            PagoInfoExtra.Add(_PagoInfoExtra)

            AfterCreatePago(InitialPag, 1)

#End Region

            CargaComplementos(InitialPag)
            PagoGridControl.RefreshDataSource()
            ' Cleared once consumed so the initial payment is never added a second time.
            InitialPag = Nothing

            ' Pending automatable operations are recomputed against the payment list that now
            ' contains the initial payment.
            Auto_OperacionList = ActualizaOperacionList(Auto_OperacionList, _pagosList)

            If (PF_SucursalInfo Is Nothing) Then
                ' Para Persona Física se oculta el editor de sucursal...

                SucursalAddressLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                SucursalAddressTextEdit.Enabled = False
                SucursalAddressTextEdit.Text = "NO APLICA PARA PERSONA FÍSICA..."
            Else
                ' A branch list is required here, and any blank value on PF_SucursalInfo or on the
                ' editor falls back to the first branch returned.
                _sucursales = _sucursalesBAL.GetSucursales()
                If (IsNothing(_sucursales)) Then
                    Throw New Exception("No se encontro ninguna sucursal en la base de datos")
                End If

                SucursalAddressTextEdit.Text = PF_SucursalInfo.Nombre
                SucursalIDAux = PF_SucursalInfo.Id

                ' For example, if PF_SucursalInfo.Nombre is empty, the editor shows
                ' _sucursales(0).Nombre, and the next check copies that same name into
                ' PF_SucursalInfo.
                If String.IsNullOrEmpty(SucursalAddressTextEdit.Text) Then
                    SucursalAddressTextEdit.Text = _sucursales(0).Nombre
                End If
                If String.IsNullOrEmpty(PF_SucursalInfo.CodigoPostal) Then
                    PF_SucursalInfo.CodigoPostal = _sucursales(0).CodigoPostal
                End If
                If String.IsNullOrEmpty(PF_SucursalInfo.Nombre) Then
                    PF_SucursalInfo.Nombre = _sucursales(0).Nombre
                End If
                If PF_SucursalInfo.Id <= 0 Then
                    PF_SucursalInfo.Id = _sucursales(0).Id
                End If
                ' SucursalIDAux is later compared as a string with PF_SucursalInfo.Id to detect
                ' that the user picked another branch.
                If String.IsNullOrEmpty(SucursalIDAux) Then
                    SucursalIDAux = _sucursales(0).Id
                End If
            End If

            ' Se aumento la funcionalidad del automatico para Personas Físicas con bug #141.
            If (ExistenPagosAutomatizables(Auto_OperacionList)) Then
                ' The condition is re-evaluated after each automatic run, so the question repeats
                ' until nothing automatable remains or the user answers No.
                Do While (ExistenPagosAutomatizables(Auto_OperacionList))

                    bEnableEvents = True

                    If DialogResult.Yes = MessageBox.Show("Estan listas las operaciones que puede facturar automáticamente, ¿Desea facturarlas ahora?",
                                                                             "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) Then
                        If (Not SplashScreenManager1.IsSplashFormVisible) Then
                            SplashScreenManager1.ShowWaitForm()
                        End If
                        SplashScreenManager1.SetWaitFormDescription("Inicializando...")

                        RefrescaGridComplementos()
                        ' PerformClick runs the button's click handlers synchronously, so the next
                        ' condition check sees whatever that handler changed.
                        AgregaPagoBASSEButton.PerformClick()
                        ' Events are suppressed after each automatic run and re-enabled at the top
                        ' of the next pass and in Finally.
                        bEnableEvents = False

                    Else
                        VerificaAuto = False
                        Exit Do
                    End If
                Loop

                VerificaAuto = False 'siempre es falso

            End If
            FormNameBarStaticItem.Caption = Me.Name
            UserNameBarStaticItem.Caption = LORVAVEX.PROCNASA.GLOBAL.CONFIG.Username

        Catch ex As Exception
            ' Any failure here, including an empty branch table, is only reported; the form stays
            ' open with whatever was loaded.
            MessageBox.Show(String.Format("Ocurrio un error al cargar el formulario:" & vbNewLine & "{0}", ex.Message))
        Finally
            bEnableEvents = True

#Region "Hide waiting message"
            ' The wait form is closed on every path, whether or not an exception occurred.
            If (SplashScreenManager1.IsSplashFormVisible) Then
                SplashScreenManager1.CloseWaitForm()
            End If
#End Region
        End Try

    End Sub
#End Region


#Region "Grid 1"
    ''' <summary>
    ''' Rebuilds the complement table and rebinds it, so the grid reflects the current data on each
    ''' click; errors show the full exception text.
    ''' </summary>
    Private Sub PagoGridControl_Click(sender As Object, e As EventArgs)
        Try
            RefrescaGridComplementos()
            PagoGridControl.DataSource = DtComplementos

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Importar Complemento de Pago", MessageBoxButtons.OK)
        End Try
    End Sub
#End Region

#Region "Guardar"
    ''' <summary>
    ''' Generates one payment from the pending operations: it validates configuration and every
    ''' client, picks the target payment from the grid, calls GenerarPagoMulti and then updates the
    ''' grid and lists according to the result.
    ''' </summary>
    Private Sub GuardarBASSEButton_Click(sender As Object, e As EventArgs)
        Dim DetailPagos As CLS_Pago
        Dim PosRowGrid As Integer


#Region "validar Clientes del Grid"
        Try
            bEnableEvents = True

            ' With no complement rows, nothing is validated or generated and only a warning is
            ' shown.
            If (DtComplementos.Rows.Count > 0) Then
                'OperacionList Se Agrego  validación Persona Fisica
                OperacionList = Auto_OperacionList

                If (Not SplashScreenManager1.IsSplashFormVisible) Then
                    SplashScreenManager1.ShowWaitForm()
                End If

                SplashScreenManager1.SetWaitFormDescription("Realizando Validaciones...")

                '
                'Consulta la configuración de la empresa
                '
                If (gGeneralConfig Is Nothing) Then
                    ' Company configuration is loaded lazily into a shared global, so later calls
                    ' reuse it.
                    gGeneralConfig = (New CLS_GeneralConfigBAL).LoadGeneralConfiguracion()
                End If

                'Valida si hay configuracion de acceso
                If (Not gGeneralConfig Is Nothing) Then
                    'valida si hay conexion
                    If String.IsNullOrEmpty(gSinfConnectionString) Then
                        ' The connection string is needed by CLS_PolizaBAL when the invoice
                        ' balance is read below.
                        GetSinfConnectionString()
                    End If
                Else
                    Throw New Exception("No hay configuración de acceso." & vbNewLine & _
                                        "Debe ingresar al sistema y configurar el acceso a datos.")
                End If

                SplashScreenManager1.SetWaitFormDescription("Validando datos de clientes...")
                Dim ClientBLL As New Client
                Dim ClientInfoLocal As CLS_ClientInfo

                ' The first operation that fails a check throws, so no payment is generated unless
                ' every operation passes.
                For i As Integer = 0 To OperacionList.Count - 1
                    ClientInfoLocal = New CLS_ClientInfo
                    ' An IDCliente of 0 means the client is looked up by RFC alone; otherwise both
                    ' RFC and ID are used.
                    Dim piId As Integer = OperacionList(i).IDCliente
                    If piId = 0 Then
                        ClientInfoLocal = ClientBLL.GetClient(OperacionList(i).Receptor.Rfc)
                    Else
                        ClientInfoLocal = ClientBLL.GetClient(OperacionList(i).Receptor.Rfc, piId)
                    End If
                    If ClientInfoLocal Is Nothing OrElse String.IsNullOrEmpty(ClientInfoLocal.CveCtaContable) Then
                        Throw New Exception(String.Format("No se encontró configuración de cuenta COI para el cliente: {0}", OperacionList(i).Receptor.Rfc))
                    Else
                        ' The balance comes from the accounting database, using the client's
                        ' ledger account and the invoice folio; the entry check and the balance
                        ' check both follow this read.
                        Dim saldoFactura As Double = Convert.ToDouble((New CLS_PolizaBAL() With {.ConnectionString = gSinfConnectionString}).GetSaldoFactura(ClientInfoLocal.CveCtaContable, OperacionList(i).FolioNumber))
                        If (String.IsNullOrEmpty(OperacionList(i).cxcFolioPoliza) OrElse OperacionList(i).cxcFolioPoliza = NO_TIENE_POLIZA) Then
                            Throw New Exception(String.Format("La Factura con folio: '{0}' No Tiene integrada su poliza Efectos en COI, Por favor verifique....", OperacionList(i).FolioNumber))
                        End If

                        ' A zero or negative balance rejects the invoice, since there is nothing
                        ' left to pay against it.
                        If (saldoFactura <= 0) Then
                            Throw New Exception("La Factura ya no tiene saldo pendiente por pagar, no se puede integrar el complemento a la póliza de Efectos en COI")
                        End If
                    End If
                Next

                DetailPagos = New CLS_Pago()

                ' Example: with VerificaAuto False and a last grid row whose rowid is 3, both
                ' indexes become 3; with it True and 5 grid rows, both become 5.
                If (VerificaAuto) Then
                    'bloqueo por configuracion
                    IndexInicial = DEB1300351Grid.DataRowCount
                    IndexFinal = IndexInicial
                Else
                    'todos
                    PosRowGrid = DEB1300351Grid.DataRowCount
                    ' The rowid is read as text and converted implicitly to Integer on assignment.
                    IndexFinal = DEB1300351Grid.GetRowCellValue(PosRowGrid - 1, "rowid").ToString()
                    IndexInicial = DEB1300351Grid.GetRowCellValue(PosRowGrid - 1, "rowid").ToString()
                End If

                If (_pagosList.Count > 0) Then
                    ' Example: with IndexFinal 3 and three payments, _pagosList(2) is updated;
                    ' with only two payments, DetailPagos is Nothing and a new payment is created.
                    If _pagosList.Count >= IndexFinal Then
                        DetailPagos = _pagosList(IndexFinal - 1)
                    Else
                        DetailPagos = Nothing
                    End If

                Else
                    DetailPagos = Nothing
                End If

                Dim Pago_Comp As New CLS_Pago()

                ' This branch runs whenever OperacionList is not Nothing, because a count is never
                ' negative.
                If (OperacionList IsNot Nothing AndAlso OperacionList.Count >= 0) Then


                    ' Cleared before each generation; its value after the call is what gets stored
                    ' in PagoInfoExtra for a new payment.
                    _PagoInfoExtra = String.Empty
                    Dim NewRecepcionPago As New CLS_RecepcionPagos()
                    ' The generator gets this form's wait form and status bar item so it can
                    ' report progress on them.
                    NewRecepcionPago.SplashScreenManager1 = SplashScreenManager1
                    NewRecepcionPago.ProgramMessageBarStaticItem = Me.ProgramMessageBarStaticItem
                    Pago_Comp = NewRecepcionPago.GenerarPagoMulti(OperacionList, DetailPagos, _pagosList,
                                                                 _PagoInfoExtra, String.Empty, False, Nothing)

                    ' A non-null DetailPagos means an existing payment was regenerated, and the
                    ' four-argument AfterCreatePago updates it in place.
                    If (Not DetailPagos Is Nothing) Then
                        If (Not Pago_Comp Is Nothing) Then
                            'si es Pagos de carga Inicial
                            AfterCreatePago(DetailPagos, Pago_Comp, PosRowGrid, IndexFinal)
                        End If

                    Else
                        If (Not Pago_Comp Is Nothing) Then
                            'si es Automatico
                            _pagosList.Add(Pago_Comp)
                            PagoInfoExtra.Add(_PagoInfoExtra)
                            AfterCreatePago(Pago_Comp, IndexFinal)
                            CargaComplementos(Pago_Comp)
                            Auto_OperacionList = ActualizaOperacionList(Auto_OperacionList, _pagosList)
                        Else
                            'si hubo algun error en la creacion del cfdi
                            'borrarlo del grid

                            If (Not DEB1300351Grid.RowCount <= 0) Then
                                If CInt(DEB1300351Grid.GetRowCellValue(DEB1300351Grid.RowCount - 1, "rowid")) = IndexInicial Then
                                    ' The grid row index is used as the table index, which relies
                                    ' on the grid showing the rows in table order.
                                    DtComplementos.Rows.RemoveAt(DEB1300351Grid.RowCount - 1)
                                    PagoGridControl.RefreshDataSource()
                                End If
                            End If
                        End If
                    End If

                    bEnableEvents = True
                    If (SplashScreenManager1.IsSplashFormVisible) Then
                        SplashScreenManager1.CloseWaitForm()
                    End If

                End If


            Else
                MessageBox.Show("No ha Importado facturas con pago en parcialidades o diferidos para crear un complemento de pago", "Importar Complemento de Pago", MessageBoxButtons.OK)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Importar Complemento de Pago", MessageBoxButtons.OK)
        Finally
            ' Events are re-enabled and the wait form is closed even after a validation exception.
            bEnableEvents = True
            If (SplashScreenManager1.IsSplashFormVisible) Then
                SplashScreenManager1.CloseWaitForm()
            End If
        End Try

#End Region
    End Sub
#End Region

#Region "Importar XML"
    ''' <summary>
    ''' Stamps all collected payments as one complement. It resolves the receptor and branch data,
    ''' creates the payment operation and its CFDI, may generate the multi-payment accounting entry,
    ''' saves the payments and the operation, links each payment to the CFDI and closes the form.
    ''' </summary>
    Private Sub ImportarFacturasPPDButton_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim BLLserie As New CLS_SerieBAL()
        Dim BLLOperacion As New CLS_OperacionBAL()
        Dim blfcbfUUID As New CLS_ComprobanteBAL()
        Dim DatosPago As String()
        Dim sucursalInfo As CLS_SurcursalInfo


#Region "Obtener el tipo de impresionOri"
        Dim uuidCompOri As CLS_ComprobanteInfo
        Dim serieCompOri As CLS_SerieInfo
        Dim operacionFacOri As CLS_OperacionInfo

#End Region

#Region "validar Sucursal"
        ' Without an issuing address nothing is built, and focus moves to the branch editor.
        If (String.IsNullOrEmpty(SucursalAddressTextEdit.Text)) Then
            MessageBox.Show("No se ha seleccionado un domicilio de expedición.", "Información", _
            MessageBoxButtons.OK)
            SucursalAddressTextEdit.Focus()
            Exit Sub
        End If
#End Region

#Region "Carga DatosPagos"

        ' Both the complement table and the related-documents table must have rows.
        If (DtComplementos.Rows.Count > 0) Then
            If (DtDocRelacionados.Rows.Count > 0) Then
                If (Not SplashScreenManager1.IsSplashFormVisible) Then
                    SplashScreenManager1.ShowWaitForm()
                End If

                ' Forcing at least one comma guarantees that Split returns two or more items.
                ' "ESP,123" gives residence "ESP" and tax id "123", while a value with no comma
                ' becomes "," and gives two empty strings.
                If Not PagoInfoExtra(0).ToString().Contains(",") Then
                    PagoInfoExtra(0) = ","
                End If
                DatosPago = PagoInfoExtra(0).Split(",")

                ' When no operations were carried over, they are rebuilt from the related
                ' documents: UUID to voucher, series to series record, and both together to the
                ' original operation.
                If (OperacionList Is Nothing OrElse OperacionList.Count <= 0) Then

                    For Each pago As CLS_Pago In _pagosList
                        For Each docsRelacionados As CLS_DoctoRelacionado In pago.Documentos
                            operacionFacOri = New CLS_OperacionInfo()
                            serieCompOri = New CLS_SerieInfo()
                            uuidCompOri = New CLS_ComprobanteInfo()


                            uuidCompOri = blfcbfUUID.GetComprobanteByUUID(docsRelacionados.IdDocumento)
                            serieCompOri = BLLserie.GetSeriesBySerie(docsRelacionados.Serie)
                            operacionFacOri = BLLOperacion.GetOperacion(serieCompOri, uuidCompOri.OperationId)

                            If (Not operacionFacOri Is Nothing) Then
                                OperacionList.Add(operacionFacOri)
                            End If

                        Next

                    Next

                End If

                ' Only the first operation supplies receptor, residence and tax id for the whole
                ' complement; the extra data fills these only where they are blank.
                If String.IsNullOrEmpty(OperacionList(0).ResidenciaFiscal) Then
                    OperacionList(0).ResidenciaFiscal = If(DatosPago(0) IsNot Nothing, DatosPago(0), String.Empty)
                End If
                If String.IsNullOrEmpty(OperacionList(0).NumRegIdTrib) Then
                    OperacionList(0).NumRegIdTrib = If(DatosPago(1) IsNot Nothing, DatosPago(1), String.Empty)
                End If


                sucursalInfo = New CLS_SurcursalInfo()
                Dim CodigoPosSurc As String
                Dim IDClientPF As Integer

                If (Not PF_SucursalInfo Is Nothing) Then
                    ' A differing SucursalIDAux means another branch was chosen; if the lookup
                    ' returns Nothing, the previous branch is kept.
                    If (SucursalIDAux.Trim() <> PF_SucursalInfo.Id.ToString().Trim()) Then
                        sucursalInfo = _sucursalesBAL.GetSucursal(SucursalIDAux)
                        If (Not IsNothing(sucursalInfo)) Then
                            PF_SucursalInfo = sucursalInfo
                        End If
                    End If

                    CodigoPosSurc = PF_SucursalInfo.CodigoPostal
                Else
                    ' Without branch info, the postal code of the first operation's issuing place
                    ' is used.
                    CodigoPosSurc = OperacionList(0).ExpedidoEn.CodigoPostal
                End If

                IDClientPF = OperacionList(0).IDCliente

                OperacionPago = _rpBAL.CreateOperacionPago(CodigoPosSurc,
                                                         OperacionList(0).Receptor.Rfc,
                                                         OperacionList(0).Receptor.RazonSocial,
                                                         OperacionList(0).ResidenciaFiscal, OperacionList(0).NumRegIdTrib,
                                                         String.Empty, String.Empty, Nothing, String.Empty)
                ' The client ID is copied only when it is positive, so an RFC-only client keeps
                ' whatever CreateOperacionPago assigned.
                If IDClientPF > 0 Then
                    OperacionPago.IDCliente = IDClientPF
                End If

                SplashScreenManager1.SetWaitFormDescription("Creando Comprobante de Pago (Complemento)...")
                Dim cfdiPago As CLS_ComprobanteInfo
                ' The CFDI is created from the converted payment list before any accounting entry
                ' or save happens.
                cfdiPago = _rpBAL.CreateCfdWithLorvavexLibrary2(OperacionPago, _rpBAL.ConvertPagotoCFDPago(_pagosList), Nothing, Nothing)


                'Generar poliza de pagos Multi
                If (gGeneralConfig.idCxCProcesoDeContabilizacion = 0) Then

                    SplashScreenManager1.SetWaitFormDescription("Contabilizando Pagos...")

                    OperacionPago.cxcFolioPoliza = _rpBAL.GenerarPolizaPagoMulti(_pagosList, False, IDClientPF, Nothing)
                End If

                SplashScreenManager1.SetWaitFormDescription("Guardando...")
                ' The first payment gets OperacionPago.Id as it stands before it is replaced with
                ' the CFDI's operation ID below. UpdatePagoGen then passes the replaced ID for
                ' every payment.
                _pagosList(0).OperacionId = OperacionPago.Id
                _rpBAL.SaveMulti(_pagosList)


                Dim mPwBLL As New CLS_OperacionBAL()
                ' The operation takes its ID and book from the CFDI before it is saved, so the
                ' saved operation matches the stamped voucher.
                OperacionPago.Id = cfdiPago.OperationId
                OperacionPago.BookId = cfdiPago.OperationBookId
                mPwBLL.Save(OperacionPago)

                If (Not cfdiPago Is Nothing) Then
                    ' Each saved payment is linked to the CFDI ID, its book and the operation ID.
                    For Each Pago As CLS_Pago In _pagosList
                        'Para cada pago
                        _rpBAL.UpdatePagoGen(Pago.Id, cfdiPago.Id, cfdiPago.ComprobanteBookId, OperacionPago.Id)
                    Next
                End If


                Dim strCfdiDoc As String = IIf((OperacionPago IsNot Nothing), _
                                               String.Format(", bajo el CFDI {0}-{1}", OperacionPago.FolioSerie, OperacionPago.FolioNumber), String.Empty)
                ' The format places the CFDI text ({1}) before the accounting folio ({0}).
                MessageBox.Show(String.Format("La póliza de {1} {0} ha quedado registrada correctamente.",
                                              OperacionPago.cxcFolioPoliza, strCfdiDoc), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)


                If (SplashScreenManager1.IsSplashFormVisible) Then
                    SplashScreenManager1.CloseWaitForm()
                End If

                ' The form closes only after a successful run; the warnings below leave it open.
                Me.Close()

            Else
                MessageBox.Show("No ha Importado facturas diferidos o en parcialidades para crear un complemento de pago", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If


        Else
            MessageBox.Show("No ha Importado facturas diferidos o en parcialidades para crear un complemento de pago", "Importar Complemento de Pago", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

#End Region

    End Sub

    Private Sub DEB1300351CustomButtonClick(sender As Object, e As EventArgs)

    End Sub
    ' Mapa del método:
    ' 1.- Obtener el subscript seleccionado y comprobar los datos recibidos 
    ' 2.- Crear ciclo que filtre toda la información del renglón seleccionado en el grid
    ' 3.- Notificar al usuario que se ha eliminado la información 
    ' 4.- Limpiar selecciones en los grid
    Private Sub EliminarPCButton_Click(sender As Object, e As EventArgs)
        ' After confirmation, removes one complement together with its related documents. Later
        ' partial payments of the same invoices are then renumbered and their balances restored.
        ' If every row is selected instead, all tables and the payment list are cleared.
        Dim dr As DataRow

        Dim drListRemove As List(Of DataRow) = New List(Of DataRow)()
        Dim OperacionListIDX As Integer
        Dim IDComp As Integer
        Dim DoctoCFDI As CLS_DoctoRelacionado

        Dim gridindex As Object = 0
        Dim msg As String = String.Empty
        Dim ComprobarElimina As Boolean = False

        Dim ListDoctosEliminados As List(Of CLS_DoctoRelacionado) = New List(Of CLS_DoctoRelacionado)()
        ' 1

        If (Not DEB130035GridView1 Is Nothing AndAlso DEB130035GridView1.SelectedCount = 1) Then

            ' The complement is identified by its rowid, while the confirmation text shows the
            ' row's "Atención" column.
            IDComp = CType(CType(DEB130035GridView1.GetSelectedRow(0), DataRowView).Row(NOMBRE_CAMPO_MODELO_RENGLON_BASS_ROW_ID).ToString(), Integer)
            msg = String.Format("¿Está seguro que desea eliminar el Complemento con ID: {0}?", CType(DEB130035GridView1.GetSelectedRow(0), DataRowView).Row("Atención").ToString())

            If (DialogResult.OK = MessageBox.Show(msg, "Importar Complemento de Pago", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)) Then
                'si contiene el idcomplemento, proceda a eliminar todos los docto con ese ID papá 
                'Modificación de Rutina de integración de documento relacionado en complemento de pago
                'Cambios para poder eliminar pagos relacionados en un complemento
                For i = 0 To DEB1300351Grid.DataRowCount - 1
                    ' The grid index i also serves as the index into DtComplementos and
                    ' _pagosList, which assumes all three share the same order.
                    If (DEB1300351Grid.GetRowCellValue(i, "rowid") = IDComp) Then

                        DtComplementos.Rows.RemoveAt(i)

                        Dim cntDocs As Integer = DtDocRelacionados.Rows.Count - 1
                        If (_pagosList.Count > i) Then
                            _pagosList.RemoveAt(i)
                        End If
                        ' Matching rows are collected first and removed afterwards, because
                        ' removing rows from a DataRowCollection while enumerating it with For
                        ' Each throws.
                        For Each dr In DtDocRelacionados.Rows
                            If (dr(NOMBRE_CAMPO_MODELO_RENGLON_BASS_ROW_ID) = IDComp) Then
                                drListRemove.Add(dr)
                                DoctoCFDI = New CLS_DoctoRelacionado()
                                DoctoCFDI.IdDocumento = CStr(dr(NOMBRE_CAMPO_MODELO_RENGLON_BASS_UUID))
                                DoctoCFDI.NumParcialidad = CStr(dr(NOMBRE_CAMPO_MODELO_RENGLON_BASS_PARCIALIDAD))
                                DoctoCFDI.ImpSaldoAnt = CStr(dr(NOMBRE_CAMPO_MODELO_RENGLON_BASS_SALDOANTERIOR))
                                DoctoCFDI.ImpPagado = CStr(dr(NOMBRE_CAMPO_MODELO_RENGLON_BASS_IMPORTEPAGO))
                                DoctoCFDI.ImpSaldoInsoluto = CStr(dr(NOMBRE_CAMPO_MODELO_RENGLON_BASS_SALDOINSOLUTO))
                                ListDoctosEliminados.Add(DoctoCFDI)

                            End If

                        Next
                        For c As Integer = 0 To drListRemove.Count - 1
                            DtDocRelacionados.Rows.Remove(drListRemove(c))
                        Next

                        ComprobarElimina = True
                        DEB130035GridView1.ClearSelection()
                        gridindex = i
                    End If
                Next
            End If

            If (ComprobarElimina AndAlso Not (_pagosList Is Nothing) AndAlso _pagosList.Count > 0) Then
                OperacionListIDX = 0
                For Each dr3 In ListDoctosEliminados
                    ' Each deleted document restarts at gridindex, because after RemoveAt the
                    ' payment that followed the deleted one now sits at that position.
                    OperacionListIDX = gridindex

                    For Each dr2 As DataRow In DtDocRelacionados.Rows

                        ' Example: if the deleted complement paid 100 as partial 2 of an invoice,
                        ' a later row with partial 3, previous balance 300 and unpaid balance 200
                        ' becomes partial 2 with 400 and 300.
                        If (dr2(NOMBRE_CAMPO_MODELO_RENGLON_BASS_ROW_ID) > IDComp) Then
                            If (dr2(NOMBRE_CAMPO_MODELO_RENGLON_BASS_UUID) = dr3.IdDocumento) Then
                                dr2(NOMBRE_CAMPO_MODELO_RENGLON_BASS_PARCIALIDAD) -= 1
                                dr2(NOMBRE_CAMPO_MODELO_RENGLON_BASS_SALDOANTERIOR) = CDbl(dr2(NOMBRE_CAMPO_MODELO_RENGLON_BASS_SALDOANTERIOR)) + CDbl(dr3.ImpPagado)
                                dr2(NOMBRE_CAMPO_MODELO_RENGLON_BASS_SALDOINSOLUTO) = CDbl(dr2(NOMBRE_CAMPO_MODELO_RENGLON_BASS_SALDOINSOLUTO)) + CDbl(dr3.ImpPagado)

                                ' The matching document in the corresponding payment receives the
                                ' same partial number and balances, keeping the list consistent
                                ' with the table.
                                For c As Integer = 0 To _pagosList(OperacionListIDX).Documentos.Count - 1

                                    If (_pagosList(OperacionListIDX).Documentos(c).IdDocumento = dr3.IdDocumento) Then
                                        _pagosList(OperacionListIDX).Documentos(c).NumParcialidad = CInt(dr2(NOMBRE_CAMPO_MODELO_RENGLON_BASS_PARCIALIDAD))
                                        _pagosList(OperacionListIDX).Documentos(c).ImpSaldoAnt = CDbl(dr2(NOMBRE_CAMPO_MODELO_RENGLON_BASS_SALDOANTERIOR))
                                        _pagosList(OperacionListIDX).Documentos(c).ImpSaldoInsoluto = CDbl(dr2(NOMBRE_CAMPO_MODELO_RENGLON_BASS_SALDOINSOLUTO))
                                        Exit For
                                    End If
                                Next
                                ' The next later row for the same invoice is matched with the next
                                ' payment in the list.
                                OperacionListIDX += 1
                            End If
                        End If
                    Next
                Next
            End If

            PagoGridControl.RefreshDataSource()
        ElseIf DEB130035GridView1.IsSelectedAll Or DEB1300351Grid.RowCount = DEB130035GridView1.SelectedCount Then
            DtComplementos.Rows.Clear()
            DtDocRelacionados.Rows.Clear()

            _pagosList.Clear()


            GrupoDoctosRelacionadosCheckMarksSelectionControler.ClearSelection()
            DEB130035GridView1.ClearSelection()

        Else
            MessageBox.Show("Seleccione al menos un Complemento para eliminar.")
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the branch editor opens the branch selection, and any error is shown with
    ''' the full exception text.
    ''' </summary>
    Private Sub SucursalAddressTextEdit_DoubleClick(sender As Object, e As EventArgs) Handles SucursalAddressTextEdit.DoubleClick
        Try
            SeleccionaSucursal(sender)
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio un error al seleccionar la sucursal:{0}", ex), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region

End Class
