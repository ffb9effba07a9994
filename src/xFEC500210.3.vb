' Lists pending operations in a check-mark grid and runs toolbar actions on them: preview the
' first marked operation, delete marked operations with their book header and detail rows, import
' spreadsheet, pipe-delimited text or XML files from configured input directories, and open the
' cancellation form. Imports and deletes end by clearing the selection and calling
' ConsultarOperacionesPendientes. That method reloads _dtOperacionesPendientes and rebinds the
' grid through UpdateGridMarcas, showing only unfinished rows of ViewSeries. Before spreadsheet
' and XML imports, comprobarArchivo strips quotes and backslashes from file names. mGalbedexConfig
' is read by the spreadsheet import and reloaded by the XML handler under import process 2.
Imports System.IO
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Imports DevExpress.XtraBars

Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Imports LORVAVEX.MINETRA.CoreFoundation.Entities.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Partial Public Class xFEC500210
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Check-mark selection over the grid. Its SelectedCount and GetSelectedRow drive the preview
    ''' and delete actions, and it is cleared after each action so stale marks do not carry over to
    ''' the reloaded rows.
    ''' </summary>
    Private GridMarks As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection

#Region "Variables"
    ''' <summary>
    ''' Pending operations as last loaded by ConsultarOperacionesPendientes. The grid never binds to
    ''' it directly; UpdateGridMarcas wraps it in a filtered DataView.
    ''' </summary>
    Private _dtOperacionesPendientes As DataTable

    ''' <summary>
    ''' Filled by LoadPermissions. Items 0 to 4 enable or disable five of the toolbar buttons.
    ''' </summary>
    Private mPermissions As LORVAVEX.PROCNASA.Classes.CLS_PERMISOS
    ''' <summary>
    ''' Header table of the invoices book, reloaded after every pending-operations query.
    ''' </summary>
    Private _dtHeader As DataTable

    ''' <summary>
    ''' Read only by the XML import handler, which checks ImportProcessPrefacturas. When it is
    ''' Nothing, that handler takes the plain XML path.
    ''' </summary>
    Private mSystempConfig As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo

    ''' <summary>
    ''' Supplies the input directory and TipoInterfaz for the spreadsheet import. If it is Nothing
    ''' when that import runs, the resulting exception is caught and shown as a synchronization
    ''' error.
    ''' </summary>
    Private mGalbedexConfig As CLS_HamptonOnQInfo
    ''' <summary>
    ''' When True, pending operations are loaded per user and sucursalFilter is ignored.
    ''' </summary>
    Private fromEmaiWeborder As Boolean
    ''' <summary>
    ''' Branch filter passed to GetOperacionesPendientesTable when fromEmaiWeborder is False.
    ''' </summary>
    Private sucursalFilter As String

