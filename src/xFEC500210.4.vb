' Backs a form that lists operations in GridView1 with checkmark selection and acts on the checked
' rows. It imports XML files from a configured input directory, runs named eBook subsets from
' toolbar buttons, merges several checked operations into one new operation, and opens edit,
' series and print forms. GridSelMng is the state every action shares: handlers read rows through
' GetSelectedRow, and most finish by clearing the checks and calling MostrarGrid to reload the
' grid. CargarColumnasOperacion adds configured grid columns and builds the Campos select
' fragment.
Imports CHK_NETWinForms.xCHK220010
Imports DevExpress.XtraGrid.Views
Imports LORVAVEX.CFDLib.Global
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.PROCNASA
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid

Partial Public Class xFEC500210
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checkmark selection over GridView1. Actions read the checked rows by index through
    ''' GetSelectedRow, and clear it before MostrarGrid reloads the rows so the checks start empty
    ''' against the new data.
    ''' </summary>
    Private GridSelMng As MINETRA.WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' Read by ImprimirFactura through CFDVersion to choose the print form; CargarColumnasOperacion
    ''' declares a local with the same name, so it does not set this field.
    ''' </summary>
    Private _GeneralConfig As CLS_GeneralConfigInfo
    ''' <summary>
    ''' Import settings: LeerArchivo takes the input directory from here and passes the whole object
    ''' to each XML import.
    ''' </summary>
    Private _HamptonOnQConfig As CLS_HamptonOnQInfo
    ''' <summary>
    ''' Select-list text built by CargarColumnasOperacion, one "Operacion.[source] as [alias]" entry
    ''' per configured field; it is only appended to in this file, so each call extends it.
    ''' </summary>
    Private Campos As String


    ''' <summary>
    ''' Works in two passes over the top level of the input directory: first each XML file is moved
    ''' (copy, then delete) to the name comprobarArchivo returns, then every XML file still there is
    ''' imported and the successes counted. Returns True only when the directory exists; the two
    ''' message branches reach End Function without a Return, so they yield the Boolean default
    ''' False.
    ''' </summary>
    Private Function LeerArchivo() As Boolean
        Dim count = 0
        Dim ArchivoIn As IO.FileInfo

        Dim strDirectory As String = _HamptonOnQConfig.DirectorioDeEntrada
        ' The global input directory gets the raw configured value, before mod_path_ normalises
        ' the local copy.
        gSystemConfig.InputDirectory = strDirectory

        strDirectory = Funciones.mod_path_(strDirectory.Trim)

        If String.IsNullOrEmpty(strDirectory.Trim) Then
            MessageBox.Show("No se encontraron archivos de la ruta especificada")
        ElseIf Not IO.Directory.Exists(strDirectory) Then
            MessageBox.Show(String.Format("No se encontró la ruta especificada {0}", strDirectory))
        Else
            Dim arr = IO.Directory.GetFiles(strDirectory, "*.xml")

            If Not arr Is Nothing Then
                If arr.Length > 0 Then
                    For Each item In arr
                        ArchivoIn = New IO.FileInfo(item)
                        Dim strArchivoVen As String = comprobarArchivo(ArchivoIn)

                        ' When a file with the target name already exists, including when
                        ' comprobarArchivo returns the current name, the file is left in place and
                        ' the second pass still imports it under its present name.
                        If Not IO.File.Exists(String.Format("{0}\{1}", ArchivoIn.Directory.FullName, strArchivoVen)) Then
                            IO.File.Copy(ArchivoIn.FullName, String.Format("{0}\{1}", ArchivoIn.Directory.FullName, strArchivoVen))
                            IO.File.Delete(ArchivoIn.FullName)
                        End If
                    Next

                    ' The list is read again because the first pass renamed files; the old array
                    ' would point at deleted paths.
                    arr = IO.Directory.GetFiles(strDirectory, "*.xml")
                    For Each item In arr
                        ArchivoIn = New IO.FileInfo(item)

                        Dim XMLFac As New CLS_HamptonOnQBAL
                        XMLFac.ImportXML(ArchivoIn, _HamptonOnQConfig)

                        ' Only files for which this call returns True are counted; for example, 5
                        ' files with 3 successful imports show "Se Cargaron 3".
                        If XMLFac.ImportXML(ArchivoIn, _HamptonOnQConfig) Then
                            count += 1
                        End If

                    Next
                End If
            End If

            ' No message appears when nothing was imported, which includes an empty directory.
            If count > 0 Then
                MessageBox.Show("Se Cargaron " & count)
            End If

            ' Checks are cleared only when the grid has rows, then MostrarGrid reloads the grid
            ' whatever the import result.
            If Me.GridView1.RowCount > 0 Then
                GridSelMng.ClearSelection()
            End If

            MostrarGrid()
            Return True

        End If
    End Function

    ''' <summary>
    ''' Fills a DataTable from one table through a DSN-based ODBC connection; the table is local and
    ''' is discarded when the method returns. Fill opens the closed connection itself and closes it
    ''' afterwards.
    ''' </summary>
    Private Sub OdbcCnx()

        Dim strTabla As String = "NombreDeLaTabla"
        Dim strConnection As String = "DSN=NombreDelDSN;Uid=UsuarioDeLaBasedeDatos;Pwd=Contraseña"
        Dim adp As Odbc.OdbcDataAdapter
        Dim CnxDBF As Odbc.OdbcConnection
        Dim dt As DataTable

        CnxDBF = New Odbc.OdbcConnection(strConnection)
        adp = New Odbc.OdbcDataAdapter("SELECT * FROM " & strTabla, CnxDBF)
        dt = New DataTable
        adp.Fill(dt)

    End Sub

    ''' <summary>
    ''' Reads every row of the Address table from an Access file through the Jet OLE DB provider
    ''' into a local DataSet table named "Address". The connection is opened explicitly, and Fill
    ''' leaves an open connection open, so the Close call is what closes it.
    ''' </summary>
    Private Sub OldeHDB()

        Dim dbConnection As New OleDb.OleDbConnection(
            "Provider=Microsoft.Jet.OLEDB.4.0;" &
            "Data Source=C:\temp\test.mdb" & ";")

        dbConnection.Open()


        Dim dbCommand As OleDb.OleDbCommand

        dbCommand = New OleDb.OleDbCommand("SELECT * FROM Address", dbConnection)

        Dim dbAdapter As New OleDb.OleDbDataAdapter

        dbAdapter.SelectCommand = dbCommand

        Dim dSet As New DataSet

        dbAdapter.Fill(dSet, "Address")

        dbConnection.Close()

    End Sub

    ''' <summary>
    ''' Loads a whole DBF table through the Visual FoxPro ODBC driver, with SourceDB set to the
    ''' given path. On any failure the message is written to the console and rethrown as a new
    ''' Exception prefixed "Error: ", so callers get the text but not the original exception type.
    ''' </summary>
    Private Function OdbcAlternativo(ByVal _dbfFileName As String, ByVal tablename As String) As DataTable

        Try

            Dim dbf As String = _dbfFileName
            Dim strTabla As String = tablename

            ' In an interpolated string the doubled braces produce literal braces around the
            ' driver name.
            Dim strConnection As String = $"Driver={{Microsoft dBase VFP Driver}};SourceDB={dbf};SourceType=DBF"

            Dim adp As Odbc.OdbcDataAdapter
            Dim mdb As Odbc.OdbcConnection
            mdb = New Odbc.OdbcConnection(strConnection)
            ' The table name is placed verbatim into the SELECT text.
            adp = New Odbc.OdbcDataAdapter("SELECT * FROM " & strTabla,
            mdb)
            Dim DataTable As New DataTable
            adp.Fill(DataTable)

            Return DataTable

        Catch ex As Exception

            Dim message As String = String.Format("Error: {0}", ex.Message)
            Console.WriteLine(message)
            Throw New Exception(message)

        End Try

    End Function

    ''' <summary>
    ''' Despite the shared name, this overload reads a comma-separated text file into a DataTable of
    ''' strings. The first read only sizes the columns from the first line; the file is then
    ''' reopened and every line, including that first one, becomes a row. Errors are shown in a
    ''' message box and the result is Nothing.
    ''' </summary>
    Private Function OdbcAlternativo(ByVal FilePath As Object) As DataTable

        Dim dt As DataTable = Nothing

        Try


            Dim sr As IO.StreamReader
            Dim c As Integer
            Dim line As String()
            Dim tabla As DataTable
            Dim f As DataColumn
            Dim r As DataRow

            ' FilePath is an Object and is converted to the path String by late binding when
            ' passed to OpenText.
            sr = IO.File.OpenText(FilePath)

            ' The split is on bare commas; quotes get no special handling, so a quoted field
            ' containing a comma becomes two values.
            line = sr.ReadLine.Split(",")

            tabla = New DataTable

            c = 0

            ' The loop runs Length + 1 times: a first line "a,b,c" yields four columns captioned
            ' Columna0 to Columna3. Only Caption is set, so DataTable gives the columns default
            ' names.
            For c = 0 To line.Length
                f = New DataColumn
                f.Caption = "Columna" & c
                tabla.Columns.Add(f)
            Next

            sr.Close()

            ' Reopening restarts at the first line, so the header text is also loaded as the first
            ' data row.
            sr = IO.File.OpenText(FilePath)
            Do While Not sr.EndOfStream
                line = sr.ReadLine.Split(",")
                r = tabla.NewRow
                ' Values are placed by position; a line with more fields than there are columns
                ' raises an error, which the Catch reports, leaving dt as Nothing.
                For c = 0 To line.Length - 1
                    r(c) = line(c)
                Next
                tabla.Rows.Add(r)
            Loop

            sr.Close()

            dt = tabla

        Catch ex As Exception

            MessageBox.Show("Error al habrir el archivo: " & ex.Message)

        End Try

        Return dt

    End Function

    ''' <summary>
    ''' Looks up the subset configuration by its fixed name and runs it with arguments 0 and False
    ''' only if it is found. The checks are then cleared and the grid reloaded even when no subset
    ''' matched.
    ''' </summary>
    Private Sub btnCargarConfiguracionesIn_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCargarConfiguracionesIn.ItemClick
        Dim Sub_Set As CLS_SubsetInfo = New CLS_SubSet().GetSubSetConfiguration("Cargar Configuraciones de Entrada (Policy)")

        If Not IsNothing(Sub_Set) Then

            Dim obj As New CLS_eBookElement
            obj.ExecuteSubSet(Sub_Set.Id, 0, False)

        End If

        If Me.GridView1.RowCount > 0 Then
            GridSelMng.ClearSelection()
        End If

        MostrarGrid()

    End Sub

    ''' <summary>
    ''' Same flow as the configuration button, using the subset named for the billing log.
    ''' </summary>
    Private Sub btnLog_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLog.ItemClick
        Dim Sub_Set As CLS_SubsetInfo = New CLS_SubSet().GetSubSetConfiguration("Cargar Log de Facturación")


        If Not IsNothing(Sub_Set) Then

            Dim obj As New CLS_eBookElement
            obj.ExecuteSubSet(Sub_Set.Id, 0, False)

        End If

        If Me.GridView1.RowCount > 0 Then
            GridSelMng.ClearSelection()
        End If

        MostrarGrid()

    End Sub

    ''' <summary>
    ''' Same flow, using the subset that loads incoming invoices.
    ''' </summary>
    Private Sub btnXmlIn_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnXmlIn.ItemClick
        Dim Sub_Set As CLS_SubsetInfo = New CLS_SubSet().GetSubSetConfiguration("Cargar Facturas de Entrada (Policy)")


        If Not IsNothing(Sub_Set) Then

            Dim obj As New CLS_eBookElement
            obj.ExecuteSubSet(Sub_Set.Id, 0, False)

        End If

        If Me.GridView1.RowCount > 0 Then
            GridSelMng.ClearSelection()
        End If

        MostrarGrid()

    End Sub

    ''' <summary>
    ''' Same flow, using the subset that loads XSLT.
    ''' </summary>
    Private Sub btnXsl_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnXsl.ItemClick
        Dim Sub_Set As CLS_SubsetInfo = New CLS_SubSet().GetSubSetConfiguration("Cargar XSLT (Policy)")

        If Not IsNothing(Sub_Set) Then

            Dim obj As New CLS_eBookElement
            obj.ExecuteSubSet(Sub_Set.Id, 0, False)

        End If

        If Me.GridView1.RowCount > 0 Then
            GridSelMng.ClearSelection()
        End If

        MostrarGrid()

    End Sub

    ''' <summary>
    ''' Opens the series form with this form's ViewSeries. When this form has a Parent, the new form
    ''' becomes a modeless MDI child of it, and the cast throws if that Parent is not a Form.
    ''' Without a Parent it is shown modally.
    ''' </summary>
    Private Sub btnSeries_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeries.ItemClick

        Dim form As New xFEC540011
        If Not Me.Parent Is Nothing Then
            form.MdiParent = CType(Me.Parent, Form)
            form.ViewSeries = ViewSeries
            form.Show()
        Else
            form.ViewSeries = ViewSeries
            form.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Opens the operation editor for exactly one checked row that has a TipoOperacion and whose
    ''' type does not start with "TRASL". The empty Catch discards every error, so a failure
    ''' anywhere leaves the form unchanged without a message.
    ''' </summary>
    Private Sub btnEditar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEditar.ItemClick
        Try
            If GridSelMng.SelectedCount = 0 Then
                MessageBox.Show("Elija un registro a editar")
                Return
            ElseIf GridSelMng.SelectedCount > 1 Then
                MessageBox.Show("Registros de más seleccionados")
                Return
            End If


            Dim formenvios As xFEC500215
            Dim bael As CLS_OperacionBAL
            Dim SerieInfo As CLS_SerieInfo
            Dim TipoComprobanteBal As CLS_TipoComprobanteBAL
            Dim i, j As Integer
            Dim Serie, TipoOperacion As String


            Serie = TryCast(Me.GridSelMng.GetSelectedRow(0), DataRowView).Item("Serie")
            ' With exactly one row checked, this loop runs from 1 to 0 and so does not execute.
            For i = 1 To Me.GridSelMng.SelectedCount - 1

                If Serie <> TryCast(Me.GridSelMng.GetSelectedRow(0), DataRowView).Item("Serie") Then
                    MessageBox.Show("No es posible seleccionar más de un tipo de Serie a la vez")
                    Return
                End If
            Next

            If String.IsNullOrEmpty((TryCast(Me.GridSelMng.GetSelectedRow(0), DataRowView).Item("TipoOperacion").ToString)) Then
                MessageBox.Show("No es posible seleccionar más de un tipo de documento a la vez")
                Return
            Else
                For j = 0 To Me.GridSelMng.SelectedCount - 1
                    ' Mid takes up to the first five characters, case-insensitively after ToUpper;
                    ' a shorter value is compared whole.
                    If Mid(TryCast(Me.GridSelMng.GetSelectedRow(0), DataRowView).Item("TipoOperacion").ToString, 1, 5).ToUpper = "TRASL" Then

                        MessageBox.Show("Esta opción aplica solo para Traslados")
                        Return
                    End If

                Next

            End If

            ' The row's NumeroOperacion is stored in the string TipoOperacion and passed to
            ' GetOperacion as the operation key.
            TipoOperacion = TryCast(Me.GridSelMng.GetSelectedRow(0), DataRowView).Item("NumeroOperacion")

            bael = New CLS_OperacionBAL
            Dim serieBal As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
            SerieInfo = New CLS_SerieInfo
            TipoComprobanteBal = New CLS_TipoComprobanteBAL

            SerieInfo = serieBal.GetSeriesBySerie(Serie)
            formenvios = New xFEC500215

            formenvios.OperationInfo = bael.GetOperacion(SerieInfo, TipoOperacion)
            ' The loaded operation gets the full series object attached before the editor receives
            ' it.
            formenvios.OperationInfo.Serie = SerieInfo

            ' In the MDI path the editor is modeless, so the refresh below runs while it is still
            ' open; in the modal path the refresh waits until it closes.
            If Not Me.Parent Is Nothing Then
                formenvios.MdiParent = CType(Me.Parent, Form)
                formenvios.Show()
            Else
                formenvios.ShowDialog()
            End If


            If Me.GridView1.RowCount > 0 Then
                GridSelMng.ClearSelection()
            End If

            MostrarGrid()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Merges two or more checked operations of one series, none of them a transfer, into a new
    ''' operation. The header is copied from the first source, every source's detail lines are
    ''' relabelled and moved over, and amounts are summed. Each source is deleted inside the loop,
    ''' before the merged operation is saved at the end.
    ''' </summary>
    Private Sub btnEnvio_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEnvio.ItemClick
        Dim Det As CLS_OperacionDetalleInfo
        Dim OperacionNw As CLS_OperacionInfo
        Dim OperacionOrigen As CLS_OperacionInfo
        Dim operacionBal As CLS_OperacionBAL
        Dim Serie As CLS_SerieInfo
        Dim Contador As Integer
        Dim Serie1 As String
        Dim i, j As Integer
        Dim ID As Integer
        Dim SucursalInfo As CLS_SurcursalInfo
        Dim SucursalDAO As CLS_SucursalDAO
        Dim Book As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book
        Dim Fecha As DateTime

        Try
            If GridSelMng.SelectedCount = 0 Then
                MessageBox.Show("Debe seleccionar al menos un registro")
                Return
            ElseIf GridSelMng.SelectedCount = 1 Then
                MessageBox.Show("Solo un registro? favor de seleccionar más de uno")
                Return
            End If

            Serie1 = TryCast(Me.GridSelMng.GetSelectedRow(0), DataRowView).Item("Serie")
            For i = 1 To Me.GridSelMng.SelectedCount - 1
                ' Each row is compared with the first, so all rows must share the first row's
                ' series.
                If Serie1 <> TryCast(Me.GridSelMng.GetSelectedRow(i), DataRowView).Item("Serie") Then
                    MessageBox.Show("No es posible seleccionar más de un tipo de Serie a la vez")
                    Return
                End If
            Next

            For j = 0 To Me.GridSelMng.SelectedCount - 1
                If Mid(TryCast(Me.GridSelMng.GetSelectedRow(j), DataRowView).Item("TipoOperacion").ToString, 1, 5).ToUpper = "TRASL" Then
                    MessageBox.Show("Esta opción No aplica para Traslados")
                    Return
                End If
            Next

            ' The bar's maximum is the number of checked rows, with one step per merged source;
            ' DoEvents lets it repaint during the loop.
            Me.ProgressBarControl.Visible = True
            Me.ProgressBarControl.BringToFront()
            Me.ProgressBarControl.Reset()
            Me.ProgressBarControl.MaxValue = Me.GridSelMng.SelectedCount

            Application.DoEvents()

            OperacionNw = New CLS_OperacionInfo
            Book = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book
            SucursalInfo = New CLS_SurcursalInfo
            SucursalDAO = New CLS_SucursalDAO
            SucursalDAO.ConnectionString = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString

            ' Branch 1 is always used for the new operation.
            SucursalInfo = SucursalDAO.GetSucursal(1) 'sucursal

            For Contador = 0 To Me.GridSelMng.SelectedCount - 1

                ID = TryCast(Me.GridSelMng.GetSelectedRow(Contador), DataRowView).Item("NumeroOperacion")

                Serie1 = TryCast(Me.GridSelMng.GetSelectedRow(Contador), DataRowView).Item("Serie")


                operacionBal = New CLS_OperacionBAL
                Dim SerieBAL As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
                Dim Comph As CLS_TipoComprobanteBAL

                SerieBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
                Comph = New CLS_TipoComprobanteBAL

                Serie = SerieBAL.GetSeriesBySerie(Serie1)
                OperacionOrigen = operacionBal.GetOperacion(Serie, ID)

                ' Only the first checked row supplies header fields; later rows add only detail
                ' lines and sums.
                If Contador = 0 Then
                    'CABECERA**
                    OperacionNw.FechaFactura = Now
                    OperacionNw.FormaPago = OperacionOrigen.FormaPago
                    OperacionNw.MetodoPago = OperacionOrigen.MetodoPago
                    OperacionNw.Moneda = OperacionOrigen.Moneda
                    OperacionNw.Paridad = 1
                    OperacionNw.Receptor = OperacionOrigen.Receptor
                    OperacionNw.TasaIva = OperacionOrigen.TasaIva
                    OperacionNw.ISHPorciento = OperacionOrigen.ISHPorciento
                    OperacionNw.ExtraNumerico2 = OperacionOrigen.ExtraNumerico2
                    OperacionNw.Observaciones1 = String.Empty
                    OperacionNw.Observaciones2 = String.Empty
                    OperacionNw.Observaciones3 = String.Empty
                    OperacionNw.Observaciones4 = String.Empty
                    OperacionNw.Observaciones5 = String.Empty
                    OperacionNw.Observaciones9 = String.Empty

                    Fecha = Now
                    ' The order number is "A1", then year, month, day, hour, minute and second
                    ' without zero padding, then the series code. Month 1 with day 12 and month 11
                    ' with day 2 both give "112", so different times can produce the same text.
                    OperacionNw.NumeroOrden = String.Format("A1{0}{1}{2}{3}{4}{5}{6}",
                                                       Format(Fecha.Year), Format(Fecha.Month), Format(Fecha.Day),
                                                        Format(Fecha.Hour), Format(Fecha.Minute), Format(Fecha.Second), Serie.Serie)


                    OperacionNw.Observaciones10 = String.Empty
                    OperacionNw.NumeroControl = OperacionNw.NumeroOrden
                    OperacionNw.NumCtaPago = "No identificado"
                    OperacionNw.Serie = Serie
                    OperacionNw.BookId = Serie.BookId
                    OperacionNw.BookName = Book.GetBook(Serie.BookId).HeaderTableName
                    OperacionNw.Sucursal = SucursalInfo
                    OperacionNw.UsoCFDI = OperacionOrigen.UsoCFDI

                End If

                Det = New CLS_OperacionDetalleInfo
                ' The new object created above is replaced by the loop variable, so the source's
                ' own detail objects are edited and added to the new operation.
                For Each Det In OperacionOrigen.Detalle
                    'Detalle**
                    Det.Descripcion = String.Format("FAC:{0} {1}", OperacionOrigen.NumeroOrden, Det.Descripcion)
                    Det.ExtraNumerico2 = OperacionOrigen.ExtraNumerico1
                    Det.ExtraNumerico3 = OperacionOrigen.ISHImporte
                    Det.ExtraNumerico4 = OperacionOrigen.IvaRetenido

                    Det.Observaciones8 = OperacionOrigen.NumeroOrden.Trim

                    Det.Observaciones9 = OperacionOrigen.Observaciones9
                    ' A digit-led order number goes to ExtraNumerico10 whole, and the source's
                    ' Observaciones10 is kept. Otherwise the first character is split off: "F123"
                    ' gives ExtraNumerico10 "123" and Observaciones10 "F". An empty order number
                    ' makes Substring throw, and the Catch reports the error.
                    If IsNumeric(OperacionOrigen.NumeroOrden.Trim.Substring(0, 1)) Then
                        Det.ExtraNumerico10 = OperacionOrigen.NumeroOrden.Trim
                        Det.Observaciones10 = OperacionOrigen.Observaciones10
                    Else
                        Det.ExtraNumerico10 = OperacionOrigen.NumeroOrden.Trim.Substring(1)
                        Det.Observaciones10 = OperacionOrigen.NumeroOrden.Trim.Substring(0, 1)
                    End If
                    OperacionNw.Detalle.Add(Det)
                Next

                ' These fields accumulate across sources, starting from the new object's initial
                ' values.
                OperacionNw.ISHImporte = OperacionNw.ISHImporte + OperacionOrigen.ISHImporte
                OperacionNw.TotalIva = OperacionNw.TotalIva + OperacionOrigen.TotalIva
                OperacionNw.ExtraNumerico1 = OperacionNw.ExtraNumerico1 + OperacionOrigen.ExtraNumerico1
                OperacionNw.ExtraNumerico3 = OperacionNw.ExtraNumerico3 + OperacionOrigen.ExtraNumerico3
                OperacionNw.Subtotal = OperacionNw.Subtotal + OperacionOrigen.Subtotal

                ' By this point the source's data has been copied into the merged operation in
                ' memory, and the source is removed at once.
                operacionBal.Delete(OperacionOrigen.BookId, OperacionOrigen.Id)

                Me.ProgressBarControl.PerformStep()

                Application.DoEvents()

            Next

            ' The total is recomputed from the sums: subtotal 1000, IVA 160 and ISH 30 give 1190.
            OperacionNw.TotalImporte = OperacionNw.Subtotal + OperacionNw.TotalIva + OperacionNw.ISHImporte

            Dim operacionBal3 As New CLS_OperacionBAL
            operacionBal3.ConnectionString = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString
            Dim SerieBAL2 As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
            Dim Serie4 As New CLS_SerieInfo

            ' Serie1 holds the last row's series, which the earlier check made equal to the first
            ' row's.
            Serie4 = SerieBAL2.GetSeriesBySerie(Serie1)
            operacionBal3.Save(Serie4, OperacionNw)


            If Me.GridView1.RowCount > 0 Then
                GridSelMng.ClearSelection()
            End If

            MostrarGrid()

            ' This hide is on the success path only, so after an error the bar stays visible.
            Me.ProgressBarControl.Visible = False

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al unir las operaciones: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Opens the book document editor for the single checked row. No checked row shows a notice,
    ''' and the later SelectedCount guard then skips the rest; several checked rows also clear the
    ''' checks. PreFactura series open xFEC501011, all others xEBC110014, both modal and limited to
    ''' that one document. A series with BookId of 0 or less does nothing.
    ''' </summary>
    Private Sub EditarRegistro()
        Try
            If GridSelMng.SelectedCount = 0 Then
                MessageBox.Show("Debe elegir un registro para modificar", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf GridSelMng.SelectedCount > 1 Then
                MessageBox.Show(String.Format("Más de un {0} seleccionado", "registro"), "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                GridSelMng.ClearSelection()
                Return
            End If
            Dim ID As Integer
            Dim Serie As String

            If GridSelMng.SelectedCount > 0 Then
                ' NumeroOperacion is converted with CType, while Serie is assigned from the Object
                ' value by implicit conversion.
                ID = CType(TryCast(Me.GridSelMng.GetSelectedRow(0), DataRowView).Item("NumeroOperacion"), Integer)
                Serie = TryCast(Me.GridSelMng.GetSelectedRow(0), DataRowView).Item("Serie")
                Dim serieBal As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
                Dim _serie As CLS_SerieInfo = serieBal.GetSeriesBySerie(Serie)
                Dim bal As New CLS_OperacionBAL
                Dim _Operacion = bal.GetOperacion(_serie, ID)

                If _serie.BookId > 0 Then
                    Dim bkbal As New CLS_TipoComprobanteBAL
                    Dim _book = bkbal.GetTipoComprobante(_serie.OperationType)


                    If _book.TipoOperacion = TipoOperacion.PreFactura Then
                        Dim form As New xFEC501011
                        form.BookId = _serie.BookId
                        form.OnlyOneDocument = True
                        form.DocumentNumber = ID
                        form.ShowDialog()
                    Else
                        Dim form As New xEBC110014
                        form.BookId = _serie.BookId
                        form.DocumentNumber = ID
                        form.OnlyOneDocument = True
                        form.ShowDialog()
                    End If
                    ' Runs after the modal editor closes, so the reload shows any changes made in
                    ' it.
                    GridSelMng.ClearSelection()
                    MostrarGrid()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the one checked operation through a version-specific modal form, and only when its
    ''' series has BookId above 0 and the operation was found. Zero or several checked rows, and any
    ''' exception, produce a message instead.
    ''' </summary>
    Private Sub ImprimirFactura()

        Try

            If Me.GridSelMng.SelectedCount > 0 Then
                If Me.GridSelMng.SelectedCount > 1 Then
                    MessageBox.Show("Seleccione solo un elemento")
                    Return
                End If

                Dim ID As Integer = CType(TryCast(Me.GridSelMng.GetSelectedRow(0), DataRowView).Item("NumeroOperacion"), Integer)
                Dim Serie As String = TryCast(Me.GridSelMng.GetSelectedRow(0), System.Data.DataRowView).Item("Serie")

                Dim serieBal As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
                Dim _serie As CLS_SerieInfo = serieBal.GetSeriesBySerie(Serie)

                Dim bal As New CLS_OperacionBAL
                Dim _Operacion As CLS_OperacionInfo = bal.GetOperacion(_serie, ID)

                ' And is not short-circuiting, so both conditions are always evaluated; that is
                ' harmless here because both are simple reads.
                If _serie.BookId > 0 And Not _Operacion Is Nothing Then

                    Dim obj
                    ' Every version other than CFDI 3.3 uses xFEC500211. obj is late bound, so
                    ' OperationInfo and ShowDialog are resolved at run time.
                    If _GeneralConfig.CFDVersion <> CLS_GeneralConfigInfo.eCFDVersion.CFDI_v33 Then
                        obj = New xFEC500211
                    Else
                        obj = New xFEC500211_33
                    End If

                    ' With obj late bound, a form type without OperationInfo or ShowDialog would
                    ' fail only when these lines run.
                    obj.OperationInfo = _Operacion
                    obj.ShowDialog()

                    GridSelMng.ClearSelection()

                    MostrarGrid()


                Else
                    MessageBox.Show("Las Facturas standalone no están permitidas en esta opción.")
                End If
            Else
                MessageBox.Show("Seleccionar un elemento")
            End If


        Catch ex As Exception

            MessageBox.Show("Error al Generar Impresión: " & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Reads FieldsOperation as "|"-separated entries of the form "A&amp;B". Each entry adds a grid
    ''' column named and captioned B with two-decimal formatting, and appends "Operacion.[B] as [A]
    ''' " to Campos, with a comma before every entry after the first. Any error, such as an entry
    ''' without "&amp;", is swallowed, and the remaining entries are skipped.
    ''' </summary>
    Private Sub CargarColumnasOperacion()
        Try


            Dim gConfig As New CLS_GeneralConfigBAL
            ' This local shadows the _GeneralConfig field, so the configuration loaded here is not
            ' kept on the form.
            Dim _GeneralConfig As CLS_GeneralConfigInfo = gConfig.LoadGeneralConfiguracion
            FieldOperation = _GeneralConfig.FieldsOperation


            ' In Visual Basic a Nothing string compares equal to String.Empty, so an unset value
            ' also skips column creation.
            If Not Me.FieldOperation = String.Empty Then
                Dim GridColumn As DevExpress.XtraGrid.Columns.GridColumn
                Dim campo() As String = Me.FieldOperation.Split("|")
                Dim X As Integer

                Dim Atributo() As String
                For X = 0 To CInt(campo.Count) - 1
                    GridColumn = New DevExpress.XtraGrid.Columns.GridColumn
                    Atributo = campo(X).Split("&")
                    ' Campos starts as Nothing, which also equals String.Empty here, so the first
                    ' entry gets no leading comma. "Total&Importe|IVA&TotalIva" gives
                    ' "Operacion.[Importe] as [Total] ,Operacion.[TotalIva] as [IVA] ".
                    Campos &= String.Format("{0}Operacion.[{2}] as [{1}] ", IIf(Campos = String.Empty, String.Empty, ","), Atributo(0), Atributo(1))
                    GridColumn.FieldName = Atributo(1)
                    GridColumn.Caption = Atributo(1)
                    ' Summary and cell display both use the n2 pattern, so values show two
                    ' decimals with group separators.
                    GridColumn.SummaryItem.DisplayFormat = "{0:n2}"
                    GridColumn.DisplayFormat.FormatString = "{0:n2}"
                    GridColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
                    Me.GridView1.Columns.Add(GridColumn)
                Next

            End If


        Catch ex As Exception

        End Try
    End Sub


End Class
