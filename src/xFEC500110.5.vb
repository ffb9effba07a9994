' A ribbon form that lists invoicing operations in a grid and acts on the rows ticked in a
' checkmark selection. It can turn the selection into a pre-invoice, open the destination or
' complement dialogs, or attach the selected operation to an order. The grid's extra columns come
' from the general configuration. Setup routines check and fill the foreign-trade catalog books
' and bind them as help on address fields. The handlers rely on `gridOpera` for their selection.
' `bEnableEvents` stops the pre-invoice handler from running twice at once.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.BookDeAyudas
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.AssemblyStructures

Imports LORVAVEX.MINETRA.WinForms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports System.Linq
Imports DevExpress.XtraGrid.Columns


Partial Public Class xFEC500110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Checkmark selection over the grid; each button handler reads its selected rows.
    ''' </summary>
    Private gridOpera As Common.GridCheckMarksSelection
    ''' <summary>
    ''' Used only by the pre-invoice handler, which passes the whole selection to it.
    ''' </summary>
    Private clsOperacion As CLS_Invoices
    ''' <summary>
    ''' Comma-separated list of bracketed field names built by `InsertarCamposAcceso`; it is never
    ''' cleared, so a second call appends the same names again.
    ''' </summary>
    Private gCampos As String


    ''' <summary>
    ''' Centres the search box in the client area, for example height 400 and box 20 give `Top` =
    ''' 200 - 10 = 190; fractional results are rounded when assigned to the integer position.
    ''' </summary>
    Private Sub CenterTextEdit()
        buscarTextEdit.Top = (Me.ClientSize.Height / 2) - (buscarTextEdit.Height / 2)
        buscarTextEdit.Left = (Me.ClientSize.Width / 2) - (buscarTextEdit.Width / 2)
    End Sub

    ''' <summary>
    ''' Adds one numeric column per configured field, reading `FieldsOperation` as items separated
    ''' by "|", each split on "&amp;" into at least two parts.
    ''' </summary>
    Private Sub InsertarCamposAcceso()
        Try
            Dim lForm As CLS_GeneralConfigInfo = (New CLS_GeneralConfigBAL()).LoadGeneralConfiguracion()
            FieldOperation = lForm.FieldsOperation
            ' An empty configuration adds no columns and leaves `gCampos` unchanged.
            If (FieldOperation <> String.Empty) Then
                Dim count As Integer
                Dim i As Integer = 0

                Dim gColumn As DevExpress.XtraGrid.Columns.GridColumn
                ' For "A&Total|B&Iva" this gives two items, the loop runs for i = 0 and 1, and
                ' `gCampos` becomes "[Total],[Iva]" when it starts empty.
                Dim items As String() = FieldOperation.Split("|")
                count = items.Count - 1
                While (i <= count)
                    gColumn = New DevExpress.XtraGrid.Columns.GridColumn
                    Dim vCampo As String() = items(i).Split("&")
                    ' Only the second part of the item enters the text, because the format uses
                    ' placeholder {2} and skips {1}; the comma is added only when `gCampos`
                    ' already holds something, and a `Nothing` value compares equal to
                    ' `String.Empty`.
                    gCampos += String.Format("{0}[{2}]", IIf(gCampos = String.Empty, String.Empty, ","), vCampo(0), vCampo(1))
                    ' The second part serves as both the bound field and the caption; an item
                    ' without "&" makes this index fail, and the empty `Catch` then stops the
                    ' loop, keeping columns already added.
                    gColumn.FieldName = vCampo(1)
                    gColumn.Caption = vCampo(1)
                    ' Both the summary and the cell text use two decimals with group separators.
                    gColumn.SummaryItem.DisplayFormat = "{0:n2}"
                    gColumn.DisplayFormat.FormatString = "{0:n2}"
                    gColumn.DisplayFormat.FormatType = FormatType.Custom
                    gridView1.Columns.Add(gColumn)
                    i += 1
                End While
            End If

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Checks the structure of thirteen catalog and foreign-trade books against one reference,
    ''' fills ten help catalogs, then wires those catalogs as help on address fields, all behind a
    ''' wait form.
    ''' </summary>
    Private Sub CreateBookDefault()
        Dim clsAssembly As New cceUtils()
        Dim Referencia As String = Library.Facturak.DEFAULT_REFERENCE_FACTURAS
        Dim eBooks As New List(Of CoreFoundation.eBook.EntityObjects.CLS_BookStructure)


        Dim clsEFac As New CLS_eFacturacion()
        Dim clsComer As New CLS_ComercioExteriorBAL()
        Dim clsMerca As New CLS_MercanciaBAL()

        Dim clsDescrip As New CLS_DescripcionEspecificaBAL()

        Dim clsCP As New cceCodigosPostales()
        Dim clsColo As New cceColonias()
        Dim clsEst As New cceEstado()
        Dim clsFrac As New cceFraccionArancelaria()
        Dim clsIncoterm As New cceIncoterm()
        Dim clsLocal As New cceLocalidades()
        Dim clsMoneda As New cceMoneda()
        Dim clsMunici As New cceMunicipio()
        Dim clsPais As New ccePais()
        Dim clsUnimed As New cceUnidadMedida()

        ' Book names whose address fields receive the catalog helps in the loop below.
        Dim LHelp As String() = {"cceClientes", Comunes.Clientes.cceClientes.EXTERNAL_CADENA_COMERCIAL}

        ' The wait form must be open before `SplashScreenManager.Default` is used to update its
        ' text.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        SplashScreenManager.Default.SetWaitFormDescription("Verificando eBooks de Carta Porte...")


        ' Every structure is gathered first so that `VerifyStruct` checks all of them in one pass,
        ' reporting through the same wait form.
        eBooks.Add(clsComer.GetBookStructure(Referencia))
        eBooks.Add(clsMerca.GetBookStructure(Referencia))
        eBooks.Add(clsDescrip.GetBookStructure(Referencia))
        eBooks.Add(clsCP.GetBookStructure(Referencia))
        eBooks.Add(clsColo.GetBookStructure(Referencia))
        eBooks.Add(clsEst.GetBookStructure(Referencia))
        eBooks.Add(clsFrac.GetBookStructure(Referencia))
        eBooks.Add(clsIncoterm.GetBookStructure(Referencia))
        eBooks.Add(clsLocal.GetBookStructure(Referencia))
        eBooks.Add(clsMoneda.GetBookStructure(Referencia))
        eBooks.Add(clsMunici.GetBookStructure(Referencia))
        eBooks.Add(clsPais.GetBookStructure(Referencia))
        eBooks.Add(clsUnimed.GetBookStructure(Referencia))

        clsEFac.VerifyStruct(eBooks, SplashScreenManager.Default)

        ' Filling starts only after `VerifyStruct`, so each catalog is loaded into a book whose
        ' structure has already been checked.
        SplashScreenManager.Default.SetWaitFormDescription("Cargando Códigos Postales...")
        clsCP.FillHelpBook()

        SplashScreenManager.Default.SetWaitFormDescription("Cargando Colonias...")
        clsColo.FillHelpBook()

        SplashScreenManager.Default.SetWaitFormDescription("Cargando Estados...")
        clsEst.FillHelpBook()

        SplashScreenManager.Default.SetWaitFormDescription("Cargando Fracciones Arancelarias...")
        clsFrac.FillHelpBook()


        SplashScreenManager.Default.SetWaitFormDescription("Cargando Incoterms...")
        clsIncoterm.FillHelpBook()

        SplashScreenManager.Default.SetWaitFormDescription("Cargando Localidades...")
        clsLocal.FillHelpBook()

        SplashScreenManager.Default.SetWaitFormDescription("Cargando Tipos de Moneda...")
        clsMoneda.FillHelpBook()


        SplashScreenManager.Default.SetWaitFormDescription("Cargando Municipios...")
        clsMunici.FillHelpBook()


        SplashScreenManager.Default.SetWaitFormDescription("Cargando Paises...")
        clsPais.FillHelpBook()

        SplashScreenManager.Default.SetWaitFormDescription("Cargando Unidades de medida...")
        clsUnimed.FillHelpBook()
        SplashScreenManager.Default.SetWaitFormDescription("Actualizando Ayudas...")
        ''Actualizando campos "Pais"

        For Each Bookname As String In LHelp
            ' For each listed book, binds the country, state, municipality, neighbourhood,
            ' locality and postal-code fields to the help of the matching catalog.
            clsAssembly.VerifyHelpInField(Bookname, Commerce.Company.cceEmpresaFiscal.FIELD_PAIS, clsPais.GetorCreateHelp)
            clsAssembly.VerifyHelpInField(Bookname, Commerce.Company.cceEmpresaFiscal.FIELD_ESTADO, clsEst.GetorCreateHelp)
            clsAssembly.VerifyHelpInField(Bookname, Commerce.Company.cceEmpresaFiscal.FIELD_MUNICIPIO, clsMunici.GetorCreateHelp)
            clsAssembly.VerifyHelpInField(Bookname, Commerce.Company.cceEmpresaFiscal.FIELD_COLONIA, clsColo.GetorCreateHelp)
            clsAssembly.VerifyHelpInField(Bookname, Commerce.Company.cceEmpresaFiscal.FIELD_LOCALIDAD, clsLocal.GetorCreateHelp)
            clsAssembly.VerifyHelpInField(Bookname, Commerce.Company.cceEmpresaFiscal.FIELD_CODIGOPOSTAL, clsCP.GetorCreateHelp)

        Next
        ' The selected-address book gets only the country help, not the other five.
        clsAssembly.VerifyHelpInField("cceSelectedAddress", Commerce.Company.cceEmpresaFiscal.FIELD_PAIS, clsPais.GetorCreateHelp)
        clsComer.ChangeHelpMoneda()
        SplashScreenManager.CloseForm()

    End Sub

    ''' <summary>
    ''' Creates a pre-invoice from the checked rows after confirmation; clearing `bEnableEvents`
    ''' keeps a second click from starting another run.
    ''' </summary>
    Private Sub btnEmitirFacturasPre_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEmitirFacturasPre.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' The prompt quotes the focused row's key and operation number joined with no
                ' separator, while the call below receives the whole checkmark selection.
                If MessageBox.Show($"Esta seguro de realizar la prefactura de la ruta:{gridView1.GetFocusedRowCellValue(colClave)}{gridView1.GetFocusedRowCellValue(colNumeoOperacion)}", TITTLEMESSAGE, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    SetProgramMessage("Configurando la Pre-Factura...;")
                    clsOperacion.SendPreFacToFacturasFijas(gridOpera)
                    MessageBox.Show("La pre-factura se incorporo al pedido para su posterior envio a Prefacturación", TITTLEMESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("Ha ocurrido un error al intentar generar o autorizar las Facturas.{0}", ex.Message))
            Finally
                ' `Finally` restores the message, the event flag and the cursor whether the user
                ' confirmed, declined or an error was shown.
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Shades every checked row with a salmon-to-seashell gradient; the `RowHandle` &gt;= 0 test
    ''' limits this to data rows, because group and special rows have negative handles.
    ''' </summary>
    Private Sub gridView1_RowStyle(sender As Object, e As RowStyleEventArgs) Handles gridView1.RowStyle
        Dim view As GridView = DirectCast(sender, GridView)
        If e.RowHandle >= 0 AndAlso CBool(view.GetRowCellValue(e.RowHandle, view.Columns("Seleccionar"))) Then
            e.Appearance.BackColor = Color.Salmon
            e.Appearance.BackColor2 = Color.SeaShell
        End If
    End Sub

    ''' <summary>
    ''' Opens the destination dialog for exactly one checked operation.
    ''' </summary>
    Private Sub btnAsignarDestino_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAsignarDestino.ItemClick
        If gridOpera.SelectedCount = 0 Then
            MessageBox.Show("No se encontro una ruta que asignar, por favor intente seleccionando d nuevo", TITTLEMESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf gridOpera.SelectedCount > 1 Then
            ' With several rows checked, the selection is cleared so the user starts again from
            ' one row.
            MessageBox.Show($"Solo se puede asignar una perfactura a la vez, por favor vuelva a { MSJ_SELECCIONAREGISTROS}", "Prefacturas Multiples", MessageBoxButtons.OK, MessageBoxIcon.Information)
            gridOpera.ClearSelection()
        Else

            ' The operation id and series come from the checked row's data, not the focused row.
            Dim opID As Integer = CInt(TryCast(gridOpera.GetSelectedRow(0), DataRowView)(Field.FAC_operacion_id))
            Dim serieOP As String = CStr(TryCast(gridOpera.GetSelectedRow(0), DataRowView)(Field.FAC_serie))
            ' `Using` disposes the modal dialog once `ShowDialog` returns.
            Using newForm As xFED100010 = New xFED100010()
                newForm.OperationID = opID
                newForm.SerieName = serieOP
                newForm.ShowDialog()
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Same single-row check and data as the destination handler, but opens the complement dialog.
    ''' </summary>
    Private Sub btnAsignarComplemento_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAsignarComplemento.ItemClick
        If gridOpera.SelectedCount = 0 Then
            MessageBox.Show("No se encontro una ruta que asignar, por favor intente seleccionando d nuevo", TITTLEMESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf gridOpera.SelectedCount > 1 Then
            MessageBox.Show($"Solo se puede asignar una perfactura a la vez, por favor vuelva a { MSJ_SELECCIONAREGISTROS}", "Prefacturas Multiples", MessageBoxButtons.OK, MessageBoxIcon.Information)
            gridOpera.ClearSelection()
        Else

            Dim opID As Integer = CInt(TryCast(gridOpera.GetSelectedRow(0), DataRowView)(Field.FAC_operacion_id))
            Dim serieOP As String = CStr(TryCast(gridOpera.GetSelectedRow(0), DataRowView)(Field.FAC_serie))
            Using newForm As xFED140010 = New xFED140010()
                newForm.OperationID = opID
                newForm.SerieName = serieOP
                newForm.ShowDialog()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Attaches the single checked operation to `Pedido` as a pre-invoice, then closes the form.
    ''' </summary>
    Private Sub btnIncorporarPedido_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnIncorporarPedido.ItemClick
        Try
            If gridOpera.SelectedCount = 0 Then

                MessageBox.Show("Es necesario que seleccione una ruta valida para poder realizar esta tarea.", TITTLEMESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Exit Sub
            End If
            ' Several checked rows are refused and cleared before any data is read.
            If gridOpera.SelectedCount > 1 Then

                MessageBox.Show($"Solo se puede apartar una cotizacion a la vez, por favor vuelva a { MSJ_SELECCIONAREGISTROS}.", "Prefacturas Multiples", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gridOpera.ClearSelection()
                Exit Sub
            End If

            Dim opID As Integer = CInt(TryCast(gridOpera.GetSelectedRow(0), DataRowView)(Field.FAC_operacion_id))
            Dim serieOP As String = CStr(TryCast(gridOpera.GetSelectedRow(0), DataRowView)(Field.FAC_serie))


            Dim bolol As CLS_OperacionBAL = New CLS_OperacionBAL()

            ' Runs only with exactly one row checked, because both earlier checks exit first.
            bolol.UpdatePedidoPreFactura(opID, serieOP, Pedido)


            MessageBox.Show("Se ha Generado la prefactura", TITTLEMESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only on success; after an error the message is shown and the form
            ' stays open with the selection unchanged.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(String.Format("Ha ocurrido un error al intentar generar su pedido.{0}", ex.Message), TITTLEMESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub
End Class
