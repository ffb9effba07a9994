' Shows and maintains the payment rows of one operation. On first load it creates a book dataset
' filtered by OperationID and binds its header table to the grid. The toolbar handlers add, edit
' or delete rows in that table, and each change is followed by Update on the dataset and a grid
' refresh. New and edited rows go through the modal xFEC1050010 dialog, and changes are only saved
' when it returns OK. Every handler shares the bEnableEvents flag as a guard: it is cleared on
' entry and restored in Finally. All of them depend on _BookDataSet having been created by the
' load handler.
Imports System.Windows.Forms
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

Public Class xFEC1040010


#Region "PROPIEDADES"

    ''' <summary>
    ''' Set by the caller before the form loads, it builds the dataset filter and is written into
    ''' every new row.
    ''' </summary>
    Public Property OperationID As Integer
    Public Property BookID As Integer

#End Region

#Region "VARIABLES"

    ''' <summary>
    ''' Libro Contable
    ''' </summary>
    Private _BookDataSet As CoreFoundation.eBook.BusinessLayer.CLS_BookDataset

#End Region

#Region "EVENTOS"

    ''' <summary>
    ''' Setup runs only once, because bStart is cleared before any work. If bEnableEvents is false
    ''' at that moment, setup is skipped and will not be retried. For an OperationID of 7, the
    ''' filter passed to the dataset is "OperationID = 7".
    ''' </summary>
    Private Sub xFEC1040010_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Try

                    'Mensaje
                    SetProgramMessage("Cargando datos, por favor espere ....")

                    'Iniciar Libro Contable
                    _BookDataSet = New CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(CLS_RecepcionPagosBAL.BookName3, String.Format("OperationID = {0}", OperationID))


                    'Asignar Libro Contable
                    Me.GridControlPagos.DataSource = _BookDataSet.HeaderTable


                Catch ex As Exception
                    ' Errors are shown to the user and not rethrown, so the form stays open with
                    ' whatever was bound.
                    MessageBox.Show(ex.Message)
                Finally
                    ' The status message is cleared and the guard reopened whether loading
                    ' succeeded or failed, so the buttons respond afterwards.
                    SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default
                    bEnableEvents = True
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Creates a detached row and lets the dialog fill it. The row is attached to HeaderTable only
    ''' when the dialog returns OK; on any other result it is dropped and neither the table nor the
    ''' store changes.
    ''' </summary>
    Private Sub bt_nuevoPago_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bt_nuevoPago.ItemClick

        'Validar si debe proceder
        If bEnableEvents Then
            bEnableEvents = False
            Try

                'Mensaje
                SetProgramMessage("Agregar Nuevo Pago, por favor espere ....")

                'Crear nueva fila
                Dim _newRow As DataRow = _BookDataSet.HeaderTable.NewRow

                ' Set before the dialog opens so the new payment belongs to this form's operation
                ' and matches the load filter.
                _newRow.Item("OperationID") = OperationID

                'Editar Recepcion Pagos
                Using _Dialog As New xFEC1050010


                    ' The dialog receives this same row object, and the code reads nothing back,
                    ' so whatever the dialog writes into it is what gets added.
                    _Dialog.EditingRow = _newRow


                    'Mostrar Dialogo
                    If _Dialog.ShowDialog(Me) = DialogResult.OK Then

                        'Agregar a la Tabla
                        _BookDataSet.HeaderTable.Rows.Add(_newRow)

                        'Actualizar
                        _BookDataSet.Update()

                        'Actualizar
                        Me.GridView1.RefreshData()

                        'Manejo de eventos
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
        End If

    End Sub

    ''' <summary>
    ''' The focused row is part of the bound table, so an OK result only needs Update and a refresh;
    ''' nothing is re-added. When no row is focused, the handler does nothing beyond the status
    ''' message.
    ''' </summary>
    Private Sub bt_editarPago_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bt_editarPago.ItemClick

        'Validar si debe proceder
        If bEnableEvents Then
            bEnableEvents = False
            Try

                'Mensaje
                SetProgramMessage("Modificar Pago, por favor espere ....")

                'Validar Fila Seleccionada
                If Me.GridView1.GetFocusedDataRow IsNot Nothing Then

                    'Obtener Fila Seleccionada
                    Dim _editingRow = Me.GridView1.GetFocusedDataRow

                    'Validar 
                    If _editingRow IsNot Nothing Then

                        'Editar Recepcion Pagos
                        Using _Dialog As New xFEC1050010

                            'Asignar Fila
                            _Dialog.EditingRow = _editingRow

                            'Mostrar Dialogo
                            If _Dialog.ShowDialog(Me) = DialogResult.OK Then

                                'actualizar
                                _BookDataSet.Update()

                                'Actualizar
                                Me.GridView1.RefreshData()

                                'Manejo de eventos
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
        End If
    End Sub

    ''' <summary>
    ''' Delete marks the bound row for deletion so that the following Update can pass the removal on
    ''' to the dataset. Declining the prompt leaves the table untouched.
    ''' </summary>
    Private Sub bt_eliminarPago_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bt_eliminarPago.ItemClick

        'Validar si debe proceder
        If bEnableEvents Then
            bEnableEvents = False
            Try

                'Mensaje
                SetProgramMessage("Eliminar, por favor espere ....")

                'Validar Fila Seleccionada
                If Me.GridView1.GetFocusedDataRow IsNot Nothing Then
                    'Obtener Fila Seleccionada
                    Dim _editingRow = Me.GridView1.GetFocusedDataRow

                    'Validar 
                    If _editingRow IsNot Nothing Then

                        'Confirmacion
                        If MessageBox.Show("¿Deseas eliminar este elemento?", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                            'Eliminar
                            _editingRow.Delete()

                            'Actualizar
                            _BookDataSet.Update()

                            'Actualizar
                            Me.GridView1.RefreshData()

                            'Aplicar Cambios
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
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Double-clicking the grid runs the edit button's handler, so the same guard, dialog and save
    ''' path apply.
    ''' </summary>
    Private Sub GridControlParridasFiscales_DoubleClick(sender As Object, e As EventArgs) Handles GridControlPagos.DoubleClick
        bt_editarPago.PerformClick()
    End Sub

End Class
