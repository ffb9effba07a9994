' Drives a ribbon form that lists CFDI vouchers in a grid and acts on them. Setup routines read
' permissions and the general configuration to enable or hide ribbon buttons, and add extra grid
' columns described by a configuration string. Other routines push a voucher's SAT cancellation
' state into the Guardata database, ask the SAT query service whether a voucher is still valid,
' generate payment receipts for the chosen operations, and filter the grid by year. The shared
' flag bEnableEvents blocks re-entry while long work runs, and IsEnable decides whether the next
' filter click trims rows in memory or reloads them.
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.PROCNASA.Classes
Imports LORVAVEX.PROCNASA.[GLOBAL]
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.FixedAssets
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.FixedAssets
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.Entity


Partial Public Class xFEC540112
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Filled by GetPermissionsOverFacturak and read by integer position. Each position used there
    ''' supplies the Enabled state of one ribbon button.
    ''' </summary>
    Private _permiso As CLS_PERMISOS
    ''' <summary>
    ''' CheckImportField builds a comma-separated select list here, in the form "source as alias" or
    ''' "source". Nothing in this file clears it, so each further call appends to the existing text.
    ''' </summary>
    Private mostrarColumnas As String
    ''' <summary>
    ''' CheckImportField adds a column name to this string for each configured field, next to
    ''' mostrarColumnas.
    ''' </summary>
    Private Columnas As String
#Region "Varibles Publicas"
#Region "Guardata"
    ''' <summary>
    ''' ActualizaEnGuardata sets this to True when it treated the voucher as cancelled before the
    ''' SAT, and False when it treated it as active.
    ''' </summary>
    Private BajaSat As Boolean
    ''' <summary>
    ''' Reset to False at the start of ActualizaEnGuardata. It becomes True only if the Guardata
    ''' update finished without an exception.
    ''' </summary>
    Private Actualiza As Boolean
    ''' <summary>
    ''' FilterReceptors sets this to False, so the next Filtrobtn click removes rows in memory.
    ''' After a Filtrobtn click it is True, so the next click reloads from the source.
    ''' </summary>
    Private IsEnable As Boolean
#End Region

    ''' <summary>
    ''' Holds the raw field-mapping string copied from gGeneralConfig.FieldsOperation by
    ''' CheckImportField.
    ''' </summary>
    Public Property FieldOperation As System.String
