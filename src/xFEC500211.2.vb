' Runs a form that loads one stored document from an eBook book, shows its header values and
' detail grid, and lets the user delete detail lines, save, preview and close. The Activated
' handler does the setup once: it reads the general configuration to choose tax rates and which
' toolbar actions are enabled, builds Book_Document for the current operation, and fills the
' controls from the first header row. The delete handler and the save action use that shared
' Book_Document and the dIVA, dISH and DescuentosCalculados values captured during setup, so they
' depend on activation having run first. Two date helpers turn dash-separated header text into
' dates for the period editors.
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports CORE = LORVAVEX.MINETRA.CoreFoundation
Imports BO = LORVAVEX.MINETRA.CoreFoundation.BusinessObjects
Imports EO = LORVAVEX.MINETRA.CoreFoundation.EntityObjects
Imports ED = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports BL = LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.PROCNASA.[GLOBAL]
Imports LORVAVEX.PROCNASA.WinForms
Imports LORVAVEX.PROCNASA.Extensions
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports CORE_EBOOK = LORVAVEX.MINETRA.CoreFoundation.eBook

Partial Public Class xFEC500211
    Inherits MinetraGeneralXtraForm

    ''' <summary>
    ''' Created in the Activated handler from the current book and operation number; its dtEnc first
    ''' row feeds the header controls and its dtDet table is the detail grid's data source.
    ''' </summary>
    Private Book_Document As CORE.eBook.BusinessLayer.CLS_Book_Document

    Private Cliente_BAL As New CLS_ClienteBAL
    Private dtClintes As DataTable
    Private HamptonOnQInfo As CLS_HamptonOnQInfo
    ''' <summary>
    ''' Tax percentages, such as 16 for 16 percent; the delete handler divides them by 100 before
    ''' applying them.
    ''' </summary>
    Private dIVA As Double
    Private dISH As Double
    Private InvaInfo As CLS_HamptonOnQInfo
    Private Config_BAL As New CLS_GeneralConfigBAL
    Private GeneralConfigInfo As ED.Facturak.CLS_GeneralConfigInfo
    ''' <summary>
    ''' Credits read from the header row on activation; the delete handler subtracts this fixed
    ''' amount from every recomputed total.
    ''' </summary>
    Private DescuentosCalculados As Double
    ''' <summary>
    ''' Holds Title_8 from the header, or an empty string when that column is DBNull.
    ''' </summary>
    Private Titulo8 As String

    Private Sub xFEC500211_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' bStart lets the setup run only on the first activation, so returning to the form does
        ' not reload the document over the user's edits.
        If bStart Then
            bStart = False
        Else
            Exit Sub
        End If

        ' bEnableEvents is also the reentrancy flag shared with the save handler; setup is skipped
        ' while another handler holds it.
        If Not bEnableEvents Then
            Exit Sub
        End If

        bEnableEvents = False

        Me.Cursor = Cursors.WaitCursor
        Me.Text = My.Resources.MESSAGE_0006

        'recuperar informacion de barra de estado (StatusBar)
        StatusMinetraXtraStatusBar.FormName = Me.Name

        Try


            Dim iBookId As Integer = OperationInfo.BookId
            Dim BookBAL_ As New CORE.eBook.BusinessLayer.CLS_Book
            Dim eBookInfo As ED.CLS_BookInfo = BookBAL_.GetBook(iBookId)
            GeneralConfigInfo = Config_BAL.LoadGeneralConfiguracion

            ' When no configuration is returned, dIVA and dISH stay at zero and the toolbar items
            ' keep their designer state.
            If GeneralConfigInfo IsNot Nothing Then

                ' The two interface types are exclusive: HamptonOnQ enables import and tax
                ' recalculation, Inva enables BarEditItem1 instead, and both take the IVA and ISH
                ' rates from the loaded configuration.
                If GeneralConfigInfo.ImportProcessPrefacturas = TipoInterfases.HamptonOnQ Then
                    HamptonOnQInfo = New CLS_HamptonOnQBAL().LoadGeneralConfiguracion()
                    dIVA = HamptonOnQInfo.IVA
                    dISH = HamptonOnQInfo.ISH
                    BarSubItemImportar.Enabled = True
                    BarCalcularImpuestos.Enabled = True
                    BarEditItem1.Enabled = False
                End If

                If GeneralConfigInfo.ImportProcessPrefacturas = TipoInterfases.Inva Then
                    InvaInfo = New CLS_HamptonOnQBAL().LoadGeneralConfiguracion()
                    dIVA = InvaInfo.IVA
                    dISH = InvaInfo.ISH
                    BarSubItemImportar.Enabled = False
                    BarCalcularImpuestos.Enabled = False
                    BarEditItem1.Enabled = True
                End If

            End If

            ' Every header lookup below reads dtEnc.Rows(0), so the document must have at least
            ' one header row; if it has none, the exception is caught below and the rest of the
            ' setup is skipped.
            Book_Document = New CORE.eBook.BusinessLayer.CLS_Book_Document(eBookInfo)

            Book_Document.SetNumDocto(OperationInfo.Id)
            olgc_Book_Document = Book_Document

            Me.BarGridLookUp_IVA.Text = String.Format(My.Resources.MESSSAGE_025, dIVA)
            Me.BarGridLookUp_Dec_neto.Text = String.Format(My.Resources.MESSSAGE_022, dISH)

            Me.RepositoryItemGridLookUpEdit_Forma_Pago.Text = OperationInfo.NumCtaPago
            Me.RepositoryItemTextEdit_Caracteristica.Text = OperationInfo.FolioSerie


            Me.bar_Fecha.Text = OperationInfo.FechaFactura

            Me.RepositoryItemTextEdit23.Text = Book_Document.dtEnc.Rows(0)("RazonSocial").ToString()
            Me.RepositoryItemTextEdit6.Text = Book_Document.dtEnc.Rows(0)("Calle").ToString
            Me.RepositoryItemTextEdit8.Text = Book_Document.dtEnc.Rows(0)("Colonia").ToString
            Me.RepositoryItemTextEdit5.Text = Book_Document.dtEnc.Rows(0)("Localidad").ToString
            Me.RepositoryItemTextEdit21.Text = Book_Document.dtEnc.Rows(0)("RFC").ToString

            Me.RepositoryItemTextEdit12.Text = Book_Document.dtEnc.Rows(0)("Metodo_Pago").ToString

            Me.RepositoryItemTextEdit25.Text = Book_Document.dtEnc.Rows(0)("NumCtaPago").ToString
            Me.RepositoryItemTextEdit10.Text = Book_Document.dtEnc.Rows(0)("TerminosPago").ToString
            Me.txtNoEconomico.Text = Book_Document.dtEnc.Rows(0)("NoEconomico").ToString
            Me.RepositoryItemGridLookUpEdit_Moneda.Text = Book_Document.dtEnc.Rows(0)("Moneda").ToString
            Me.RepositoryItemTextEdit13.Text = Book_Document.dtEnc.Rows(0)("Orden_De_Compra").ToString
            Me.RepositoryItemTextEdit18.Text = Book_Document.dtEnc.Rows(0)("Contrato").ToString
            Me.txtDatoAdicional1.Text = Book_Document.dtEnc.Rows(0)("").ToString
            Me.txtDatoAdicional2.Text = Book_Document.dtEnc.Rows(0)("").ToString

            ' The period columns are stored as dash-separated text; Split turns them into parts
            ' for the helpers, which return a Date.
            Me.txtPeriodoDel.EditValue = comprobarFechaInicial(Split((Book_Document.dtEnc.Rows(0)("PeriodoFechaInicial").ToString.Trim), "-"))
            Me.txtPeriodoAl.EditValue = comprobarFechaFinal(Split((Book_Document.dtEnc.Rows(0)("PeriodoFechaFinal").ToString.Trim), "-"))

            ' Catches the default date the helper returns when the text has fewer than two parts,
            ' such as an empty column: Split of an empty string yields one empty element, the
            ' helper returns year 1, and the editor falls back to the current time.
            If Year(txtPeriodoDel.EditValue) < 2000 Then
                txtPeriodoDel.EditValue = Now
            End If

            If Year(txtPeriodoAl.EditValue) < 2000 Then
                txtPeriodoAl.EditValue = Now
            End If

            Me.BarEditUndersub.Text = Book_Document.dtEnc.Rows(0)("Sub_Total")
            Me.BarEditIva.Text = Book_Document.dtEnc.Rows(0)("IVA")
            Me.BarEditIsh.Text = Book_Document.dtEnc.Rows(0)("ISH")
            Me.BarEdit1006.Text = Book_Document.dtEnc.Rows(0)("Total")
            ' IIf evaluates both branches, but only the chosen one is assigned, so a DBNull
            ' PagoHoy shows as empty text.
            Me.bar_Total_Neto.Text = IIf(Not IsDBNull(Book_Document.dtEnc.Rows(0)("PagoHoy")), Book_Document.dtEnc.Rows(0)("PagoHoy"), String.Empty)
            Me.BarEditIEPS.Text = Book_Document.dtEnc.Rows(0)("Resumen_de_IVA")
            Me.RepositoryItemTextEdit19.Text = Book_Document.dtEnc.Rows(0)("Vencimiento")
            ' The amount to pay starts as the Resumen_de_IVA value plus Total; the delete handler
            ' later rebuilds it the same way from the recomputed total.
            Me.BarEdit1008.Text = Convert.ToDouble(BarEditIEPS.Text) + Convert.ToDouble(Book_Document.dtEnc.Rows(0)("Total"))

            DescuentosCalculados = Book_Document.dtEnc.Rows(0)("Credits")

            Me.BarEdit1005.Caption = String.Format(My.Resources.MESSAGE_0011, Book_Document.dtEnc.AsEnumerable()(0)("IATA"))
            Titulo8 = IIf(IsDBNull(Book_Document.dtEnc.Rows(0)("Title_8")), String.Empty, Book_Document.dtEnc.Rows(0)("Title_8"))
            Me.DetailGridControl.DataSource = Book_Document.dtDet

            'llenamos los detalles


            'Buscamos el cliente

            dtClintes = Cliente_BAL.GetCatalogoDeClientes

            'Configuramos el control para que se llene desde el catalogo de clientes
            Dim sBookName As String = BookBAL_.GetBook("").HeaderTableName
            ' The supplier lookup lists every row of the book's header table, queried on the
            ' system connection.
            RepositoryItemGridLookUpEdit_Prov.Properties.DataSource = SqlHelper.ExecuteDatatable(String.Format("Select * from {0}", sBookName), CONFIG.SystemConnectionString)

            'Asignamos el proveedor desde el documento
            RepositoryItemGridLookUpEdit_Prov.Text = Book_Document.dtEnc.Rows(0)("Customer_Vendor_Code")


            'EStado del Documento
            If HamptonOnQInfo.EditarDetalle = 0 Then
                ' Editing is forced on only when the stored flag is 0 and the form was opened with
                ' Origen "CONVERSION"; any other stored value is kept as it is.
                HamptonOnQInfo.EditarDetalle = IIf(Origen = "CONVERSION", 1, 0)
            End If


            ' From here the grid columns, period editors and extra fields are editable only when
            ' the flag is 1.
            Me.RepositoryItemTextEdit15.OptionsColumn.AllowEdit = HamptonOnQInfo.EditarDetalle = 1
            Me.RepositoryItemTextEdit11.OptionsColumn.AllowEdit = HamptonOnQInfo.EditarDetalle = 1
            Me.RepositoryItemTextEdit7.OptionsColumn.AllowEdit = HamptonOnQInfo.EditarDetalle = 1
            Me.RepositoryItem_IVA.OptionsColumn.AllowEdit = HamptonOnQInfo.EditarDetalle = 1
            Me.RepositoryItemTextEdit16.OptionsColumn.AllowEdit = HamptonOnQInfo.EditarDetalle = 1
            Me.RepositoryItemTextEdit17.OptionsColumn.AllowEdit = HamptonOnQInfo.EditarDetalle = 1
            Me.RepositoryItemTextEdit9.OptionsColumn.AllowEdit = HamptonOnQInfo.EditarDetalle = 1
            ' These two assignments run after the interface-specific settings above, so the
            ' editing flag overrides what the configuration chose for import and tax
            ' recalculation.
            Me.BarCalcularImpuestos.Enabled = HamptonOnQInfo.EditarDetalle = 1
            Me.BarSubItemImportar.Enabled = HamptonOnQInfo.EditarDetalle = 1
            Me.txtDatoAdicional2.Enabled = HamptonOnQInfo.EditarDetalle = 1
            Me.txtDatoAdicional1.Enabled = HamptonOnQInfo.EditarDetalle = 1
            Me.txtPeriodoDel.Enabled = HamptonOnQInfo.EditarDetalle = 1
            Me.txtPeriodoAl.Enabled = HamptonOnQInfo.EditarDetalle = 1
            ' Totals are recomputed once all controls are filled.
            Recalcula()
        Catch ex As Exception
            ' Any failure in setup is reported and the rest is skipped; the Finally block still
            ' restores the cursor and re-enables events.
            MessageBox.Show(String.Format(My.Resources.CSF1012, ex.Message))
        Finally

            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub BarCloseForm_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub


    ''' <summary>
    ''' Builds a date string from split parts and parses it with CDate, padding each one-digit part
    ''' with a leading zero. When the third part is longer than four characters the order is kept
    ''' and only its first four characters are used; otherwise the first two parts are swapped. For
    ''' example parts "3", "5", "24" give "05-03-24". With fewer than two parts it returns the
    ''' default Date, year 1.
    ''' </summary>
    Public Function comprobarFechaInicial(ByVal FechaInicialArray As Array) As Date

        Dim FechaInicial As String = String.Empty
        If FechaInicialArray.Length > 1 Then
            If FechaInicialArray(2).ToString.Length > 4 Then
                If FechaInicialArray(0).ToString.Length < 2 Then
                    FechaInicial = FechaInicial + "0" + FechaInicialArray(0).ToString + "-"
                Else
                    FechaInicial = FechaInicial + FechaInicialArray(0).ToString + "-"
                End If

                If FechaInicialArray(1).ToString.Length < 2 Then
                    FechaInicial = FechaInicial + "0" + FechaInicialArray(1).ToString + "-"
                Else
                    FechaInicial = FechaInicial + FechaInicialArray(1).ToString + "-"
                End If

                FechaInicial = FechaInicial + Mid(FechaInicialArray(2).ToString, 1, 4)
            Else
                If FechaInicialArray(1).ToString.Length < 2 Then
                    FechaInicial = FechaInicial + "0" + FechaInicialArray(1).ToString + "-"
                Else
                    FechaInicial = FechaInicial + FechaInicialArray(1).ToString + "-"
                End If

                If FechaInicialArray(0).ToString.Length < 2 Then
                    FechaInicial = FechaInicial + "0" + FechaInicialArray(0).ToString + "-"
                Else
                    FechaInicial = FechaInicial + FechaInicialArray(0).ToString + "-"
                End If

                FechaInicial = FechaInicial + Mid(FechaInicialArray(2).ToString, 1, 4)

            End If

            Return CDate(FechaInicial)
        End If

    End Function

    ''' <summary>
    ''' Same conversion as comprobarFechaInicial, applied to the period end date, with the same
    ''' padding, swapping and default-date result for short input.
    ''' </summary>
    Public Function comprobarFechaFinal(ByVal FechaFinalArray As Array) As Date

        Dim FechaFinal As String = String.Empty

        If FechaFinalArray.Length > 1 Then
            If FechaFinalArray(2).ToString.Length > 4 Then
                If FechaFinalArray(0).ToString.Length < 2 Then
                    FechaFinal = FechaFinal + "0" + FechaFinalArray(0).ToString + "-"
                Else
                    FechaFinal = FechaFinal + FechaFinalArray(0).ToString + "-"
                End If

                If FechaFinalArray(1).ToString.Length < 2 Then
                    FechaFinal = FechaFinal + "0" + FechaFinalArray(1).ToString + "-"
                Else
                    FechaFinal = FechaFinal + FechaFinalArray(1).ToString + "-"
                End If

                FechaFinal = FechaFinal + Mid(FechaFinalArray(2).ToString, 1, 4)
            Else
                If FechaFinalArray(1).ToString.Length < 2 Then
                    FechaFinal = FechaFinal + "0" + FechaFinalArray(1).ToString + "-"
                Else
                    FechaFinal = FechaFinal + FechaFinalArray(1).ToString + "-"
                End If

                If FechaFinalArray(0).ToString.Length < 2 Then
                    FechaFinal = FechaFinal + "0" + FechaFinalArray(0).ToString + "-"
                Else
                    FechaFinal = FechaFinal + FechaFinalArray(0).ToString + "-"
                End If

                FechaFinal = FechaFinal + Mid(FechaFinalArray(2).ToString, 1, 4)

            End If

            Return CDate(FechaFinal)

        End If

    End Function

    ''' <summary>
    ''' bEnableEvents blocks a second click while the save is running, and the Finally block always
    ''' releases it, even after the error exit.
    ''' </summary>
    Private Sub PendienteDeFacturar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        If bEnableEvents Then
            bEnableEvents = False

        Else
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Try
            RepositoryItemTextEdit23.Focus()
            ' Totals are recomputed before CxGrabar_Click, so the save uses the current footer
            ' values; the form closes only when both succeed.
            Recalcula()
            CxGrabar_Click()
            MessageBox.Show(My.Resources.MESSSAGE_026, My.Resources.TITLE_MESSAGE_1244, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.CFD1004, ex.Message))
            Exit Sub
        Finally

            SetProgramMessage(String.Empty)

            bEnableEvents = True

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' The user must confirm first; the document is saved before GetOperacion loads the operation,
    ''' so the save always comes before that read.
    ''' </summary>
    Private Sub PreviewButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If MessageBox.Show(My.Resources.CFD1006, String.Empty, MessageBoxButtons.OKCancel) = DialogResult.OK Then
                CxGrabar_Click()
                Dim OperationBAL As New CLS_OperacionBAL
                Dim OperationId As String = OperationInfo.Id
                ' The serie found from the operation's folio serie supplies the operation type
                ' used to look up the voucher type.
                Dim SerieInfo As CLS_SerieInfo = (New CLS_SerieBAL).GetSeriesBySerie(OperationInfo.FolioSerie)
                Dim ComprobanteInfo As CLS_TipoComprobanteInfo = (New CLS_TipoComprobanteBAL).GetTipoComprobante(SerieInfo.OperationType)
                Dim Operation As CLS_OperacionInfo = OperationBAL.GetOperacion(SerieInfo, OperationId)
                ' The invoice date and voucher type are set on the loaded operation object before
                ' it is passed to the preview selector.
                Operation.InvoiceDate = Now
                Operation.TipoComprobante = ComprobanteInfo

                CLS_FacturaPreview.ShowPreviewSelector(Operation, SerieInfo, ComprobanteInfo)
            Else
                MessageBox.Show(My.Resources.CFD1007)
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.MESSAGE_0012, ex.Message))
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the focused detail row, saves the document, then rebuilds the footer totals from the
    ''' remaining rows.
    ''' </summary>
    Private Sub EliminarDetalle__Click(sender As Object, e As EventArgs)


        Try

            ' Nothing happens when the grid has no data source or no rows.
            If DetailGridControl.DataSource IsNot Nothing AndAlso DetailGridView.DataRowCount > 0 Then
                DetailGridView.GetFocusedDataRow.Delete()
                DetailGridControl.RefreshDataSource()
                ' The save runs before the footer is recomputed, so if the save fails the footer
                ' is left unchanged and the error is shown.
                Book_Document.Save()

                'Recaluclos los descuentos y saldo en el footer
                Dim iDescuentos As Double = 0.0
                Dim dtDescuento As Double = 0.0

                Dim dtDetalle As DataTable = DetailGridControl.DataSource

                For Each mDtRow As Data.DataRow In dtDetalle.Rows
                    dtDescuento = mDtRow("")
                    iDescuentos = iDescuentos + dtDescuento
                Next

                Dim dtTotalConvenios As Double = 0.0

                ' Only rows whose Convenios_de_cobertura value is 1 add to the base for ISH; a
                ' DBNull flag counts as 0.
                For Each mDtRow As Data.DataRow In dtDetalle.Rows
                    If IIf(IsDBNull(mDtRow("Convenios_de_cobertura")), 0, mDtRow("Convenios_de_cobertura")) = 1 Then
                        Dim mdtTotalConvenios As Double = 0.0
                        mdtTotalConvenios = mDtRow("")
                        dtTotalConvenios = dtTotalConvenios + mdtTotalConvenios
                    End If
                Next

                Me.BarEditUndersub.Text = iDescuentos
                'Ahora recalculamos el a pagar
                GeneralConfigInfo = Config_BAL.LoadGeneralConfiguracion
                If GeneralConfigInfo IsNot Nothing Then
                    If GeneralConfigInfo.ImportProcessPrefacturas = TipoInterfases.HamptonOnQ Then
                        ' HamptonOnQ rounds IVA to two decimals: a subtotal of 100.05 at 16 gives
                        ' 16.008, shown as 16.01.
                        Me.BarEditIva.Text = Math.Round(iDescuentos * (dIVA / 100), 2)
                    End If
                    If GeneralConfigInfo.ImportProcessPrefacturas = TipoInterfases.Inva Then
                        ' Inva adds 0.99 cent and truncates, which rounds any fraction of a cent
                        ' up: 16.008 becomes 1600.8 + 0.99 = 1601.79, truncated to 1601, shown as
                        ' 16.01, while an exact 16.00 gives 1600.99 and stays 16.00.
                        Dim valor As Double = 10000 * (iDescuentos * (dIVA / 100)) / 10000 * 100 + 0.99
                        BarEditIva.Text = Math.Truncate(valor) / 100
                    End If
                End If

                ' ISH is not rounded here, unlike IVA.
                Me.BarEditIsh.Text = dtTotalConvenios * (dISH / 100)
                'Esto es el total
                Me.BarEdit1006.Text = CDbl(BarEditUndersub.Text) + CDbl(BarEditIva.Text) + CDbl(BarEditIsh.Text) - DescuentosCalculados
                'ESTO ES EL A PAGAR

                Me.BarEdit1008.Text = Math.Round(CDbl(BarEdit1006.Text) + CDbl(BarEditIEPS.Text), 2)

            End If

        Catch ex As Exception
            ' Errors in the delete or the recalculation are only reported; rows already deleted
            ' and saved stay deleted.
            MessageBox.Show(String.Format(My.Resources.MESSAGE_0015, ex.Message))
        End Try


    End Sub

    ''' <summary>
    ''' The client catalog dialog is modal; once it closes, the client table is reloaded so changes
    ''' made there are visible, and Using disposes the dialog.
    ''' </summary>
    Private Sub BarCatClt_ItemClick(sender As Object, e As EventArgs)
        Using frm As New xEBC110014
            Dim BookBAL_ As New CORE.eBook.BusinessLayer.CLS_Book
            frm.BookId = BookBAL_.GetId(My.Resources.MESSAGE_0009)
            frm.ShowDialog()
            dtClintes = Cliente_BAL.GetCatalogoDeClientes
        End Using
    End Sub

    Private Sub RepositoryItemDateEdit1_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub BarEdit1009_EditValueChanged(sender As Object, e As EventArgs)

    End Sub


End Class
