' Lets a user pick a branch and a period, lists clients with pending amounts grouped per client,
' and turns the check-marked clients into invoice operations. Loading fills the lookup catalog
' once. The first bar button runs GetOperaciones, which builds a master/detail DataSet and
' attaches check-mark selection to the grid. The third bar button walks the checked rows, saves
' one operation per client through the business layer, rewrites the saved document header from the
' grid row and records the period in TB_EBOOK_NOMINA. Each handler clears bEnableEvents on entry
' and restores it in Finally, so one handler cannot start while another is running.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.Execution
Imports System.Text
Imports LORVAVEX.PROCNASA.GLOBAL
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.PROCNASA.DataAccess.SqlHelper
Imports LORVAVEX.MINETRA.CoreFoundation.General
Imports LORVAVEX.MINETRA.WinForms.Common

Namespace Forms
Public Class xFEC500610
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region " eventos "

    ''' <summary>
    ''' Runs its body once, guarded by bStart, and only fills the lookup catalog; no client query
    ''' runs until the user asks for one.
    ''' </summary>
    Private Sub xFEC500610_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If bStart Then
            bStart = False
            Me.Cursor = Cursors.WaitCursor
            Me.FormNameBarStaticItem.Caption = Me.Name
            If bEnableEvents Then
                bEnableEvents = False
                Try
                    Me.LoadCatalogs()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    Me.SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default
                    ' Restored in Finally so that a failed catalog load still leaves the other
                    ' handlers usable.
                    bEnableEvents = True
                End Try
            End If
        End If
    End Sub

#End Region

