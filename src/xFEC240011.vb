' Lists the invoice series and their folio counts in a DevExpress grid, with a detail table linked
' by Id, and flags series whose consumed percentage reaches 80. CargarSeries is the only loading
' path. It runs on Load and again after the configuration and edit dialogs close, rebuilding the
' DataSet, the type lookup table and a computed percentage column. While the grid paints, one
' handler turns Tipo into a name and another colours rows by percentage. Folio recovery from SAT
' runs only on the database server and after the user confirms.
Imports LORVAVEX.MINETRA.CoreFoundation.Common.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.PROCNASA.GLOBAL

Public Class xFEC240011

#Region "Declaraciones"
    ''' <summary>
    ''' Id/Nombre lookup of voucher types, replaced on each CargarSeries call and read for every
    ''' Tipo cell drawn.
    ''' </summary>
    Dim dtTiposComprobante As DataTable
#End Region

    Private Sub xFEC240011_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.FormNameBarStaticItem.Caption = Me.Name
            CargarSeries()

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar la forma: {0}", ex.Message))
        End Try
    End Sub
#Region "Ribbon Control"

    Private Sub bbiSeleccionarTipos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSeleccionarTipos.ItemClick
        Try
            Dim frm As New xFEC240110()
            frm.ShowDialog(Me)


        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar la forma de selección de tipo de comprobantes: {0}", ex.Message))
        End Try

    End Sub

    Private Sub bbiConfigurarTipos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiConfigurarTipos.ItemClick
        Try
            Dim frm As New xFEC240210()
            frm.ShowDialog(Me)
            ' Reloading after the dialog closes shows what it saved; the selection dialog above
            ' returns without a reload.
            Me.CargarSeries()
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar la forma de configuración de tipos de comprobantes: {0}", ex.Message))
        End Try
    End Sub

    Private Sub bbiRecuperarFolios_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiRecuperarFolios.ItemClick
        Try
            ' The check uses the connection settings in CONFIG; on any other machine only a
            ' warning is shown.
            If (CLS_SQL.MachineIsDatabaseServer(CONFIG.Server, CONFIG.Username, CONFIG.Password, CONFIG.DbSystem)) Then
                If (MessageBox.Show("Se obtendrán los Folios que se han generado desde la Terminal Virtual.    ¿Continuar?", "Recuperar Folios", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                    Me.Cursor = Cursors.WaitCursor
                    Dim BAL As New CLS_SerieBAL()
                    ' Success is reported only when the download returns True; False ends
                    ' silently, and the grid is not reloaded either way.
                    If BAL.DownloadFoliosFromSAT() Then
                        MessageBox.Show("Folios recuperados satisfactoriamente", "Recuperación completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Else
                MessageBox.Show("Esta acción solamente puede realizarse desde el Servidor. Favor de contactar al administrador", "Operación no permitida", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al recuperar los folios: {0}", ex.Message))
        Finally
            ' Restores the cursor on every path, including the warning, a No answer and an
            ' exception.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub bbiConfiguracion_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiConfiguracion.ItemClick
        Try
            Dim frm As New xFEC240310()
            frm.ShowDialog(Me)
            Me.CargarSeries()
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar la forma de configuración: {0}", ex.Message))
        End Try
    End Sub

    Private Sub bbiExportarExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportarExcel.ItemClick
        LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(Me.gcTiposComprobante)
    End Sub

    Private Sub bbiEditarTipo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiEditarTipo.ItemClick
        Try
            Dim frm As New xFEC240410()
            frm.ShowDialog(Me)
            Me.CargarSeries()
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar la forma de edición de tipo de comprobantes: {0}", ex.Message))
        End Try
    End Sub

    Private Sub gvTiposComprobante_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles gvTiposComprobante.CustomColumnDisplayText
        If (e.Column.FieldName = "Tipo") Then
            e.DisplayText = F_ObtenerDescripcionTipoComprobante(CType((e.Value), Int32))
        End If
    End Sub

    Private Sub bbiVistaPrevia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiVistaPrevia.ItemClick
        Me.gvTiposComprobante.ShowPrintPreview()
    End Sub

    Private Sub bbiExportar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportar.ItemClick
        LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(Me.gcTiposComprobante)
    End Sub

    Private Sub bbiBuscar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiBuscar.ItemClick
        Me.gvTiposComprobante.ShowFindPanel()
    End Sub

#End Region

#Region "Events"

    Private Sub gvTiposComprobante_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvTiposComprobante.RowCellStyle
        AplicarEstiloPorcentaje(e)
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' A failure before the data source is assigned is shown as a message and leaves the grid on
    ''' its previous data.
    ''' </summary>
    Private Sub CargarSeries()
        Try
            Dim BAL As New CLS_SerieBAL()
            Dim TiposComprobanteTable As DataTable = BAL.GetSeriesTable()
            Dim TiposComprobanteDetalleTable As DataTable = BAL.GetSeriesDetailsTable()

            ' CalcularPorcentajes finds these tables by index, not by name, so the master must be
            ' added first.
            TiposComprobanteTable.TableName = "FoliosDisponibles"
            TiposComprobanteDetalleTable.TableName = "PorcentajeConsumidos"

            Dim ds As New DataSet("Series")
            ds.Tables.Add(TiposComprobanteTable)
            ds.Tables.Add(TiposComprobanteDetalleTable)

            'create the relation
            Dim rel As System.Data.DataRelation
            ' createConstraints False adds no unique or foreign key constraint, so duplicate
            ' master Ids or orphan detail rows do not make Add fail.
            rel = New System.Data.DataRelation("PorcentajeConsumidos", TiposComprobanteTable.Columns.Item("Id"), TiposComprobanteDetalleTable.Columns.Item("Id"), False)
            ds.Relations.Add(rel)

            Me.gcTiposComprobante.DataSource = ds.Tables.Item("FoliosDisponibles")
            Dim TipoComprobanteBAL As New CLS_TipoComprobanteBAL()
            Me.dtTiposComprobante = TipoComprobanteBAL.GetTiposComprobanteTable()
            CalcularPorcentajes(ds)
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al realizar la operación: {0}", ex.Message))
        End Try
    End Sub

    Private Sub CalcularPorcentajes(ds As DataSet)
        Dim dtMaster As DataTable = ds.Tables.Item(0)
        Dim dtChildren As DataTable = ds.Tables.Item(1)
        ' Precondition: the master table must not already hold this column, or Add throws;
        ' CargarSeries meets it by building new tables each time.
        dtMaster.Columns.Add("PorcentajeConsumidos", GetType(Int32))

        Dim oPorcentajesConsumidos As Hashtable = New CLS_SerieBAL().GetPorcentajeFoliosConsumidos()
        If (Not dtMaster Is Nothing AndAlso dtMaster.Rows.Count > 0) Then
            For Each dw As DataRow In dtMaster.Rows
                ' Each row is looked up by its available-folios value, not by Id, with DBNull
                ' mapped to key 0; a row holding 120 takes whatever the Hashtable stores under
                ' 120.
                dw("PorcentajeConsumidos") = oPorcentajesConsumidos(IIf(IsDBNull(dw(Me.colFoliosDisponibles.FieldName)), 0, dw(Me.colFoliosDisponibles.FieldName)))
            Next
        End If
    End Sub

    Private Function F_ObtenerDescripcionTipoComprobante(idTipo As Integer) As String
        Dim descripcion As String = Nothing
        Try
            ' idTipo is an Integer, so the filter is always a plain numeric comparison such as
            ' "Id=3".
            Dim filas As DataRow() = dtTiposComprobante.Select("Id=" & idTipo.ToString)
            If (Not filas Is Nothing AndAlso filas.Length > 0) Then
                ' The first match wins if several rows share the Id; no match gives an empty
                ' string, while an exception shows a message and returns Nothing.
                descripcion = CType(filas(0)("Nombre"), String)
            Else
                descripcion = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al consultar la descripción del tipo de comprobante: {0}", ex.Message))
        End Try
        Return descripcion
    End Function

    ''' <summary>
    ''' Runs for every cell drawn. Negative handles are skipped, and rows with a missing or DBNull
    ''' percentage get no styling.
    ''' </summary>
    Private Sub AplicarEstiloPorcentaje(e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        If (e.RowHandle >= 0) Then
            Dim valor As Object = Me.gvTiposComprobante.GetRowCellValue(e.RowHandle, Me.colPorcentajeConsumido)
            If (Not valor Is Nothing) Then
                If (Not IsDBNull(valor)) Then
                    ' A value of 80 or 85 paints the cell tomato and sets a column error on the
                    ' bound DataRow, while 79 keeps the default look; the error remains until the
                    ' rows are reloaded.
                    If (CType(valor, Integer) >= 80) Then
                        Me.gvTiposComprobante.GetDataRow(e.RowHandle).SetColumnError(Me.colPorcentajeConsumido.FieldName, "Quedan menos del 20% de folios disponibles. Contacte a SAT para solicitar más folios")
                        e.Appearance.BackColor = Color.Tomato
                    End If
                End If
            End If
        End If
    End Sub

#End Region
End Class
