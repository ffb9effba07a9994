Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports DevExpress.XtraEditors
Imports LORVAVEX.PROCNASA

''' <summary>
''' Wizard form. The designer orders the pages Welcome, WizardPage1, WizardPage3, WizardPage2, so
''' the review grid (WizardPage3) comes before the completion page.
''' </summary>
Public Class xFEC810010

    Private gridCheckMarks As GridCheckMarksSelection

    Private Sub xFormCatalogoSeries_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LoadData()
            ' Created after LoadData so GridView1 is already bound. If LoadData throws, this stays
            ' Nothing and WizardPage1 validation fails on every forward step.
            gridCheckMarks = New GridCheckMarksSelection(GridView1)
            FormNameBarStaticItem.Caption = Name
        Catch oEx As Exception
            MessageBox.Show(oEx.Message, ai.ez(-1451431957), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub WizardPage1_PageValidating(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles WizardPage1.PageValidating
        Try
            If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                ' Both the value and the text are checked, so a cleared editor counts as empty.
                If (BuscarBuzonesSATesxISRCalendarioLookUp.EditValue Is Nothing) Or (BuscarBuzonesSATesxISRCalendarioLookUp.Text = String.Empty) Then
                    Throw New Exception("El Buzon de Archivos XML es requerido.")

                End If
                If (ConceptoID.Text = String.Empty) OrElse (ConceptoID.EditValue Is Nothing) Then
                    Throw New Exception("El Cliente es requerido.")
                End If
                If (MonedaCodigoLookUpEdit.EditValue Is Nothing OrElse MonedaCodigoLookUpEdit.Text = String.Empty) Then
                    Throw New Exception("El Concepto es requerido.")
                End If

                If gridCheckMarks.SelectedCount <= 0 Then
                    Throw New Exception("Debe selecionar al menos una Serie.")
                End If
                ' The page advances only when CargaFacturas returns True. That call blocks until
                ' the spreadsheet editor closes.
                e.Valid = CargaFacturas()
            End If

        Catch oEx As Exception
            MessageBox.Show(oEx.Message, ai.ez(-1451238091), MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Any failure above keeps the user on this page.
            e.Valid = False
        End Try
    End Sub

    Private Sub WizardPage3_PageCommit(sender As Object, e As EventArgs) Handles WizardPage3.PageCommit
        Try
            Dim gridTmp As DataTable
            gridTmp = GridControl2.DataSource
            ' With no review rows, nothing is saved and no message is shown.
            If gridTmp IsNot Nothing AndAlso gridTmp.Rows.Count > 0 Then
                Dim excelFile As String
                ' CargaExcelGrid writes the same file name into every row, so the first row is
                ' enough.
                excelFile = gridTmp.Rows(0)(ai.ez(-1451238137)).ToString()
                ' Saves from the file as it is now, not from the grid. Edits made after the review
                ' load are what gets saved.
                GuardaFacturas(excelFile)
                MessageBox.Show(ai.ez(-1451238121), ai.ez(-1451451932), MessageBoxButtons.OK)
            End If


        Catch ex As Exception
            MessageBox.Show(ai.ez(-1451237692) & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one row per selected series row, writes the spreadsheet, opens it for editing, waits,
    ''' and reloads it for review.
    ''' </summary>
    Private Function CargaFacturas() As Boolean
        Dim myGridTable As New DataTable()
        Dim myGridRow As DataRow
        Dim i As Integer
        Dim IdSerie As Integer
        Dim ClaveSerie As String
        Dim itemG As System.Data.DataRow() = Nothing

        Try
            myGridTable = CargaTabla()
            For i = 0 To (gridCheckMarks.SelectedCount - 1)
                IdSerie = CInt(TryCast(gridCheckMarks.GetSelectedRow(i), DataRowView)(ai.ez(-1451239283)))
                ClaveSerie = CStr(TryCast(gridCheckMarks.GetSelectedRow(i), DataRowView)(ai.ez(-1451430880)))
                myGridRow = myGridTable.NewRow()
                ' The spreadsheet column under this key is read back as the client id in
                ' CargaExcelGrid and ManipulaFactura.
                myGridRow(ai.ez(-1451416566)) = IdSerie
                myGridRow(ai.ez(-1451467948)) = ClaveSerie

                ' ListaV is Nothing on the first pass, so rows carry only CargaTabla's defaults.
                ' After a reload, a row whose id matches an earlier spreadsheet row is prefilled
                ' from it, and only the first match is used.
                If ListaV IsNot Nothing AndAlso ListaV.Rows.Count > 0 Then
                    itemG = ListaV.Select(String.Format(ai.ez(-1451237723), IdSerie))

                    If itemG IsNot Nothing AndAlso itemG.Length > 0 Then
                        ' This overwrites the defaults from this page's series, branch and
                        ' currency with the earlier row's values.
                        myGridRow = BindGrid(myGridRow, itemG(0))
                    End If

                End If


                myGridTable.Rows.Add(myGridRow)
            Next
            Dim FacturasExcel As String
            FacturasExcel = ai.ez(-1451237701)
            Dim filePath As String = String.Format(ai.ez(-1451435491), Application.StartupPath, FacturasExcel)

            WinForms.Common.Classes.CLS_Excel.Save2ExcelFile(myGridTable, Application.StartupPath, FacturasExcel)

            ' The same suffix is appended in CargaExcelGrid and GuardaFacturas, so all three name
            ' one file.
            Dim oProcess As New Process With {.StartInfo = New ProcessStartInfo With {.FileName = FacturasExcel & ai.ez(-1451237746), .WindowStyle = ProcessWindowStyle.Normal}}
            oProcess.Start()
            ' Blocks the UI thread until the process exits, so the reload below reads the saved
            ' edits.
            oProcess.WaitForExit()
            ' CargaExcel reports its own errors and does not throw, so the page still advances if
            ' the reload fails.
            CargaExcel(FacturasExcel)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, ai.ez(-1451431957), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Defines the spreadsheet layout. BindGrid copies by position, so the order of these columns
    ''' must not change.
    ''' </summary>
    Private Function CargaTabla() As DataTable
        Dim dt As New DataTable(ai.ez(-1451237733))
        Dim pk2 As DataColumn
        Dim strDefault As String

        ' The auto number starts at 1 in each new table. CargaExcelGrid copies it into the review
        ' grid.
        Dim col1 As DataColumn = New DataColumn(ai.ez(-1451453520), GetType(Integer))
        col1.AutoIncrement = True 'identity
        col1.AutoIncrementSeed = 1
        col1.AutoIncrementStep = 1
        dt.Columns.Add(col1)

        ' Holds the chosen series value. GuardaFacturas passes this column to GetSeriesBySerie for
        ' each row.
        strDefault = BuscarBuzonesSATesxISRCalendarioLookUp.EditValue
        pk2 = New DataColumn(ai.ez(-1451436032), GetType(String))
        pk2.DefaultValue = strDefault
        dt.Columns.Add(pk2)

        pk2 = New DataColumn(ai.ez(-1451434034), GetType(Integer))
        ' ManipulaFactura reads this column to fetch the branch with GetSucursal.
        pk2.DefaultValue = ConceptoID.EditValue
        dt.Columns.Add(pk2)

        Dim CondicionesPago As New DataColumn(ai.ez(-1451237768), GetType(String))
        dt.Columns.Add(CondicionesPago)

        Dim FormaPago As New DataColumn(ai.ez(-1451237814), GetType(String))
        dt.Columns.Add(FormaPago)

        Dim MetodoPago As New DataColumn(ai.ez(-1451423861), GetType(String))
        dt.Columns.Add(MetodoPago)

        Dim NumCtaPago As New DataColumn(ai.ez(-1451423562), GetType(Integer))
        dt.Columns.Add(NumCtaPago)

        Dim MotivoDescuento As New DataColumn(ai.ez(-1451416566), GetType(Integer))
        dt.Columns.Add(MotivoDescuento)

        Dim IdMoneda As New DataColumn(ai.ez(-1451467948), GetType(String))
        dt.Columns.Add(IdMoneda)

        ' The currency display text becomes Moneda. The lookup's value member, the currency
        ' table's third column, becomes Paridad below.
        strDefault = MonedaCodigoLookUpEdit.Text
        pk2 = New DataColumn(ai.ez(-1451434000), GetType(String))
        pk2.DefaultValue = strDefault
        dt.Columns.Add(pk2)
        Dim defaultVarParidad As Object
        defaultVarParidad = MonedaCodigoLookUpEdit.EditValue
        pk2 = New DataColumn(ai.ez(-1451237854), GetType(Object))
        pk2.DefaultValue = defaultVarParidad
        dt.Columns.Add(pk2)

        Dim NumOrden As New DataColumn(ai.ez(-1451435443), GetType(Object))
        dt.Columns.Add(NumOrden)

        Dim NumControl As New DataColumn(ai.ez(-1451424251), GetType(Object))
        dt.Columns.Add(NumControl)

        Dim NumRemision As New DataColumn(ai.ez(-1451434432), GetType(Object))
        dt.Columns.Add(NumRemision)

        Dim Cantidad As New DataColumn(ai.ez(-1451237833), GetType(Object))
        dt.Columns.Add(Cantidad)

        Dim Descuento As New DataColumn(ai.ez(-1451446082), GetType(Object))
        dt.Columns.Add(Descuento)

        Dim CantidadD As New DataColumn(ai.ez(-1451473733), GetType(Integer))
        dt.Columns.Add(CantidadD)

        Dim Unidades As New DataColumn(ai.ez(-1451473768), GetType(String))
        dt.Columns.Add(Unidades)

        Dim NoIdentificacion As New DataColumn(ai.ez(-1451237880), GetType(Integer))
        dt.Columns.Add(NoIdentificacion)

        Dim Descripcion As New DataColumn(ai.ez(-1451453411), GetType(String))
        dt.Columns.Add(Descripcion)

        Dim ValorUnitario As New DataColumn(ai.ez(-1451473833), GetType(Object))
        dt.Columns.Add(ValorUnitario)

        Dim TotalImporte As New DataColumn(ai.ez(-1451488211), GetType(Object))
        dt.Columns.Add(TotalImporte)


        Return dt
    End Function

    ''' <summary>
    ''' Copies positions 1 through 20 by index. Column 0 keeps this table's auto number, and the
    ''' last column (21) is not copied. A source row with fewer than 21 columns throws here, which
    ''' makes CargaFacturas return False.
    ''' </summary>
    Private Function BindGrid(myGridRow As DataRow, itemG As DataRow) As DataRow
        myGridRow(1) = itemG(1)
        myGridRow(2) = itemG(2)
        myGridRow(3) = itemG(3)
        myGridRow(4) = itemG(4)
        myGridRow(5) = itemG(5)
        myGridRow(6) = itemG(6)
        myGridRow(7) = itemG(7)
        myGridRow(8) = itemG(8)
        myGridRow(9) = itemG(9)
        myGridRow(10) = itemG(10)

        myGridRow(11) = itemG(11)
        myGridRow(12) = itemG(12)
        myGridRow(13) = itemG(13)
        myGridRow(14) = itemG(14)
        myGridRow(15) = itemG(15)
        myGridRow(16) = itemG(16)
        myGridRow(17) = itemG(17)
        myGridRow(18) = itemG(18)

        myGridRow(19) = itemG(19)
        myGridRow(20) = itemG(20)
        Return myGridRow

    End Function

    Private ListaGrid As DataTable
    Private ListaV As DataTable
    Private Sub CargaExcel(excelFileName As String)
        Try
            Dim dt As New DataTable(ai.ez(-1451237408))
            Dim pk As DataColumn
            ' No seed is set, so this numbering starts at 0.
            pk = New DataColumn(ai.ez(-1451434968), GetType(Integer))
            pk.AutoIncrement = True

            dt.Columns.Add(pk)

            pk = New DataColumn(ai.ez(-1451238137), GetType(String))
            dt.Columns.Add(pk)

            pk = New DataColumn(ai.ez(-1451356196), GetType(String))
            dt.Columns.Add(pk)

            pk = New DataColumn(ai.ez(-1451239315), GetType(String))
            dt.Columns.Add(pk)

            pk = New DataColumn(ai.ez(-1451434432), GetType(Double))
            dt.Columns.Add(pk)

            pk = New DataColumn(ai.ez(-1451434422), GetType(Double))
            dt.Columns.Add(pk)

            pk = New DataColumn(ai.ez(-1451436020), GetType(Double))
            dt.Columns.Add(pk)

            ' Replaced on every reload, so earlier review rows are dropped.
            ListaGrid = dt
            CargaExcelGrid(excelFileName)
        Catch oEx As Exception
            MessageBox.Show(ai.ez(-1451237396) & oEx.Message)
        End Try

    End Sub
    Private Sub CargaExcelGrid(excelFileName As String)
        Try


            Dim itemG As DataRow


            Dim excel As DataSet = WinForms.Common.Classes.CLS_Excel.GetExcelData(excelFileName & ai.ez(-1451237746))
            If excel IsNot Nothing AndAlso excel.Tables.Count > 0 Then
                Dim myExcelTable As DataTable = excel.Tables(0)

                ' Kept so the next pass of CargaFacturas can prefill rows from these edits.
                ListaV = myExcelTable
                For Each itx As DataRow In myExcelTable.Rows

                    itemG = ListaGrid.NewRow()
                    itemG(ai.ez(-1451238137)) = excelFileName
                    itemG(ai.ez(-1451356196)) = itx(ai.ez(-1451467948))

                    ' An empty or non-numeric cell throws here. The loop then stops before the
                    ' data source is set, so the grid keeps what it showed before.
                    Dim clienteR As Integer = itx(ai.ez(-1451416566))

                    Dim objClient As MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo = New MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.Client().GetClient(clienteR)

                    itemG(ai.ez(-1451239315)) = objClient.NombreComercial
                    itemG(ai.ez(-1451434432)) = itx(ai.ez(-1451434432))
                    itemG(ai.ez(-1451434422)) = itx(ai.ez(-1451446082))
                    itemG(ai.ez(-1451436020)) = itx(ai.ez(-1451453520))

                    ListaGrid.Rows.Add(itemG)
                Next

                GridControl2.DataSource = ListaGrid

            End If

        Catch oEx As Exception
            MessageBox.Show(ai.ez(-1451237435) & oEx.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rereads the file and saves one operation per row, in order. The first failure ends the loop,
    ''' and rows already passed to Save are not undone here.
    ''' </summary>
    Private Function GuardaFacturas(excelFileName As String) As Integer
        Try
            Dim objC As CLS_OperacionInfo
            Dim excel As DataSet = WinForms.Common.Classes.CLS_Excel.GetExcelData(excelFileName & ai.ez(-1451237746))
            If excel IsNot Nothing AndAlso excel.Tables.Count > 0 Then
                Dim myExcelTable As DataTable = excel.Tables(0)
                For Each itx As DataRow In myExcelTable.Rows
                    objC = ManipulaFactura(itx)
                    ' The series is resolved from each row's own column, so rows can go to
                    ' different series.
                    Dim serieId As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(itx(ai.ez(-1451436032)))

                    Call New CLS_OperacionBAL().Save(serieId, objC)

                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ai.ez(-1451237413) & ex.Message)
        End Try


    End Function


    ''' <summary>
    ''' Maps one spreadsheet row to an operation. Errors go to GuardaFacturas, which reports them.
    ''' </summary>
    Private Function ManipulaFactura(itemG As DataRow) As CLS_OperacionInfo
        Try
            Dim objCurrent As New CLS_OperacionInfo()

            With objCurrent
                ' Every operation is stamped with the moment it is built, not a date from the
                ' file.
                .FechaFactura = DateTime.Now
                .CondicionesPago = itemG(ai.ez(-1451237814))
                .FormaPago = itemG(ai.ez(-1451237768))
                ' A blank cell converts to an empty string, so it gets the fixed fallback.
                .MetodoPago = IIf(itemG(ai.ez(-1451423861)).ToString() <> String.Empty, itemG(ai.ez(-1451423861)).ToString(), ai.ez(-1451418600))
                .NumCtaPago = IIf(itemG(ai.ez(-1451423562)).ToString() <> String.Empty, itemG(ai.ez(-1451423562)).ToString(), String.Empty)
                .MotivoDescuento = String.Empty
                .Moneda = itemG(ai.ez(-1451434000))
                .Paridad = itemG(ai.ez(-1451237854))
                .NumeroOrden = String.Empty
                .NumeroControl = String.Empty
                .NumeroRemision = String.Empty
                Dim objServ As New MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.Client()

                Dim objR As New MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo

                objR = objServ.GetClient(itemG(ai.ez(-1451416566)))

                .Receptor.RazonSocial = objR.RazonSocial
                .Receptor.NombreComercial = objR.NombreComercial
                .Receptor.Rfc = objR.RFC
                .Receptor.DomicilioFical.Calle = objR.Calle
                .Receptor.DomicilioFical.noExterior = objR.NoExterior
                .Receptor.DomicilioFical.noInterior = objR.NoInterior
                .Receptor.DomicilioFical.Referencia = objR.Referencia
                .Receptor.DomicilioFical.Colonia = objR.Colonia
                .Receptor.DomicilioFical.Localidad = objR.Localidad
                .Receptor.DomicilioFical.Municipio = objR.Municipio
                .Receptor.DomicilioFical.Estado = objR.Estado
                .Receptor.DomicilioFical.Pais = objR.Pais
                .Receptor.DomicilioFical.CodigoPostal = objR.CodigoPostal
                .Receptor.Email = objR.Email
                .Sucursal = New CLS_SucursalBAL().GetSucursal(itemG(ai.ez(-1451434034)))

                Dim ky As String = ListaV.Columns(0).ColumnName

                .Subtotal = itemG(ai.ez(-1451435443))
                .DescuentoImporte = itemG(ai.ez(-1451424251))
                .TasaIva = itemG(ai.ez(-1451434432))
                .TotalIva = itemG(ai.ez(-1451237833))
                .TotalImporte = itemG(ai.ez(-1451446082))

                Dim det As New CLS_OperacionDetalleInfo()

                det.Cantidad = itemG(ai.ez(-1451473733))
                det.Unidades = itemG(ai.ez(-1451473768))
                det.Identificacion = itemG(ai.ez(-1451237880))
                det.ValorUnitario = itemG(ai.ez(-1451473833))
                det.Descripcion = itemG(ai.ez(-1451453411))
                det.Importe = itemG(ai.ez(-1451488211))

                ' A quantity of zero or less leaves the operation without a detail line.
                If det.Cantidad > 0 Then
                    .Detalle.Add(det)
                End If

            End With

            Return objCurrent

        Catch oEx As Exception
            Throw oEx
        End Try
    End Function

    Private Sub LoadData()
        LoadCatalogoSeries()
        LoadDeducciones()
        LoadMovimientoContable()
        ConfiguraMonedas()
    End Sub

    Private Sub LoadCatalogoSeries()
        Dim serieBalEmitir As New CLS_SerieBAL()
        serieBalEmitir.ConnectionString = PROCNASA.[GLOBAL].CONFIG.SystemConnectionString

        Dim lista As List(Of CLS_SerieInfo) = New List(Of CLS_SerieInfo)
        lista = serieBalEmitir.GetSeries

        BuscarBuzonesSATesxISRCalendarioLookUp.Properties.DataSource = lista
        BuscarBuzonesSATesxISRCalendarioLookUp.Properties.DisplayMember = ai.ez(-1451436032)
        BuscarBuzonesSATesxISRCalendarioLookUp.Properties.ValueMember = ai.ez(-1451436032)

        BuscarBuzonesSATesxISRCalendarioLookUp.Properties.BestFit()

    End Sub
    Private Sub LoadMovimientoContable()
        Dim balCliente As New MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.Client()

        Dim dtMovimientoContable As DataTable = New DataTable()
        dtMovimientoContable = balCliente.GetSimpleHelpTable()

        ' Rows already in the table get 0 in this added column.
        Dim pk2 As New DataColumn(ai.ez(-1451237490), GetType(Integer))
        pk2.DefaultValue = 0
        dtMovimientoContable.Columns.Add(pk2)

        GridControl1.DataSource = dtMovimientoContable
        GridView1.BestFitColumns()

    End Sub

    Private Sub LoadDeducciones()

        Dim deduccionBal As New CLS_SucursalBAL()
        Dim sucursales As List(Of CLS_SurcursalInfo) = New List(Of CLS_SurcursalInfo)
        sucursales = deduccionBal.GetSucursales()

        ConceptoID.Properties.DataSource = sucursales
        ConceptoID.Properties.DisplayMember = ai.ez(-1451458051)
        ConceptoID.Properties.ValueMember = ai.ez(-1451453520)

        ConceptoID.Properties.BestFit()
    End Sub

    Private Sub ConfiguraMonedas()

        Dim dtMonedas As DataTable = CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_Currency.GetSimpleHelpTable()
        MonedaCodigoLookUpEdit.Properties.DataSource = dtMonedas
        ' Bound by position, so the currency table must keep at least three columns. Otherwise
        ' this throws during Load and the load handler shows the error.
        MonedaCodigoLookUpEdit.Properties.DisplayMember = dtMonedas.Columns(1).ColumnName
        MonedaCodigoLookUpEdit.Properties.ValueMember = dtMonedas.Columns(2).ColumnName

        MonedaCodigoLookUpEdit.Properties.BestFit()
    End Sub


End Class
