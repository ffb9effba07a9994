' Loads a year's invoice vouchers and posts collection entries for invoices waiting to be posted,
' on a ribbon form. ObtenComprobantesAnio picks one of four business-layer queries from the
' voucher type and from whether a database name is given. It fetches the month chosen in
' cboMesBusqueda, or months 1 through 6 when none is chosen, and merges the results into one
' table. ContabilizarPago is guarded by the shared bEnableEvents flag and shows a wait form. It
' loads the general configuration and connection string if needed, checks every invoice against
' its client account and open balance, and only then hands the whole list to CLS_RecepcionPagos.
Imports DevExpress.Utils.WaitDialogForm
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eFacturas.Facturak.DataAccessLayer
Imports LORVAVEX.PROCNASA.GLOBAL
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.DorlaTix
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.WinForms

Partial Public Class xFEC540111
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' Passed to both WithOperation queries; it is not assigned in this code.
    ''' </summary>
    Private CveEBookProceso As String
    ''' <summary>
    ''' Passed only to GetComprobantesEmitidosWithOperationTable33, the database-specific variant.
    ''' </summary>
    Private CveEBookAdicional As String
    ''' <summary>
    ''' Tipo "Emitido" selects the emitted-voucher queries, and any other value selects the
    ''' WithOperation queries. A non-blank Ebookdatabase selects the Table33 variants, which also
    ''' receive the database name. For example, Tipo "Emitido" with a blank database calls
    ''' GetComprobantesEmitidosTable(anio, Mes).
    ''' </summary>
    Public Function ObtenComprobantesAnio(ByVal anio As Integer, ByVal Ebookdatabase As String, ByVal Tipo As String) As DataTable
        Dim BAL As CLS_ComprobanteBAL
        Dim tblComprobantes As New DataTable
        Try
            BAL = New CLS_ComprobanteBAL
            ' SelectedIndex doubles as the month number, so index 0 means no month was chosen and
            ' index 3 queries month 3.
            If cboMesBusqueda.SelectedIndex > 0 Then
                Dim Mes As Integer = cboMesBusqueda.SelectedIndex
                ' The table was created empty just above, so the first result replaces it
                ' outright.
                If tblComprobantes IsNot Nothing AndAlso tblComprobantes.Rows.Count = 0 Then
                    tblComprobantes = If(Tipo = "Emitido",
                                         If(Not String.IsNullOrWhiteSpace(Ebookdatabase),
                                            BAL.GetComprobantesEmitidosTable33(anio, Mes, Ebookdatabase),
                                            BAL.GetComprobantesEmitidosTable(anio, Mes)),
                                         If(Not String.IsNullOrWhiteSpace(Ebookdatabase),
                                            BAL.GetComprobantesEmitidosWithOperationTable33(anio, Mes, CveEBookProceso, CveEBookAdicional, Ebookdatabase),
                                            BAL.GetComprobantesEmitidosWithOperationTable(anio, Mes, CveEBookProceso)))
                Else
                    Dim DT As DataTable = If(Tipo = "Emitido",
                                             If(Not String.IsNullOrWhiteSpace(Ebookdatabase),
                                                BAL.GetComprobantesEmitidosTable33(anio, Mes, Ebookdatabase),
                                                BAL.GetComprobantesEmitidosTable(anio, Mes)),
                                             If(Not String.IsNullOrWhiteSpace(Ebookdatabase),
                                                BAL.GetComprobantesEmitidosWithOperationTable33(anio, Mes, CveEBookProceso, CveEBookAdicional, Ebookdatabase),
                                                BAL.GetComprobantesEmitidosWithOperationTable(anio, Mes, CveEBookProceso)))
                    ' Result tables with no rows are not merged.
                    If DT IsNot Nothing AndAlso DT.Rows.Count > 0 Then
                        tblComprobantes.Merge(DT)
                    End If
                End If

            Else
                ' With no month chosen, months 1 through 6 are queried one at a time and their
                ' rows are combined.
                For Mes As Integer = 1 To 6
                    ' While nothing has been collected, each month's table replaces the
                    ' accumulator. For example, if month 1 returns 0 rows and month 2 returns 5,
                    ' the month 2 table becomes the accumulator. A later month with 3 rows is then
                    ' merged in through the Else branch.
                    If tblComprobantes IsNot Nothing AndAlso tblComprobantes.Rows.Count = 0 Then
                        tblComprobantes = If(Tipo = "Emitido",
                                             If(Not String.IsNullOrWhiteSpace(Ebookdatabase),
                                                BAL.GetComprobantesEmitidosTable33(anio, Mes, Ebookdatabase),
                                                BAL.GetComprobantesEmitidosTable(anio, Mes)),
                                             If(Not String.IsNullOrWhiteSpace(Ebookdatabase),
                                                BAL.GetComprobantesEmitidosWithOperationTable33(anio, Mes, CveEBookProceso, CveEBookAdicional, Ebookdatabase),
                                                BAL.GetComprobantesEmitidosWithOperationTable(anio, Mes, CveEBookProceso)))
                    Else
                        Dim DT As DataTable = If(Tipo = "Emitido",
                                                 If(Not String.IsNullOrWhiteSpace(Ebookdatabase),
                                                    BAL.GetComprobantesEmitidosTable33(anio, Mes, Ebookdatabase),
                                                    BAL.GetComprobantesEmitidosTable(anio, Mes)),
                                                 If(Not String.IsNullOrWhiteSpace(Ebookdatabase),
                                                    BAL.GetComprobantesEmitidosWithOperationTable33(anio, Mes, CveEBookProceso, CveEBookAdicional, Ebookdatabase),
                                                    BAL.GetComprobantesEmitidosWithOperationTable(anio, Mes, CveEBookProceso)))
                        If DT IsNot Nothing AndAlso DT.Rows.Count > 0 Then
                            ' DataTable.Merge appends the rows, or matches them by primary key
                            ' when the table defines one.
                            tblComprobantes.Merge(DT)
                        End If
                    End If

                Next

            End If

            ' On any exception the Catch discards it, and whatever had been collected up to that
            ' point is returned.
            Return tblComprobantes
        Catch ex As Exception
        End Try
        Return tblComprobantes
    End Function

    ''' <summary>
    ''' Returns True only when the configured license serial is one of the two listed values.
    ''' </summary>
    Private Function ValidaModulo() As Boolean
        Try


            Dim CveProducto As String = CONFIG.LicenseCode
            Dim CveSerieProducto As String = CONFIG.LicenseSerial
            Select Case CveSerieProducto
                Case "PRO004-WNA-72012102366-2007", "PRO004-WNA-720121020808-2008"
                    Return True
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            MessageBox.Show("Ocurrió un error al obtener la información del producto: " & ex.Message)
        End Try
    End Function


    Private Sub ContabilizarPago()
        ' The flag blocks re-entry while posting runs. It is cleared here and restored in Finally,
        ' so every exit path re-enables events.
        If bEnableEvents Then
            bEnableEvents = False
            Try

                If Not SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.ShowWaitForm()
                SplashScreenManager1.SetWaitFormDescription("Obteniendo información de la configuración del Sistema")
                ' The configuration is loaded once and kept in gGeneralConfig. Later calls reuse
                ' it and only fetch the connection string when it is still empty.
                If gGeneralConfig Is Nothing Then
                    Dim BPM_GeneralConfig As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL
                    gGeneralConfig = BPM_GeneralConfig.LoadGeneralConfiguracion
                End If
                If gGeneralConfig IsNot Nothing Then
                    If String.IsNullOrEmpty(gSinfConnectionString) Then
                        GetSinfConnectionString()
                    End If
                Else
                    ' Without configuration nothing can be posted, so the Catch shows this message
                    ' and Finally cleans up.
                    Throw New Exception("Es necesario configurar el sistema.")
                End If
                SplashScreenManager1.SetWaitFormDescription("Inicializando proceso de contabilización")
                Dim FacturaPago As New CLS_RecepcionPagos With {.SplashScreenManager1 = SplashScreenManager1, .ProgramMessageBarStaticItem = ProgramMessageBarStaticItem}

                Dim Facturas As List(Of CLS_OperacionInfo) = ObtenerPolizasAContabilizar()
                Dim Poliza As CLS_OperacionInfo = Nothing
                Dim BAC_Cliente As New Client
                Dim DftCteInfo As CLS_ClientInfo

                ' Every invoice is validated before any posting happens, so a single failing
                ' invoice aborts the whole batch. idCxCProcesoDeContabilizacion values other than
                ' 0 and 2 skip validation entirely.
                For i As Integer = 0 To Facturas.Count - 1
                    ' Mode 0 resolves the client by RFC through Client and requires an accounting
                    ' account before the balance can be read.
                    If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                        DftCteInfo = BAC_Cliente.GetClient(Facturas(i).Receptor.Rfc)
                        If DftCteInfo Is Nothing OrElse String.IsNullOrEmpty(DftCteInfo.CveCtaContable) Then
                            Throw New Exception(String.Format("Ocurrió un error al validar la cuenta contable del cliente con RFC [{0}]. No es posible realizar el cobro.", Facturas(i).Receptor.Rfc))
                        End If
                        Dim BAL_Poliza = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL With {.ConnectionString = gSinfConnectionString}
                        ' The balance is looked up by client account and invoice folio in the
                        ' database of gSinfConnectionString.
                        Dim Saldo As Double = BAL_Poliza.GetSaldoFactura(DftCteInfo.CveCtaContable, Facturas(i).FolioNumber)

                        ' An invoice counts as unposted when cxcFolioPoliza is empty or "S/N".
                        If String.IsNullOrEmpty(Facturas(i).cxcFolioPoliza) OrElse Facturas(i).cxcFolioPoliza = "S/N" Then
                            Throw New Exception(String.Format("La Factura {0} no ha sido contabilizada, Es necesario contabilizarla para aplicar el cobro.", Facturas(i).FolioNumber))
                        End If

                        ' A balance of 0 or less, for example 0 after full collection, leaves
                        ' nothing to collect and aborts the batch.
                        If Saldo <= 0 Then
                            Throw New Exception("No hay saldo para aplicar el cobro.")
                        End If
                    End If

                    ' Mode 2 resolves the client by RFC and trade name through CLS_ContabilizaBAL
                    ' and chooses the account by currency.
                    If gGeneralConfig.idCxCProcesoDeContabilizacion = 2 Then
                        Dim NomCliente As CLS_ClientInfo = Nothing
                        Dim BPM_NomParamCL_NOM As New Procesos.DorlaTix.CLS_ContabilizaBAL
                        NomCliente = BPM_NomParamCL_NOM.GetClient(Facturas(i).Receptor.Rfc, Facturas(i).Receptor.NombreComercial)
                        Dim CveCtaContableCliente As String = String.Empty
                        If Facturas(i).Moneda = "MXN" Then
                            ' A missing peso account aborts only under CFD version v33. Under
                            ' other versions the empty account is carried into the balance lookup.
                            If String.IsNullOrEmpty(NomCliente.CveCtaContable) Then
                                If gGeneralConfig.CFDVersion = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.v33 Then
                                    Throw New Exception("El Cliente: " + NomCliente.RFC + " no tiene asignada la cuenta para ventas, favor de ir al modulo configurador , catalogo de centros de costo, dar un click en editar, en la pestaña cuentas x cobrar asignar la cuenta para ventas de la factura: " + Facturas(i).FolioSerie + Facturas(i).FolioNumber)
                                End If
                            End If
                            CveCtaContableCliente = NomCliente.CveCtaContable
                        End If
                        ' For USD, the foreign-currency accounts are checked first. A non-empty
                        ' error string names the missing ones and aborts.
                        If Facturas(i).Moneda = "USD" Then
                            Dim ErrorCuentasContables As String = BPM_NomParamCL_NOM.ValidaCuentasConfiguradasDolares(NomCliente.RFC, NomCliente.NombreComercial)
                            If Not String.IsNullOrEmpty(ErrorCuentasContables) Then
                                Throw New Exception("Las cuentas contables " + ErrorCuentasContables + " no estan parametrizadas para el cliente: " + NomCliente.RFC + " , favor de ir al modulo configurador , catalogo de centros de costo, dar un click en editar, en la pestaña cuentas x cobrar parametrizar las cuentas moneda extranjera de la factura: " + Facturas(i).FolioSerie + Facturas(i).FolioNumber)

                            End If
                            ' Currencies other than MXN and USD leave CveCtaContableCliente empty.
                            CveCtaContableCliente = BPM_NomParamCL_NOM.ObtenClienteCveCtaContableMonedaExtranjera(NomCliente.RFC, NomCliente.NombreComercial)
                        End If

                        Dim BAL_Poliza = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL With {.ConnectionString = gSinfConnectionString}
                        Dim Saldo As Double = BAL_Poliza.GetSaldoFactura(CveCtaContableCliente, Facturas(i).FolioNumber)

                        If String.IsNullOrEmpty(Facturas(i).cxcFolioPoliza) OrElse Facturas(i).cxcFolioPoliza = "S/N" Then
                            Throw New Exception(String.Format("La Factura {0} no ha sido contabilizada, Es necesario contabilizarla para aplicar el cobro.", Facturas(i).FolioNumber))
                        End If

                        If Saldo <= 0 Then
                            Throw New Exception("No hay saldo para aplicar el cobro.")
                        End If
                    End If

                Next
                ' An empty list skips posting, and Finally just closes the wait form and
                ' re-enables events.
                If Facturas IsNot Nothing AndAlso Facturas.Count > 0 Then
                    ' Posting runs once for the whole validated list. When it returns False no
                    ' message is shown and only Finally runs.
                    If FacturaPago.GenerarPagoGSM_copiaFrm(Facturas, Poliza, False, 0) Then
                        ' The flag is restored before the click is raised, so any handler that
                        ' checks it is not blocked.
                        bEnableEvents = True
                        btnCntbCancelar.PerformClick()
                        If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
                        Dim mnsg As String = IIf(Poliza IsNot Nothing, String.Format("Se contabilizó correctamente la póliza correspondiente a la factura {0}-{1}", Poliza.FolioSerie, Poliza.FolioNumber), String.Empty)
                        MessageBox.Show(String.Format("Se contabilizó correctamente la póliza: {0} de cobranza,{1}", Poliza.cxcFolioPoliza, mnsg), "Contabilizar cobro", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Exit Sub still passes through Finally, which clears the status message,
                        ' closes the wait form if needed and resets the cursor.
                        Exit Sub
                    End If
                End If

            Catch ex As Exception
                ' Validation and configuration errors reach the user as plain messages, and the
                ' batch is left unposted.
                MessageBox.Show(ex.Message)
            Finally

                SetProgramMessage(String.Empty)
                If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
                Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

End Class
