' Builds and maintains a grid of payment complements (DtComplementos) with a detail table of
' related documents (DtDocRelacionados), linked on the ID column through a relation in ds.
' ValidarComplementoPagos checks each operation's client and invoice balance, then calls
' GenerarPagoMulti. It either overwrites an existing entry of PagoList through ActualizaPagoList
' or appends a new one. Both paths then add document rows with ConfigColumnsComplemento and copy
' the payment fields into the target grid row with UpdateFilasComplemento. The column order set by
' dtpComplemento and ConfigColumnsDocRel must match the positional indexes used by AddFila and
' ConfigColumnsDocRelac, and bEnableEvents is cleared around work that could re-raise UI events.
Imports DevExpress.XtraGrid.Views.Base
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CFDI33
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Catalogos.ImagenCorporativa
Imports LORVAVEX.MINETRA.WinForms.ImagenCorporativa
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.TimbradoFacturas
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.TimbradoFacturas
Imports LORVAVEX.PROCNASA.[GLOBAL]

Partial Public Class xFEC1130012
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Campos"
    ''' <summary>
    ''' Generated payments, read by position: the payment for the grid row whose ID is n is read at
    ''' index n - 1. PagoInfoExtra receives a queue ticket for each payment added or replaced here.
    ''' </summary>
    Private PagoList As List(Of LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos.CLS_Pago)
    ''' <summary>
    ''' Reset to empty before each GenerarPagoMulti call and passed to it; its value afterwards is
    ''' stored in PagoInfoExtra next to the payment.
    ''' </summary>
    Private queueTicket As String
    ''' <summary>
    ''' Zero until ConfigColumnsComplemento first adds both tables and the relation to ds; the
    ''' increment stops a second call from adding the same tables again, which DataSet.Tables.Add
    ''' would reject.
    ''' </summary>
    Private idTable As Integer
    ''' <summary>
    ''' Holds DtComplementos, DtDocRelacionados and the rel1 relation; grdComplemento is bound to
    ''' the complement table inside it.
    ''' </summary>
    Private ds As DataSet
    ''' <summary>
    ''' ID of the grid row being filled, also used as a 1-based position into PagoList.
    ''' </summary>
    Private numFilasActualizar As Integer

    ''' <summary>
    ''' ID of the grid row that UpdateFilasComplemento writes to; forced to 1 whenever InitialPag is
    ''' set.
    ''' </summary>
    Private solPagosMulti As Integer
    ''' <summary>
    ''' When True, the target row ID is taken from the row count instead of the last row's ID, and
    ''' UpdateFilasComplemento runs even with no focused row.
    ''' </summary>
    Private solProv As Boolean
#End Region

