' Checks the invoices selected on the form and then records a received payment for them, with a
' wait form shown while it runs. GenerarPago loads the general configuration and the ledger
' connection string only when they are missing. It then checks each selected item against its
' client's ledger account, in a way that depends on the configured accounting mode. It stops at
' the first item that fails. Only after all items pass does it give the whole list to
' CLS_RecepcionPagos, refresh the grid and report the result, while bEnableEvents blocks a second
' run until the Finally block restores it.
Imports ci = System.Globalization.CultureInfo

Imports System.Drawing.Printing

Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasBusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.DorlaTix

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Partial Public Class xFEC540112
    Inherits eBookGeneralRibbonForm

    Private Sub GenerarPago()

        ' This guard stops re-entry. The flag is cleared at once, so events fired during the work
        ' cannot start a second payment run.
        If Not bEnableEvents Then Exit Sub

        bEnableEvents = False

        Try

            ' This check keeps a second wait form from opening when one is already on screen.
            If Not Me.SplashScreenManager1.IsSplashFormVisible Then
                Me.SplashScreenManager1.ShowWaitForm()
            End If

            Me.SplashScreenManager1.SetWaitFormDescription("")
            ' The configuration is loaded once and then reused. If it still cannot be loaded, the
            ' throw sends control to the Catch, so the loop never reads a null configuration.
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = New BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
            End If
            If gGeneralConfig IsNot Nothing Then
                ' The connection string is fetched once and used by the balance queries in both
                ' accounting modes.
                If String.IsNullOrEmpty(gSinfConnectionString) Then
                    GetSinfConnectionString()
                End If
            Else
                Throw New Exception("")
            End If

            Me.SplashScreenManager1.SetWaitFormDescription("")

            Dim PagoRecibido As New CLS_RecepcionPagos
            ' The payment object gets the form's wait form and status bar item so it can report
            ' its progress on them.
            PagoRecibido.SplashScreenManager1 = Me.SplashScreenManager1
            PagoRecibido.ProgramMessageBarStaticItem = Me.ProgramMessageBarStaticItem
            Dim lstItems As List(Of CLS_OperacionInfo) = GetSelectedDataTable()
            ' This stays Nothing in this method and is passed as is to GenerarPagoGSM_copiaFrm.
            Dim objCuentaEncabezadoPoliza As CLS_OperacionInfo = Nothing
            Dim objCliente As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.Client
            Dim cliente As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo
            Dim cuenta As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo = Nothing
            Dim catCuenta As CLS_ContabilizaBAL = Nothing
            Dim cctaCtbleMXP = String.Empty
            ' This is a checking pass only. Any throw aborts the whole run, so no payment is made
            ' for part of the selection.
            For i As Integer = 0 To lstItems.Count - 1

                ' In mode 0 the client is found by RFC and must have an account key. The folio's
                ' balance in that account must be above zero, so a balance of 0 (nothing owed)
                ' throws.
                If gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
                    cliente = objCliente.GetClient(lstItems.Item(i).Receptor.Rfc)
                    If cliente Is Nothing OrElse String.IsNullOrEmpty(cliente.CveCtaContable) Then
                        Throw New Exception(String.Format("", lstItems(i).Receptor.Rfc))
                    End If
                    Dim objCC As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL With {.ConnectionString = gSinfConnectionString}
                    Dim saldo As Double = objCC.GetSaldoFactura(cliente.CveCtaContable, lstItems(i).FolioNumber)

                    If String.IsNullOrEmpty(lstItems(i).cxcFolioPoliza) OrElse lstItems(i).cxcFolioPoliza = "" Then
                        Throw New Exception(String.Format("", lstItems(i).FolioNumber))
                    End If
                    If saldo <= 0 Then Throw New Exception("")
                End If

                '//Si esta habilitado la configuracion de contabilizar en cxc
                If gGeneralConfig.idCxCProcesoDeContabilizacion = 2 Then

                    'OBTIENE CUENTA AUXILIAR CLIENTE
                    cuenta = Nothing
                    ' In mode 2 the client account is looked up by RFC and trade name through a
                    ' new CLS_ContabilizaBAL for each item.
                    catCuenta = New CLS_ContabilizaBAL
                    cuenta = catCuenta.GetClient(lstItems(i).Receptor.Rfc, lstItems(i).Receptor.NombreComercial)
                    cctaCtbleMXP = String.Empty
                    ' In this currency branch the account key comes from the client. A missing key
                    ' throws only under CFD version V40; in other versions cctaCtbleMXP stays
                    ' empty.
                    If lstItems(i).Moneda = "" Then
                        If String.IsNullOrEmpty(cuenta.CveCtaContable) Then
                            Select Case gGeneralConfig.CFDVersion
                                Case LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.V40
                                    Throw New System.Exception("" & cuenta.RFC & "" & lstItems(i).FolioSerie & lstItems(i).FolioNumber)
                            End Select
                        End If
                        cctaCtbleMXP = cuenta.CveCtaContable
                    End If

                    ' In this branch a non-empty result from the dollar-account check means
                    ' failure. Otherwise the key is replaced by the client's foreign-currency
                    ' account.
                    If lstItems(i).Moneda = "" Then
                        Dim valida_ctas_dls As String = catCuenta.ValidaCuentasConfiguradasDolares(cuenta.RFC, cuenta.NombreComercial)
                        If Not String.IsNullOrEmpty(valida_ctas_dls) Then
                            Throw New System.Exception("" & valida_ctas_dls & "" & cuenta.RFC & "" & lstItems(i).FolioSerie & lstItems(i).FolioNumber)
                        End If
                        cctaCtbleMXP = catCuenta.ObtenClienteCveCtaContableMonedaExtranjera(cuenta.RFC, cuenta.NombreComercial)
                    End If
                    'VALIDA PENDIENTE
                    Dim objCxC As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL With {.ConnectionString = gSinfConnectionString}
                    ' The pending balance is read from whichever account key the currency branches
                    ' left in cctaCtbleMXP.
                    Dim saldoPendienteCxc As Double = objCxC.GetSaldoFactura(cctaCtbleMXP, lstItems(i).FolioNumber)
                    If String.IsNullOrEmpty(lstItems(i).cxcFolioPoliza) OrElse lstItems(i).cxcFolioPoliza = "" Then
                        Throw New Exception(String.Format("", lstItems(i).FolioNumber))
                    End If
                    If saldoPendienteCxc <= 0 Then Throw New Exception("")

                End If

            Next

            ' Because AndAlso short-circuits, the payment is only generated for a non-empty list,
            ' and the grid and message run only when that call returns True.
            If lstItems IsNot Nothing AndAlso lstItems.Count > 0 AndAlso PagoRecibido.GenerarPagoGSM_copiaFrm(lstItems, objCuentaEncabezadoPoliza, False, 0) Then
                bEnableEvents = True 'asigno valor a bEnableEvents=true para poder ejecutar el botón que realiza el query
                btnRefresh.PerformClick()
                If Me.SplashScreenManager1.IsSplashFormVisible Then
                    Me.SplashScreenManager1.CloseWaitForm()
                End If
                ' IIf always evaluates both of its branch arguments before it picks one.
                Dim strDocRelacionados As String = IIf(objCuentaEncabezadoPoliza IsNot Nothing, String.Format("", objCuentaEncabezadoPoliza.FolioSerie, objCuentaEncabezadoPoliza.FolioNumber), String.Empty)
                MessageBox.Show(String.Format("", objCuentaEncabezadoPoliza.cxcFolioPoliza, strDocRelacionados), "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' Any exception, including the check failures above, is shown to the user as its bare
            ' message.
            MessageBox.Show(ex.Message)
        Finally
            ' This runs after success, failure and the configuration throw alike. It clears the
            ' status text, closes the wait form, resets the cursor and re-enables events so the
            ' next request can run.
            MyBase.SetProgramMessage(String.Empty)
            If Me.SplashScreenManager1.IsSplashFormVisible Then
                Me.SplashScreenManager1.CloseWaitForm()
            End If
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try

    End Sub

End Class
