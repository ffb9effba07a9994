' Shows the header rows of one book dataset for the current operation in a grid, and lets the user
' add, edit or delete rows through the xFEC1110010 dialog, saving each change at once with Update.
' OperationID must be set before the form loads, because Load builds the dataset with a filter on
' it. Each handler first checks bEnableEvents, clears it while it works and sets it again in
' Finally, so a click during a save is ignored. Errors are shown in a message box, and the status
' text and cursor are always reset.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

Public Class xFEC1100010

#Region " FIELDS REGION"

    ''' <summary>
    ''' Created once in Load. The add, modify and delete handlers then change its HeaderTable and
    ''' save it with Update.
    ''' </summary>
    Private mBookDataset As CoreFoundation.eBook.BusinessLayer.CLS_BookDataset
    ''' <summary>
    ''' Used in two places: as the filter value when loading, and as the OperationID stamped on each
    ''' new row. For example, a value of 7 loads only the rows that match "OperationID = 7".
    ''' </summary>
    Private mOperationID As Integer
    Private mBookID As Integer

#End Region 'FIELDS REGION

#Region " PROPERTIES REGION "

    Public Property OperationID() As Integer
        Get
            Return mOperationID
        End Get
        Set(value As Integer)
            mOperationID = value
        End Set
    End Property
    Public Property BookID() As Integer
        Get
            Return mBookID
        End Get
        Set(value As Integer)
            mBookID = value
        End Set
    End Property

#End Region 'PROPERTIES REGION

#Region " CONSTRUCTOR REGION "

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

    End Sub

#End Region 'CONSTRUCTOR REGION

#Region " EVENT HANDLERS REGION "

    ''' <summary>
    ''' bStart makes the dataset load only the first time Load runs. bEnableEvents stops the other
    ''' handlers from running while loading is in progress.
    ''' </summary>
    Private Sub xFEC1100010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.bStart Then
            Me.bStart = False
            If Me.bEnableEvents Then
                Me.bEnableEvents = False
                Try
                    Me.SetProgramMessage("Cargando datos...")
                    ' The operation filter is put together here. If OperationID was never set, it
                    ' stays 0 and the filter becomes "OperationID = 0".
                    Me.mBookDataset = New CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(CLS_RecepcionPagosBAL.BookName6, String.Format("OperationID = {0}", Me.mOperationID))
                    Me.gcSucursales.DataSource = Me.mBookDataset.HeaderTable
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    Me.SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default
                    Me.bEnableEvents = True
                End Try
            End If
        End If
    End Sub

    Private Sub bbiNuevo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNuevo.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage("Agregando tablas de uso génerico...")
                Dim newRow As DataRow
                ' NewRow gives a row with the table's columns but not yet in the table. It is
                ' added to Rows only when the dialog returns OK, so Cancel leaves the table
                ' unchanged.
                newRow = Me.mBookDataset.HeaderTable.NewRow()
                ' The operation link is set before the dialog opens, so the editor works on a row
                ' that already belongs to this operation.
                newRow("OperationID") = Me.mOperationID
                Using x As New xFEC1110010
                    x.EditingRow = newRow
                    If x.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        Me.mBookDataset.HeaderTable.Rows.Add(newRow)
                        ' Update writes the pending changes in the dataset, here the new row, to
                        ' the data store.
                        Me.mBookDataset.Update()
                        Me.gvSucursales.RefreshData()
                        ' Lets the grid repaint with the refreshed data before Finally clears the
                        ' status message.
                        Application.DoEvents()
                    End If
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub bbiModificar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiModificar.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage("Modificando tablas de uso génerico...")
                ' GetFocusedDataRow returns Nothing when no data row has focus, for example in an
                ' empty grid, and then the handler does nothing.
                If Me.gvSucursales.GetFocusedDataRow IsNot Nothing Then
                    Dim dr As DataRow = Me.gvSucursales.GetFocusedDataRow
                    If dr IsNot Nothing Then
                        Using x As New xFEC1110010
                            ' The dialog is given the live row shown in the grid, so when it
                            ' returns OK, Update saves whatever the dialog changed in that row.
                            x.EditingRow = dr
                            If x.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                Me.mBookDataset.Update()
                                Me.gvSucursales.RefreshData()
                                Application.DoEvents()
                            End If
                        End Using
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub bbiEliminar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiEliminar.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage("Eliminando tablas de uso génerico...")
                If Me.gvSucursales.GetFocusedDataRow IsNot Nothing Then
                    Dim dr As DataRow = Me.gvSucursales.GetFocusedDataRow
                    If dr IsNot Nothing Then
                        If MessageBox.Show("¿Confirma la eliminación de las tablas de uso génerico " + _
                                "seleccionada(s)?", _
                                "Mensaje", _
                                MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ' Delete only marks the row as deleted. The Update that follows sends
                            ' the deletion, and the refresh then takes the row out of the grid.
                            dr.Delete()
                            Me.mBookDataset.Update()
                            Me.gvSucursales.RefreshData()
                            Application.DoEvents()
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub gcSucursales_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcSucursales.DoubleClick
        ' Double-clicking runs the same path as the Modify button, including its bEnableEvents
        ' check and its focused-row check.
        Me.bbiModificar.PerformClick()
    End Sub

#End Region 'EVENT HANDLERS REGION

End Class