#End Region
#Region "Metodos Privados"
    ''' <summary>
    ''' Maps an operation description to a numeric code after lowercasing it. For example, "Activo
    ''' Fijo" gives 2 and "Recepcion de Pagos" gives 12. Matching is otherwise exact, so the
    ''' accented "almacén" matches but "almacen" falls to 0, as does any unknown text.
    ''' </summary>
    Private Function GetTipoOperacion(ByVal cTipoOperacion As String) As Integer
        Dim TipoOperacion As Integer
        Select Case cTipoOperacion.ToLower
            Case "almacén"
                TipoOperacion = 1
            Case "activo fijo", "activo"
                TipoOperacion = 2
            Case "ingreso"
                TipoOperacion = 3
            Case "egreso"
                TipoOperacion = 4
            Case "tras.almacen"
                TipoOperacion = 5
            Case "notas de venta"
                TipoOperacion = 6
            Case "compras"
                TipoOperacion = 7
            Case "mantenimiento"
                TipoOperacion = 8
            Case "flota"
                TipoOperacion = 9
            Case "lineaalterna"
                TipoOperacion = 10
            Case "vuelta a linea"
                TipoOperacion = 11
            Case "recepcion de pagos"
                TipoOperacion = 12
            Case Else
                TipoOperacion = 0
        End Select
        Return TipoOperacion
    End Function
    ''' <summary>
    ''' Loads the current user's permissions and enables three ribbon buttons from them. If no
    ''' permissions object comes back, the buttons keep their current state. Errors are shown in a
    ''' message and not rethrown, so form setup continues.
    ''' </summary>
    Private Sub GetPermissionsOverFacturak()
        Try
            Dim PermisosBAL As New BusinessLayer.CLS_PermissionBAL
            _permiso = PermisosBAL.GetUserPermissionsOverFacturak()
            If _permiso Is Nothing = False Then
                bbiCobroFacturas.Enabled = _permiso(13)
                bbiValidaVigencias.Enabled = _permiso(17)
                bbiPoliza.Enabled = _permiso(21)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(Lang(298), ex.Message))
        End Try
    End Sub
    ''' <summary>
    ''' Runs only when a general configuration with a positive Id is loaded; otherwise button
    ''' visibility is left unchanged. The two CFDI buttons are hidden when the configured version is
    ''' plain CFD, and the Guardata message button is hidden when no Guardata project id is set.
    ''' </summary>
    Private Sub CheckCFDI()
        Try
            If gGeneralConfig IsNot Nothing AndAlso gGeneralConfig.Id > 0 Then
                If gGeneralConfig.CFDVersion = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.CFD Then
                    bbiCfdi.Visible = False
                    bbiCfdiProcess.Visible = False
                End If
                If gGeneralConfig.IdGuardataProject <= 0 Then
                    bbiMessageGuardata.Visible = False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(Lang(181), ex.Message))
        End Try
    End Sub
    ''' <summary>
    ''' Parses the configured fields into grid columns. Entries are separated by "|", and within an
    ''' entry the source name and alias are separated by "&amp;". For example,
    ''' "Importe&amp;Monto|Folio" leaves mostrarColumnas as "Importe as Monto,Folio".
    ''' </summary>
    Private Sub CheckImportField()
        Try
            FieldOperation = gGeneralConfig.FieldsOperation
            ' An empty setting adds nothing. If gGeneralConfig is Nothing, the exception raised on
            ' the line above is swallowed by the bare Catch below.
            If FieldOperation <> String.Empty Then

                Dim FieldsList As String() = FieldOperation.Split("|"c)
                For ContField As Integer = 0 To FieldsList.Count - 1
                    Dim FieldNew As New DevExpress.XtraGrid.Columns.GridColumn
                    Dim DataField As String() = FieldsList(ContField).Split("&"c)
                    If DataField IsNot Nothing AndAlso DataField.Length > 0 Then
                        Dim DataOld = String.Empty
                        Dim DataNew = String.Empty
                        DataOld = DataField(0).Trim
                        If DataField.Length > 1 Then DataNew = DataField(1).Trim
                        ' Entries with a blank source name are skipped entirely and add no grid
                        ' column.
                        If Not String.IsNullOrEmpty(DataOld) Then
                            If DataField.Length > 1 Then
                                mostrarColumnas &= String.Format("{0}{1} as {2}", IIf(mostrarColumnas = String.Empty, String.Empty, ","), DataOld, DataNew)
                                Columnas &= String.Format("{0}{1}", IIf(mostrarColumnas = String.Empty, String.Empty, ","), DataNew)
                            Else
                                mostrarColumnas &= String.Format("{0}{1}", IIf(mostrarColumnas = String.Empty, String.Empty, ","), DataOld)
                                Columnas &= String.Format("{0}{1}", IIf(mostrarColumnas = String.Empty, String.Empty, ","), DataOld)
                            End If
                            FieldNew.FieldName = DataNew
                            FieldNew.Caption = DataNew
                            ' Each added column uses a custom "Total: {0:n2}" format for both its
                            ' cells and its summary item, so values show with two decimals.
                            FieldNew.SummaryItem.DisplayFormat = "Total: {0:n2}"
                            FieldNew.DisplayFormat.FormatString = "Total: {0:n2}"
                            FieldNew.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
                            gvCFDI.Columns.Add(FieldNew)
                        End If
                    End If
                Next
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Hides both electronic-wallet buttons when the petty cash book lookup returns Nothing. Lookup
    ''' errors only produce a message.
    ''' </summary>
    Private Sub CheckLicense()
        Try
            Dim bookBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book
            Dim bookInfo As CLS_BookInfo = bookBAL.GetBook(CLS_BookInfo.eBookCode.eLibroCajaChica)
            If bookInfo Is Nothing Then
                bbiMonederoEspecial.Visible = False
                bbiMonederoElectronico.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(Lang(191), ex.Message))
        End Try
    End Sub
