' A ribbon form that shows the header rows of a book dataset opened for the current OperationID in
' a grid. It lets the user add, edit or delete those rows through the modal xFEC950010 editor.
' Each confirmed change is saved at once with Book.Update and the grid is refreshed. OperationID
' must be set before the form loads, because loading builds the dataset from it. Every handler
' uses bEnableEvents as a reentry guard and restores it in Finally.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

Public Class xFEC940010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm
    ''' <summary>
    ''' Backing field for OperationID. It is read when the dataset is built and copied into each new
    ''' row.
    ''' </summary>
    Private msk As Int32
    Dim Book As CLS_BookDataset
    Public Property OperationID As Integer
        Get
            Return msk
        End Get
        Set(value As Integer)
            msk = value
        End Set
    End Property

    Private Sub Form_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' bStart is cleared so the load work runs at most once.
        If Me.bStart Then
            Me.bStart = False
            If Me.bEnableEvents Then
                ' While the flag is False, the click handlers below do nothing, so no action can
                ' start mid-load.
                Me.bEnableEvents = False
                Try
                    Me.SetProgramMessage(ai.ez(-1451246120))
                    ' msk is formatted into the second argument, so an OperationID set after load
                    ' has no effect on which data is opened.
                    Book = New CLS_BookDataset(CLS_DescripcionEspecificaBAL.BookName, String.Format(ai.ez(-1451465202), Me.msk))
                    Me.grc.DataSource = Book.HeaderTable
                Catch ex As Exception
                    ' A load failure is only shown to the user, which leaves Book as Nothing;
                    ' later handlers that use it then fail into their own message boxes.
                    MessageBox.Show(ex.Message)
                Finally
                    ' Finally clears the status text, resets the cursor and re-enables events
                    ' whether or not loading failed.
                    Me.SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default
                    Me.bEnableEvents = True
                End Try
            End If
        End If
    End Sub

    Private Sub FormConsulta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNuevo.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage(ai.ez(-1451464730))
                ' NewRow gives a row with the table's schema that is not yet in the table, so
                ' cancelling the dialog leaves the table unchanged.
                Dim R As DataRow = Book.HeaderTable.NewRow
                ' The new row is pre-filled with the operation ID before the editor sees it.
                R.Item(ai.ez(-1451437049)) = msk
                Using D As New xFEC950010
                    D.EditingRow = R
                    If D.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        ' The row is attached only after OK, then Update persists the insert.
                        Book.HeaderTable.Rows.Add(R)
                        Book.Update()
                        Me.grv.RefreshData()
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
    Private Sub FormConsulta_MODIFY(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModificar.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage(ai.ez(-1451464746))
                ' When no row is focused nothing happens.
                If Me.grv.GetFocusedDataRow IsNot Nothing Then
                    Dim R As DataRow = Me.grv.GetFocusedDataRow
                    If R IsNot Nothing Then
                        Using D As New xFEC950010
                            D.EditingRow = R
                            If D.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                ' The editor works on the grid's row itself, so Update saves
                                ' whatever it changed.
                                Book.Update()
                                Me.grv.RefreshData()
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
    Private Sub FormConsulta_DELETE(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEliminar.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage(ai.ez(-1451464771))
                If Me.grv.GetFocusedDataRow IsNot Nothing Then
                    Dim R As DataRow = Me.grv.GetFocusedDataRow
                    ' AndAlso means the confirmation box appears only when a row exists.
                    If R IsNot Nothing AndAlso MessageBox.Show(ai.ez(-1451464858), ai.ez(-1451436966), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' Delete marks the row for removal, and Update then sends that deletion to
                        ' storage.
                        R.Delete()
                        Book.Update()
                        Me.grv.RefreshData()
                        Application.DoEvents()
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

    Private Sub grc_DoubleClick(sender As Object, e As System.EventArgs) Handles grc.DoubleClick
        ' A double-click goes through the modify handler, so it gets the same guard and save path.
        Me.btnModificar.PerformClick()
    End Sub


End Class
