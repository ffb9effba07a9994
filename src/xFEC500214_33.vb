' Builds and saves one invoice operation from the comma-separated order numbers typed on the form.
' First it looks up each order in the header and detail tables of the book tied to the configured
' series, and stops with a message if any order is found. The configured tax rate turns the
' entered amount into a net value. Several orders share that value evenly in one detail line each,
' while a single order gets one line. The saved operation is then passed to a second form shown
' modally, and this form closes.
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.PROCNASA.GLOBAL

Public Class xFEC500214_33
    ''' <summary>
    ''' Loaded when the form is constructed; its SerieBoletos, IVA and TipoCuenta drive the series
    ''' lookup, the tax split and the saved operation.
    ''' </summary>
    Public HamptomOnQConfigInfo As CLS_HamptonOnQInfo = New BusinessLayer.Interfaces.CLS_HamptonOnQBAL().LoadGeneralConfiguracion()

    Private Sub GenerarFacturaSimpleButton_Click(sender As Object, e As EventArgs) Handles GenerarFacturaSimpleButton.Click
        Dim OperacionBAL As New CLS_OperacionBAL, OperacionInfo As New CLS_OperacionInfo, DetalleInfo As New CLS_OperacionDetalleInfo
        Dim SerieBAL As New BusinessLayer.CLS_SerieBAL, SerieInfo As New CLS_SerieInfo

        SerieInfo = SerieBAL.GetSeriesBySerie(HamptomOnQConfigInfo.SerieBoletos)

        Dim BookInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo

        BookInfo = New CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook(SerieInfo.BookId)

        ' Split always returns at least one element, so empty text still gives one empty order and
        ' the query loop runs once.
        Dim sPedidos() As String = Me.PedidoTextEdit.Text.Split(",")

        If sPedidos.Count() >= 1 Then
            For i = 0 To sPedidos.Count() - 1
                ' Doubling single quotes keeps the order number inside the SQL string literal; any
                ' joined row means that order already has an invoice.
                Dim sSQL As String = String.Format("SELECT * FROM {0},{1} WHERE {0}.OperacionId = {1}.OperacionId and NumeroOrden = '{2}'", BookInfo.HeaderTableName, BookInfo.DetailTableName, sPedidos(i).Replace("'", "''"))

                Dim dtConsulta As New DataTable

                dtConsulta = LORVAVEX.PROCNASA.DataAccess.SqlHelper.ExecuteDatatable(sSQL, LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString)

                If Not IsNothing(dtConsulta) Then
                    If dtConsulta.Rows.Count > 0 Then
                        MessageBox.Show(String.Format("La Operación con Número de Orden {0} ya ha sido Facturado anteriormente. No puede volver a Facturarse", sPedidos(i), dtConsulta.Rows(0)("FolioFactura"), dtConsulta.Rows(0)("FolioSerie")))

                        ' Leaves on the first order already invoiced, before anything is built or
                        ' saved.
                        Exit Sub
                    End If
                End If
            Next
        End If

        Dim SucursalBAL As New BusinessLayer.CLS_SucursalBAL With {.ConnectionString = CONFIG.SystemConnectionString}
        Dim SucursalInfo As New EntityObjects.CLS_SurcursalInfo

        SucursalInfo = SucursalBAL.GetSucursal(1)

        ' The entered value is treated as tax-inclusive: with 116 and IVA 16, 116 / 1.16 gives
        ' 100.
        Dim ValorUnitario = System.Convert.ToDouble(Me.KilosSpinEdit.Value) / (1 + (HamptomOnQConfigInfo.IVA / 100))

        OperacionInfo.FechaFactura = Now
        OperacionInfo.FormaPago = "03 - Transferencia Electrónica de Fondos"
        OperacionInfo.CondicionesPago = String.Empty
        OperacionInfo.MetodoPago = "31 - Intermediario Pagos"
        OperacionInfo.UsoCFDI = "G03 - Gastos en General"
        OperacionInfo.Moneda = "MXN - Peso Mexicano"
        OperacionInfo.Paridad = 1
        OperacionInfo.TasaIva = HamptomOnQConfigInfo.IVA
        OperacionInfo.ExtraNumerico2 = HamptomOnQConfigInfo.TipoCuenta
        OperacionInfo.FolioSerie = SerieInfo.Serie
        OperacionInfo.Serie = SerieInfo
        OperacionInfo.Sucursal = SucursalInfo
        OperacionInfo.BookId = SerieInfo.BookId

        ' The count includes empty entries, such as one left by a trailing comma, which the loop
        ' below skips but which still count in the divisor.
        If sPedidos.Count() > 1 Then
            OperacionInfo.NumeroOrden = 0

            Dim Kilos As Double

            ' Even split of the net value: 100 over 4 orders gives 25 per detail line.
            Kilos = ValorUnitario / sPedidos.Count()

            With Now
                ' Replaces the 0 set above with "CR-", then the year with all its digits, then
                ' month, day, hour, minute and second padded to two digits, then the series.
                OperacionInfo.NumeroOrden = String.Format("CR-{0}{1}{2}{3}{4}{5}-{6}", .Year.ToString("00"), .Month.ToString("00"), .Day.ToString("00"), .Hour.ToString("00"), .Minute.ToString("00"), .Second.ToString("00"), SerieInfo.Serie)
            End With

            For i = 0 To sPedidos.Count() - 1
                If sPedidos(i).Trim() <> String.Empty Then
                    DetalleInfo = New CLS_OperacionDetalleInfo

                    DetalleInfo.Cantidad = 1
                    DetalleInfo.Codigo = "000"
                    DetalleInfo.Identificacion = "000"
                    DetalleInfo.Descripcion = String.Format("Retención de Tira de Aserraderos por Kilos No. de Pedido: {0}", sPedidos(i))
                    DetalleInfo.ValorUnitario = Kilos
                    DetalleInfo.Importe = DetalleInfo.ValorUnitario
                    DetalleInfo.IvaPorciento = 16
                    ' Tax per line uses a fixed 16 percent, not the configured IVA: 25 gives 4.
                    DetalleInfo.IvaImporte = Kilos * 0.16

                    OperacionInfo.TotalIva += DetalleInfo.IvaImporte
                    OperacionInfo.Subtotal += DetalleInfo.Importe

                    DetalleInfo.ExtraNumerico10 = sPedidos(i)
                    DetalleInfo.Observaciones8 = sPedidos(i)
                    DetalleInfo.ClaveProdServ = "80101504"
                    DetalleInfo.ClaveUnidad = "E25"

                    Dim ClaveUnidadBAL As New Business.CLS_CFDIClaveUnidadBAL, ClaveUnidadInfo As String

                    ClaveUnidadInfo = ClaveUnidadBAL.GetNombre(DetalleInfo.ClaveUnidad)

                    ' Falls back to "Unidades" when the unit-name lookup returns null or empty.
                    DetalleInfo.Unidades = IIf(Not String.IsNullOrEmpty(ClaveUnidadInfo), ClaveUnidadInfo, "Unidades")

                    OperacionInfo.Detalle.Add(DetalleInfo)
                End If
            Next
        Else
            ' With one order, the whole text becomes the order number and the detail object
            ' created at declaration is filled.
            OperacionInfo.NumeroOrden = Me.PedidoTextEdit.Text

            DetalleInfo.Cantidad = 1
            DetalleInfo.Unidades = "Unidades"
            DetalleInfo.Codigo = "000"
            DetalleInfo.Identificacion = "000"
            DetalleInfo.Descripcion = "Retención de Tira de Aserraderos por Kilos"
            DetalleInfo.ValorUnitario = ValorUnitario
            DetalleInfo.Importe = DetalleInfo.ValorUnitario
            DetalleInfo.IvaPorciento = 16
            DetalleInfo.IvaImporte = DetalleInfo.Importe * 0.16

            OperacionInfo.TotalIva += DetalleInfo.IvaImporte
            OperacionInfo.Subtotal += DetalleInfo.Importe
            DetalleInfo.ClaveProdServ = "80101504"
            DetalleInfo.ClaveUnidad = "E25"

            OperacionInfo.Detalle.Add(DetalleInfo)
        End If

        OperacionInfo.NumeroControl = OperacionInfo.NumeroOrden
        ' The total is the summed subtotal plus summed tax: 100 + 16 = 116.
        OperacionInfo.TotalImporte = OperacionInfo.Subtotal + OperacionInfo.TotalIva

        ' Save returns the new id, which is stored on the operation before it is handed to the
        ' next form.
        OperacionInfo.Id = OperacionBAL.Save(SerieInfo, OperacionInfo)

        Dim oSaldoFacturarForm As New xFEC500211_33 With {.OperationInfo = OperacionInfo, .Origen = "Retención de Tira de Aserraderos por Kilos"}
        ' Modal, so this form closes only after the second form returns.
        oSaldoFacturarForm.ShowDialog()

        Me.Close()
    End Sub
End Class