#Region "Guardata"
    ''' <summary>
    ''' Synchronises one voucher with Guardata, but only when the freshly loaded configuration has a
    ''' Guardata project and automatic sending is on. The fallback lookup below reads the project id
    ''' from gGeneralConfig, not from the configuration loaded here, so gGeneralConfig must already
    ''' be loaded.
    ''' </summary>
    Public Function ActualizaEnGuardata(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Integer
        BajaSat = False
        Actualiza = False
        Dim GeneralConfigInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo = DirectCast(New BusinessLayer.CLS_GeneralConfigBAL, LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion
        If GeneralConfigInfo IsNot Nothing AndAlso GeneralConfigInfo.IdGuardataProject > 0 AndAlso GeneralConfigInfo.IsAutomaticSending2Guardata Then
            Dim GuardataProjectInfo As New CLS_ProjectInfo
            Dim strConnection As String = Nothing
            ' Tries the stored SINF connection for the electronic wallet database first. If that
            ' is blank, the connection is built from the project's eBook server data.
            strConnection = FindProjectSinfGuardata(LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eBaseDatosSINF.eBaseMoneroElectronico)
            If String.IsNullOrWhiteSpace(strConnection) = True Then
                Dim ServiceLicenseCheckin As New CLS_LicenseServiceProxy
                ServiceLicenseCheckin.LicenseServiceActive()
                Dim GuardataProjectBAL As New LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_Project()
                ' The project is read from the local system first. The license service is asked
                ' only when that returns Nothing.
                GuardataProjectInfo = GuardataProjectBAL.GetProjectFromSys(gGeneralConfig.IdGuardataProject)
                If GuardataProjectInfo Is Nothing Then
                    GuardataProjectInfo = ServiceLicenseCheckin.GetProject(gGeneralConfig.IdGuardataProject)
                End If
                ' This line sits outside the inner Try. If both lookups return Nothing, the
                ' exception here goes to the caller instead of being shown in a message.
                strConnection = SqlHelper.BuildSQLConnectionString(GuardataProjectInfo.EbookServer, GuardataProjectInfo.EbookUser, GuardataProjectInfo.EbookPassword, GuardataProjectInfo.EbookDatabase)
            End If
            Dim [Interface] As New CLS_IoXMLBAL.CLS_Interface2GuardataCore
            Dim Interface2Guardata As New CLS_Interface2Guardata
            Dim nIdAsyncro As Integer = 0
            Try
                Dim GuardataBAL As New CLS_gMaestraBAL
                Dim GuardataInfo As New CLS_gMaestraInfo
                GuardataInfo = GuardataBAL.GetEntityObjectsByUUID(ComprobanteInfo.UUID, strConnection)
                ' Four cases follow. When the record exists, only its Cancelado flag and text are
                ' updated. When it does not exist, a cancellation or an import is started for the
                ' UUID, depending on the voucher's SAT cancellation state.
                If GuardataInfo IsNot Nothing AndAlso GuardataInfo.ID > 0 Then   'Existe el Registro en Guardata. 
                    If ComprobanteInfo.isCancelledSAT = True Then   'El comprobante fue cancelado ante el SAT.						
                        GuardataInfo.Cancelado = True
                        GuardataInfo.Informacion = "Cancelado"
                        GuardataBAL.Save(GuardataInfo, Nothing, Nothing, strConnection)
                        CLS_BitacoraBAL.PushBitacora("Cancelado", String.Format("Comprobante Serie: {0} Folio: {1} Cancelado de Éxito en Guardata", GuardataInfo.Serie, GuardataInfo.Folio), String.Empty, 0, "Cancelación", GuardataInfo.Origen, String.Empty)
                        BajaSat = True
                    Else 'El comprobante fue dado de alta de nuevo ante el SAT.
                        GuardataInfo.Cancelado = False
                        GuardataInfo.Informacion = "Alta"
                        GuardataBAL.Save(GuardataInfo, Nothing, Nothing, strConnection)
                        CLS_BitacoraBAL.PushBitacora("Alta", String.Format("Comprobante Serie: {0} Folio: {1} Cancelado de Éxito en Guardata", GuardataInfo.Serie, GuardataInfo.Folio), String.Empty, 0, "Alta", GuardataInfo.Origen, String.Empty)
                        BajaSat = False
                    End If
                Else   'No Existe el Registro en Guardata.
                    If ComprobanteInfo.isCancelledSAT = True Then 'El comprobante fue cancelado ante el SAT, pero no existe el comprobante en guardata, entonces mandamos la cancelación de todos modos. 
                        ' nIdAsyncro is passed as 0 to both start routines.
                        Interface2Guardata.StartCancelacion(ComprobanteInfo.UUID, strConnection, SplashScreenManager1, PADE.eModulo.actChecknet, nIdAsyncro)
                        BajaSat = True
                    Else
                        Interface2Guardata.StartImportation(ComprobanteInfo.UUID, strConnection, SplashScreenManager1, PADE.eModulo.actChecknet, nIdAsyncro)
                        BajaSat = False
                    End If
                End If
                ' Reached only when no branch above threw. Any exception is shown as an
                ' information message and leaves Actualiza False.
                Actualiza = True
            Catch exs As Exception
                MessageBox.Show(exs.Message, Lang(1), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End If
    End Function
#End Region
#Region "Servicio 3.3"
    ''' <summary>
    ''' Asks the SAT CFDI query service for the voucher's state, using issuer RFC, receiver RFC,
    ''' total and UUID. For example, a total of 1234.5 is sent as "1234.50". Only a reply whose
    ''' state is "CANCELADO" (trimmed, case-insensitive) gives False. Any other reply gives True,
    ''' while no reply or any exception also gives False.
    ''' </summary>
    Public Function EsVigenteAnteSAT(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Boolean
        Dim VIGENTE As Boolean = False
        Try
            Dim CancelActivationService As New ConsultaCFDI.ConsultaCFDIServiceClient
            Using (CancelActivationService)
                ' Single quotes and spaces are trimmed from both ends of the issuer RFC before it
                ' is placed in the query string.
                Dim DatosConsulta As String = String.Format("?re={0}&rr={1}&tt={2}&id={3}", ComprobanteInfo.EmisorRFC.Trim("'", " "), ComprobanteInfo.ReceptorRfc, Convert.ToDecimal(ComprobanteInfo.Total).ToString("#0.00"), ComprobanteInfo.UUID.ToString.Trim)
                Dim AcuseVigenciaService As ConsultaCFDI.Acuse = CancelActivationService.Consulta(DatosConsulta)
                If AcuseVigenciaService IsNot Nothing Then
                    If AcuseVigenciaService.Estado.Trim.ToUpper = "CANCELADO" Then
                        VIGENTE = False
                    Else
                        VIGENTE = True
                    End If
                End If
            End Using
        Catch
        End Try
        Return VIGENTE
    End Function
#End Region
    ''' <summary>
    ''' Returns True when the license serial equals the fixed literal or the project code equals the
    ''' fixed number, and False otherwise. If reading the configuration throws, a message is shown
    ''' and the function ends without a Return, giving the Boolean default False.
    ''' </summary>
    Private Function CheckLicensePlus() As Boolean
        Dim nCode As Double
        Dim nSerial As String
        Try
            nCode = CONFIG.LicenseCode
            nSerial = CONFIG.LicenseSerial
            If nSerial = "LICENSE_SERIAL_PLACEHOLDER" Or CONFIG.ProjectCode = 94646 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(Lang(16) & ex.Message)
        End Try

    End Function
#End Region
#Region "Recepción de Pagos"

    ''' <summary>
    ''' Generates payment receipts for the operations returned by GetListOperation. bEnableEvents
    ''' acts as a re-entry guard: the method leaves at once if it is already False, and the Finally
    ''' block restores it. Every document is validated before any payment is generated, so one
    ''' failing document aborts the whole batch with a message.
    ''' </summary>
    Private Sub RecepcionPagos()
        If bEnableEvents = False Then Exit Sub
        bEnableEvents = False
        Try
            If SplashScreenManager1.IsSplashFormVisible = False Then SplashScreenManager1.ShowWaitForm()
            SplashScreenManager1.SetWaitFormDescription(Lang(269))
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = DirectCast(New BusinessLayer.CLS_GeneralConfigBAL, LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion
            End If
            If gGeneralConfig IsNot Nothing Then
                ' The SINF connection string is fetched lazily, only when it is still empty. The
                ' balance queries below use it.
                If String.IsNullOrEmpty(gSinfConnectionString) Then GetSinfConnectionString()
            Else
                Throw New Exception(Lang(272))
            End If
            SplashScreenManager1.SetWaitFormDescription(Lang(251))
            Dim PagosRecepcion As New CLS_RecepcionPagos With {.SplashScreenManager1 = SplashScreenManager1, .ProgramMessageBarStaticItem = ProgramMessageBarStaticItem}

            Dim Documentos As List(Of CLS_OperacionInfo) = GetListOperation()
            Dim Factura As CLS_OperacionInfo = Nothing
            Dim ClientBAL As New Client
            For cnt As Integer = 0 To Documentos.Count - 1
                Dim ClientInfo As New CLS_ClientInfo
                ' An operation without a client id is looked up by receiver RFC alone; otherwise
                ' both RFC and id are used.
                If Documentos(cnt).IDCliente = 0 Then
                    ClientInfo = ClientBAL.GetClient(Documentos(cnt).Receptor.Rfc)
                Else
                    ClientInfo = ClientBAL.GetClient(Documentos(cnt).Receptor.Rfc, Documentos(cnt).IDCliente)
                End If

                ' A client without an accounting account cannot be posted, so the whole batch
                ' stops here.
                If ClientInfo Is Nothing OrElse String.IsNullOrEmpty(ClientInfo.CveCtaContable) Then
                    Throw New Exception(String.Format(Lang(301), Documentos(cnt).Receptor.Rfc))
                End If
                Dim PolizaBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL With {.ConnectionString = gSinfConnectionString}

                '===================================================================================
                'Antes de Iniciar se valida que el Saldo de la factura sea diferente de Cero ya que 
                'el sistema Sinf trata los IVA de Retención de manera diferente en las polizas de DI
                'Y las de Facturas. Es decir, mueve al cliente el saldo en la poliza por el pago del IVA menos el pago del IVA de ret  
                '===================================================================================
                Dim SaldoFactura As Double = Convert.ToDouble(PolizaBAL.GetSaldoFactura(ClientInfo.CveCtaContable, Documentos(cnt).FolioNumber))
                ' The balance above is queried before this check. An operation whose receivables
                ' policy folio is empty or marked "ERROR" stops the batch.
                If String.IsNullOrEmpty(Documentos(cnt).cxcFolioPoliza) OrElse Documentos(cnt).cxcFolioPoliza = "ERROR" Then
                    Throw New Exception(String.Format(Lang(254), Documentos(cnt).FolioNumber))
                End If
                ' A zero or negative invoice balance stops the batch, for the reason given in the
                ' comment above.
                If SaldoFactura <= 0 Then
                    Throw New Exception(Lang(261))
                End If
            Next

            If Documentos IsNot Nothing AndAlso Documentos.Count > 0 Then
                ' On success, events are re-enabled before the refresh click, so the refresh runs
                ' with the guard released. The wait form is closed before the confirmation message
                ' is shown.
                If PagosRecepcion.GenerarPago_Aldevia(Documentos, Factura, False, 0) = True Then
                    bEnableEvents = True
                    btnActualizar.PerformClick()
                    If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
                    Dim CxC As String = IIf(Factura IsNot Nothing, String.Format(Lang(273), Factura.FolioSerie, Factura.FolioNumber), String.Empty)
                    MessageBox.Show(String.Format(Lang(250), Factura.cxcFolioPoliza, CxC), Lang(1), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(Lang(268) & ex.Message)
        Finally
            MyBase.SetProgramMessage(String.Empty)
            If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
            Cursor = Cursors.Default
            bEnableEvents = True
        End Try


    End Sub
#End Region

    ''' <summary>
    ''' Reloads the selected year with mode 0. It then clears IsEnable, so the next Filtrobtn click
    ''' trims the loaded rows in memory instead of reloading.
    ''' </summary>
    Private Sub FilterReceptors(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim AnioFiltro As Integer = CInt(EditorFiltroPorAnio.Value)
        CargaFacturasPorAnio(AnioFiltro, 0)
        IsEnable = False
    End Sub

    ''' <summary>
    ''' With rows loaded and IsEnable False, removes every row whose Filtro column is false from the
    ''' bound DataTable. In every other case it reloads the year with mode 1, for example
    ''' CargaFacturasPorAnio(2023, 1). Either path sets IsEnable to True. Exceptions are swallowed,
    ''' and the Finally block always restores the cursor, the message bar and the event guard.
    ''' </summary>
    Private Sub Filtrobtn_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If gvCFDI.RowCount > 0 Then
                If IsEnable = False Then
                    bEnableEvents = False
                    Cursor = Cursors.WaitCursor
                    If SplashScreenManager1.IsSplashFormVisible = False Then SplashScreenManager1.ShowWaitForm()
                    SplashScreenManager1.SetWaitFormDescription(Lang(7))
                    Dim Table As DataTable = gcCFDI.DataSource
                    ' Table.Select returns a separate array of rows, so removing rows inside this
                    ' loop does not disturb the enumeration. The grid's data source must be a
                    ' DataTable with a Filtro column.
                    For Each rowdev As DataRow In Table.Select("Filtro=false")
                        Table.Rows.Remove(rowdev)
                    Next
                    gcCFDI.DataSource = Table
                    gvCFDI.RefreshData()
                    IsEnable = True
                Else
                    Dim AnioFiltro As Integer = CInt(EditorFiltroPorAnio.Value)
                    CargaFacturasPorAnio(AnioFiltro, 1)
                    IsEnable = True
                End If
            Else
                Dim AnioFiltro As Integer = CInt(EditorFiltroPorAnio.Value)
                CargaFacturasPorAnio(AnioFiltro, 1)
                IsEnable = True
            End If
        Catch
        Finally
            MyBase.SetProgramMessage(String.Empty)
            bEnableEvents = True
            Cursor = Cursors.Default
            If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
        End Try
    End Sub
End Class
