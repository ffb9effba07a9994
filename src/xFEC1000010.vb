' A form that lists the header rows of a book dataset for one operation and lets the user add,
' edit and delete them. Load builds the dataset once and binds its HeaderTable to the grid. Each
' toolbar handler clears bEnableEvents while it works, shows a status message, and writes changes
' back with Dataset.Update. Its Finally block then resets the message, the cursor and the flag.
' OperationID must be set before the form loads, because both the filter and new rows use it.
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Public Class xFEC1000010
    ''' <summary>
    ''' Created once in Load; every toolbar handler reads its HeaderTable and calls Update on it.
    ''' </summary>
    Private Dataset As CoreFoundation.eBook.BusinessLayer.CLS_BookDataset
    ''' <summary>
    ''' For example, OperationID = 5 loads only rows matching "ID_DMR = 5" and stamps new rows with
    ''' ID_DMR 5.
    ''' </summary>
    Public Property OperationID As Integer
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub xFEC1000010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' bStart is cleared before the work starts, so a later Load event does not rebuild or
        ' rebind the dataset.
        If bStart Then
            bStart = False
            ' While bEnableEvents is False, the other handlers skip their work, so their actions
            ' cannot overlap. Finally restores it even when loading throws.
            If bEnableEvents Then
                bEnableEvents = False
                Try
                    SetProgramMessage("Cargando Archivo , espere por favor...")
                    Dataset = New eBook.BusinessLayer.CLS_BookDataset(CLS_ContabilidadBAL.BookName, $"ID_DMR = {OperationID}")
                    GridControl1.DataSource = Dataset.HeaderTable
                Catch ex1 As Exception
                    MessageBox.Show(ex1.Message)
                Finally
                    SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default
                    bEnableEvents = True
                End Try
            End If
        End If
    End Sub
    Private Sub OPE_ADD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OPE_ADD.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                SetProgramMessage("Insertando Registro , espere por favor...")
                ' NewRow gives a detached row with the table's columns. It joins the table only
                ' through Rows.Add, so a cancelled dialog leaves the table unchanged.
                Dim row As DataRow = Dataset.HeaderTable.NewRow
                row("ID_DMR") = OperationID
                Using MyForm As New xFEC1010010
                    MyForm.EditingRow = row
                    ' The dialog fills in the row's fields; only an OK result adds the row and
                    ' saves it.
                    If MyForm.ShowDialog(Me) = DialogResult.OK Then
                        Dataset.HeaderTable.Rows.Add(row)
                        Dataset.Update()
                        GridView1.RefreshData()
                        Application.DoEvents()
                    End If
                End Using
            Catch ex1 As Exception
                MessageBox.Show(ex1.Message)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub
    Private Sub OPE_EDIT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OPE_EDIT.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                SetProgramMessage("Modificando Registro , espere por favor...")
                ' GetFocusedDataRow returns Nothing when no row is focused, and in that case
                ' nothing is edited.
                If GridView1.GetFocusedDataRow() IsNot Nothing Then
                    Dim row As DataRow = GridView1.GetFocusedDataRow
                    If row IsNot Nothing Then
                        Using MyForm As New xFEC1010010
                            MyForm.EditingRow = row
                            If MyForm.ShowDialog(Me) = DialogResult.OK Then
                                ' The dialog edits the bound row in place, so Update sends those
                                ' changed values to the store.
                                Dataset.Update()
                                GridView1.RefreshData()
                                Application.DoEvents()
                            End If
                        End Using
                    End If
                End If
            Catch ex1 As Exception
                MessageBox.Show(ex1.Message)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub
    Private Sub OPE_DEL_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OPE_DEL.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                SetProgramMessage("Borrando Registro , espere por favor...")
                If GridView1.GetFocusedDataRow() IsNot Nothing Then
                    Dim row As DataRow = GridView1.GetFocusedDataRow
                    If row IsNot Nothing Then
                        If MessageBox.Show("Está seguro de querer borrar esta Información ?." & vbNewLine & "Esta operación es irreversible!", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            ' Delete marks the row as deleted rather than dropping it, so the
                            ' following Update can send the deletion to the store.
                            row.Delete()
                            Dataset.Update()
                            GridView1.RefreshData()
                            Application.DoEvents()
                        End If
                    End If
                End If
            Catch ex1 As Exception
                MessageBox.Show(ex1.Message)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        ' A double-click goes through the edit handler, so the same focused-row checks and
        ' bEnableEvents guard apply.
        OPE_EDIT.PerformClick()
    End Sub
End Class
