' Lists the payment rows for the current OperationID in a grid and lets the user add, edit and
' delete them through the xFEC1090010 dialog. On load, a book dataset is built with a filter on
' PayrollsTotal_PayrollID, and its header table is bound to the grid. Each ribbon handler then
' changes that same table, calls Update to persist it and refreshes the view. Every handler clears
' bEnableEvents while it works and restores it in Finally, so an event arriving mid-operation is
' skipped. Errors are shown in a message box rather than thrown.
Imports LORVAVEX.MINETRA.CoreFoundation

Public Class xFEC1080010

#Region "Properties"

    ''' <summary>
    ''' Must be set before the form loads, because both the load filter and every new row take their
    ''' payroll key from it.
    ''' </summary>
    Public Property OperationID As Integer
    Public Property BookID As Integer

#End Region

#Region "Form Components"

    Private Sub xFEC1080010_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The body runs only while bStart is true, and clearing it first means a later Load event
        ' will not rebuild the dataset.
        If bStart Then

            bStart = False

            If bEnableEvents Then
                bEnableEvents = False

                Try

                    SetProgramMessage("Cargando Pagos...")

                    ' The filter is plain text. For example, OperationID 42 yields
                    ' "PayrollsTotal_PayrollID =42", so only that operation's payments are
                    ' fetched.
                    pagostable = New eBook.BusinessLayer.CLS_BookDataset(BusinessLayer.Complementos.CLS_RecepcionPagosBAL.BookName5,
                                                    String.Format("PayrollsTotal_PayrollID ={0}", OperationID))

                    PagoGrid.DataSource = pagostable.HeaderTable

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    SetProgramMessage(String.Empty)
                    Cursor = Cursors.Default
                    bEnableEvents = True
                End Try

            End If

        End If

    End Sub

#End Region

#Region "Ribbon Components"
    Private Sub RibbonAdd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibbonAdd.ItemClick

        If bEnableEvents Then
            bEnableEvents = False
            Try

                SetProgramMessage("Agregando Pago")

                Dim _r As DataRow
                ' NewRow gives a detached row with the table's columns, so cancelling the dialog
                ' leaves the table untouched.
                _r = pagostable.HeaderTable.NewRow

                ' Sets the row's key so the new payment matches the load filter and stays visible
                ' after refresh.
                _r.Item("PayrollsTotal_PayrollID") = OperationID

                Using _f As New xFEC1090010
                    _f.EditingRow = _r
                    If _f.ShowDialog(Me) = DialogResult.OK Then
                        ' The row must be in the table before Update, so that it is in the Added
                        ' state and gets inserted.
                        pagostable.HeaderTable.Rows.Add(_r)
                        pagostable.Update()
                        PagoGridView.RefreshData()
                        Application.DoEvents()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                SetProgramMessage(String.Empty)
                Cursor = Cursors.Default
                bEnableEvents = True
            End Try

        End If

    End Sub

    Private Sub RibbonSaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibbonSaveItem.ItemClick

        If bEnableEvents Then
            bEnableEvents = False
            Try

                SetProgramMessage("Actualizando información")

                ' With no focused row, for example on an empty grid, nothing is edited and only
                ' the status message flashes.
                If Not PagoGridView.GetFocusedDataRow() Is Nothing Then

                    Dim _r As DataRow
                    _r = PagoGridView.GetFocusedDataRow()

                    If _r IsNot Nothing Then
                        Using _f As New xFEC1090010
                            _f.EditingRow = _r
                            If _f.ShowDialog(Me) = DialogResult.OK Then
                                ' The dialog works on the grid's own row, so Update writes
                                ' whatever it changed.
                                pagostable.Update()
                                PagoGridView.RefreshData()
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

    Private Sub RibbonDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RibbonDelete.ItemClick

        If bEnableEvents Then
            bEnableEvents = False
            Try

                SetProgramMessage("Eliminando Pago")

                If Not PagoGridView.GetFocusedDataRow() Is Nothing Then

                    Dim _r As DataRow
                    _r = PagoGridView.GetFocusedDataRow()

                    If _r IsNot Nothing Then
                        If MessageBox.Show("¿Está Seguro de Querer Borrar el Registro Actual?", "Borrando Registros Actuales del Libro", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            ' Delete only marks the row. The following Update is what removes it
                            ' from the store.
                            _r.Delete()
                            pagostable.Update()
                            PagoGridView.RefreshData()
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

#Region "Grid Components"
    Private Sub PagoGrid_DoubleClick(sender As Object, e As EventArgs) Handles PagoGrid.DoubleClick
        ' Routes through the edit handler so its bEnableEvents guard and error handling apply here
        ' too.
        RibbonSaveItem.PerformClick()
    End Sub

#End Region

#Region "Objects"
    ''' <summary>
    ''' Shared by all handlers and assigned only in Load, so the ribbon actions rely on Load having
    ''' succeeded.
    ''' </summary>
    Dim pagostable As CoreFoundation.eBook.BusinessLayer.CLS_BookDataset


#End Region


End Class