#End Region
#Region "Metodos Privados"

    ''' <summary>
    ''' Only the first marked row is previewed, even when several are marked. The progress panel's
    ''' maximum is the marked count, but it advances one step.
    ''' </summary>
    Private Sub BarConsultar_ItemClick(ByVal e As Object, ByVal g As ItemClickEventArgs) Handles BarConsultar.ItemClick
        Try
            Dim mSerieInfo As CLS_SerieInfo
            Dim mTipoDeComprobante As CLS_TipoComprobanteInfo

            Dim OperacionesBAL As New CLS_OperacionBAL()

            Dim mSerieBAL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
            Dim mTipoComprobanteBAL As New CLS_TipoComprobanteBAL

            ' DoEvents lets the panel paint before the blocking lookups run on the UI thread.
            Me.ProgressPanel1.Visible = True
            Me.ProgressPanel1.BringToFront()

            Me.ProgressPanel1.Reset()
            Me.ProgressPanel1.MaxValue = Me.GridMarks.SelectedCount

            Application.DoEvents()

            ' With nothing marked, the method goes straight to hiding the panel.
            If Me.GridMarks.SelectedCount > 0 Then
                ' Operation ID and series are read from the bound DataRowView by column constants.
                ' The ID is converted to Integer when the operation is loaded.
                Dim operacionId As String = TryCast(Me.GridMarks.GetSelectedRow(0), DataRowView)(ConstantesGral.OPERACIONID)

                Dim mSerie As String = TryCast(Me.GridMarks.GetSelectedRow(0), DataRowView)(ConstantesGral.SERIE)

                ' The series record gives both the book the operation lives in and the
                ' OperationType that selects the voucher type passed to the preview.
                mSerieInfo = mSerieBAL.GetSeriesBySerie(mSerie)
                mTipoDeComprobante = mTipoComprobanteBAL.GetTipoComprobante(mSerieInfo.OperationType)

                Dim mOperacionInfo As CLS_OperacionInfo
                mOperacionInfo = OperacionesBAL.GetOperacion(mSerieInfo, CType(operacionId, Integer))
                ' Invoice date and voucher type are set on the loaded copy only for the preview.
                ' Nothing is saved here.
                mOperacionInfo.InvoiceDate = Now

                mOperacionInfo.TipoComprobante = mTipoDeComprobante
                CLS_FacturaPreview.ShowPreviewSelector(mOperacionInfo, mSerieInfo, mTipoDeComprobante)

                Me.ProgressPanel1.PerformStep()
                Application.DoEvents()
            End If

            ' Hiding the panel and clearing marks also happen in Finally, so they run when the
            ' preview throws too.
            Me.ProgressPanel1.Visible = False
            Me.GridMarks.ClearSelection()

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Error al consultar el Rango : {0}", ex.Message))
        Finally
            Me.ProgressPanel1.Visible = False
            Me.GridMarks.ClearSelection()
        End Try
    End Sub

    Private Sub BarBuscar_ItemClick(ByVal e As Object, ByVal g As ItemClickEventArgs) Handles BarBuscar.ItemClick
        Try
            Me.GridView.ShowFindPanel()

        Catch ex As Exception
            Windows.Forms.MessageBox.Show("Error al mostrar el panel de Búsqueda " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every marked operation after a Yes confirmation. The operation is loaded first so
    ''' that ExtraNumerico9 is still readable after Delete. Then a linked book's header rows are
    ''' removed, and the series book's header and detail rows are cleaned. An exception stops the
    ''' loop, leaving earlier rows deleted, and skips the reload.
    ''' </summary>
    Private Sub BarEliminar_ItemClick(ByVal e As Object, ByVal g As ItemClickEventArgs) Handles BarEliminar.ItemClick
        Try
            Dim strScript As String

            Dim mOperacionBal As New CLS_OperacionBAL
            Dim Serie As New CLS_OperacionInfo

            Dim oSerieBAL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
            If Windows.Forms.MessageBox.Show(LORVAVEX.MINETRA.WinForms.Constantes.DeleteMessage, LORVAVEX.MINETRA.WinForms.Constantes.DeleteTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                For I As Integer = 0 To Me.GridMarks.SelectedCount - 1

                    Dim operacionId As Integer = TryCast(Me.GridMarks.GetSelectedRow(I), DataRowView)(ConstantesGral.OPERACIONID)
                    Dim mSerie As String = TryCast(Me.GridMarks.GetSelectedRow(I), DataRowView)(ConstantesGral.SERIE)
                    Dim mSerieInfo As CLS_SerieInfo = oSerieBAL.GetSeriesBySerie(mSerie)

                    'Traemos datos de la operacion para obtener el bookID y posteriormente eliminar el encabezado 

                    Dim Obj As New CLS_OperacionInfo
                    ' Must run before Delete, because the operation's ExtraNumerico9 is read
                    ' afterwards.
                    Obj = mOperacionBal.GetOperacion(mSerieInfo, operacionId)

                    mOperacionBal.Delete(mSerieInfo.BookId, operacionId)
                    Dim bal As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book
                    Dim _BookInfo As New LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo


                    ' ExtraNumerico9 is treated as a book ID. Zero or negative means no linked
                    ' book, and this block is skipped.
                    Dim _OperacionBook As Integer = Convert.ToInt32(Obj.ExtraNumerico9)

                    If _OperacionBook > 0 Then

                        _BookInfo = bal.GetBook(_OperacionBook)

                        ' Only the invoices, pre-invoices and quotations books are cleaned, and
                        ' only when their header table name is not blank. Any other book name does
                        ' nothing. The three branches pass different values (3000, 30, 300) as the
                        ' last ExecuteNonQuery argument.
                        Select Case _BookInfo.Name
                            Case ConstantesGral.bookFacturas
                                Dim _HTName As String = _BookInfo.HeaderTableName

                                If _HTName.Trim <> String.Empty Then
                                    strScript = String.Format("DELETE FROM {1} WHERE OperacionId = {0}", operacionId, _HTName)
                                    LORVAVEX.PROCNASA.DataAccess.SqlHelper.ExecuteNonQuery(strScript, LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString, 3000)
                                End If

                            Case ConstantesGral.bookPrefacturas
                                Dim _HTName As String = _BookInfo.HeaderTableName
                                If _HTName.Trim <> String.Empty Then
                                    strScript = String.Format("DELETE FROM {1} WHERE OperacionId = {0} ", operacionId, _HTName)
                                    LORVAVEX.PROCNASA.DataAccess.SqlHelper.ExecuteNonQuery(strScript, LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString, 30)
                                End If

                            Case ConstantesGral.bookCotizaciones
                                Dim _HTName As String = _BookInfo.HeaderTableName

                                If _HTName.Trim <> String.Empty Then
                                    strScript = String.Format("DELETE FROM {1} WHERE OperacionId = {0} ", operacionId, _HTName)
                                    LORVAVEX.PROCNASA.DataAccess.SqlHelper.ExecuteNonQuery(strScript, LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString, 300)
                                End If
                        End Select
                    End If

                    ' _BookInfo is reused here for the series' own book, replacing the linked book
                    ' loaded above.
                    _BookInfo = bal.GetBook(mSerieInfo.BookId)

                    ' BookScd of the first header row for this operation decides whether the
                    ' header is deleted or the detail is detached.
                    strScript = String.Format("SELECT TOP 1 BookScd From {0} WHERE OperacionId = {1}", _BookInfo.HeaderTableName, operacionId)


                    Dim BookScd As String = CType(LORVAVEX.PROCNASA.DataAccess.SqlHelper.ExecuteScalar(strScript, LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString, 300), String)
                    ' Nothing (no header row) falls to the Else branch. A code starting with "P"
                    ' deletes the header row. Any other code sets BookId to 0 on the detail rows
                    ' instead, keeping the header. An empty code makes Substring throw and ends
                    ' the loop in the Catch.
                    If Not IsNothing(BookScd) AndAlso BookScd.Substring(0, 1) = "P" Then
                        strScript = String.Format("DELETE FROM {0} WHERE OperacionId = {1} ", _BookInfo.HeaderTableName, operacionId)
                    Else
                        strScript = String.Format("UPDATE {0} SET BookId = 0 WHERE OperacionId = {1} ", _BookInfo.DetailTableName, operacionId)
                    End If
                    LORVAVEX.PROCNASA.DataAccess.SqlHelper.ExecuteNonQuery(strScript, LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString, 300)
                    ' Detail rows are removed only while a header row with this OperacionId still
                    ' exists in the header table. Whether any rows match therefore depends on
                    ' which branch ran just above.
                    strScript = String.Format("DELETE FROM {1} WHERE operacionId In (Select OperacionId From {0} WHERE OperacionId = {2})", _BookInfo.HeaderTableName, _BookInfo.DetailTableName, operacionId)
                    LORVAVEX.PROCNASA.DataAccess.SqlHelper.ExecuteNonQuery(strScript, LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString, 300)


                Next
                ' Marks are cleared and the grid reloaded once, after all marked rows are
                ' processed.
                GridMarks.ClearSelection()
                ConsultarOperacionesPendientes()
            End If

        Catch ex As Exception
            MessageBox.Show("Error en el Bucle, Eliminar Registro" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Imports every *.xls file in the configured input directory. The parser is chosen by
    ''' mGalbedexConfig.TipoInterfaz. The directory is stored in the global config as read, before
    ''' it is trimmed and passed through mod_path_.
    ''' </summary>
    Private Sub BarImportarXLS_ItemClick(ByVal e As Object, ByVal g As ItemClickEventArgs) Handles BarImportarXLS.ItemClick
        Try
            Dim syncInputDirectory As String
            Dim conter As Integer = 0
            syncInputDirectory = mGalbedexConfig.DirectorioDeEntrada 'directorio de lectura


            MOD_General.gSystemConfig.InputDirectory = syncInputDirectory

            syncInputDirectory = LORVAVEX.PROCNASA.Funciones.mod_path_(syncInputDirectory.Trim())


            ' A blank or missing directory stops the import with a message before any file is
            ' touched.
            If String.IsNullOrEmpty(syncInputDirectory.Trim()) Then
                System.Windows.Forms.MessageBox.Show("No Esta definido el Directorio de Entrada")
                Exit Sub
            End If

            If Not System.IO.Directory.Exists(syncInputDirectory) Then
                System.Windows.Forms.MessageBox.Show("El Directorio no existe, favor de corregirlo: " & syncInputDirectory)
                Exit Sub
            End If

            Dim FilesLecture() As String

            FilesLecture = System.IO.Directory.GetFiles(syncInputDirectory, "*.xls")
            If Not FilesLecture Is Nothing AndAlso
                FilesLecture.Length > 0 Then
                ' Renames files whose names contain quotes or backslashes by copying to the
                ' cleaned name and deleting the original. For example, lot'3.xls becomes lot3.xls.
                ' If the cleaned name already exists, including when nothing was stripped, the
                ' file is left alone.
                For Each X As String In FilesLecture
                    Dim fi As New System.IO.FileInfo(X)

                    Dim _file As String = comprobarArchivo(fi)
                    If Not System.IO.File.Exists(fi.Directory.FullName + "\" + _file) Then
                        System.IO.File.Copy(fi.FullName, fi.Directory.FullName + "\" + _file)
                        System.IO.File.Delete(fi.FullName)
                    End If
                Next
                ' The listing is taken again so the loop below sees the renamed files.
                FilesLecture = System.IO.Directory.GetFiles(syncInputDirectory, "*.xls")

                For Each X As String In FilesLecture

                    Dim fi As New System.IO.FileInfo(X)

                    Dim OperacionesBal As New CLS_GalbedexOnQBAL()

                    ' Interface types 0, 1 and 2 choose the parser. Any other value shows a
                    ' message and stops the loop, so no file is parsed or counted.
                    If Me.mGalbedexConfig.TipoInterfaz = 0 Then
                        OperacionesBal.GetDataXLS(fi)
                    ElseIf Me.mGalbedexConfig.TipoInterfaz = 1 Then
                        OperacionesBal.GetDataXLSTampico(fi)
                    ElseIf Me.mGalbedexConfig.TipoInterfaz = 2 Then
                        OperacionesBal.GetDataXLSGarberex(fi)
                    Else
                        Windows.Forms.MessageBox.Show("No existe el tipo de interfaz.", "Prefacturación ")
                        Exit For
                    End If

                    conter += 1
                Next
            End If

            ' The count message appears only when at least one file was parsed.
            If conter > 0 Then
                System.Windows.Forms.MessageBox.Show("Archivos Importados " & conter)
            End If

            Me.GridMarks.ClearSelection()
            ConsultarOperacionesPendientes()


        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Error al realizar la sincronización : {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Imports pipe-delimited *.txt files. Each file becomes one operation saved under the
    ''' configured series, provided its totals check out. Accepted files move to a Timbrar subfolder
    ''' and the rest to Rechazadas. The general configuration is loaded twice, once for the
    ''' directory and once for the series code.
    ''' </summary>
    Private Sub BarTimbrarIO_ItemClick(ByVal e As Object, ByVal g As ItemClickEventArgs) Handles BarTimbrarIO.ItemClick

        Try


            Dim mAutomaticoBAL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces.CLS_GalbedexOnQBAL

            Dim StrInputDirectory As String = mAutomaticoBAL.LoadGeneralConfiguracion().DirectorioDeEntrada
            StrInputDirectory = LORVAVEX.PROCNASA.Funciones.mod_path_(StrInputDirectory.Trim())
            Dim Files() As String
            Dim fi As System.IO.FileInfo
            Dim Dir As String
            Dim oStream As System.IO.StreamReader
            Dim Registro As String

            Dim phrase As String = String.Empty

            ' Series code used later to look up the series each accepted operation is saved under.
            phrase = mAutomaticoBAL.LoadGeneralConfiguracion.Serie

            MOD_General.gSystemConfig.InputDirectory = StrInputDirectory

            If String.IsNullOrEmpty(StrInputDirectory.Trim()) Then
                System.Windows.Forms.MessageBox.Show("No Esta definido el Directorio de Entrada")
                Exit Sub
            End If

            If Not System.IO.Directory.Exists(StrInputDirectory) Then
                System.Windows.Forms.MessageBox.Show("El Directorio de Entrada no existe, favor de corregirlo: " & StrInputDirectory)
                Exit Sub

            End If

            Dim conter As Integer = 0
            ' Unlike the spreadsheet import, no file names are cleaned here, and the count message
            ' at the end is shown even when it is zero.
            Files = System.IO.Directory.GetFiles(StrInputDirectory, "*.txt")
            If Not Files Is Nothing AndAlso
                Files.Length > 0 Then

                For Each X As String In Files

                    fi = New System.IO.FileInfo(X)
                    Dir = fi.FullName
                    If System.IO.File.Exists(Dir) = True Then

                        oStream = Nothing
                        ' Encoding.Default reads with the system's default code page on .NET
                        ' Framework.
                        oStream = New System.IO.StreamReader(Dir, System.Text.Encoding.Default)


                        Dim TMP_MGOP As New CLS_OperacionInfo

                        ' Every operation imported this way starts with these fixed payment terms,
                        ' currency MXN and exchange rate 1.
                        With TMP_MGOP
                            .FechaFactura = Now
                            .FormaPago = "PAGO EN UNA SOLA EXHIBICION"
                            .CondicionesPago = "NO APLICA"
                            .MetodoPago = ConstantesCFDI.MetodoPago.NoIdentificado_D000
                            .Moneda = ConstantesCFDI.Monedas.MXN
                            .Paridad = 1
                        End With

                        ' Running sums are reset for each file and checked after the whole file is
                        ' read.
                        Dim _Subtotal As Double = 0
                        Dim _Iva As Double = 0
                        Dim _tmpRetencion As Double = 0

                        Dim _tmpDescuento As Double = 0
                        Dim _tmpDescuentoIva As Double = 0
                        Dim _tmpDescuentoTotal As Double = 0
                        Dim _Pasa As Boolean = True

                        While oStream.EndOfStream = False

                            Registro = String.Empty
                            Registro = oStream.ReadLine
                            Dim Fields() As String = Split(Registro, "|")

                            ' Blank lines are skipped. Field 0 names the record type, and lines
                            ' with any other type are ignored.
                            If Not Fields Is Nothing AndAlso Registro.Trim() <> String.Empty Then


                                Select Case Fields(0)

                                    Case "CAB"

                                        ' String.Format ignores a numeric format such as D12 when
                                        ' the argument is a string, so field 3 is stored unchanged
                                        ' and Fields(1) is not placed in the result.
                                        TMP_MGOP.NumeroControl = String.Format("{0:D12}", Fields(3), Fields(1))
                                        ' Header total from field 10 is the figure the recomputed
                                        ' totals must match below.
                                        TMP_MGOP.TotalImporte = Fields(10)

                                    Case "IVA"

                                        ' Rate from field 6 and the declared IVA total from field
                                        ' 10. The IVA check below compares against this total.
                                        TMP_MGOP.TasaIva = CType(Fields(6), Decimal)
                                        TMP_MGOP.TotalIva = CType(Fields(10), Decimal)

                                    Case "DET"

                                        Dim TMP_MGOPD As New CLS_OperacionDetalleInfo

                                        ' Detail positions are quantity 6, unit value 7, amount 8,
                                        ' IVA amount 9 and description 12. A DET line with fewer
                                        ' than 13 fields throws and ends the whole import in the
                                        ' Catch.
                                        TMP_MGOPD.Cantidad = CType(Fields(6), Decimal)
                                        TMP_MGOPD.Identificacion = String.Empty
                                        TMP_MGOPD.ValorUnitario = CType(Fields(7), Decimal)
                                        TMP_MGOPD.Descripcion = Fields(12)
                                        TMP_MGOPD.Importe = CType(Fields(8), Decimal)
                                        TMP_MGOPD.IvaImporte = CType(Fields(9), Decimal)
                                        TMP_MGOPD.Unidades = "ACT"

                                        TMP_MGOP.Detalle.Add(TMP_MGOPD)

                                        ' These sums, not the line amounts as stored, feed the
                                        ' total checks.
                                        _Subtotal += Convert.ToDouble(TMP_MGOPD.Importe)
                                        _Iva += Convert.ToDouble(TMP_MGOPD.IvaImporte)

                                    Case "ISR"

                                        ' Retention from field 10 of every ISR line is added up.
                                        _tmpRetencion = _tmpRetencion + CType(Fields(10), Double)

                                    Case "DCT"

                                        ' Discount amount, discount IVA and discount total come
                                        ' from fields 8, 9 and 10 and are summed across DCT lines.
                                        _tmpDescuento = _tmpDescuento + CType(Fields(8), Double)
                                        _tmpDescuentoIva = _tmpDescuentoIva + CType(Fields(9), Double)
                                        _tmpDescuentoTotal = _tmpDescuentoTotal + CType(Fields(10), Double)

                                End Select

                            End If

                        End While

                        oStream.Close()
                        oStream.Dispose()

                        ' Discounts are subtracted by absolute value, so their sign in the file
                        ' does not matter. Example: DET amounts 100 and 50 with IVA 16 and 8, and
                        ' a DCT line with 10 and 1.60, give subtotal 140 and IVA 22.40.
                        _Iva = _Iva - Math.Abs(_tmpDescuentoIva)
                        _Subtotal = _Subtotal - Math.Abs(_tmpDescuento)

                        ' The declared IVA must equal the computed IVA rounded to 2 decimals
                        ' exactly. Math.Round uses banker's rounding, so 22.405 rounds to 22.4.
                        If CType(TMP_MGOP.TotalIva, Double) <> Math.Round(_Iva, 2) Then
                            _Pasa = False
                        End If

                        ' The header total must equal subtotal + IVA + retention, each rounded to
                        ' 2 decimals. Retention is added with its file sign. Example: 140 + 22.40
                        ' + (-14.00) = 148.40 must match CAB field 10, or the file is rejected.
                        If CType(TMP_MGOP.TotalImporte, Double) <> Math.Round(Math.Round(_Subtotal, 2) + Math.Round(_Iva, 2) + Math.Round(_tmpRetencion, 2), 2) Then
                            _Pasa = False
                        End If

                        ' For accepted files the stored total is recomputed as Subtotal + ISH (0)
                        ' + TotalIva, for example 140 + 0 + 22.40 = 162.40. Retention is kept
                        ' apart in ExtraNumerico1 and is not part of it.
                        If _Pasa Then

                            TMP_MGOP.Subtotal = CType(_Subtotal, Decimal)
                            TMP_MGOP.DescuentoImporte = CType(Math.Abs(_tmpDescuentoTotal), Decimal)
                            TMP_MGOP.TotalIva = TMP_MGOP.TotalIva
                            TMP_MGOP.ISHImporte = 0
                            TMP_MGOP.ExtraNumerico1 = CType(_tmpRetencion, Decimal)

                            TMP_MGOP.TotalImporte = TMP_MGOP.Subtotal + TMP_MGOP.ISHImporte + TMP_MGOP.TotalIva


                            Dim mSerieInfo As New CLS_SerieInfo()
                            ' The series is looked up again for each file. The branch is always
                            ' the one with ID 1.
                            mSerieInfo = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(phrase)

                            Dim OSucursal As New CLS_SurcursalInfo()
                            OSucursal = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SucursalBAL().GetSucursal(1)

                            TMP_MGOP.BookId = mSerieInfo.BookId
                            TMP_MGOP.Sucursal = OSucursal

                            ' Only saved files are counted. The file is moved after saving, so a
                            ' save failure leaves it in the input directory.
                            Call New CLS_OperacionBAL().Save(mSerieInfo, TMP_MGOP)

                            conter += 1

                            Dim DirNew As String = StrInputDirectory & "\Timbrar\"

                            If System.IO.Directory.Exists(DirNew) = False Then
                                System.IO.Directory.CreateDirectory(DirNew)
                            End If

                            Dim newFilename As String = System.IO.Path.Combine(DirNew, fi.Name)

                            ' An earlier file of the same name in Timbrar is replaced.
                            If (System.IO.File.Exists(newFilename)) Then
                                System.IO.File.Delete(newFilename)
                            End If
                            System.IO.File.Move(fi.FullName, newFilename)
                        Else

                            ' Rejected files are neither saved nor counted. They move to
                            ' Rechazadas, replacing any file of the same name there.
                            Dim DirNew As String = StrInputDirectory & "\Rechazadas\"

                            If System.IO.Directory.Exists(DirNew) = False Then
                                System.IO.Directory.CreateDirectory(DirNew)
                            End If

                            Dim newFilename As String = System.IO.Path.Combine(DirNew, fi.Name)

                            If (System.IO.File.Exists(newFilename)) Then
                                System.IO.File.Delete(newFilename)
                            End If
                            System.IO.File.Move(fi.FullName, newFilename)

                        End If
                    End If
                Next

            End If

            System.Windows.Forms.MessageBox.Show("Archivos Importados " & conter)

            Me.GridMarks.ClearSelection()
            ConsultarOperacionesPendientes()


        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Error al realizar la sincronización : {0}", ex.Message))
        End Try
    End Sub
    Private Sub BarImportarXML_ItemClick(ByVal e As Object, ByVal g As ItemClickEventArgs) Handles BarImportarXML.ItemClick
        Try
            ' Under import process 2 with interface type 4, the OnQ import replaces the XML
            ' import entirely. This also refreshes mGalbedexConfig, which the spreadsheet
            ' import reads.
            If mSystempConfig IsNot Nothing AndAlso mSystempConfig.ImportProcessPrefacturas = 2 Then
                Dim mGalbedexBAL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces.CLS_GalbedexOnQBAL
                mGalbedexConfig = mGalbedexBAL.LoadGeneralConfiguracion()
                If mGalbedexConfig.TipoInterfaz = 4 Then
                    ImportarPrefacturasOnQ()
                    Exit Sub
                End If
            End If

            ' Plain XML path: every *.xml file in the configured directory is imported with a
            ' configuration loaded once before the loop.
            Dim conter As Integer = 0
            Dim syncInputDirectory As String
            syncInputDirectory = New CLS_XMLNavisionBAL().LoadGeneralConfiguracion().DirectorioEntrada

            MOD_General.gSystemConfig.InputDirectory = syncInputDirectory

            syncInputDirectory = LORVAVEX.PROCNASA.Funciones.mod_path_(syncInputDirectory.Trim())

            ' As in the other imports, a blank or missing directory ends the handler with a
            ' message before any file is touched.
            If String.IsNullOrEmpty(syncInputDirectory.Trim()) Then
                Windows.Forms.MessageBox.Show("No Esta definido el Directorio de Entrada en la Configuración")
                Exit Sub
            End If

            If Not Directory.Exists(syncInputDirectory) Then
                Windows.Forms.MessageBox.Show(String.Format("El Directorio de Entrada {0} No existe, favor de corregirlo", syncInputDirectory))
                Exit Sub
            End If
            Dim mConfiguracion As CLS_XMLNavisionInfo = New CLS_XMLNavisionBAL().LoadGeneralConfiguracion()
            Dim FilesLecture() As String

            FilesLecture = Directory.GetFiles(syncInputDirectory, "*.xml")
            If Not FilesLecture Is Nothing AndAlso
                FilesLecture.Length > 0 Then
                For Each X As String In FilesLecture
                    Dim fi As New FileInfo(X)

                    ' Same quote and backslash renaming as the spreadsheet import. Files whose
                    ' cleaned name already exists stay as they are.
                    Dim _file As String = comprobarArchivo(fi)
                    If Not System.IO.File.Exists(String.Format("{0}\{1}", fi.Directory.FullName, _file)) Then
                        System.IO.File.Copy(fi.FullName, String.Format("{0}\{1}", fi.Directory.FullName, _file))
                        System.IO.File.Delete(fi.FullName)
                    End If
                Next

                ' The listing is taken again so the import loop sees the renamed files.
                FilesLecture = Directory.GetFiles(syncInputDirectory, "*.xml")

                For Each X As String In FilesLecture
                    Dim fi As New FileInfo(X)
                    ' A new business object is created for each file, while all files share
                    ' mConfiguration. Each file is counted after its import returns.
                    Call New CLS_XMLNavisionBAL().ImportXMLMGARZA(fi, mConfiguracion)

                    conter += 1
                Next

            End If

            If conter > 0 Then
                Windows.Forms.MessageBox.Show("Archivos Importados " & conter)
            End If

            ' Marks are cleared only when the grid has rows. The reload runs either way.
            If GridView.RowCount > 0 Then
                Me.GridMarks.ClearSelection()
            End If
            ConsultarOperacionesPendientes()
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Error al sincronizar los datos de la Nota de Consumo : {0}", ex.Message))
        End Try
    End Sub

    Private Sub BarCerrar_ItemClick(ByVal e As Object, ByVal g As ItemClickEventArgs) Handles BarCerrar.ItemClick
        Me.Close()

    End Sub
    ''' <summary>
    ''' When the form is hosted in a parent, the cancellation form opens as an MDI child of that
    ''' parent. Otherwise it opens modally. Both receive this form's ViewSeries.
    ''' </summary>
    Private Sub BarCancelarFactura_ItemClick(ByVal e As Object, ByVal g As ItemClickEventArgs) Handles BarCancelarFactura.ItemClick

        Dim mfrm As New xFEC510010
        If Me.Parent IsNot Nothing Then
            mfrm.MdiParent = CType(Me.Parent, Form)
            mfrm.ViewSeries = Me.ViewSeries
            mfrm.Show()
        Else
            mfrm.ViewSeries = Me.ViewSeries
            mfrm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every Resize, so permissions are queried again each time the form is resized. If the
    ''' query returns Nothing, the buttons keep their current state. The text, XML and cancel
    ''' buttons are not set here.
    ''' </summary>
    Private Sub LoadPermissions() Handles Me.Resize
        Try
            Dim mPermissionBAL As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_PermissionBAL

            mPermissions = mPermissionBAL.GetUserPermissionsOverFacturak
            If mPermissions IsNot Nothing Then
                Me.BarConsultar.Enabled = mPermissions.Item(0)
                Me.BarBuscar.Enabled = mPermissions.Item(1)
                Me.BarImportarXLS.Enabled = mPermissions.Item(2)
                Me.BarEliminar.Enabled = mPermissions.Item(3)
                Me.BarCerrar.Enabled = mPermissions.Item(4)
            End If
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Error al cargar permisos : {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' The per-user query is used when fromEmaiWeborder is True. Otherwise the branch-filtered
    ''' query runs with Nothing as its second argument. The grid is rebound before the invoices book
    ''' header table is refreshed into _dtHeader.
    ''' </summary>
    Private Sub ConsultarOperacionesPendientes()
        Try
            Dim mPrefacturaBAL As New CLS_OperacionBAL


            If Me.fromEmaiWeborder Then
                Me._dtOperacionesPendientes = mPrefacturaBAL.GetOperacionesPendientesTablePorUsuario()
            Else
                Me._dtOperacionesPendientes = mPrefacturaBAL.GetOperacionesPendientesTable(sucursalFilter, Nothing)
            End If
            UpdateGridMarcas()

            Dim myBookDataset As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(ConstantesGral.bookFacturas)
            Me._dtHeader = myBookDataset.HeaderTable
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' The grid is unbound first, and DoEvents lets it repaint empty before the new view is
    ''' attached.
    ''' </summary>
    Private Sub UpdateGridMarcas()
        Try
            Me.GridControl.DataSource = Nothing
            Application.DoEvents()

            Dim myView As New DataView(Me._dtOperacionesPendientes)
            ' Example: with ViewSeries "A" the filter is "FacturaTerminado = 0 AND Serie = 'A' ".
            ' In VB, a Nothing ViewSeries compares equal to String.Empty, so only the
            ' unfinished-row filter applies.
            myView.RowFilter = "FacturaTerminado = 0" & (IIf(Me.ViewSeries <> String.Empty, String.Format(" AND Serie = '{0}' ", Me.ViewSeries), String.Empty))
            Me.GridControl.DataSource = myView

            Application.DoEvents()
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Se produjo un error al actualizar el panel de marcas {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Centers the progress panel in the client area. Example: client height 600 and panel height
    ''' 100 give Top = 600/2 - 100/2 = 250.
    ''' </summary>
    Private Sub xFEC500210_Resize()

        Me.ProgressPanel1.Top = CInt(Me.ClientSize.Height / 2 - Me.ProgressPanel1.Height / 2)
        Me.ProgressPanel1.Left = CInt(Me.ClientSize.Width / 2 - Me.ProgressPanel1.Width / 2)
    End Sub
    ''' <summary>
    ''' Builds a file name from fileName.Name with every single quote and backslash dropped, walking
    ''' it with 1-based Mid. On an exception it shows a message and returns String.Empty.
    ''' </summary>
    Public Function comprobarArchivo(ByVal fileName As System.IO.FileInfo) As String
        comprobarArchivo = String.Empty
        Try

            Dim newCadena As String = String.Empty

            For intSCount As Integer = 1 To fileName.Name.Length
                If Mid(fileName.Name, intSCount, 1) = "'" Or Mid(fileName.Name, intSCount, 1) = "\" Then

                    ' newCadena is never Nothing here, so a skipped character leaves it unchanged.
                    newCadena = If(newCadena, String.Empty)

                Else
                    newCadena = newCadena & Mid(fileName.Name, intSCount, 1)

                End If
            Next

            Return newCadena
        Catch ex As Exception

            Windows.Forms.MessageBox.Show(String.Format("Error al Limpiar Archivo: {0}", ex.Message))

        End Try
    End Function
#End Region



End Class
