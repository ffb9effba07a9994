' Drives an invoice pre-billing screen: the user picks a client from a catalog, edits line items
' in a grid, and the form keeps subtotal, discount, ISH, total and net-amount text boxes in step
' with the grid rows. Several handlers recalculate by summing the grid's DataTable, choosing the
' discount rule from the ImportProcessPrefacturas mode of the general configuration, and writing
' results into text boxes that later steps parse back as numbers. LoadDocumento copies those boxes
' and the client fields into header row 0 of the book document and saves it. When the loaded
' configuration asks for it, LoadDocumento also writes the same data into operation records in two
' company databases. Picking a client stores that client's series in SerieSustituir, and
' LoadDocumento later writes it to the header.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.MINETRA.Components
Imports LORVAVEX.PROCNASA.ENUMSNASA
Imports LORVAVEX.MINETRA.Language
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces.Facturak
Imports CFDLib
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports LORVAVEX.MINETRA.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Application
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports FuncionesGlobales

Partial Public Class xFEC500211_33
    Inherits MinetraGeneralXtraForm
    ''' <summary>
    ''' Book document whose Save persists the grid rows; row 0 of its dtEnc table is the invoice
    ''' header that LoadDocumento fills.
    ''' </summary>
    Private _dtDocuments As CLS_Book_Document
    Private _BllCliente As New CLS_ClienteBAL
    ''' <summary>
    ''' Client catalog shown by the search lookup; bbiEspecificacionOC reloads it after the client
    ''' dialog closes.
    ''' </summary>
    Private dtCliente As DataTable
    ''' <summary>
    ''' Loaded once when the form is built; its FacturaMasDeUnaRazonSocial flag decides whether
    ''' LoadDocumento also updates operations in the company databases.
    ''' </summary>
    Private _BllHamptonQ As CLS_HamptonOnQInfo = New CLS_HamptonOnQBAL().LoadGeneralConfiguracion()
    ''' <summary>
    ''' The percentages are whole numbers and are divided by 100 at each use, so 16 means 16
    ''' percent.
    ''' </summary>
    Private PorcentajeDescuento As Double
    Private PorcentajeISH As Double
    Private _bllGeneralConfig As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL
    Private _GeneralConfig As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
    ''' <summary>
    ''' Subtracted from every total this form computes.
    ''' </summary>
    Private ValorFraccion As Double
    ''' <summary>
    ''' Series of the client last picked in the lookup, or String.Empty; LoadDocumento writes it to
    ''' the header's Serie column.
    ''' </summary>
    Private SerieSustituir As String

    ''' <summary>
    ''' Removes the focused line item and rebuilds the totals. Subtotal is the sum of every row's
    ''' importe, the ISH base is the sum of flagged rows only, and total = Sub + Desc + Ih -
    ''' ValorFraccion; e.g. Sub 1000, Desc 123.46, Ih 30, ValorFraccion 0.5 gives 1152.96. The net
    ''' amount then adds txtValPartida and rounds to two places.
    ''' </summary>
    Private Sub bbiQuitarPartida_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If gridConceptos.DataSource IsNot Nothing AndAlso gbvConceptos.DataRowCount > 0 Then
                gbvConceptos.GetFocusedDataRow.Delete()
                gridConceptos.RefreshDataSource()
                ' The deletion is saved before the totals are rebuilt, so a later failure in this
                ' method leaves the row already removed.
                _dtDocuments.Save()
                Dim Subtotal As Double = 0
                Dim Imp As Double = 0
                Dim Descuento As Double
                Dim dt As DataTable = CType(gridConceptos.DataSource, DataTable)
                For Each dr As DataRow In dt.Rows
                    Imp = CType(dr(indexImporte), Double)
                    Subtotal += Imp
                Next
                ' Only rows whose "Aplica descuento" is 1 count here, and a DBNull flag is treated
                ' as 0; this sum is the ISH base, not the discount.
                For Each dr As DataRow In dt.Rows
                    If CInt(IIf(Not IsDBNull(dr("Aplica descuento")), dr("Aplica descuento"), 0)) = 1 Then
                        Dim Imp1 As Double
                        Imp1 = CType(dr(indexImporte), Double)
                        Descuento += Imp1
                    End If
                Next
                txtSub.Text = Subtotal
                ' The configuration is reloaded on every call. If it is Nothing, or its mode is
                ' neither 2 nor 3, txtDesc keeps its previous text, and that old value still
                ' enters the total.
                _GeneralConfig = _bllGeneralConfig.LoadGeneralConfiguracion
                If _GeneralConfig IsNot Nothing Then
                    ' Mode 2 rounds the discount on the whole subtotal to cents: Subtotal 1000 at
                    ' 12.3456 gives 123.456, which becomes 123.46.
                    If _GeneralConfig.ImportProcessPrefacturas = 2 Then
                        txtDesc.Text = CType(Math.Round(Subtotal * (PorcentajeDescuento / 100), 2), Double)
                    End If
                    ' Mode 3 rounds up to the next cent. Multiplying and then dividing by 10000
                    ' leaves the value as it was. Adding 0.99 hundredths before truncating moves
                    ' to the next cent whenever the leftover is at least 0.01 of a cent: 123.451
                    ' gives 12345.1 + 0.99 = 12346.09, truncated to 12346, so 123.46, while 123.45
                    ' stays 123.45.
                    If _GeneralConfig.ImportProcessPrefacturas = 3 Then
                        Dim prueba As Double = CType(Subtotal * (PorcentajeDescuento / 100), Double)
                        Dim prueba2 As Double = CType(10000 * prueba, Double)
                        Dim prueba3 As Double = CType(prueba2 / 10000, Double)
                        Dim prueba4 As Double = CType(prueba3 * 100 + 0.99, Double)
                        Dim prueba5 As Double = CType(Math.Truncate(prueba4) / 100, Double)
                        txtDesc.Text = prueba5
                    End If
                End If
                'CALCULAMOS EL IMPORTE DE DESCUENTO
                txtIh.Text = CType(Descuento * (PorcentajeISH / 100), Double)
                'CALCULAMOS LA SUMA 
                txtTotal.Text = CType(txtSub.Text, Double) + CType(txtDesc.Text, Double) + CType(txtIh.Text, Double) - ValorFraccion
                'CALCULAMOS EL IMPORTE DE QUITAR PARTIDA
                txtImporteN.Text = CType(Math.Round(CType(txtTotal.Text, Double) + CType(txtValPartida.Text, Double), 2), Double)
            End If
        Catch ex As Exception
            ' Any failure, including text boxes that do not parse as numbers, ends here; the row
            ' deleted and saved above stays deleted.
            MessageBox.Show($"Error tratando de aplicar el descuento en el proceso de prefacturación ||Message: {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the client maintenance dialog for the book whose id is looked up by code. Reloading
    ''' dtCliente afterwards lets the lookup show any client added or edited there. The Finally
    ''' block disposes the dialog even if GetId or ShowDialog throws.
    ''' </summary>
    Private Sub bbiEspecificacionOC_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xFEC110014 As New xEBC110014
        Try
            Dim libro As New CLS_Book
            xFEC110014.BookId = libro.GetId("FEC20001")
            xFEC110014.ShowDialog()
            dtCliente = _BllCliente.GetCatalogoDeClientes()
        Finally
            xFEC110014.Dispose()
        End Try
    End Sub

    Private Sub rlToClick(sender As Object, e As EventArgs)
    End Sub

    Private Sub idTipoPartida_EditValueChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to the form's Activated event, so it runs each time
    ''' the form regains focus. It rewrites each row's importe as cantidad times precio, so quantity
    ''' or price edits reach the totals without a separate step.
    ''' </summary>
    Private Sub gfvDocumentosAburap_CellValueChanged(sender As Object, e As EventArgs) Handles Me.Activated
        Dim Subtotal As Double = 0
        Dim Imp As Double = 0
        Dim Descuento As Double
        ' The grid is bound to a DataTable once the form has built it; before that there is nothing to total.
        Dim dt As DataTable = CType(gridConceptos.DataSource, DataTable)
        If dt Is Nothing Then Return

        'PROGRAMAMOS RECORRER LOS DATOS DE LA TABLA PARA INICIALIZAR NUESTROS CALCULOS
        Dim ImporteDescuento As Double = 0
        For Each dr As DataRow In dt.Rows
            dr(indexImporte) = CType(dr(colCantidad), Double) * CType(dr(colPrecio), Double)
            Imp = CType(dr(indexImporte), Double)
            Subtotal += Imp
            ' Here the discount is rounded per row and then summed, so it can differ from
            ' bbiQuitarPartida, which rounds once on the subtotal. Two rows of 0.04 at 10% give
            ' 0.00 + 0.00 = 0 here, but 0.008, rounded to 0.01, there.
            ImporteDescuento += Math.Round(Imp * (PorcentajeDescuento / 100), 2)
        Next
        'PROGRAMAMOS RECORRER LOS DATOS PARA OBTENER EL IMPORTE DE LOS ITEMS DE DESCUENTO
        For Each dr As DataRow In dt.Rows
            If CInt(IIf(Not IsDBNull(dr("Aplica descuento")), dr("Aplica descuento"), 0)) = 1 Then
                Dim Imp1 As Double
                Imp1 = CType(dr(indexImporte), Double)
                Descuento += Imp1
            End If
        Next


        ' The totals below parse these text boxes back to Double, so an empty or non-numeric
        ' txtValPartida makes the conversion throw, and this handler has no catch.
        txtSub.Text = Subtotal
        ' Modes 2 and 3 write the same per-row sum here; mode 3's round-up is applied only when a
        ' row is removed.
        _GeneralConfig = _bllGeneralConfig.LoadGeneralConfiguracion
        If _GeneralConfig IsNot Nothing Then
            If _GeneralConfig.ImportProcessPrefacturas = 2 Then
                txtDesc.Text = CType(Math.Round(ImporteDescuento, 2), Double)
            End If
            If _GeneralConfig.ImportProcessPrefacturas = 3 Then
                txtDesc.Text = CType(Math.Round(ImporteDescuento, 2), Double)
            End If
        End If
        'CALCULAMOS EL IMPORTE DE DESCUENTO 
        txtIh.Text = CType(Descuento * (PorcentajeISH / 100), Double)
        'CALCULAMOS LA SUMA
        txtTotal.Text = CType(txtSub.Text, Double) + CType(txtDesc.Text, Double) + CType(txtIh.Text, Double) - ValorFraccion
        'CALCULAMOS EL IMPORTE DE QUITAR PARTIDA
        txtImporteN.Text = Math.Round(CType(txtTotal.Text, Double) + CType(txtValPartida.Text, Double), 2)
    End Sub

    ''' <summary>
    ''' Hands the grid's DataTable to the line-item editor. With a parent the editor opens as a
    ''' non-modal MDI child, so Show returns at once and Recalcula runs before the user edits
    ''' anything. Without a parent, ShowDialog blocks and Recalcula runs after the editor closes.
    ''' </summary>
    Private Sub bbiEditarConceptos_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frmConceptos As New xFEC500212
        frmConceptos.datatable = CType(gridConceptos.DataSource, DataTable)
        If MyBase.Parent IsNot Nothing Then
            frmConceptos.MdiParent = CType(MyBase.Parent, Form)
            frmConceptos.Show()
        Else
            frmConceptos.ShowDialog()
        End If
        Recalcula()
    End Sub

    ''' <summary>
    ''' Rebuilds the total from whatever the boxes hold now. The net amount here reads
    ''' txtValPartida.EditValue rather than its Text and is not rounded, unlike the other
    ''' recalculations.
    ''' </summary>
    Private Sub ucDatosFactura_CalculoImporteDescuentoImporteIH(ByVal sender As Object, ByVal e As EventArgs)
        txtTotal.Text = CType(txtSub.Text, Double) + CType(txtDesc.Text, Double) + CType(txtIh.Text, Double) - ValorFraccion
        txtImporteN.Text = CType(txtTotal.Text, Double) + CType(txtValPartida.EditValue, Double)
    End Sub

    ''' <summary>
    ''' Updates only the net amount; the total box keeps its current value.
    ''' </summary>
    Private Sub ucDatosFactura_CalculoTotalQuitarPartidas(ByVal sender As Object, ByVal e As EventArgs)
        txtImporteN.Text = CType(txtTotal.Text, Double) + CType(txtValPartida.EditValue, Double)
    End Sub

    ''' <summary>
    ''' Replaces every line item with one summary row that keeps the grand total. Rows of 100 and 50
    ''' become a single row with quantity 1, price 150 and importe 150. Nothing changes if the user
    ''' answers No.
    ''' </summary>
    Private Sub bbiEliminarInformacion_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If MessageBox.Show("¿Desea borrar los conceptos de su factura?", "Borrar conceptos", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim dt As DataTable = CType(gridConceptos.DataSource, DataTable)  'Guardamos nuestra data table.
            Dim Total As Double = 0
            For Each dr As DataRow In dt.Rows
                Dim Max As Double = CType(dr.Item(indexImporte), Double)
                Total += Max
            Next

            For Each dr As DataRow In dt.Rows     'Recorremos cada uno de los items que se encuentran en la tabla.
                dr.Delete()
            Next
            ' The first Save persists the deletions; the second one, after the summary row is
            ' added, persists that row.
            _dtDocuments.Save()

            Dim dr2 As DataRow = dt.NewRow
            dr2(colCantidad) = 1
            dr2(colPrecio) = Total
            dr2(indexDescripcion) = "No se existen partidas en esta factura"
            ' Flag 0 keeps the summary row out of the ISH base.
            dr2("Aplica descuento") = 0
            dr2("Codigo") = String.Empty
            dr2(indexImporte) = Total
            dt.Rows.Add(dr2)
            _dtDocuments.Save()
        End If
    End Sub

    ''' <summary>
    ''' Copies the form into header row 0 of the book document. Column names with Chr(13) match
    ''' headers that span two lines and must be written exactly that way. The row must already
    ''' exist, otherwise Rows(0) throws and the catch shows the error.
    ''' </summary>
    Private Sub LoadDocumento()
        Try
            _dtDocuments.dtEnc.Rows(0)("Registro Federal" + Chr(13) + "de Contribuyentes") = txtRFC.Text
            _dtDocuments.dtEnc.Rows(0)("Nombre" + Chr(13) + "Comercial") = txtNombreComercial.Text
            _dtDocuments.dtEnc.Rows(0)("Razón Social") = txtRazonSocial.Text
            _dtDocuments.dtEnc.Rows(0)("Cta.Pago") = txtNumCuenta.Text
            _dtDocuments.dtEnc.Rows(0)("Calle") = txtCalle.Text
            _dtDocuments.dtEnc.Rows(0)("Colonia") = txtColonia.Text
            _dtDocuments.dtEnc.Rows(0)("numeroExterior") = txtNoExterior.Text
            _dtDocuments.dtEnc.Rows(0)("numeroInterior") = txtNoInterior.Text
            _dtDocuments.dtEnc.Rows(0)("municipio") = txtMunicipio.Text
            _dtDocuments.dtEnc.Rows(0)("estado") = txtEstado.Text
            _dtDocuments.dtEnc.Rows(0)("pais") = txtNacion.Text
            _dtDocuments.dtEnc.Rows(0)("CodigoPostal") = txtCP.Text
            _dtDocuments.dtEnc.Rows(0)("Observacion1") = txtObservacion1.Text
            _dtDocuments.dtEnc.Rows(0)("Observacion2") = txtObservacion2.Text
            _dtDocuments.dtEnc.Rows(0)("Observacion3") = txtObservacion3.Text
            _dtDocuments.dtEnc.Rows(0)("Observacion4") = cmbObservacion4.EditValue.ToString()
            _dtDocuments.dtEnc.Rows(0)("Observacion5") = cmbObservacion5.EditValue.ToString()
            _dtDocuments.dtEnc.Rows(0)("ISH") = txtIh.Text
            _dtDocuments.dtEnc.Rows(0)("Subtotal") = txtSub.Text
            _dtDocuments.dtEnc.Rows(0)("Descuento") = txtDesc.Text
            _dtDocuments.dtEnc.Rows(0)("Total") = txtTotal.Text
            _dtDocuments.dtEnc.Rows(0)("e-mail") = txtEmail.Text
            _dtDocuments.dtEnc.Rows(0)("ID TRIBUTARIO") = txtNumRegIdTrib.Text
            ' Empty boxes are stored as 0 so these numeric fields never receive an empty string.
            _dtDocuments.dtEnc.Rows(0)("Importe") = IIf(String.IsNullOrEmpty(txtValPartida.Text), 0, txtValPartida.Text)
            _dtDocuments.dtEnc.Rows(0)("Resultado") = IIf(String.IsNullOrEmpty(txtImporteN.Text), 0, txtImporteN.Text)
            _dtDocuments.dtEnc.Rows(0)("Importe sin Impuesto") = IIf(String.IsNullOrEmpty(txtImporteV.Text), 0, txtImporteV.Text)
            _dtDocuments.dtEnc.Rows(0)("FormaPago") = txtForma.Text
            _dtDocuments.dtEnc.Rows(0)("Metodo de Pago") = txtMetodo.Text
            _dtDocuments.dtEnc.Rows(0)("USO DE CFDI") = cbxUsoCFDI.Text
            ' Each call stamps the current user and local time, overwriting any earlier values.
            _dtDocuments.dtEnc.Rows(0)("Usuario") = [GLOBAL].CONFIG.Username
            _dtDocuments.dtEnc.Rows(0)("Fecha creacion") = Now
            _dtDocuments.dtEnc.Rows(0)("Serie") = SerieSustituir
            ' The header is saved before any external database is touched, so later errors leave
            ' it saved and are only reported by the message box.
            _dtDocuments.Save()
            ' Connections are found by program and section name; the list order decides which
            ' database is updated first.
            If _BllHamptonQ.FacturaMasDeUnaRazonSocial Then
                Dim dcBLL As New CLS_DatabaseConnection
                Dim lstDatabaseConnection As List(Of CLS_DatabaseConnectionInfo) = _
                dcBLL.FindBy(New CLS_DatabaseConnectionInfo With {.ProgramName = "eFACTURAS", .ProgramSectionName = "eFacturasUniversales"})
                ' At least one connection entry is required; with none, the exception below goes
                ' to this method's catch.
                If lstDatabaseConnection IsNot Nothing AndAlso lstDatabaseConnection.Count > 0 Then
                    Dim serieBLL As New CLS_SerieBAL With {.ConnectionString = dcBLL.GetConnectionString(lstDatabaseConnection(0))}
                    Dim objSeries As CLS_SerieInfo = serieBLL.GetSeriesBySerie(OperationInfo.FolioSerie)
                    Dim operacionBLL As New CLS_OperacionBAL With {.ConnectionString = dcBLL.GetConnectionString(lstDatabaseConnection(0))}
                    ' The operation is located through the series of OperationInfo.FolioSerie and
                    ' OperationInfo itself. It is updated only when found with a positive Id;
                    ' otherwise that database is skipped without notice.
                    Dim objOperacion As CLS_OperacionInfo = operacionBLL.GetOperacionByNumeroControl(objSeries, OperationInfo)
                    If objOperacion IsNot Nothing AndAlso objOperacion.Id > 0 Then
                        objOperacion.InvoiceDate = Now
                        objOperacion.Receptor.Rfc = txtRFC.Text
                        objOperacion.Receptor.NombreComercial = txtNombreComercial.Text
                        objOperacion.Receptor.RazonSocial = txtRazonSocial.Text
                        objOperacion.NumCtaPago = txtNumCuenta.Text

                        objOperacion.Receptor.DomicilioFical.Calle = txtCalle.Text
                        objOperacion.Receptor.DomicilioFical.Colonia = txtColonia.Text
                        objOperacion.Receptor.DomicilioFical.noExterior = txtNoExterior.Text
                        objOperacion.Receptor.DomicilioFical.noInterior = txtNoInterior.Text
                        objOperacion.Receptor.DomicilioFical.Municipio = txtMunicipio.Text
                        objOperacion.Receptor.DomicilioFical.Estado = txtEstado.Text
                        objOperacion.Receptor.DomicilioFical.Pais = txtNacion.Text
                        objOperacion.Receptor.DomicilioFical.CodigoPostal = txtCP.Text

                        objOperacion.Observaciones1 = txtObservacion1.Text
                        objOperacion.Observaciones2 = txtObservacion2.Text
                        objOperacion.Observaciones3 = txtObservacion3.Text
                        objOperacion.Observaciones4 = cmbObservacion4.EditValue.ToString()
                        objOperacion.Observaciones5 = cmbObservacion5.EditValue.ToString()

                        ' Converting the text to Decimal throws on an empty or non-numeric box,
                        ' which stops the method before the first database is saved.
                        objOperacion.ISHImporte = CType(txtIh.Text, Decimal)

                        objOperacion.Receptor.Email = txtEmail.Text
                        objOperacion.NumRegIdTrib = txtNumRegIdTrib.Text
                        objOperacion.ExtraNumerico1 = IIf(String.IsNullOrEmpty(txtValPartida.Text), 0, txtValPartida.Text)
                        objOperacion.ExtraNumerico2 = IIf(String.IsNullOrEmpty(txtImporteN.Text), 0, txtImporteN.Text)
                        objOperacion.MetodoPago = txtMetodo.Text
                        objOperacion.FormaPago = txtForma.Text
                        objOperacion.UsoCFDI = cbxUsoCFDI.Text

                        operacionBLL.Save(objSeries, objOperacion)
                    End If
                    ' The second entry is read at index 1 with no count check of its own, so this
                    ' step needs at least two configured connections. The same field copy is
                    ' repeated, without ISHImporte.
                    serieBLL = New CLS_SerieBAL With {.ConnectionString = dcBLL.GetConnectionString(lstDatabaseConnection(1))}
                    objSeries = serieBLL.GetSeriesBySerie(OperationInfo.FolioSerie)
                    operacionBLL = New CLS_OperacionBAL With {.ConnectionString = dcBLL.GetConnectionString(lstDatabaseConnection(1))}
                    objOperacion = operacionBLL.GetOperacionByNumeroControl(objSeries, OperationInfo)
                    If objOperacion IsNot Nothing AndAlso objOperacion.Id > 0 Then
                        objOperacion.InvoiceDate = Now
                        objOperacion.Receptor.Rfc = txtRFC.Text
                        objOperacion.Receptor.NombreComercial = txtNombreComercial.Text
                        objOperacion.Receptor.RazonSocial = txtRazonSocial.Text
                        objOperacion.NumCtaPago = txtNumCuenta.Text

                        objOperacion.Receptor.DomicilioFical.Calle = txtCalle.Text
                        objOperacion.Receptor.DomicilioFical.Colonia = txtColonia.Text
                        objOperacion.Receptor.DomicilioFical.noExterior = txtNoExterior.Text
                        objOperacion.Receptor.DomicilioFical.noInterior = txtNoInterior.Text
                        objOperacion.Receptor.DomicilioFical.Municipio = txtMunicipio.Text
                        objOperacion.Receptor.DomicilioFical.Estado = txtEstado.Text
                        objOperacion.Receptor.DomicilioFical.Pais = txtNacion.Text
                        objOperacion.Receptor.DomicilioFical.CodigoPostal = txtCP.Text

                        objOperacion.Observaciones1 = txtObservacion1.Text
                        objOperacion.Observaciones2 = txtObservacion2.Text
                        objOperacion.Observaciones3 = txtObservacion3.Text
                        objOperacion.Observaciones4 = cmbObservacion4.EditValue.ToString()
                        objOperacion.Observaciones5 = cmbObservacion5.EditValue.ToString()

                        objOperacion.Receptor.Email = txtEmail.Text
                        objOperacion.NumRegIdTrib = txtNumRegIdTrib.Text
                        objOperacion.ExtraNumerico1 = IIf(String.IsNullOrEmpty(txtValPartida.Text), 0, txtValPartida.Text)
                        objOperacion.ExtraNumerico2 = IIf(String.IsNullOrEmpty(txtImporteN.Text), 0, txtImporteN.Text)
                        objOperacion.MetodoPago = txtMetodo.Text
                        objOperacion.FormaPago = txtForma.Text
                        objOperacion.UsoCFDI = cbxUsoCFDI.Text

                        operacionBLL.Save(objSeries, objOperacion)
                    End If
                Else
                    Throw New Exception("No se encontró la conexión a las razones sociales. No se puede continuar.")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show($"Ocurrió un error al tratar de calcular el total de la factura || Message: {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Shows dtCliente in the shared lookup, passing a title and the catalog column names shown
    ''' above. The chosen row fills the client and address boxes with trimmed values. A Nothing
    ''' result leaves every field as it was.
    ''' </summary>
    Private Sub PopulateFiltroCadena()
        Try
            Dim row As DataRow
            row = LORVAVEX.PROCNASA.Funciones.ayudaF4x__CxC(dtCliente, String.Empty, "Seleccionar un cliente",
                                                        False,
                                                         "CLIENTES",
                                                         "Número" + Chr(13) + "de Cliente",
                                                         "Registro Federal" + Chr(13) + "de Contribuyentes",
                                                         "Nombre",
                                                         "Razón Social",
                                                         "Condiciones" + Chr(13) + "de pago",
                                                         "Nombre" + Chr(13) + "Comercial",
                                                         "Domicilio Fiscal" + Chr(13) + "Terminos",
                                                         "Calle",
                                                         "Calle",
                                                         "Colonia",
                                                         "Colonia"
                                                         )
            If IsNothing(row) Then
            Else
                txtRFC.Text = row.Item("Registro Federal" + Chr(13) + "de Contribuyentes").ToString.Trim
                txtRazonSocial.Text = row.Item("Razón Social").ToString.Trim
                txtNombreComercial.Text = row.Item("Nombre" + Chr(13) + "Comercial").ToString.Trim

                txtCalle.Text = row.Item("Calle").ToString.Trim
                txtColonia.Text = row.Item("Colonia").ToString.Trim
                txtNoExterior.Text = row.Item("numeroExterior").ToString.Trim
                txtNoInterior.Text = row.Item("numeroInterior").ToString.Trim
                txtMunicipio.Text = row.Item("municipio").ToString.Trim
                txtEstado.Text = row.Item("estado").ToString.Trim
                txtNacion.Text = row.Item("pais").ToString.Trim
                txtCP.Text = row.Item("CodigoPostal").ToString.Trim

                txtIdTributario.Text = row.Item("No." + Chr(13) + "de Cuenta").ToString.Trim

                ' When the client row has no e-mail, the address already in the box is kept
                ' (trimmed), so one typed by hand survives picking such a client.
                txtEmail.Text = IIf(String.IsNullOrEmpty(row.Item("e-mail").ToString.Trim), IIf(txtEmail.Text.Trim = String.Empty, String.Empty, txtEmail.Text.Trim), row.Item("e-mail").ToString.Trim)
                txtIdTributario.Text = row.Item("ID TRIBUTARIO").ToString.Trim

                ' An empty series is stored as String.Empty; LoadDocumento later copies
                ' SerieSustituir into the header.
                SerieSustituir = IIf(String.IsNullOrEmpty(row.Item("Serie").ToString.Trim), String.Empty, row.Item("Serie").ToString.Trim)
            End If
        Catch ex As Exception
            ' A column missing from the selected row, or a failure in the lookup itself, is
            ' reported here, and the fields already filled keep their new values.
            MessageBox.Show("Ocurrió un error al cargar el cliente. " & ex.Message, "Cargar Cliente")
        End Try
    End Sub

    Private Sub bbiBuscar_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        PopulateFiltroCadena()
    End Sub

    ''' <summary>
    ''' F4 in the grid opens the same client lookup as the search button.
    ''' </summary>
    Private Sub gfvDocumentosAburap_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F4 Then
            PopulateFiltroCadena()
        End If
    End Sub
End Class
