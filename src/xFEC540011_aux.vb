' Ribbon command handlers for the xFEC540011 form that turn invoices check-marked in the
' gvFacturas grid into customer payment documents. The two payment commands load the general
' configuration and the accounting connection string into shared globals if they are not loaded
' yet. They turn the selected rows into operations with ObtenerOperacionesSel, check each
' operation's client account and outstanding balance, and then call CLS_RecepcionPagos. The single
' path picks its generation method from the configured payment type, while the multi path builds
' one payment package and passes it to the xFEC1130012 dialog. bEnableEvents works as a re-entry
' guard: each handler clears it while working and restores it in Finally, along with the wait form
' and the status message.
Imports CFDLib.v3_3
Imports CHK_NETWinForms
Imports ConsoftLogic
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSplashScreen
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataAccessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.FacturaFlotanteModule
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.PROCNASA.[GLOBAL]
Imports System.Data.SqlClient

Partial Public Class xFEC540011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm


    ''' <summary>
    ''' Check-mark selection over the invoice grid. SelectedCount and GetSelectedRow(i) are the only
    ''' source of which invoices a command acts on, and each selected row is read as a DataRowView.
    ''' </summary>
    Dim hia As GridCheckMarksSelection


    ''' <summary>
    ''' Generates a payment for the selected invoices. When ValidaSeleccion returns True,
    ''' ProcesaSeleccion takes over and none of the steps below run. bEnableEvents is cleared only
    ''' after that check.
    ''' </summary>
    Private Sub cmdGeneraPago_ItemClick(ByVal e As Object, ByVal g As ItemClickEventArgs) Handles cmdGeneraPago.ItemClick

        If bEnableEvents = True Then
            If ValidaSeleccion() Then
                ProcesaSeleccion()
                Exit Sub
            End If

            bEnableEvents = False
            Try
                If Not SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.ShowWaitForm()
                End If

                SplashScreenManager1.SetWaitFormDescription("Cargando configuración ...")
                ' The configuration is kept in globals and loaded only on first use, so later
                ' clicks reuse it. A missing configuration stops the command through the exception
                ' below before any invoice is read.
                If gGeneralConfig Is Nothing Then
                    gGeneralConfig = New CLS_GeneralConfigBAL().LoadGeneralConfiguracion 'Obtiene la configuración general de Facturak
                End If
                If Not gGeneralConfig Is Nothing Then
                    If String.IsNullOrEmpty(gSinfConnectionString) Then
                        GetSinfConnectionString() 'Obtiene la configuración del proyecto de SINF
                    End If
                Else
                    Throw New Exception("Se han detectado inconsistencias con la base de datos de configuración, por favor comuníquese con Soporte Técnico (5550100100 o 5550100101).")
                End If

                SplashScreenManager1.SetWaitFormDescription("Cargando datos para generar el pago ...")

                ' The payment generator gets this form's wait form and status bar item so it can
                ' report progress on the same screen.
                Dim poiRecepcionPago As New CLS_RecepcionPagos With {
                    .SplashScreenManager1 = SplashScreenManager1,
                    .ProgramMessageBarStaticItem = ProgramMessageBarStaticItem
                }

                Dim lstOperaciones As List(Of CLS_OperacionInfo) = ObtenerOperacionesSel()

                Dim ObjPagoOperacion As CLS_OperacionInfo = Nothing

                Dim clientBAL As New Client

                ' Every operation is validated before any payment is generated. The first failure
                ' throws to the Catch below, which shows the message, so nothing in the batch is
                ' paid.
                For iOp As Integer = 0 To lstOperaciones.Count - 1
                    Dim ClientInfo As CLS_ClientInfo = New CLS_ClientInfo

                    If lstOperaciones(iOp).IDCliente = 0 Then
                        ClientInfo = clientBAL.GetClient(lstOperaciones(iOp).Receptor.Rfc)
                    Else
                        ClientInfo = clientBAL.GetClient(lstOperaciones(iOp).Receptor.Rfc, lstOperaciones(iOp).IDCliente)
                    End If

                    If ClientInfo Is Nothing OrElse String.IsNullOrEmpty(ClientInfo.CveCtaContable) Then Throw New Exception($"El cliente {lstOperaciones(iOp).Receptor.Rfc} no tiene cuenta contable, verifique!!!")

                    Dim oPolizaBal As New CLS_PolizaBAL With {
                        .ConnectionString = gSinfConnectionString
                    }

                    ' The outstanding balance is looked up by the client's ledger account and the
                    ' invoice folio number. For example, a balance of 0 or less rejects the
                    ' invoice as already settled.
                    Dim SaldoFacturaTmp As Double = Convert.ToDouble(oPolizaBal.GetSaldoFactura(ClientInfo.CveCtaContable, lstOperaciones(iOp).FolioNumber))

                    ' An invoice is refused when it has no receivable journal entry, whether the
                    ' folio is empty or holds the placeholder text. This check comes before the
                    ' balance check.
                    If String.IsNullOrEmpty(lstOperaciones(iOp).cxcFolioPoliza) OrElse lstOperaciones(iOp).cxcFolioPoliza = "Sin Póliza Generada" Then Throw New Exception($"la factura tiene CxC sin generar, folio {lstOperaciones(iOp).FolioNumber}")
                    If SaldoFacturaTmp <= 0 Then Throw New Exception("La factura ya se encuenta Liquidada")

                    ' Uses index iOp on the grid selection, which depends on ObtenerOperacionesSel
                    ' returning one operation per selected row in selection order. A non-empty
                    ' AUX_EMAIL_AVISO cell replaces the receiver's email for that payment.
                    If CType(hia.GetSelectedRow(iOp), DataRowView)("AUX_EMAIL_AVISO").ToString <> String.Empty Then
                        lstOperaciones(iOp).Receptor.Email = CType(hia.GetSelectedRow(iOp), DataRowView)("AUX_EMAIL_AVISO").ToString
                    End If

                Next

                If lstOperaciones IsNot Nothing AndAlso lstOperaciones.Count > 0 Then
                    Dim Resp As Boolean = False

                    ' Unrecognised payment types fall back to the same GenerarPago call used for
                    ' PagoLORVAVEX.
                    Select Case gGeneralConfig.TipoPagoClientes
                        Case CLS_GeneralConfigInfo.eTipoClientePago.PagoLORVAVEX
                            Resp = poiRecepcionPago.GenerarPago(lstOperaciones, ObjPagoOperacion, False, 0, gGeneralConfig.SeEnviaAlGenerar, String.Empty)
                        Case CLS_GeneralConfigInfo.eTipoClientePago.PagoOasis
                            Resp = poiRecepcionPago.GenerarPagoOASIS(lstOperaciones, ObjPagoOperacion, False, 0)
                        Case CLS_GeneralConfigInfo.eTipoClientePago.PagoHotelGenerico
                            Resp = poiRecepcionPago.GenerarPagoHotelGenerico(lstOperaciones, ObjPagoOperacion, False, 0, False)
                        Case Else
                            Resp = poiRecepcionPago.GenerarPago(lstOperaciones, ObjPagoOperacion, False, 0, gGeneralConfig.SeEnviaAlGenerar, String.Empty)
                    End Select


                    ' bEnableEvents is restored before btnActualiza.PerformClick, because the
                    ' handlers in this class do nothing while it is False. The grid is refreshed
                    ' before the wait form closes and the result is reported.
                    If Resp Then
                        bEnableEvents = True

                        btnActualiza.PerformClick()

                        If SplashScreenManager1.IsSplashFormVisible Then
                            SplashScreenManager1.CloseWaitForm()
                        End If

                        Dim dpp As String = String.Empty
                        ' The success message appears only if ObjPagoOperacion is no longer
                        ' Nothing after the generation call. The document number it shows is the
                        ' series followed by the folio number.
                        If ObjPagoOperacion IsNot Nothing Then
                            dpp = $"{ObjPagoOperacion.FolioSerie}{ObjPagoOperacion.FolioNumber}"
                            MessageBox.Show($"La poliza de pago {ObjPagoOperacion.cxcFolioPoliza} y el documento de pago {dpp} se generaron satisfactoriamente.", "MasterEsp - FacturaK", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                ' Runs on success, on error and on early exit. It clears the status message,
                ' closes any open wait form and re-enables the handlers.
                MyBase.SetProgramMessage(String.Empty)

                If SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.CloseWaitForm()
                End If

                Cursor = Cursors.Default

                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Turns each check-marked grid row into a payment operation. Each row gives the invoice Id,
    ''' the book id (CPB_ID) and the series. The series record and the stored voucher are loaded,
    ''' and the voucher's OperationBookId and OperationId find the operation. The list order matches
    ''' the selection index, which callers rely on. The wait form shown here is left open, and
    ''' callers close it in their Finally blocks.
    ''' </summary>
    Private Function ObtenerOperacionesSel() As List(Of CLS_OperacionInfo)
        Dim serieBAL As New CLS_SerieBAL
        Dim comprobanteBAL As New CLS_ComprobanteBAL
        Dim operadorBAL As New CLS_OperacionBAL

        Dim lstOperaciones As New List(Of CLS_OperacionInfo)


        If Not SplashScreenManager1.IsSplashFormVisible Then
            SplashScreenManager1.ShowWaitForm()
        End If

        SplashScreenManager1.SetWaitFormDescription("Cargando comprobantes a pagar ...")

        For i As Integer = 0 To hia.SelectedCount - 1

            Dim idFactura As Integer = CInt(CType(hia.GetSelectedRow(i), DataRowView)("Id"))
            Dim idComprobante As Integer = CInt(CType(hia.GetSelectedRow(i), DataRowView)("CPB_ID"))
            Dim serie As String = CType(hia.GetSelectedRow(i), DataRowView)("CPB_SERIE").ToString
            Dim serieInfo As New CLS_SerieInfo
            Dim comprobanteSAT As New CLS_ComprobanteInfo

            serieInfo = serieBAL.GetSeriesBySerie(serie)

            comprobanteSAT.Id = idFactura
            comprobanteSAT.ComprobanteBookId = idComprobante
            ' GetComprobante returns the full voucher from the two ids set just above. Its
            ' operation ids, not the grid row, decide which operation is added.
            comprobanteSAT = comprobanteBAL.GetComprobante(comprobanteSAT)

            lstOperaciones.Add(operadorBAL.GetOperacionByComprobante(serieInfo, comprobanteSAT.OperationBookId, comprobanteSAT.OperationId))
        Next
        Return lstOperaciones
    End Function

    ''' <summary>
    ''' Finds a project by Proyecto among the deserialized project list. "Sf" returns only that
    ''' project's database name, while "Gd" returns a full SQL connection string built from its
    ''' server, user, password and database. Any other key, an empty list or any exception returns
    ''' Nothing.
    ''' </summary>
    Public Function FindProjectSinfGuardata(ByVal Proyecto As String) As String
        Dim Result As String = Nothing
        Try
            Dim lstProyectos As List(Of CLS_ProjectInfo) = New CLS_Project().DeserializeProjects

            If lstProyectos IsNot Nothing Then
                If lstProyectos.Count > 0 Then
                    Select Case Proyecto
                        Case "Sf"
                            For Each objeto As CLS_ProjectInfo In lstProyectos
                                ' A configured project id equal to Nothing, which is 0 for a
                                ' numeric id, falls back to CONFIG.ProjectCode. For example, with
                                ' IdSINFProject 0, the project whose Id equals CONFIG.ProjectCode
                                ' is chosen. The loop does not stop, so the last matching project
                                ' wins.
                                If gGeneralConfig.IdSINFProject = Nothing Then
                                    If objeto.Id = CONFIG.ProjectCode Then
                                        Result = objeto.EbookDatabase
                                    End If
                                Else
                                    If objeto.Id = gGeneralConfig.IdSINFProject Then
                                        Result = objeto.EbookDatabase
                                    End If
                                End If
                            Next
                        Case "Gd"
                            For Each objeto As CLS_ProjectInfo In lstProyectos
                                If gGeneralConfig.IdGuardataProject = Nothing Then
                                    If objeto.Id = CONFIG.ProjectCode Then
                                        Result = SqlHelper.BuildSQLConnectionString(objeto.EbookServer, objeto.EbookUser, objeto.EbookPassword, objeto.EbookDatabase)
                                    End If

                                Else
                                    If objeto.Id = gGeneralConfig.IdGuardataProject Then
                                        Result = SqlHelper.BuildSQLConnectionString(objeto.EbookServer, objeto.EbookUser, objeto.EbookPassword, objeto.EbookDatabase)
                                    End If

                                End If
                            Next
                    End Select
                End If
            End If
        Catch
        End Try
        Return Result
    End Function

    Private Sub cmdPrint_ItemClick(ByVal e As Object, ByVal g As ItemClickEventArgs) Handles cmdPrint.ItemClick
        ' Opens a print preview of the invoice grid as it is currently shown.
        gvFacturas.ShowPrintPreview()

    End Sub

    ''' <summary>
    ''' Generates a single payment document covering all selected invoices. Exit Sub inside the Try
    ''' still runs the Finally block, so the guard and wait form are reset.
    ''' </summary>
    Private Sub cmdGenerarMulti_ItemClick(ByVal e As Object, ByVal g As ItemClickEventArgs) Handles cmdGenerarMulti.ItemClick

        If bEnableEvents = True Then
            bEnableEvents = False

            Try
                If hia.SelectedCount = 0 Then
                    MessageBox.Show("Para ejecutar esta opción de menú, debe seleccionar por lo menos un comprobante.")
                    Exit Sub
                End If

                If Not SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.ShowWaitForm()
                End If

                SplashScreenManager1.SetWaitFormDescription("Cargando configuración ...")
                If gGeneralConfig Is Nothing Then gGeneralConfig = New CLS_GeneralConfigBAL().LoadGeneralConfiguracion 'Obtiene la configuración general de Facturak

                'Si hay una configuración válida en la base de datos de facturak buscamos la configuración de conexión en el proyecto de SINF
                If Not gGeneralConfig Is Nothing Then
                    ' This path also requires a positive accounting project id, a check the
                    ' single-payment command does not make.
                    If gGeneralConfig.IdSINFProject <= 0 Then
                        Throw New Exception("No existe configuración del proyecto SINF en parametros de Contabilidad Electrónica")
                    End If

                    'Configuración de conexión para delegar la matriz de póliza contable a Sin Fronteras (Contabilidad Electrónica)
                    If String.IsNullOrEmpty(gSinfConnectionString) Then GetSinfConnectionString() 'Obtiene la configuración del proyecto de SINF
                Else
                    Throw New Exception("Se han detectado inconsistencias con la base de datos de configuración, por favor comuníquese con Soporte Técnico (5550100100 o 5550100101).")
                End If

                SplashScreenManager1.SetWaitFormDescription("Cargando datos para generar el pago ...")

                Dim poiRecepcionPago As New CLS_RecepcionPagos With {
                    .SplashScreenManager1 = SplashScreenManager1,
                    .ProgramMessageBarStaticItem = ProgramMessageBarStaticItem
                }
                Dim lstOperaciones As List(Of CLS_OperacionInfo) = ObtenerOperacionesSel()
                Dim ObjPagoOperacion As CLS_OperacionInfo = Nothing

                Dim clientBAL As New Client

                For iOp As Integer = 0 To lstOperaciones.Count - 1
                    Dim ClientInfo As CLS_ClientInfo = New CLS_ClientInfo

                    If lstOperaciones(iOp).IDCliente = 0 Then
                        ClientInfo = clientBAL.GetClient(lstOperaciones(iOp).Receptor.Rfc)
                    Else
                        ClientInfo = clientBAL.GetClient(lstOperaciones(iOp).Receptor.Rfc, lstOperaciones(iOp).IDCliente)
                    End If

                    If ClientInfo Is Nothing OrElse String.IsNullOrEmpty(ClientInfo.CveCtaContable) Then Throw New Exception($"El cliente {lstOperaciones(iOp).Receptor.Rfc} no tiene cuenta contable, verifique!!!")

                    Dim oPolizaBal As New CLS_PolizaBAL With {
                        .ConnectionString = gSinfConnectionString
                    }

                    Dim SaldoFacturaTmp As Double = Convert.ToDouble(oPolizaBal.GetSaldoFactura(ClientInfo.CveCtaContable, lstOperaciones(iOp).FolioNumber))

                    If String.IsNullOrEmpty(lstOperaciones(iOp).cxcFolioPoliza) OrElse lstOperaciones(iOp).cxcFolioPoliza = "Sin Póliza Generada" Then Throw New Exception($"la factura tiene CxC sin generar, folio {lstOperaciones(iOp).FolioNumber}")
                    If SaldoFacturaTmp <= 0 Then Throw New Exception("La factura ya se encuenta Liquidada")
                    ' Each operation's amount is replaced by its outstanding balance, so the
                    ' payment covers only what remains. For example, a 1000 invoice with a balance
                    ' of 400 is paid for 400.
                    If SaldoFacturaTmp > 0 Then lstOperaciones(iOp).TotalImporte = CDec(SaldoFacturaTmp)
                Next
                If lstOperaciones IsNot Nothing AndAlso lstOperaciones.Count > 0 Then
                    ' Events are re-enabled before the dialog and the refresh further down can
                    ' run. The Finally block sets the flag again.
                    bEnableEvents = True
                    Dim Resp As String = String.Empty
                    Dim objSucursal As CLS_SurcursalInfo = Nothing
                    Dim PagosID As New List(Of String)
                    Dim PaqueteParaTimbrarInitial As New CLS_Pago

                    For Each operacion As CLS_OperacionInfo In lstOperaciones
                        ' Repeats the balance check on the amounts set above. Exiting here still
                        ' runs the Finally cleanup.
                        If Convert.ToDouble(operacion.TotalImporte) <= 0 Then
                            MessageBox.Show("La factura " & operacion.UUID & " no tiene saldos pendientes, verifique por favor", "MasterEsp - FacturaK", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                    Next

                    'Generar Pago
                    PaqueteParaTimbrarInitial = poiRecepcionPago.GenerarPagoMulti(lstOperaciones, Nothing, Nothing, Resp, String.Empty, True, objSucursal)
                    ' Resp, as it is after the generation call, is collected into PagosID and
                    ' passed to the dialog as PagoInfoExtra.
                    PagosID.Add(Resp)

                    ' The dialog opens only when a payment package was returned. The wait form is
                    ' closed first so it does not cover the modal dialog. The grid is refreshed
                    ' whether or not a package was returned.
                    If PaqueteParaTimbrarInitial IsNot Nothing Then
                        If SplashScreenManager1.IsSplashFormVisible Then
                            SplashScreenManager1.CloseWaitForm()
                        End If

                        ' The same operation list is passed as both OperacionList and
                        ' Auto_OperacionList, along with the branch object sent to
                        ' GenerarPagoMulti.
                        Dim cnf As Form = New xFEC1130012 With {.PagoInfoExtra = PagosID, .PF_SucursalInfo = objSucursal, .InitialPag = PaqueteParaTimbrarInitial, .OperacionList = lstOperaciones, .Auto_OperacionList = lstOperaciones}
                        cnf.ShowDialog()
                    End If

                    btnActualiza.PerformClick()
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                MyBase.SetProgramMessage(String.Empty)

                If SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.CloseWaitForm()
                End If

                Cursor = Cursors.Default

                bEnableEvents = True
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Opens the payment review screen. A wait form of its own is created for this handler,
    ''' separate from SplashScreenManager1. It is closed before the new process starts, so it shows
    ''' only while the message is being set.
    ''' </summary>
    Private Sub cmdListaPagos_ItemClick(ByVal e As Object, ByVal g As ItemClickEventArgs) Handles cmdListaPagos.ItemClick

        If bEnableEvents = True Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor

            Dim splsWait As New SplashScreenManager(Me, GetType(WaitForm1), True, False)

            Try

                splsWait.ShowWaitForm()

                splsWait.SetWaitFormCaption("Northwind - Aplicación Contable - MasterEsp - Consulta/Revision Pagos")
                splsWait.SetWaitFormDescription("Preparando pantalla de consulta/revisión de pagos ...")

                MyBase.SetProgramMessage("Preparando pantalla de consulta/revisión de pagos ...")

                If splsWait.IsSplashFormVisible Then
                    splsWait.CloseWaitForm()
                End If

                ' The review screen runs as a separate instance of this executable, named by its
                ' folder and file so that no shell has to find it. It receives
                ' the current login, the password and module 0 in one comma-separated argument of
                ' the form USR=…,PWD=…,MDL=0.
                Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, My.Application.Info.AssemblyName & ".exe"), String.Format("USR={0},PWD={1},MDL={2}", gUsuario.Login, gUsuario.Password, 0))

            Catch ex As Exception
                ' A failure to start the process is reported as a warning. The guard, cursor and
                ' status message are still restored in Finally.
                MessageBox.Show($"Error: {ex.Message}", "MasterEsp - FacturaK", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                If splsWait.IsSplashFormVisible Then splsWait.CloseWaitForm()

                MyBase.SetProgramMessage(String.Empty)

                Cursor = Cursors.Default

                bEnableEvents = True
            End Try
        End If

    End Sub

End Class
