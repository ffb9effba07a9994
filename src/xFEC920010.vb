' Shows the rows of the book named by CLS_MercanciaBAL.BookName that belong to one voucher, and
' lets the user add, edit and delete them through the modal xFEC930010 editor or open xFEC940010
' for the focused row. OperationID must be set before the form loads, because Load builds both the
' filter and the grid binding from it. Each handler clears bEnableEvents while it works and
' restores it in Finally, so a second click during an open dialog is ignored. Every confirmed
' change is written back at once with bkComprobante.Update.
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars.Ribbon
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Dictionary
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

Public Class xFEC920010
    Inherits WinForms.eBookGeneralRibbonForm
    ''' <summary>
    ''' Created only in Load, so if loading fails it stays Nothing and the later handlers fail into
    ''' their Catch blocks.
    ''' </summary>
    Private bkComprobante As CLS_BookDataset

    Private mintIdComprobante As Integer
    ''' <summary>
    ''' Holds the voucher id, used both as the load filter and as the IdComprobante value stamped on
    ''' new rows.
    ''' </summary>
    Public Property OperationID() As Integer
        Set(ByVal value As Integer)
            mintIdComprobante = value
        End Set
        Get
            Return mintIdComprobante
        End Get
    End Property

    Private Sub xDOMEli01_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Clearing bStart before the work means the dataset is built at most once, even if Load is
        ' raised again.
        If Me.bStart Then
            Me.bStart = False
            If Me.bEnableEvents Then
                Me.bEnableEvents = False
                Try
                    Me.SetProgramMessage("Cargando catálogo de conceptos del comprobante.")
                    ' With OperationID 57 the filter becomes "IdComprobante = 57"; the integer is
                    ' formatted bare, with no quotes.
                    bkComprobante = New CLS_BookDataset(CLS_MercanciaBAL.BookName, String.Format("IdComprobante = {0}", mintIdComprobante))
                    ' The grid binds the table itself, so rows added or deleted on the table
                    ' appear without rebinding.
                    MercanciasGridControl.DataSource = bkComprobante.HeaderTable
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    Me.SetProgramMessage(String.Empty)
                    ' The cursor and the status message are reset whether or not loading
                    ' succeeded.
                    Me.Cursor = Cursors.Default
                    Me.bEnableEvents = True
                End Try
            End If
        End If
    End Sub

    Private Sub xDOMEli01_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NewItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage("Registrando concepto de comprobante.")
                ' NewRow gives a detached row with the table's columns, so a cancelled editor
                ' leaves the table untouched.
                Dim drMercancia As DataRow = bkComprobante.HeaderTable.NewRow
                ' The link to the voucher is set before the editor opens, so the new row always
                ' belongs to this voucher.
                drMercancia("IdComprobante") = mintIdComprobante
                Using frmMer As New xFEC930010
                    frmMer.EditingRow = drMercancia
                    If frmMer.ShowDialog(Me) = DialogResult.OK Then
                        ' The row must be attached to the table before Update, or it would not be
                        ' persisted.
                        bkComprobante.HeaderTable.Rows.Add(drMercancia)
                        bkComprobante.Update()
                        MercanciasGridView.RefreshData()
                        ' DoEvents lets the grid repaint before the handler restores the status
                        ' bar.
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

    Private Sub xDOMEli01_EditItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles EditItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage("Modificando el concepto del comprobante.")
                ' With an empty grid there is no focused row, and the click does nothing.
                If Not MercanciasGridView.GetFocusedDataRow Is Nothing Then
                    Dim dr As DataRow
                    dr = MercanciasGridView.GetFocusedDataRow()
                    If dr IsNot Nothing Then

                        Using frmMer As New xFEC930010
                            frmMer.EditingRow = dr
                            ' The editor works on the bound row in place, and Update is called
                            ' only when it returns OK.
                            If frmMer.ShowDialog(Me) = DialogResult.OK Then
                                bkComprobante.Update()
                                MercanciasGridView.RefreshData()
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

    Private Sub xDOMEli01_DeleteItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage("Quitando el concepto del comprobante.")
                If Not MercanciasGridView.GetFocusedDataRow Is Nothing Then
                    Dim dr As DataRow
                    dr = MercanciasGridView.GetFocusedDataRow()
                    If Not dr Is Nothing Then
                        Dim dlgSiNo As DialogResult
                        dlgSiNo = MessageBox.Show("Se borrará el concepto del comprobante. ¿Desea continuar?", "Venta", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If dlgSiNo = DialogResult.Yes Then
                            ' Delete only marks the row; the following Update sends the removal to
                            ' storage.
                            dr.Delete()
                            bkComprobante.Update()
                            MercanciasGridView.RefreshData()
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

    Private Sub xDOMEli01_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MercanciasGridControl.DoubleClick
        ' Double-click goes through the Edit button, so the same bEnableEvents guard and editor
        ' flow apply.
        EditItem.PerformClick()
    End Sub


    Private Sub xDOMEli01_Aduanales(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonItem1.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                Me.SetProgramMessage("Cargando Dictamen.")
                If Not MercanciasGridView.GetFocusedDataRow Is Nothing Then
                    Dim dr As DataRow
                    dr = MercanciasGridView.GetFocusedDataRow()
                    If Not dr Is Nothing Then
                        ' If IdMercancia holds DBNull, CInt throws and the Catch shows the
                        ' message.
                        Dim idMer As Integer = CInt(dr("IdMercancia"))

                        Dim bkDict As New CLS_Book
                        bkDict.GetBook(CLS_MercanciaBAL.BookName)

                        Using frmDict As New xFEC940010
                            ' The second dialog receives the row's IdMercancia rather than the
                            ' voucher id, and it opens without an owner form.
                            frmDict.OperationID = idMer
                            frmDict.ShowDialog()
                        End Using

                    End If
                Else
                    ' Shown when no row is focused, for example when the grid is still empty.
                    MessageBox.Show("Debe de inserarse la mercancía antes de capturar el dictamen.", "Venta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Venta", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

  End Class