#Region "Implementación"
    ''' <summary>
    ''' Builds a lookup description over the header table of the named book, using up to six base
    ''' fields as columns, adds filter conditions and runs the help lookup on the sender control.
    ''' </summary>
    Private Sub OnFilaSeleccionada(ByVal sender As Object, ByVal bookname As String, ByVal currentFields As eBook.BusinessLayer.CLS_Template_Field_Collection)
        Dim fields As New eBook.BusinessLayer.CLS_Template_Field_Collection
        Dim itfa As eBook.BusinessLayer.CLS_Template_Fields
        Dim bookdata As eBook.EntityObjects.CLS_TabEstInfo
        Dim condi As String = String.Empty
        If bEnableEvents Then
            Try
                ' Cleared so that events raised while the lookup fills the sender do not re-enter
                ' this handler; the Finally block turns them back on, even on error.
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                'Inicializa los objetos
                Dim count As Integer
                Dim bk As New eBook.BusinessLayer.CLS_Book
                Dim tableName As String = bk.GetBook(bookname).HeaderTableName

                bookdata = New eBook.EntityObjects.CLS_TabEstInfo
                With bookdata
                    .Description = "CONCEPTOS"

                    .TableName = tableName
                End With
                ' count advances only for non-null fields, so for fields [A, Nothing, B] A fills
                ' Field1 and B fills Field2; fields past the sixth are counted but not assigned.
                If Not currentFields Is Nothing AndAlso currentFields.Count > 0 Then
                    'Selecciona solo los campos base
                    fields = eBook.BusinessLayer.CLS_Template_Field_Collection.getBaseFields(currentFields)
                    If Not fields Is Nothing AndAlso fields.Count > 0 Then
                        count = 0
                        For Each itfa In fields
                            If Not itfa Is Nothing Then
                                Select Case count
                                    Case 0
                                        bookdata.Field1 = itfa.FieldName
                                        bookdata.Header1 = itfa.Description
                                    Case 1
                                        bookdata.Field2 = itfa.FieldName
                                        bookdata.Header2 = itfa.Description
                                    Case 2
                                        bookdata.Field3 = itfa.FieldName
                                        bookdata.Header3 = itfa.Description
                                    Case 3
                                        bookdata.Field4 = itfa.FieldName
                                        bookdata.Header4 = itfa.Description
                                    Case 4
                                        bookdata.Field5 = itfa.FieldName
                                        bookdata.Header5 = itfa.Description
                                    Case 5
                                        bookdata.Field6 = itfa.FieldName
                                        bookdata.Header6 = itfa.Description
                                End Select
                                count += 1
                            End If
                        Next
                    End If
                End If
                ' Every condition starts with " AND " so it can be appended to an existing WHERE
                ' clause; a PredefinedFilter of "X = 1" gives " AND X = 1 ", and a blank one gives
                ' an empty string before the next clause is added.
                condi = IIf(PredefinedFilter.Trim <> String.Empty, " AND " & PredefinedFilter & " ", String.Empty)
                If gUsuario.Permisos(0) = False AndAlso gUsuario.Permisos(8) = True Then
                    ' Single quotes in the login are doubled so the value stays inside the SQL
                    ' string literal.
                    condi &= " AND Login = '" & Replace(gUsuario.Login, "'", "''") & "'"
                Else
                    condi += " AND IsEnabled = 1"
                End If
                Dim perfHelp = New CLS_PERFORMHELP(sender, bookdata, False, condi, 0)
                perfHelp.PerformHelp()
                ' When the lookup put a value in the control, events are turned on just long
                ' enough for ProcessTabKey to move focus forward and let the next control's
                ' handlers run.
                If sender.EditValue <> String.Empty Then
                    bEnableEvents = True 'Activa el evento para provocar el botón Tabs
                    Me.ProcessTabKey(True)
                    bEnableEvents = False  'Desactiva los eventos para no entrar en un ciclo 
                End If
                bookdata = Nothing
            Catch ex As Exception
                ' Callers receive only the formatted message of the inner error.
                Throw New System.Exception(String.Format("Ocurrió el siguiente error: [{0}]", ex.Message))
            Finally
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Adds the related documents of PagO as detail rows under the complement row whose ID is
    ''' ReceptorId, registering the tables and relation on the first call.
    ''' </summary>
    Private Sub ConfigColumnsComplemento(ByVal PagO As CLS_Pago, ByVal ReceptorId As String)
        If idTable = 0 Then
            ds.Tables.Add(DtComplementos)
            ds.Tables.Add(DtDocRelacionados)
            ' The relation matches the ID column of both tables; passing False creates no
            ' constraints, so detail rows are not forced to match a parent row.
            Dim rel1 As New DataRelation("rel1", DtComplementos.Columns(COL_Pagos.ID.ToString), DtDocRelacionados.Columns(COL_Pagos.ID.ToString), False)
            ds.Relations.Add(rel1)
            idTable += 1
        End If
        Dim drs As DataRow()
        ' Detail rows already stored for this payment ID; when any exist, only documents not yet
        ' present are added.
        drs = DtDocRelacionados.Select(String.Format("{0} = '{1}'", COL_Pagos.ID, ReceptorId))
        If Not drs Is Nothing AndAlso drs.Length > 0 Then
            Dim itemu As Integer
            Dim repDoc As Boolean = False
            Dim tmpDoc As New CLS_DoctoRelacionado
            ' For each document the rows are scanned: a matching IDF stops the scan with repDoc
            ' False, and no match leaves repDoc True. With stored IDFs "A" and "B" and documents A
            ' and C, only C is added.
            For Each itm In PagO.Documentos
                For itemu = 0 To drs.Length - 1
                    If drs(itemu)(COL_DocRelacionados.IDF.ToString).ToString.Trim = itm.IdDocumento Then
                        repDoc = False
                        Exit For
                    Else
                        repDoc = True
                        tmpDoc = itm
                    End If
                Next
                If repDoc Then
                    ConfigColumnsDocRelac(tmpDoc, ReceptorId)
                    DtComplementos.TableName = DT_Nombre.Complemento.ToString
                    DtDocRelacionados.TableName = DT_DOC_Relacionados.ToString
                    ' Table names are set before binding so that the lookup of ds.Tables by the
                    ' complement name finds DtComplementos.
                    grdComplemento.DataSource = ds.Tables(DT_Nombre.Complemento.ToString)
                End If
            Next
        Else
            ' No rows exist yet for this ID, so every document of the payment is added.
            For Each itm In PagO.Documentos
                ConfigColumnsDocRelac(itm, ReceptorId)
                DtComplementos.TableName = DT_Nombre.Complemento.ToString
                DtDocRelacionados.TableName = DT_DOC_Relacionados.ToString
                grdComplemento.DataSource = ds.Tables(DT_Nombre.Complemento.ToString)
            Next
        End If

        grdComplemento.RefreshDataSource()
    End Sub
    ''' <summary>
    ''' Defines the 19 complement columns, all created without a type, in the order that AddFila
    ''' fills by index 0 to 18.
    ''' </summary>
    Private Sub dtpComplemento()
        DtComplementos.Columns.Add(COL_Pagos.ID.ToString)
        DtComplementos.Columns.Add(COL_Pagos.REF.ToString)  'REFERENCIA
        DtComplementos.Columns.Add(COL_Pagos.CUENTAPAGO.ToString)   'CUENTA DE PAGO
        DtComplementos.Columns.Add(COL_Pagos.FORMADEPAGOP.ToString)  'FORMA DE PAGO
        DtComplementos.Columns.Add(COL_Pagos.MONEDAP.ToString)  'MONEDA DE PAGO
        DtComplementos.Columns.Add(COL_Pagos.TIPOCAMBIOP.ToString)   'TIPO DE CAMBIO DE PAGO
        DtComplementos.Columns.Add(COL_Pagos.MONTO.ToString)        'MONTO DE PAGO
        DtComplementos.Columns.Add(COL_Pagos.NUMOPERACION.ToString) 'NUMERO DE OPERACION
        DtComplementos.Columns.Add(COL_Pagos.RFCEMISORCTAORD.ToString)   'RFC DE EMISOR DE CTA ORDENANTE
        DtComplementos.Columns.Add(COL_Pagos.NOMBANCOORDEXT.ToString)       'NOMBRE DEL BANCO ORDENANTE
        DtComplementos.Columns.Add(COL_Pagos.CTAORDENANTE.ToString) 'CUENTA ORDENANTE
        DtComplementos.Columns.Add(COL_Pagos.RFCEMISORCTABEN.ToString)      'RFC DEL EMISOR DE CTA BENEFICIARIO
        DtComplementos.Columns.Add(COL_Pagos.CTABENEFICIARIO.ToString)      'CUENTA BENEFICIARIO
        DtComplementos.Columns.Add(COL_Pagos.TIPOCADPAGO.ToString) 'TIPO DE CADENA DE PAGO
        DtComplementos.Columns.Add(COL_Pagos.CERTPAGO.ToString) 'CERTIFICADO DEL PAGO DATOS QUE SE ESCRIBEN UNICAMENTE LAS PRIMERAS 1000 POSICIONES DEL CAMPO
        DtComplementos.Columns.Add(COL_Pagos.CADPAGO.ToString) 'CADENA ORIGINAL DEL COMPLEMENTO DE PAGO DATOS QUE SE ESCRIBEN UNICAMENTE LAS PRIMERAS 1000 POSICIONES DEL CAMPO
        DtComplementos.Columns.Add(COL_Pagos.SELLOPAGO.ToString) 'SELLO DEL COMPLEMENTO DE PAGO DATOS QUE SE ESCRIBEN UNICAMENTE LAS PRIMERAS 1000 POSICIONES DEL CAMPO
        DtComplementos.Columns.Add(COL_Pagos.RFC.ToString)
        DtComplementos.Columns.Add(COL_Pagos.FECHA.ToString)
    End Sub
    Private Sub AddFila()
        Dim row As DataRow
        ' The new ID is one more than the last row's ID, or 1 when the table is empty; if the last
        ' row has ID 3, the new row gets ID 4 and reference "PAGO #4". Taking the last row assumes
        ' it holds the highest ID.
        Dim numFila As Integer = If(DtComplementos IsNot Nothing AndAlso DtComplementos.Rows.Count > 0, DtComplementos.Rows(DtComplementos.Rows.Count - 1)(COL_Pagos.ID.ToString), 0)
        row = DtComplementos.NewRow()
        row((0)) = numFila + 1
        row((1)) = "PAGO #" & (numFila + 1)
        row((2)) = String.Empty
        row((3)) = String.Empty
        row((4)) = String.Empty
        ' Indexes 5 to 7 map to TIPOCAMBIOP, MONTO and NUMOPERACION by the column order of
        ' dtpComplemento.
        row((5)) = "0.000000"
        row((6)) = "0.000000"
        row((7)) = "0.000000"
        row((8)) = String.Empty
        row((9)) = String.Empty
        row((10)) = String.Empty
        row((11)) = String.Empty
        row((12)) = String.Empty
        row((13)) = String.Empty
        row((14)) = String.Empty
        row((15)) = String.Empty
        row((16)) = String.Empty
        row((17)) = String.Empty
        row((18)) = String.Empty
        DtComplementos.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The first column has the same name as the complement ID column, so rel1 can link each
    ''' document to its payment row; the order matches the indexes in ConfigColumnsDocRelac.
    ''' </summary>
    Private Sub ConfigColumnsDocRel()
        DtDocRelacionados.Columns.Add(COL_Pagos.ID.ToString)
        DtDocRelacionados.Columns.Add(COL_DocRelacionados.IDF.ToString) 'ID DE DOCUMENTO
        DtDocRelacionados.Columns.Add(COL_DocRelacionados.SERIEDR.ToString) 'SERIE DEL COMPROBANTE
        DtDocRelacionados.Columns.Add(COL_DocRelacionados.FOLIODR.ToString) 'FOLIO DEL COMPROBANTE
        DtDocRelacionados.Columns.Add(COL_DocRelacionados.MONEDADR.ToString) 'MONEDA DEL COMPROBANTE
        DtDocRelacionados.Columns.Add(COL_DocRelacionados.TIPOCAMBIODR.ToString) 'TIPO DE CAMBIO
        DtDocRelacionados.Columns.Add(COL_DocRelacionados.METODOPAGODR.ToString) 'METODO DE PAGO
        DtDocRelacionados.Columns.Add(COL_DocRelacionados.NUMPARCIALIDAD.ToString) 'NUMERO DE PAGOS
        DtDocRelacionados.Columns.Add(COL_DocRelacionados.IMPSALDOANT.ToString) 'SALDO ANTERIOR
        DtDocRelacionados.Columns.Add(COL_DocRelacionados.IMPPAGADO.ToString) 'IMPORTE PAGADO
        DtDocRelacionados.Columns.Add(COL_DocRelacionados.IMPNSALDOINSOLUTO.ToString) 'SALDO INSOLUTO
    End Sub

    Private Sub ConfigColumnsDocRelac(ByVal itm As CLS_DoctoRelacionado, ByVal ReceptorId As String)
        Dim row As DataRow
        row = DtDocRelacionados.NewRow()
        Dim it = itm
        ' The payment row ID goes into the link column, which attaches the document to that
        ' complement row.
        row(0) = ReceptorId
        row(1) = it.IdDocumento
        row(2) = it.Serie
        row(3) = it.Folio
        row(4) = it.MonedaDR
        ' A blank exchange rate is stored as 1.
        row(5) = If(String.IsNullOrWhiteSpace(it.TipoCambioDR), 1, it.TipoCambioDR)
        row(6) = it.MetodoDePagoDR
        row(7) = it.NumParcialidad
        row(8) = it.ImpSaldoAnt
        row(9) = it.ImpPagado
        row(10) = it.ImpSaldoInsoluto
        it = Nothing
        DtDocRelacionados.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Writes the fields of Complemento into every grid row whose ID equals solPagosMulti; ID and
    ''' REF are left unchanged.
    ''' </summary>
    Private Sub UpdateFilasComplemento(ByVal Complemento As CLS_Pago)
        Dim focusedRowHandle As Integer = grdvComplemento.FocusedRowHandle
        ' With InitialPag set the target is always row ID 1; otherwise the update is skipped when
        ' no row is focused (negative handle), unless solProv is set.
        If InitialPag IsNot Nothing Then
            solPagosMulti = 1
        Else
            If focusedRowHandle < 0 AndAlso solProv = False Then
                Exit Sub
            End If
        End If
        For i As Integer = 0 To grdvComplemento.DataRowCount - 1
            If grdvComplemento.GetRowCellValue(i, COL_Pagos.ID.ToString) = solPagosMulti Then
                grdvComplemento.SetRowCellValue(i, COL_Pagos.CUENTAPAGO.ToString, Complemento.CuentaPago)   'CUENTA DE PAGO
                grdvComplemento.SetRowCellValue(i, COL_Pagos.FORMADEPAGOP.ToString, Complemento.FormaDePagoP)  'FORMA DE PAGO
                grdvComplemento.SetRowCellValue(i, COL_Pagos.MONEDAP.ToString, Complemento.MonedaP)  'MONEDA DE PAGO
                ' Same rule as for documents: a blank payment exchange rate is written as 1.
                grdvComplemento.SetRowCellValue(i, COL_Pagos.TIPOCAMBIOP.ToString, If(String.IsNullOrWhiteSpace(Complemento.TipoCambioP), 1, Complemento.TipoCambioP))   'TIPO DE CAMBIO DE PAGO
                grdvComplemento.SetRowCellValue(i, COL_Pagos.MONTO.ToString, Complemento.Monto)        'MONTO DE PAGO
                grdvComplemento.SetRowCellValue(i, COL_Pagos.NUMOPERACION.ToString, Complemento.NumOperacion) 'NUMERO DE OPERACION
                grdvComplemento.SetRowCellValue(i, COL_Pagos.RFCEMISORCTAORD.ToString, Complemento.RfcEmisorCtaOrd)   'RFC DE EMISOR DE CTA ORDENANTE
                grdvComplemento.SetRowCellValue(i, COL_Pagos.NOMBANCOORDEXT.ToString, Complemento.NomBancoOrdExt)       'NOMBRE DEL BANCO ORDENANTE
                grdvComplemento.SetRowCellValue(i, COL_Pagos.CTAORDENANTE.ToString, Complemento.CtaOrdenante) 'CUENTA ORDENANTE
                grdvComplemento.SetRowCellValue(i, COL_Pagos.RFCEMISORCTABEN.ToString, Complemento.RfcEmisorCtaBen)      'RFC DEL EMISOR DE CTA BENEFICIARIO
                grdvComplemento.SetRowCellValue(i, COL_Pagos.CTABENEFICIARIO.ToString, Complemento.CtaBeneficiario)      'CUENTA BENEFICIARIO
                grdvComplemento.SetRowCellValue(i, COL_Pagos.TIPOCADPAGO.ToString, Complemento.TipoCadPago) 'TIPO DE CADENA DE PAGO
                grdvComplemento.SetRowCellValue(i, COL_Pagos.CERTPAGO.ToString, Complemento.CertPago) 'CERTIFICADO DEL PAGO DATOS QUE SE ESCRIBEN UNICAMENTE LAS PRIMERAS 1000 POSICIONES DEL CAMPO
                grdvComplemento.SetRowCellValue(i, COL_Pagos.CADPAGO.ToString, Complemento.CadPago) 'CADENA ORIGINAL DEL COMPLEMENTO DE PAGO DATOS QUE SE ESCRIBEN UNICAMENTE LAS PRIMERAS 1000 POSICIONES DEL CAMPO
                grdvComplemento.SetRowCellValue(i, COL_Pagos.SELLOPAGO.ToString, Complemento.SelloPago) 'SELLO DEL COMPLEMENTO DE PAGO DATOS QUE SE ESCRIBEN UNICAMENTE LAS PRIMERAS 1000 POSICIONES DEL CAMPO
                grdvComplemento.SetRowCellValue(i, COL_Pagos.RFC.ToString, Complemento.RFC)
                grdvComplemento.SetRowCellValue(i, COL_Pagos.FECHA.ToString, Complemento.FechaPago)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies every field of pag2 onto the existing object at PagoList(index1), stores the new
    ''' queue ticket at the same position, then rebuilds the document rows for ID index2 and
    ''' refreshes the grid row.
    ''' </summary>
    Private Sub ActualizaPagoList(ByVal pag1 As CLS_Pago, ByVal pag2 As CLS_Pago, ByVal index1 As Integer, ByVal index2 As Integer)
        PagoList(index1).CadPago = pag2.CadPago
        PagoList(index1).CertPago = pag2.CertPago
        PagoList(index1).ComprobanteBookId = pag2.ComprobanteBookId
        PagoList(index1).ComprobanteId = pag2.ComprobanteId
        PagoList(index1).CtaBeneficiario = pag2.CtaBeneficiario
        PagoList(index1).CtaOrdenante = pag2.CtaOrdenante
        PagoList(index1).CuentaPago = pag2.CuentaPago
        PagoList(index1).FechaPago = pag2.FechaPago
        PagoList(index1).FormaDePagoP = pag2.FormaDePagoP
        PagoList(index1).GranTotalPago = pag2.GranTotalPago
        PagoList(index1).Id = pag2.Id
        PagoList(index1).Impuestos = pag2.Impuestos
        PagoList(index1).IsGenerated = pag2.IsGenerated
        PagoList(index1).MonedaP = pag2.MonedaP
        ' Monto is normalized through Double, so "12.50" is stored as "12.5"; a non-numeric value
        ' throws here, under the current culture's number format.
        PagoList(index1).Monto = CStr(CDbl(pag2.Monto))
        PagoList(index1).NomBancoOrdExt = pag2.NomBancoOrdExt
        PagoList(index1).NumOperacion = pag2.NumOperacion
        PagoList(index1).OperacionId = pag2.OperacionId
        PagoList(index1).RFC = pag2.RFC
        PagoList(index1).RfcEmisorCtaBen = pag2.RfcEmisorCtaBen
        PagoList(index1).RfcEmisorCtaOrd = pag2.RfcEmisorCtaOrd
        PagoList(index1).SelloPago = pag2.SelloPago
        PagoList(index1).TipoCadPago = pag2.TipoCadPago
        PagoList(index1).TipoCambioP = pag2.TipoCambioP
        PagoList(index1).TotalPropina = pag2.TotalPropina
        PagoList(index1).Documentos.Clear()
        ' The existing document list is emptied, then replaced with pag2's list.
        PagoList(index1).Documentos = pag2.Documentos
        PagoInfoExtra(index1) = queueTicket
        ConfigColumnsComplemento(pag2, index2)
        UpdateFilasComplemento(pag2)
    End Sub


    ''' <summary>
    ''' Checks the pending operations against accounting data, generates one payment for them and
    ''' places the result in the grid and PagoList; any error is shown in a message box rather than
    ''' thrown.
    ''' </summary>
    Private Sub ValidarComplementoPagos()

        Try
            bEnableEvents = True
            If DtComplementos.Rows.Count > 0 Then
                ' The operations to pay are always taken from Auto_OperacionList.
                OperacionList = Auto_OperacionList
                If Not SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.ShowWaitForm()
                End If
                SplashScreenManager1.SetWaitFormDescription("Validando Complementos..")
                ' The general configuration is loaded on first need; if it is still missing, the
                ' thrown error ends the process through the message handler.
                If gGeneralConfig Is Nothing Then
                    gGeneralConfig = (New BusinessLayer.CLS_GeneralConfigBAL).LoadGeneralConfiguracion
                End If
                If Not gGeneralConfig Is Nothing Then
                    If String.IsNullOrEmpty(gSinfConnectionString) Then
                        GetSinfConnectionString()
                    End If
                Else
                    Throw New Exception("No se ha importado la configuración general de Conecta.")
                End If

                SplashScreenManager1.SetWaitFormDescription("Validando pago")

                Dim clientBAL As New eBook.BusinessLayer.DefaultBooks.Client
                Dim cdp As eBook.EntityObjects.DefaultBooks.CLS_ClientInfo
                Dim saldoI As Double
                ' Every operation must pass three checks before anything is generated: its client
                ' has an accounting key, its invoice is linked to a receivables entry other than
                ' empty or "0", and its balance is above zero. A single failure stops the whole
                ' process.
                For i As Integer = 0 To OperacionList.Count - 1
                    cdp = New eBook.EntityObjects.DefaultBooks.CLS_ClientInfo
                    ' An IDCliente of zero means the client is looked up by RFC alone; otherwise
                    ' it is looked up by RFC and ID.
                    If OperacionList.Item(i).IDCliente = 0 Then
                        cdp = clientBAL.GetClient(OperacionList.Item(i).Receptor.Rfc)
                    Else
                        cdp = clientBAL.GetClient(OperacionList.Item(i).Receptor.Rfc, OperacionList.Item(i).IDCliente)
                    End If
                    If cdp Is Nothing OrElse String.IsNullOrEmpty(cdp.CveCtaContable) Then Throw New Exception(String.Format("No se ha definido una Cve Cta Contable para el cliente [{0}]", OperacionList.Item(i).Receptor.Rfc))
                    Dim polBAL = New eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL With {
                                                      .ConnectionString = gSinfConnectionString
                                                    }
                    saldoI = Convert.ToDouble(polBAL.GetSaldoFactura(cdp.CveCtaContable, OperacionList.Item(i).FolioNumber))
                    If String.IsNullOrEmpty(OperacionList.Item(i).cxcFolioPoliza) OrElse OperacionList.Item(i).cxcFolioPoliza = "0" Then Throw New Exception(String.Format("La factura: {0} no esta asociada a ninguna póliza de cxc, por lo cual no puede ser liquidada", OperacionList.Item(i).FolioNumber))
                    If saldoI <= 0.0 Then Throw New Exception("No se ha posible relacionar esta factura con el pago generado. Es posible que la factura ya se encuentre pagada")
                Next

                Dim Cpag As New CLS_Pago
                Dim CLS_RP As CLS_RecepcionPagos
                Dim PagoRes As CLS_Pago
                Dim idOper As Integer
                ' Picks the target row ID: with solProv it is the number of grid rows, otherwise
                ' the ID of the last row. For rows with IDs 1, 2 and 4, the first gives 3 and the
                ' second gives 4.
                If solProv Then
                    solPagosMulti = grdvComplemento.DataRowCount
                    numFilasActualizar = solPagosMulti
                Else
                    idOper = grdvComplemento.DataRowCount
                    numFilasActualizar = (grdvComplemento.GetRowCellValue(idOper - 1, COL_Pagos.ID.ToString)).ToString
                    solPagosMulti = (grdvComplemento.GetRowCellValue(idOper - 1, COL_Pagos.ID.ToString)).ToString
                End If
                ' An existing payment at position numFilasActualizar - 1 is passed in for
                ' regeneration; Nothing means a new payment. With two stored payments and target
                ' 3, Cpag is Nothing.
                If PagoList.Count > 0 Then
                    If PagoList.Count >= numFilasActualizar Then
                        Cpag = PagoList.Item(numFilasActualizar - 1)
                    Else
                        Cpag = Nothing
                    End If
                Else
                    Cpag = Nothing
                End If

                PagoRes = New CLS_Pago
                If OperacionList IsNot Nothing AndAlso OperacionList.Count >= 0 Then
                    queueTicket = String.Empty
                    CLS_RP = New CLS_RecepcionPagos
                    CLS_RP.SplashScreenManager1 = SplashScreenManager1
                    CLS_RP.ProgramMessageBarStaticItem = ProgramMessageBarStaticItem
                    ' GenerarPagoMulti receives the operations, the payment to regenerate, the
                    ' full list and the queue ticket.
                    PagoRes = CLS_RP.GenerarPagoMulti(Me.OperacionList, Cpag, Me.PagoList, queueTicket, "0", False, Nothing)
                    ' Three outcomes: an existing payment is overwritten in place; a new payment
                    ' is appended with its ticket and shown in the grid, and Auto_OperacionList is
                    ' rebuilt from PagoList; or, with no result, the last grid row is removed if
                    ' its ID is the target.
                    If Cpag IsNot Nothing Then
                        If PagoRes IsNot Nothing Then
                            ' idOper is the grid row count only in the non-solProv branch; with
                            ' solProv it stays 0.
                            ActualizaPagoList(Cpag, PagoRes, idOper, numFilasActualizar)
                        End If
                    ElseIf PagoRes IsNot Nothing Then
                        Me.PagoList.Add(PagoRes)
                        Me.PagoInfoExtra.Add(queueTicket)
                        ConfigColumnsComplemento(PagoRes, numFilasActualizar)
                        UpdateFilasComplemento(PagoRes)
                        Auto_OperacionList = ActualizaOperacionList(Auto_OperacionList, PagoList)
                    ElseIf Me.grdvComplemento.RowCount > 0 AndAlso CInt(Me.grdvComplemento.GetRowCellValue(Me.grdvComplemento.RowCount - 1, COL_Pagos.ID.ToString)) = solPagosMulti Then
                        ' The row is removed from the table by the grid's row index, which assumes
                        ' the grid shows rows in table order.
                        DtComplementos.Rows.RemoveAt(Me.grdvComplemento.RowCount - 1)
                        Me.grdComplemento.RefreshDataSource()
                    End If
                    bEnableEvents = True
                    If SplashScreenManager1.IsSplashFormVisible Then
                        SplashScreenManager1.CloseWaitForm()
                    End If

                End If
            Else
                MessageBox.Show("No especificó un pago válido", titleOperationMessage, MessageBoxButtons.OK)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, titleOperationMessage, MessageBoxButtons.OK)
        Finally
            ' Events are always re-enabled and the wait form closed, whether the process
            ' succeeded, failed validation or threw.
            bEnableEvents = True
            If SplashScreenManager1.IsSplashFormVisible Then
                SplashScreenManager1.CloseWaitForm()
            End If
        End Try
    End Sub
#End Region
End Class
