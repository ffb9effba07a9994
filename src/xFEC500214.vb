' Reads one or more comma-separated ticket numbers and a tax-inclusive amount, then issues an
' invoice operation for them. Each ticket is first looked up in the header and detail tables of
' the book tied to the configured ticket series, and the handler stops at the first ticket the
' query returns rows for. Otherwise it splits the amount into subtotal and IVA, builds one detail
' line per ticket (or a single line), saves the operation and shows it in xFEC500211 before
' closing.
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.PROCNASA.GLOBAL

Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Public Class xFEC500214
    ''' <summary>
    ''' Loaded once when the form is created; supplies the ticket series, the IVA percentage and the
    ''' account type used below.
    ''' </summary>
    Public RenvovikOnQConfigInfo As CLS_HamptonOnQInfo = New BusinessLayer.Interfaces.CLS_HamptonOnQBAL().LoadGeneralConfiguracion()
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        Dim OperacionBAL As New CLS_OperacionBAL()
        Dim OperacionInfo As New CLS_OperacionInfo()
        Dim DetalleInfo As New CLS_OperacionDetalleInfo()
        Dim SerieBAL As New CLS_SerieBAL()
        Dim SerieInfo As New CLS_SerieInfo()

        SerieInfo = SerieBAL.GetSeriesBySerie(RenvovikOnQConfigInfo.SerieBoletos)

        ' The series' BookId selects the book whose header and detail table names are placed into
        ' the lookup query.
        Dim _Book As CLS_BookInfo = (New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book()).GetBook(SerieInfo.BookId)

        'Si me llegan varios boletos los separo y hago un for para cada uno de ellos
        Dim aBoletos As String() = TextEdit1.Text.Split(","c)
        ' Split returns at least one element even for empty text, so the loop runs for every
        ' piece.
        If aBoletos.Count >= 1 Then

            For i As Integer = 0 To aBoletos.Count - 1
                ' Single quotes are doubled so the ticket text stays inside its SQL literal;
                ' detail rows are matched on Observaciones8, the same field the multi-ticket
                ' branch fills below.
                Dim SQL As String = String.Format("SELECT HeaderId, Fecha FROM {0} WHERE ExtraAlfanumerico3='{2}' AND HeaderId NOT IN " &
                            "(SELECT Id from {0}) union " &
                            "SELECT HeaderId, Fecha FROM {1} WHERE Observaciones8='{2}'  AND HeaderId NOT IN " &
                            "(SELECT Id from {1})", _Book.HeaderTableName, _Book.DetailTableName, aBoletos(i).Replace("'", "''"))

                Dim rsDatos As New DataTable()
                rsDatos = PROCNASA.DataAccess.SqlHelper.ExecuteDatatable(SQL, PROCNASA.GLOBAL.CONFIG.SystemConnectionString)

                If Not IsNothing(rsDatos) Then
                    If rsDatos.Rows.Count > 0 Then
                        MessageBox.Show(String.Format("El boleto No. {0} ya ha sido facturado, deseas volverlo a facturar ¿?", aBoletos(i), rsDatos.Rows(0)("HeaderId"), rsDatos.Rows(0)("Fecha")))
                        ' Leaving here means nothing is saved for any of the tickets.
                        Exit Sub
                    End If
                End If

            Next
        End If

        Dim Sucursal As New CLS_SurcursalInfo()
        Sucursal = (New CLS_SucursalBAL With {.ConnectionString = PROCNASA.GLOBAL.CONFIG.SystemConnectionString}).GetSucursal(1)

        ' The amount includes tax, so it is divided back out: 116 with IVA 16 gives 116 / 1.16 =
        ' 100.
        Dim SubTotal As Double = Convert.ToDouble(SpinEdit1.Value) / (1 + (RenvovikOnQConfigInfo.IVA / 100))

        OperacionInfo.FechaFactura = Now
        OperacionInfo.FormaPago = "Tarjeta de Crédito o Debito."
        OperacionInfo.CondicionesPago = "PAGO EN UNA EXHIBICIÓN."
        OperacionInfo.MetodoPago = "COMPLETO."
        OperacionInfo.Moneda = "MXN"
        OperacionInfo.Paridad = 1
        OperacionInfo.TasaIva = RenvovikOnQConfigInfo.IVA
        OperacionInfo.ExtraNumerico2 = RenvovikOnQConfigInfo.TipoCuenta

        OperacionInfo.FolioSerie = SerieInfo.Serie
        OperacionInfo.Serie = SerieInfo
        OperacionInfo.Sucursal = Sucursal
        OperacionInfo.BookId = SerieInfo.BookId

        ' Any comma yields more than one piece, so "A," also takes this branch.
        If aBoletos.Count > 1 Then
            OperacionInfo.NumeroOrden = 0
            ' The subtotal is shared evenly across the pieces: 100 over 4 tickets gives 25 per
            ' line.
            Dim SubTotF = SubTotal / aBoletos.Count

            Dim Ahora As Date = Now
            ' The order number is "B-", fourteen digits of year through second, "-" and the
            ' series.
            OperacionInfo.NumeroOrden = String.Format("B-{0}{1}{2}{3}{4}{5}-{6}",
                  Ahora.Year.ToString("0000"),
                  Ahora.Month.ToString("00"),
                  Ahora.Day.ToString("00"),
                  Ahora.Hour.ToString("00"),
                  Ahora.Minute.ToString("00"),
                  Ahora.Second.ToString("00"),
                  SerieInfo.Serie)

            For i As Integer = 0 To aBoletos.Count - 1

                If aBoletos(i).Trim <> String.Empty Then
                    DetalleInfo = New CLS_OperacionDetalleInfo()

                    DetalleInfo.Cantidad = 1
                    DetalleInfo.Unidades = "SERVICIO"
                    DetalleInfo.Codigo = ""
                    DetalleInfo.Identificacion = ""
                    DetalleInfo.Descripcion = String.Format("SUBTOTAL GALBEDEX INN BOLETORelativo a la factura No:{0}{0}{0}", aBoletos(i))
                    DetalleInfo.ValorUnitario = SubTotF
                    DetalleInfo.Importe = DetalleInfo.ValorUnitario
                    DetalleInfo.ExtraNumerico10 = aBoletos(i)
                    DetalleInfo.Observaciones8 = aBoletos(i)
                    OperacionInfo.Detalle.Add(DetalleInfo)
                End If

            Next

        Else

            ' With one ticket the raw text becomes the order number and the detail object created
            ' at the top is reused.
            OperacionInfo.NumeroOrden = TextEdit1.Text
            DetalleInfo.Cantidad = 1
            DetalleInfo.Unidades = "SERVICIO"
            DetalleInfo.Codigo = ""
            DetalleInfo.Descripcion = "SUBTOTAL"
            DetalleInfo.ValorUnitario = SubTotal
            DetalleInfo.Importe = DetalleInfo.ValorUnitario
            OperacionInfo.Detalle.Add(DetalleInfo)
        End If

        OperacionInfo.NumeroControl = OperacionInfo.NumeroOrden
        OperacionInfo.Subtotal = SubTotal
        ' IVA is recomputed from the subtotal so the total returns to the entered amount: 100 + 16
        ' = 116.
        OperacionInfo.TotalIva = Convert.ToDouble(OperacionInfo.Subtotal) * (RenvovikOnQConfigInfo.IVA / 100)
        OperacionInfo.TotalImporte = OperacionInfo.Subtotal + OperacionInfo.TotalIva

        ' The Id returned by Save is stored so the next form receives the saved operation.
        OperacionInfo.Id = OperacionBAL.Save(SerieInfo, OperacionInfo)
        Dim Frm As New xFEC500211 With {.OperationInfo = OperacionInfo, .Origen = "SUBTOTAL"}
        Frm.ShowDialog()

        Me.Close()
    End Sub
End Class