#Region " detalle "

    ''' <summary>
    ''' Refresh button. Validation and the query live in GetOperaciones, which shows its own errors,
    ''' so the Catch here only sees failures outside it.
    ''' </summary>
    Private Sub xFEC500610_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Me.SetProgramMessage("Consultando Catalogos...")
                Me.GetOperaciones()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Generate button. Each checked master row becomes one operation; a failure for one client is
    ''' collected and the loop moves on, so a single summary reports the count and the errors at the
    ''' end.
    ''' </summary>
    Private Sub xFEC500610_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                ' GridSelectedRows stays Nothing until a query has run, so generating before
                ' querying ends in the prompt below.
                If Not GridSelectedRows Is Nothing AndAlso GridSelectedRows.SelectedCount > 0 Then

                    Dim dRow As DataRow
                    Dim ImporteTotal As Decimal
                    Dim ReceptorId As Integer
                    Dim TasaIveVal As Decimal
                    Dim Receptores As List(Of CLS_ClienteInfo)
                    Dim SerieVal As CLS_SerieInfo
                    Dim NumDoctoVal As Integer
                    Dim MessageVal As String
                    Dim CuentaExito As Integer
                    Dim operacion As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book_Document
                    Dim FormVal As CLS_OperacionInfo
                    ' Branch, series and receipt type are fetched once with fixed ids and shared
                    ' by every operation in this batch.
                    Dim Sucursal As CLS_SurcursalInfo = NEW CLS_SucursalBAL().GetSucursal(1)
                    SerieVal = NEW CLS_SerieBAL().GetSerie(2)
                    Dim TipoComprobanteVal As CLS_TipoComprobanteInfo = NEW CLS_TipoComprobanteBAL().GetTipoComprobante(1)
                    Dim MsgError As String = String.Empty
                    CuentaExito = 0
                    For i As Integer = 0 To GridSelectedRows.SelectedCount - 1
                        ' GetSelectedRow yields the DataRowView bound to the grid; its underlying
                        ' master row supplies Total (computed in GetOperaciones), ClienteId, Tasa
                        ' and the display fields.
                        dRow = DirectCast(GridSelectedRows.GetSelectedRow(i), System.Data.DataRowView).Row
                        'obtiene parametros de busqueda
                        ImporteTotal = dRow.Item("Total")
                        ReceptorId = dRow.Item("ClienteId")
                        TasaIveVal = dRow.Item("Tasa")
                        'obtiene datos de entidad
                        Receptores = NEW CLS_ClienteBAL().FindBy(New CLS_ClienteInfo With {.Id = ReceptorId})
                        ' Clients that FindBy does not return are skipped without an error entry,
                        ' so they appear in neither the success count nor the error list.
                        If Not Receptores Is Nothing AndAlso Receptores.Count > 0 Then
                            'configura nueva operacion 
                            FormVal = New CLS_OperacionInfo
                            With FormVal
                                .ExpedidoEn = Sucursal
                                .FormaPago = "Pago en una sola exhibición"
                                ' Tasa is a percentage: Total 1000 with Tasa 16 gives tax 1000 *
                                ' 0.16 = 160, which TotalIva reads back at index 0, making
                                ' TotalImporte 1160.
                                .Impuestos.Add(New CLS_ImpuestoInfo With {.Tasa = TasaIveVal, .Importe = ImporteTotal * (TasaIveVal / 100)})
                                .MetodoPago = "No Identificado"
                                .Moneda = "Peso"
                                .Paridad = 1
                                .Receptor = Receptores(0)
                                .Serie = SerieVal
                                .Subtotal = ImporteTotal
                                .TasaIva = TasaIveVal
                                .TipoComprobante = TipoComprobanteVal
                                .TotalIva = .Impuestos(0).Importe
                                .TotalImporte = .Subtotal + .TotalIva
                                ' A single detail line carries the whole subtotal as quantity 1
                                ' with a unit value equal to Total.
                                .Detalle.Add(New CLS_OperacionDetalleInfo With {.Cantidad = 1, .Descripcion = "Servicios de Facturación Electrónica", .Identificacion = "FacturaEresHibrid", .Importe = ImporteTotal, .Unidades = "Peso", .ValorUnitario = ImporteTotal})
                            End With

                            'intenta trasmitir la nueva operacion.
                            Dim dal As New CLS_OperacionBAL
                            Try
                                'inserta la operacion
                                NumDoctoVal = dal.Save(SerieVal, FormVal)
                                'termina de insertar la operacion
                                'realiza rutina de restablecimiento...
                                If NumDoctoVal > 0 Then
                                    'obteniendo operacion creada...
                                    Dim oBook As CLS_BookInfo = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook(SerieVal.BookId)
                                    ' Reopens the saved document through its book so the header
                                    ' row can be overwritten with the date, names and id from the
                                    ' grid before it is saved again.
                                    operacion = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book_Document(oBook)
                                    operacion.SetNumDocto(NumDoctoVal)
                                    If Not operacion.dtEnc Is Nothing AndAlso operacion.dtEnc.Rows.Count > 0 Then
                                        operacion.dtEnc.Rows(0).Item("Fecha") = dRow.Item("FechaD")
                                        operacion.dtEnc.Rows(0).Item("Cliente") = dRow.Item("RazonSocialA").ToString.Trim
                                        operacion.dtEnc.Rows(0).Item("Id") = ReceptorId
                                        operacion.dtEnc.Rows(0).Item("NomComercial") = dRow.Item("RazonSocialData").ToString.Trim
                                        operacion.dtEnc.Rows(0).Item("RFC") = Receptores(0).Rfc
                                    End If
                                    operacion.Save()
                                    ' Writes the selected period, formatted as text, into
                                    ' TipoNomina of the rows whose EmisorId equals this client id,
                                    ' once operacion.Save has returned.
                                    SqlHelper.ExecuteNonQuery(String.Format("UPDATE TB_EBOOK_NOMINA SET TipoNomina = '{0}' WHERE EmisorId = {1} ", Format(BarEditItem2.EditValue, "dd/MM/yyyy hh:mm:ss"), ReceptorId), SystemConnectionString)
                                    'actualiza como exitosa la operacion
                                    CuentaExito += 1
                                End If
                                'termina rutina de restablecimiento.
                            Catch ex As Exception
                                ' Appends the client id and message to the error text; if the
                                ' failure came after dal.Save, the operation is already stored.
                                MsgError += String.Format("El cliente {0} " & vbCr & "{1}", ReceptorId, ex.Message)
                            End Try
                        End If
                    Next
                    MessageVal = String.Format("Se generaron {0} operaciones exitosamente.", CuentaExito)
                    If Not String.IsNullOrEmpty(MsgError) Then
                        ' The collected errors are appended to the summary only when at least one
                        ' occurred.
                        MessageVal &= String.Format(vbCr & vbCr & "Adicionalmente ocurrieron los siguientes errores:{0}{1}", vbCr, MsgError)
                    End If
                    MessageBox.Show(MessageVal, "Resumen", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    ' Clears the checks so a second click does not generate again for the same
                    ' rows.
                    GridSelectedRows.ClearSelection()
                    Me.BarButtonItem1.PerformClick()
                Else
                    MessageBox.Show("Seleccione los clientes a facturar.")
                End If
                Me.SetProgramMessage("Listo...")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

#End Region

#Region " rutinas "

    ''' <summary>
    ''' Created on the first query and reused afterwards; the generate handler reads the checked
    ''' rows from it.
    ''' </summary>
    Private GridSelectedRows As GridCheckMarksSelection
    ''' <summary>
    ''' Rebuilt on every query and bound to the grid as its data source.
    ''' </summary>
    Private dSet As DataSet

    Private Sub GetOperaciones()
        Dim dMaest As DataTable
        Dim dHijo As DataTable
        Try
            ' Both branch and period are required: the branch filters the master query, and both
            ' values feed the detail procedure.
            If Me.BarEditItem1.EditValue Is Nothing Then
                MessageBox.Show("Seleccione la sucursal.")
                Exit Sub
            End If

            If Me.BarEditItem2.EditValue Is Nothing Then
                MessageBox.Show("Seleccione el periodo.")
                Exit Sub
            End If

            If Not Me.BarEditItem1.EditValue Is Nothing Then
                Me.SetProgramMessage("Consultando clientes pendientes de facturar...")
                '1ro: Construir datasets
                dSet = New DataSet("Maestro")
                Dim sbQuery As New StringBuilder("SELECT ")
                sbQuery.AppendLine()
                ' One master row per ClienteId: text fields take MIN, Neto is summed, a missing
                ' Tasa becomes 0 and FechaD is the latest date.
                sbQuery.AppendLine("ClienteId, MIN(RFC) AS RFC, MIN(RazonSocialA) as RazonSocialA, MIN(RazonSocialData) as RazonSocialData, MAX(IMSS) as IMSS, SUM(Neto) AS Neto, ISNULL(MAX(Tasa),0) AS Tasa, MAX(FechaD) AS FechaD")
                ' Single quotes are doubled so the branch value stays inside the string literal.
                sbQuery.AppendLine(String.Format("FROM TB_EBOOK_NOMINA WHERE SucursalId = '{0}' GROUP BY ClienteId ORDER BY ClienteId", Convert.ToString(Me.BarEditItem1.EditValue).Replace("'", "''")))

                dMaest = ExecuteDatatable(sbQuery.ToString(), SystemConnectionString)
                dMaest.TableName = "Maestro"
                dSet.Tables.Add(dMaest)

                Dim ppar As New Hashtable
                ppar.Add("@EntityDate", Me.BarEditItem2.EditValue)
                ppar.Add("@SucursalId", Me.BarEditItem1.EditValue)
                ' Detail rows come from the stored procedure, filtered by period and branch.
                dHijo = GetTableFromStoredProcedure("xFEC500610_Detalle", ppar, SystemConnectionString)
                dHijo.TableName = "Detalle"
                dSet.Tables.Add(dHijo)

                ' Links the first column of each table, so both first columns are expected to hold
                ' the client id.
                dSet.Relations.Add(New DataRelation("Detalle", dMaest.Columns(0), dHijo.Columns(0)))
                dMaest.Columns.Add("Total", GetType(System.Decimal))
                For Each vRow As DataRow In dMaest.Rows
                    ' Total sums ImporteTotal over detail rows whose CP_DB equals the client id;
                    ' detail amounts 400 and 600 give 1000, and with no matching rows Compute
                    ' returns DBNull.
                    vRow.Item("Total") = dHijo.Compute("SUM(ImporteTotal)", String.Format("CP_DB = '{0}'", vRow(dMaest.Columns(0))))
                Next

                'Asignar data source a Grid
                Me.GridControl.DataSource = dSet
                ' Binding to the Maestro member shows master rows, with the Detalle relation
                ' available beneath each one.
                Me.GridControl.DataMember = "Maestro"
                Me.GridControl.RefreshDataSource()
                Me.GridView.BestFitColumns()
                '2do: Implementar checkmarks
                If GridSelectedRows Is Nothing Then
                    GridSelectedRows = New GridCheckMarksSelection(Me.GridView)
                Else
                    GridSelectedRows.ClearSelection()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al consultar operaciones: {0}", ex.Message))
        End Try
    End Sub

    Private Sub LoadCatalogs()
        Try

            Me.SetProgramMessage("Cargando catálogos...")

            Dim sbQuery As New StringBuilder("SELECT ")
            sbQuery.AppendLine()


            'Obtener data de catalogo
            Dim dtCatalogo As DataTable = ExecuteDatatable(sbQuery.ToString, SystemConnectionString)
            If Not dtCatalogo Is Nothing Then

                'Asignar datatsource a catalogo
                Me.RepositoryItemLookUpEdit1.DataSource = dtCatalogo
                ' The first column of the returned table serves as both display text and value of
                ' the lookup editor.
                Me.RepositoryItemLookUpEdit1.DisplayMember = dtCatalogo.Columns(0).ColumnName
                Me.RepositoryItemLookUpEdit1.ValueMember = dtCatalogo.Columns(0).ColumnName
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar catálogos: {0}", ex.Message))
        End Try
    End Sub

#End Region

End Class
End Namespace
