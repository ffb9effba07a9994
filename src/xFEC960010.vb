' Shows and maintains the header rows of one book dataset, limited to a single operation ID. The
' load handler builds the dataset once, filtered on EFA_OperationID, and binds its HeaderTable to
' the grid. The add, edit and delete buttons then change rows in that same table and push each
' change with Update before refreshing the grid. Every handler sets bEnableEvents to False on
' entry and restores it in Finally, so an event that arrives while another runs is ignored.
' OperationID must be set before the form loads, since it drives both the filter and the default
' value of new rows.
#Region "Imports"

Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

#End Region

Public Class xFEC960010

#Region "Properties"

    ''' <summary>
    ''' Created in the load handler and used by every button handler; if loading failed it stays
    ''' Nothing, and touching HeaderTable throws, which the handler's Catch reports as a message.
    ''' </summary>
    Private _BookDataset As CLS_BookDataset

    ''' <summary>
    ''' Set by the caller before the form is shown; it is the only input that decides which rows are
    ''' loaded and which operation new rows belong to.
    ''' </summary>
    Public Property OperationID As Integer

#End Region

#Region "Methods"

    Private Sub xFEC960010_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' bStart lets the body run only on the first Load; it is cleared before any other step, so
        ' a later Load does nothing.
        If Me.bStart Then
            Me.bStart = False
            If Me.bEnableEvents Then
                Me.bEnableEvents = False

                Try

                    Me.SetProgramMessage("Consultando información de libro")

                    ' The filter is built as text, so an OperationID of 25 gives "EFA_OperationID
                    ' = 25".
                    Me._BookDataset = New CLS_BookDataset(LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos.CLS_INEBAL.BookName, String.Format("EFA_OperationID = {0}", Me.OperationID))

                    Me.GridControl1.DataSource = Me._BookDataset.HeaderTable

                Catch ex As Exception

                    MessageBox.Show(ex.Message)

                Finally

                    ' Runs on success and on failure alike, so the status text, the cursor and the
                    ' event guard are reset either way.
                    Me.SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default
                    Me.bEnableEvents = True

                End Try
            End If
        End If

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick

        If Me.bEnableEvents Then
            Me.bEnableEvents = False

            Try

                Me.SetProgramMessage("Adicionando movimientos")

                ' NewRow only creates a detached row with the table's columns; it joins the table
                ' at Rows.Add, so cancelling the dialog leaves the table unchanged.
                Dim NewRow As System.Data.DataRow = Me._BookDataset.HeaderTable.NewRow

                ' Defaults are filled before the dialog opens, and the operation ID matches the
                ' load filter, so the saved row stays visible in this grid.
                NewRow("EFA_ComprobanteFiscal") = "AUTOMATICA"
                NewRow("EFA_OperationID") = Me.OperationID

                Using frm As New xFEC970010

                    frm.EditingRow = NewRow

                    If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                        ' The row is added only after OK, and the Update that follows writes the
                        ' pending insert through the dataset.
                        Me._BookDataset.HeaderTable.Rows.Add(NewRow)

                        Me._BookDataset.Update()

                        Me.GridView1.RefreshData()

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

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick


        If Me.bEnableEvents Then
            Me.bEnableEvents = False

            Try

                Me.SetProgramMessage("Editando movimientos")

                If Me.GridView1.GetFocusedDataRow() IsNot Nothing Then
                    Dim EditingRow As System.Data.DataRow = Me.GridView1.GetFocusedDataRow()
                    If EditingRow IsNot Nothing Then
                        Using frm As New xFEC970010

                            frm.EditingRow = EditingRow

                            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                                ' The dialog edits the bound row in place, so only Update and a
                                ' grid refresh are needed here.
                                Me._BookDataset.Update()

                                Me.GridView1.RefreshData()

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

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick

        If Me.bEnableEvents Then
            Me.bEnableEvents = False

            Try

                Me.SetProgramMessage("Eliminando movimientos")

                If Me.GridView1.GetFocusedDataRow IsNot Nothing Then
                    Dim EditingRow As System.Data.DataRow = Me.GridView1.GetFocusedDataRow
                    If EditingRow IsNot Nothing Then
                        If MessageBox.Show("El registro se eliminará de forma permanente, ¿desea continuar?", "eFacturas", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ' Delete only marks the row; the following Update removes it from
                            ' storage, and both happen only after the user answers Yes.
                            EditingRow.Delete()
                            Me._BookDataset.Update()
                            Me.GridView1.RefreshData()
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

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick

        ' A grid double-click raises the edit button's click, reusing its guard, its focused-row
        ' check and its dialog.
        Me.BarButtonItem2.PerformClick()

    End Sub


    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick

        If Me.bEnableEvents Then
            Me.bEnableEvents = False

            Try

                Me.SetProgramMessage("Editando movimiento contable")

                If Me.GridView1.GetFocusedDataRow() IsNot Nothing Then
                    Dim EditingRow As System.Data.DataRow = Me.GridView1.GetFocusedDataRow()
                    If EditingRow IsNot Nothing Then


                        ' The ID comes from the focused row rather than the form property; CInt
                        ' throws if the column holds DBNull, and the Catch then shows the message.
                        Dim OperacionID As Integer = CInt(EditingRow.Item("EFA_OperationID"))

                        Dim mBook As New CLS_Book

                        mBook.GetBook(LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos.CLS_EntidadBAL.BookName)

                        Using frm As New xFEC980010

                            frm.OperationID = OperacionID

                            ' The dialog's result is not checked, and this grid is not refreshed
                            ' after it closes.
                            frm.ShowDialog()

                        End Using

                    End If
                Else

                    ' Only this handler warns when no row is focused; the edit and delete handlers
                    ' just do nothing in that case.
                    MessageBox.Show("Debe elegir una incidencia, por favor.",
                                    "eFacturas",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)


                End If

            Catch ex As Exception

                MessageBox.Show(ex.Message,
                                "eFacturas",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)

            Finally

                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True

            End Try
        End If

    End Sub


#End Region
End Class
