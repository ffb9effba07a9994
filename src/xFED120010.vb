' Shows the header rows of a data book filtered by the third-party payment ID, and lets the user
' add, edit or delete one row at a time through the xFED130010 dialog. Load builds the shared
' eBook and binds its header table to the grid. Each button handler then changes the table, saves
' with eBook.Update and refreshes the grid. IDPagoTercero must be set before the form loads,
' because the filter is built from it then.
Imports System.Data
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

Public Class xFED120010
    ''' <summary>
    ''' Created in Load and used by every button handler; if Load fails it stays Nothing, and the
    ''' handlers' errors end in their message boxes.
    ''' </summary>
    Private eBook As CLS_BookDataset
    Private pIDPagoTercero As Short

    Public Property IDPagoTercero As Short
        Get
            Return pIDPagoTercero
        End Get
        Set(value As Short)
            pIDPagoTercero = value
        End Set
    End Property

    Private Sub xFED120010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The payment ID is inserted into the WhereHead format string, so only that payment's
            ' header rows are loaded.
            eBook = New CLS_BookDataset(CLS_PartesTercerosBAL.BookName, String.Format(CLS_PartesTercerosBAL.WhereHead, pIDPagoTercero))
            GridControl1.DataSource = eBook.HeaderTable
        Catch objException As Exception
            MessageBox.Show(String.Format("Error al cargar mensaje{0}", objException.Message), "Información", MessageBoxButtons.OK)

        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAdd.ItemClick
        Try
            ' NewRow gives a detached row with the table's columns; it joins the table only at
            ' Rows.Add, so cancelling the dialog simply drops it.
            Dim nRow As DataRow = eBook.HeaderTable.NewRow
            nRow(CLS_PartesTercerosBAL.ColHeadID) = pIDPagoTercero
            Using fl = New xFED130010()
                fl.EditingRow = nRow

                ' The row is added and saved only when the dialog returns OK.
                If fl.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    eBook.HeaderTable.Rows.Add(nRow)
                    eBook.Update()
                    GridView1.RefreshData()
                    Application.DoEvents()
                End If
            End Using
        Catch objException As Exception
            MessageBox.Show(String.Format("Al agregar parte comercial{0}", objException.Message), "Información", MessageBoxButtons.OK)
        End Try

     End Sub

    Private Sub btnUpdate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnUpdate.ItemClick
        Try
            Dim EditingRow As DataRow = GridView1.GetFocusedDataRow()

            ' A focused row with no ID is treated as no valid selection.
            If IsDBNull(EditingRow(CLS_PartesTercerosBAL.ColHeadID)) Then
                MessageBox.Show(String.Format("Por favor seleccione una {0}", "Parte"), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                GridView1.ClearSelection()
            Else
                Dim EditingRowID = CType(EditingRow(CLS_PartesTercerosBAL.ColHeadID), Integer)
                ' Select returns the matching rows and (0) takes the first, so the dialog edits
                ' the same DataRow that eBook will save.
                Dim objEditingRow = eBook.HeaderTable.Select(String.Format(CLS_PartesTercerosBAL.WhereByID, EditingRowID))(0)
                Using fl = New xFED130010()
                    fl.EditingRow = objEditingRow
                    fl.IdParte = EditingRowID
                    ' The dialog changes objEditingRow in place, so on OK only Update is needed to
                    ' send the changes.
                    If fl.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        eBook.Update()
                        GridView1.RefreshData()
                        Application.DoEvents()
                    End If
                End Using
            End If
        Catch objException As Exception
            MessageBox.Show(String.Format("Al modificar parteabc{0}", objException.Message), "Información", MessageBoxButtons.OK)
        End Try

    End Sub


    Private Sub btnDelete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDelete.ItemClick
        Try
            ' Exactly one row must be selected, but the row deleted is the one found from the
            ' focused row's ID.
            If GridView1.SelectedRowsCount = 0 Then
                MessageBox.Show("Por favor seleccione una Parte", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf GridView1.SelectedRowsCount > 1 Then
                MessageBox.Show(String.Format("Por favor seleccione solo una {0}", "Parte"), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                GridView1.ClearSelection()
            Else
                Dim iRowIndex As Integer
                iRowIndex = CInt(GridView1.GetFocusedDataRow()(CLS_PartesTercerosBAL.ColHeadID))
                Dim nRow As DataRow = eBook.HeaderTable.Select(String.Format(CLS_PartesTercerosBAL.WhereByID, iRowIndex))(0)
                If Not nRow Is Nothing Then
                    If MessageBox.Show("¿Realmente desea eliminar este Parte?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' Delete marks the row as deleted; Update then removes it from the store,
                        ' and RefreshData drops it from the grid.
                        nRow.Delete()
                        eBook.Update()
                        GridView1.RefreshData()
                        Application.DoEvents()
                    End If
                End If
            End If
        Catch objException As Exception
            MessageBox.Show(String.Format("Al eliminar Parte{0}", objException.Message), "Información", MessageBoxButtons.OK)
        End Try

    End Sub
    End Class
