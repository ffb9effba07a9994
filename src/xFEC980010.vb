' Shows, in a grid, the records that a CLS_BookDataset loads for one operation ID, and lets the
' user add, edit or delete them, or open an initial-amounts form for the focused one. Load fills
' the dataset and binds its HeaderTable to the grid. The add, edit and delete handlers change rows
' of that same table, call Update to save them and then refresh the grid. Every handler clears
' bEnableEvents on entry and restores it in Finally, together with the status message and the
' cursor, so a second event arriving meanwhile is ignored. OperationID must be set before the form
' loads, because Load reads it only once.
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.WinForms

Public Class xFEC980010
    Inherits eBookGeneralRibbonForm

    Private _MyBook As CLS_BookDataset
    Private mOperationID As Integer

    Property OperationID() As Integer
        Get
            Return mOperationID
        End Get
        Set(ByVal value As Integer)
            mOperationID = value
        End Set
    End Property

    Private Sub xForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' bStart is cleared here, so the loading below runs at most once per form instance even if
        ' Load fires again.
        If Not bStart Then Return
        bStart = False

        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        Try
            SetProgramMessage(My.Resources.CargandoAgrupadores)
            ' mOperationID fills the SQL template taken from the resources. This value decides
            ' which rows the dataset loads for the whole life of the form.
            _MyBook = New CLS_BookDataset(CLS_EntidadBAL.BookName, String.Format(My.Resources.SqlPlantCuenContaXagrupador, mOperationID))

            'Cargar Tablas del Libro en el Controlador de vistas
            Grid.DataSource = _MyBook.HeaderTable

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    Private Sub xFormAgregra(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        Try
            SetProgramMessage(My.Resources.CreandoAgrupador)

            ' NewRow creates a row that is not yet in the table. The row is added only after the
            ' dialog returns OK, so cancelling leaves the table and the database untouched.
            Dim ObjRow As DataRow = _MyBook.HeaderTable.NewRow()
            ' The grouping field is preset to the form's operation ID, so the dialog edits a row
            ' that already belongs to the loaded operation.
            ObjRow(CLS_EntidadBAL.Cmpo_AgrupadorID) = mOperationID
            Using Ventana As New xFEC990010()
                Ventana.EditingRow = ObjRow
                If (Ventana.ShowDialog(Me) = DialogResult.OK) Then
                    _MyBook.HeaderTable.Rows.Add(ObjRow)
                    _MyBook.Update()
                    GridView.RefreshData()
                    Application.DoEvents()
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    Private Sub xFormModificar(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        Try
            SetProgramMessage(My.Resources.CargandoAgrupador)
            If Not GridView.GetFocusedDataRow Is Nothing Then
                Dim ObjRow As DataRow = GridView.GetFocusedDataRow
                If Not ObjRow Is Nothing Then
                    Using ventana As New xFEC990010
                        ' The dialog receives the bound row itself rather than a copy, so Update
                        ' saves whatever the dialog changed in that row.
                        ventana.EditingRow = ObjRow
                        If (ventana.ShowDialog(Me) = DialogResult.OK) Then
                            _MyBook.Update()
                            GridView.RefreshData()
                            Application.DoEvents()
                        End If
                    End Using
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    Private Sub xFormEliminar(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        Try 'borrar
            SetProgramMessage(My.Resources.EliinandoAgrupador)
            If Not GridView.GetFocusedDataRow Is Nothing Then
                Dim ObjRow As DataRow = GridView.GetFocusedDataRow

                If Not ObjRow Is Nothing Then
                    If (MessageBox.Show(My.Resources.ElimiraAgrupador, String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                        ' Delete only marks the row as deleted. The next Update call sends the
                        ' removal to the database.
                        ObjRow.Delete()
                        _MyBook.Update()
                        GridView.RefreshData()
                        Application.DoEvents()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    Private Sub xForm_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        ' A double-click on the grid is routed through the edit button, so it passes through the
        ' same bEnableEvents guard and edit logic.
        BarButtonItem2.PerformClick()
    End Sub

    Private Sub xFormMontosIniciales(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        Try
            SetProgramMessage(My.Resources.CargandoMontosInicialesCuentas)
            If Not GridView.GetFocusedDataRow Is Nothing Then
                Dim ObjRow As DataRow = GridView.GetFocusedDataRow
                If Not ObjRow Is Nothing Then
                    ' This local variable hides the form's OperationID property. Its value comes
                    ' from the focused row's grouping field, not from mOperationID.
                    Dim OperationID As Integer = CInt(ObjRow(CLS_EntidadBAL.Cmpo_AgrupadorID))
                    Dim objBook As CLS_Book = New CLS_Book()
                    objBook.GetBook(CLS_ContabilidadBAL.BookName)

                    Using xFecForm As New xFEC1000010()
                        xFecForm.OperationID = OperationID
                        xFecForm.ShowDialog()
                    End Using
                End If
            Else
                ' This message appears only when no row is focused. In that case, nothing else in
                ' the handler runs.
                MessageBox.Show(My.Resources.ERRORAgrupadoEspecifico, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

End Class
