' Generates customer payments for the invoices returned by [mod], in two variants on this ribbon
' form. Each variant guards itself with bEnableEvents, shows a wait form, loads gGeneralConfig and
' the accounting connection string if they are not yet set, and then validates every invoice in
' the list before passing the whole list to a CLS_RecepcionPagos method. The checks are a
' configured customer account, an existing accounting entry and an outstanding balance above zero.
' Any failed check throws, which stops the batch before any payment is generated. On success the
' list is refreshed through btnActualizar and the resulting entry and payment folio are shown.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.PROCNASA.GLOBAL

Partial Public Class xFEC540011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Generar Pago"

    ''' <summary>
    ''' Default payment path: checks each invoice's customer account, accounting folio and balance,
    ''' then calls GenerarPago_Aldevia for the whole list.
    ''' </summary>
    Private Sub hit()

        ' Acts as a re-entry guard: a second call while this one runs does nothing, and the
        ' Finally block always sets the flag back to True.
        If bEnableEvents Then
            bEnableEvents = False

            Try

                ' The wait form is opened only when it is not already visible, so a second form is
                ' never stacked on the first.
                If Not SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.ShowWaitForm()
                End If
                SplashScreenManager1.SetWaitFormDescription("Cargando Configuracion")

                ' The configuration is loaded once and kept in the global. The connection string
                ' is fetched only while it is empty. Both must be set before GetSaldoFactura is
                ' queried in the loop below.
                If gGeneralConfig Is Nothing Then
                    gGeneralConfig = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
                End If

                If Not gGeneralConfig Is Nothing Then
                    If String.IsNullOrEmpty(gSinfConnectionString) Then
                        GetSinfConnectionString()
                    End If
                Else
                    Throw New Exception("No se pudo Cargar la configuración del Sistema de Facturación")
                End If

                SplashScreenManager1.SetWaitFormDescription("Generando Contabilidad")

                ' The payment object gets this form's splash manager and message bar, so its
                ' progress reports appear on this form.
                Dim Cpagos1 As New CLS_RecepcionPagos
                Cpagos1.SplashScreenManager1 = SplashScreenManager1
                Cpagos1.ProgramMessageBarStaticItem = ProgramMessageBarStaticItem

                ' Validar antes de mandar generar los pagos que la factura que se intenta pagar tenga contabilidad
                Dim lA As List(Of CLS_OperacionInfo) = [mod]()

                Dim aOut As CLS_OperacionInfo = Nothing
                Dim Client1 As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.Client
                Dim Info As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo

                ' Every invoice is checked before any payment is made. The first failure throws
                ' and aborts the whole batch.
                For i As Integer = 0 To lA.Count - 1
                    Info = New LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo()
                    ' When IDCliente is 0 the customer is looked up by RFC alone; otherwise the
                    ' lookup uses both RFC and IDCliente.
                    If lA(i).IDCliente = 0 Then
                        Info = Client1.GetClient(lA(i).Receptor.Rfc)
                    Else
                        Info = Client1.GetClient(lA(i).Receptor.Rfc, lA(i).IDCliente)
                    End If

                    If Info Is Nothing OrElse String.IsNullOrEmpty(Info.CveCtaContable) Then
                        Throw New Exception(String.Format("Cliente Sin Cuenta Configurada. Factura del Cliente {0}. Favor de dar de alta el Cliente en: Configuración del Sistema Contable Electrónico - Clientes Contables.", lA(i).Receptor.Rfc))
                    End If

                    ' Reads the invoice's open balance under the customer's ledger account. For
                    ' example, a result of 0 or -10 fails the check below, while 150.5 passes.
                    Dim dSaldo As Double = Convert.ToDouble(New CLS_PolizaBAL() With {.ConnectionString = gSinfConnectionString}.GetSaldoFactura(Info.CveCtaContable, lA(i).FolioNumber))

                    ' The folio check comes first, so an invoice with no folio reports missing
                    ' accounting even if its balance is also zero. The fixed marker value is
                    ' treated the same as an empty folio.
                    If String.IsNullOrEmpty(lA(i).cxcFolioPoliza) OrElse lA(i).cxcFolioPoliza = "CXCxCXCxCXCxCX" Then
                        Throw New Exception(String.Format("No Existe contabilidad para la factura: {0}", lA(i).FolioNumber))
                    ElseIf dSaldo <= 0.0 Then
                        Throw New Exception("Ésta factura ya ha sido liquidada previamente por el sistema contable, favor de actualizar el listado con el botón superior izquierdo. Gracias.")
                    End If

                Next

                ' Payment generation runs only for a non-empty list.
                If Not lA Is Nothing AndAlso lA.Count > 0 Then
                    ' aOut starts as Nothing and is read afterwards for the generated payment's
                    ' folio and accounting entry. The last two arguments are passed as False and
                    ' 0.
                    If Cpagos1.GenerarPago_Aldevia(lA, aOut, False, 0) Then

                        ' The guard is released before the refresh click, so any handler gated on
                        ' bEnableEvents still runs. The wait form is closed before the message box
                        ' so it does not cover it.
                        bEnableEvents = True
                        btnActualizar.PerformClick()
                        If SplashScreenManager1.IsSplashFormVisible Then
                            SplashScreenManager1.CloseWaitForm()
                        End If

                        ' Builds the payment folio text as "Folio:serie-number". For example,
                        ' serie A and number 120 give "Folio:A-120".
                        Dim sFacturaPago As String = IIf(aOut Is Nothing = False, String.Format("Folio:{0}-{1}", aOut.FolioSerie, aOut.FolioNumber), String.Empty)
                        MessageBox.Show(String.Format("Se ha Generado con exito el Pago hacia las Facturas" & vbCrLf & _
                                                      " Número de Póliza:{0} " & vbCrLf & _
                                                      " Folio Factura Pago: {1} ", aOut.cxcFolioPoliza, sFacturaPago), _
                                        "Generación de Pagos", _
                                        System.Windows.Forms.MessageBoxButtons.OK, _
                                        System.Windows.Forms.MessageBoxIcon.Information)

                    End If
                End If

            Catch ex As Exception
                ' Validation failures arrive here as well. They are shown with a generic prefix,
                ' and no payment is generated when the throw happens before the generation call.
                MessageBox.Show("Ha ocurrido el siguiente error inesperado al seleccionar datos:" & ex.Message)
            Finally
                ' Runs on success and on failure: clears the message bar, closes the wait form,
                ' resets the cursor and releases the guard.
                SetProgramMessage(String.Empty)
                If SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.CloseWaitForm()
                End If
                Cursor = Cursors.Default
                bEnableEvents = True
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Returns True only when CONFIG.LicenseSerial equals one of two fixed values. LicenseCode is
    ''' read but takes no part in the result. If reading CONFIG throws, the error is shown and the
    ''' default False is returned.
    ''' </summary>
    Private Function mof() As Boolean
        Dim L_StatusProduct As Boolean
        Try
            Dim strLicenseCode, strLicenseSerial As String
            strLicenseCode = CONFIG.LicenseCode
            strLicenseSerial = CONFIG.LicenseSerial
            If (strLicenseSerial = "<LICENSE_SERIAL_1>") Or (strLicenseSerial = "<LICENSE_SERIAL_2>") Then
                L_StatusProduct = True
                ' Exit Try leaves the block directly for the Return below.
                Exit Try
            Else
                L_StatusProduct = False
                Exit Try
            End If
        Catch ex As Exception
            MessageBox.Show("Ha ocurrido el siguiente error inesperado al Consultar si el producto es Demo:" & ex.Message)
        End Try
        Return L_StatusProduct
    End Function
#End Region

#Region "Pago PAT PET"

    ''' <summary>
    ''' Same flow as hit, but the per-invoice checks depend on
    ''' gGeneralConfig.idCxCProcesoDeContabilizacion. Mode 0 repeats the RFC-only check from hit,
    ''' and mode 2 picks the ledger account by currency through CLS_ContabilizaBAL. With any other
    ''' value no per-invoice check runs. Payment is generated by GenerarPagoGSM_copiaFrm.
    ''' </summary>
    Private Sub hiu()

        If bEnableEvents Then
            bEnableEvents = False

            Try

                If Not SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.ShowWaitForm()
                End If
                SplashScreenManager1.SetWaitFormDescription("Cargando Configuracion")

                If gGeneralConfig Is Nothing Then
                    gGeneralConfig = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
                End If

                If Not gGeneralConfig Is Nothing Then
                    If String.IsNullOrEmpty(gSinfConnectionString) Then
                        GetSinfConnectionString()
                    End If
                Else
                    Throw New Exception("No se pudo Cargar la configuración del Sistema de Facturación")
                End If

                SplashScreenManager1.SetWaitFormDescription("Generando Contabilidad")

                Dim Cpagos1 As New CLS_RecepcionPagos
                Cpagos1.SplashScreenManager1 = SplashScreenManager1
                Cpagos1.ProgramMessageBarStaticItem = ProgramMessageBarStaticItem

                ' Validar antes de mandar generar los pagos que la factura que se intenta pagar tenga contabilidad
                Dim lA As List(Of CLS_OperacionInfo) = [mod]()

                Dim aOut As CLS_OperacionInfo = Nothing
                Dim Client1 As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.Client
                Dim Info As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo

                For i As Integer = 0 To lA.Count - 1

                    ' In mode 0 the customer is always looked up by RFC alone, whatever IDCliente
                    ' holds.
                    If MOD_General.gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                        Info = Client1.GetClient(lA(i).Receptor.Rfc)
                        If Info Is Nothing OrElse String.IsNullOrEmpty(Info.CveCtaContable) Then
                            Throw New Exception(String.Format("Cliente Sin Cuenta Configurada. Factura del Cliente {0}. Favor de dar de alta el Cliente en: Configuración del Sistema Contable Electrónico - Clientes Contables.", lA(i).Receptor.Rfc))
                        End If

                        Dim dSaldo As Double = Convert.ToDouble(New CLS_PolizaBAL() With {.ConnectionString = gSinfConnectionString}.GetSaldoFactura(Info.CveCtaContable, lA(i).FolioNumber))

                        If String.IsNullOrEmpty(lA(i).cxcFolioPoliza) OrElse lA(i).cxcFolioPoliza = "CXCxCXCxCXCxCX" Then
                            Throw New Exception(String.Format("No Existe contabilidad para la factura: {0}", lA(i).FolioNumber))
                        ElseIf dSaldo <= 0.0 Then
                            Throw New Exception("Ésta factura ya ha sido liquidada previamente por el sistema contable, favor de actualizar el listado con el botón superior izquierdo. Gracias.")
                        End If

                    End If

                    ' In mode 2 the customer is looked up by RFC plus trade name, and the account
                    ' passed to GetSaldoFactura depends on the invoice currency.
                    If MOD_General.gGeneralConfig.idCxCProcesoDeContabilizacion = 2 Then
                        Dim clienTeGS As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo = Nothing
                        Dim CliencontaSM As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.DorlaTix.CLS_ContabilizaBAL
                        clienTeGS = CliencontaSM.GetClient(lA(i).Receptor.Rfc, lA(i).Receptor.NombreComercial)
                        Dim msg1 As String = String.Empty
                        ' For MXN an empty account throws only when CFDVersion is Facturak; under
                        ' any other version the returned account is used as it is.
                        If lA(i).Moneda = "MXN" Then
                            If String.IsNullOrEmpty(clienTeGS.CveCtaContable) AndAlso MOD_General.gGeneralConfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Facturak Then
                                Throw New Exception("Cliente Sin Cuenta Configurada. Factura del Cliente " & clienTeGS.RFC & ". Favor de dar de alta el Cliente en: Configuración del Sistema Contable Electrónico - Clientes Contables." + lA(i).FolioSerie + lA(i).FolioNumber)
                            Else
                                msg1 = clienTeGS.CveCtaContable
                            End If
                        End If
                        ' For USD, a non-empty result from ValidaCuentasConfiguradasDolares names
                        ' the missing accounts and aborts the batch. Otherwise the
                        ' foreign-currency account is fetched and used for the balance.
                        If lA(i).Moneda = "USD" Then
                            Dim CvectaUSdollar As String = CliencontaSM.ValidaCuentasConfiguradasDolares(clienTeGS.RFC, clienTeGS.NombreComercial)
                            If Not String.IsNullOrEmpty(CvectaUSdollar) Then
                                Throw New Exception("No existen cuentas contables configuradas para:" + CvectaUSdollar + "del Cliente:" + clienTeGS.RFC + " Para la factura: " + lA(i).FolioSerie + lA(i).FolioNumber)
                            End If
                            msg1 = CliencontaSM.ObtenClienteCveCtaContableMonedaExtranjera(clienTeGS.RFC, clienTeGS.NombreComercial)
                        End If

                        ' Same balance rule as in mode 0, applied to the account chosen by
                        ' currency.
                        Dim dSaldo As Double = Convert.ToDouble(New CLS_PolizaBAL() With {.ConnectionString = gSinfConnectionString}.GetSaldoFactura(msg1, lA(i).FolioNumber))

                        If String.IsNullOrEmpty(lA(i).cxcFolioPoliza) OrElse lA(i).cxcFolioPoliza = "CXCxCXCxCXCxCX" Then
                            Throw New Exception(String.Format("No Existe contabilidad para la factura: {0}", lA(i).FolioNumber))
                        ElseIf dSaldo <= 0.0 Then
                            Throw New Exception("Ésta factura ya ha sido liquidada previamente por el sistema contable, favor de actualizar el listado con el botón superior izquierdo. Gracias.")
                        End If

                    End If

                Next

                If Not lA Is Nothing AndAlso lA.Count > 0 Then
                    ' Uses the same aOut and argument handling as the default path, but a
                    ' different generation method.
                    If Cpagos1.GenerarPagoGSM_copiaFrm(lA, aOut, False, 0) Then

                        bEnableEvents = True
                        btnActualizar.PerformClick()
                        If SplashScreenManager1.IsSplashFormVisible Then
                            SplashScreenManager1.CloseWaitForm()
                        End If

                        Dim sFacturaPago As String = IIf(aOut Is Nothing = False, String.Format("Folio:{0}-{1}", aOut.FolioSerie, aOut.FolioNumber), String.Empty)
                        MessageBox.Show(String.Format("Se ha Generado con exito el Pago hacia las Facturas" & vbCrLf & _
                                                      " Número de Póliza:{0} " & vbCrLf & _
                                                      " Folio Factura Pago: {1} ", aOut.cxcFolioPoliza, sFacturaPago), _
                                        "Generación de Pagos", _
                                        System.Windows.Forms.MessageBoxButtons.OK, _
                                        System.Windows.Forms.MessageBoxIcon.Information)

                    End If
                End If

            Catch ex As Exception
                ' Unlike hit, the exception text is shown without a prefix.
                MessageBox.Show(ex.Message)
            Finally
                SetProgramMessage(String.Empty)
                If SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.CloseWaitForm()
                End If
                Cursor = Cursors.Default
                bEnableEvents = True
            End Try

        End If

    End Sub

#End Region

End Class
