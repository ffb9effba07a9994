' Shows the detail lines (conceptos) of one operation in a grid and lets the user add, edit or
' delete the third-party account complement of a single line. LoadData rebuilds the grid table
' from the operation's details and the complements already stored, and it opens the book dataset
' used for saving. Each ribbon handler checks that exactly one row is selected. It then finds or
' builds a header row in that dataset and, for add and edit, passes it to the xFED110010 dialog.
' After the change is confirmed, it saves the dataset and calls LoadData again, so the grid always
' shows the stored state.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports Lorvavex.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports Lorvavex.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms
Public Class xFED100010

#Region "Propiedades"

    ''' <summary>
    ''' Operation whose details and complements are shown. It must be set before the form loads,
    ''' because LoadData uses it both to query the data and to filter the book.
    ''' </summary>
    Public Property OperationID As Integer

    ''' <summary>
    ''' Series name used to look up the series, which supplies the book id and scopes the operation
    ''' and complement queries. It must be set before the form loads.
    ''' </summary>
    Public Property SerieName As String

    ''' <summary>
    ''' Book id taken from the series. It is written into FacturasId when a complement is added, and
    ''' it is part of the filter that finds an existing complement.
    ''' </summary>
    Private mintBookId As Integer
    ''' <summary>
    ''' Book dataset filtered to the current operation. Its HeaderTable holds the complement rows
    ''' that the ribbon handlers add, edit or delete before calling Update.
    ''' </summary>
    Private mobjBook As CLS_BookDataset
    ''' <summary>
    ''' Grid source, recreated on every LoadData call so that stale rows are never kept.
    ''' </summary>
    Private datSeta As DataTable

#End Region


#Region "Metodos"

    ''' <summary>
    ''' Builds the empty grid table, naming the columns after the grid columns' field names so the
    ''' binding matches. The two amount columns are Decimal and the rest use the default type.
    ''' TieneCuentadeTercero has no grid column and is read by the handlers.
    ''' </summary>
    Private Sub TemplateDataTable()

        Try
            datSeta = New DataTable
            datSeta.Columns.Add(ColStatus.FieldName)
            datSeta.Columns.Add(ColDescription.FieldName)
            datSeta.Columns.Add(ColCode.FieldName)
            datSeta.Columns.Add(GridColumn2.FieldName, Type.GetType("System.Decimal"))
            datSeta.Columns.Add(GridColumn1.FieldName, Type.GetType("System.Decimal"))
            datSeta.Columns.Add("TieneCuentadeTercero")
            datSeta.Columns.Add(GridColumn3.FieldName)

        Catch ex As Exception
            ' Wraps the failure with a message and rethrows it. LoadData then wraps it again.
            Throw New Exception(String.Format("No se pudo establecer el origen de datos para los moldes con el siguiente error:{0}", ex.Message))
        End Try


    End Sub

    Private Sub LoadData()

        Try
            TemplateDataTable()
            ' The header table only holds rows of this operation; for example, OperationID 7 gives
            ' the filter "OperacionId=7".
            mobjBook = New CLS_BookDataset(CLS_PorCuentadeTercerosBAL.BookName, String.Format("OperacionId={0}", _OperationID))
            Dim serie As CLS_SerieInfo = (New CLS_SerieBAL).GetSeriesBySerie(Me.SerieName)
            mintBookId = serie.BookId

            Dim ope = New CLS_OperacionBAL().GetOperacion(serie, Me._OperationID)

            Dim complementos = New CLS_PorCuentadeTercerosBAL().GetComplementsByOperacionId(serie, Me._OperationID)

            ' One grid row per operation detail. The detail Id goes into ColStatus's field,
            ' Identificacion into ColDescription's and Descripcion into ColCode's.
            For Each dtl In ope.Detalle
                Dim newRow = datSeta.NewRow
                newRow(ColStatus.FieldName) = dtl.Id
                newRow(ColDescription.FieldName) = dtl.Identificacion
                newRow(ColCode.FieldName) = dtl.Descripcion
                newRow(GridColumn2.FieldName) = dtl.ValorUnitario
                newRow(GridColumn1.FieldName) = dtl.Importe

                Dim tercero As LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos.CLS_PorCuentadeTercerosInfo = Nothing
                If Not complementos Is Nothing Then
                    ' Matches a complement to its detail by ConceptoId; if there are several, Find
                    ' returns the first.
                    tercero = complementos.Find(Function(s) s.ConceptoId = dtl.Id)
                End If

                ' A match stores the complement Id and the flag 1. With no match the flag is 0 and
                ' TieneCuentadeTercero stays DBNull, which is what the edit and delete handlers
                ' test.
                If Not tercero Is Nothing Then
                    newRow("TieneCuentadeTercero") = tercero.Id
                    newRow(GridColumn3.FieldName) = 1
                Else
                    newRow(GridColumn3.FieldName) = 0
                End If

                datSeta.Rows.Add(newRow)
            Next
            ' Clearing the source first makes the grid rebind to the new table instead of keeping
            ' the old one.
            grdList.DataSource = Nothing
            grdList.DataSource = datSeta

        Catch ex As Exception
            Throw New Exception(String.Format("No se pudieron obtener los datos del formulario con el siguiente error:<BR> {0}", ex.Message))
        End Try

    End Sub

#End Region

#Region "Eventos del Formulario"

    ''' <summary>
    ''' Adds a complement for the focused detail, but only if exactly one row is selected and the
    ''' row has none yet.
    ''' </summary>
    Private Sub AddGridColumnClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tsbAgregar.ItemClick

        Try
            If viewList.SelectedRowsCount = 0 Then
                MessageBox.Show("Debe seleccionar un registro para desglosar.", "Cuenta de Terceros", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            If viewList.SelectedRowsCount > 1 Then
                MessageBox.Show(String.Format("Seleccione unicamente un {0} para visualizar el detalle.", "concepto"), "Cuenta de Terceros", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                viewList.ClearSelection()
                Exit Sub
            End If

            Dim rowData = viewList.GetFocusedDataRow()

            ' The column is a string column, so both DBNull and an empty string count as having no
            ' complement.
            If Not IsDBNull(rowData("TieneCuentadeTercero")) AndAlso Not rowData("TieneCuentadeTercero").Equals("") Then

                MessageBox.Show(String.Format("El {0} elegido ya cuenta con un complemento que desglosa la cuentas de terceros.", "concepto"), "Cuenta de Terceros", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                viewList.ClearSelection()
                Exit Sub
            End If

            Dim detalleId = CType(rowData("Id"), Integer)

            ' Builds the header row but only attaches it to the table if the dialog returns OK. On
            ' cancel the table is left unchanged. StatusId carries the detail Id, and together
            ' with OperacionId and FacturasId it is the key the edit and delete handlers search
            ' on.
            Dim row As DataRow = mobjBook.HeaderTable.NewRow
            row("ResourceName") = "PorCuentadeTerceros"
            row("OperacionId") = _OperationID
            row("FacturasId") = Me.mintBookId
            row("StatusId") = detalleId
            Using frm As New xFED110010
                frm.EditingRow = row
                If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    mobjBook.HeaderTable.Rows.Add(row)
                    mobjBook.Update()
                    LoadData()
                    viewList.RefreshData()
                    Windows.Forms.Application.DoEvents()
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("No se puedo establecer la Cuenta de Terceros con el siguiente error:<br>{0}", ex.Message), "Error", MessageBoxButtons.OK)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the existing complement of the focused detail for editing.
    ''' </summary>
    Private Sub EditGridColumnClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbsModificar.ItemClick

        Try
            If viewList.SelectedRowsCount = 0 Then
                MessageBox.Show("Seleccione un registro para visualizar la Cuenta de Terceros.", "Cuenta de Terceros", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            If viewList.SelectedRowsCount > 1 Then
                MessageBox.Show(String.Format("Seleccione unicamente un {0} para visualizar la Cuenta de Terceros.", "concepto"), "Cuenta de Terceros", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                viewList.ClearSelection()
                Exit Sub
            End If

            Dim rowData = viewList.GetFocusedDataRow()

            If IsDBNull(rowData("TieneCuentadeTercero")) Then
                MessageBox.Show(String.Format("El {0} elegido no cuenta con una Cuenta de Terceros establecida.", "concepto"), "Cuenta de Terceros", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                viewList.ClearSelection()
                Exit Sub
            End If

            Dim detalleId = CType(rowData("Id"), Integer)
            ' Finds the stored row by operation, book and detail, for example "OperacionId=7 and
            ' FacturasId=3 and StatusId=12", and takes the first match.
            Dim row As DataRow = mobjBook.HeaderTable.Select(String.Format("OperacionId={0} and FacturasId={1} and StatusId={2}", Me._OperationID, Me.mintBookId, detalleId))(0)
            Dim resourceId As Integer = row("ResourceId")

            Using ofrm As New xFED110010
                ofrm.EditingRow = row
                ' The dialog also receives the row's ResourceId as IdPagoTercero, which the add
                ' path does not supply.
                ofrm.IdPagoTercero = resourceId
                If ofrm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' The dialog edits the row in place, so Update alone saves the changes.
                    mobjBook.Update()
                    LoadData()
                    viewList.RefreshData()
                    Windows.Forms.Application.DoEvents()
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("No se puedo establecer la Cuenta de Terceros con el siguiente error:<br>{0}", ex.Message), "Error", MessageBoxButtons.OK)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the complement of the focused detail after the user confirms.
    ''' </summary>
    Private Sub DeleteGridColumnClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tsbEliminar.ItemClick

        Try
            If viewList.SelectedRowsCount = 0 Then
                MessageBox.Show("Debe seleccionar un registro para eliminar.", "Cuenta de Terceros", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            If viewList.SelectedRowsCount > 1 Then
                MessageBox.Show(String.Format("Seleccione unicamente un {0} para eliminar la Cuenta de Terceros.", "concepto"), "Cuenta de Terceros", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                viewList.ClearSelection()
                Exit Sub
            End If

            Dim rowData = viewList.GetFocusedDataRow()

            If IsDBNull(rowData("TieneCuentadeTercero")) Then
                MessageBox.Show(String.Format("El {0} elegido no cuenta con una Cuenta de Terceros establecida.", "concepto"), "Cuenta de Terceros", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                viewList.ClearSelection()
                Exit Sub
            End If

            Dim detalleId = CType(rowData("Id"), Integer)
            Dim row As DataRow = mobjBook.HeaderTable.Select(String.Format("OperacionId={0} and FacturasId={1} and StatusId={2}", Me._OperationID, Me.mintBookId, detalleId))(0)

            If Not row Is Nothing Then
                Dim result = MessageBox.Show("¿Está seguro de que desea eliminar el registro seleccionado?", "Cuenta de Terceros", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = Windows.Forms.DialogResult.Yes Then
                    ' Delete only marks the row. The following Update sends the deletion, and
                    ' LoadData then shows the detail again with flag 0.
                    row.Delete()
                    mobjBook.Update()
                    LoadData()
                    viewList.RefreshData()
                    Windows.Forms.Application.DoEvents()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("No se puedo eliminar la Cuenta de Terceros con el siguiente error:<br>{0}", ex.Message), "Error", MessageBoxButtons.OK)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the form's Name in the status bar and fills the grid. Load errors are shown to the
    ''' user, not thrown.
    ''' </summary>
    Private Sub xFED110010_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Try
            FormNameBarStaticItem.Caption = Name

            LoadData()


        Catch ex As Exception
            MessageBox.Show(String.Format("No se pudo cargar la información al abrir el formulario con el siguiente error:<br>{0}", ex.Message), "Error", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub ebcImpuestosTraslado_Click(sender As Object, e As EventArgs) Handles RibbonControl.Click

    End Sub

#End Region

End Class
