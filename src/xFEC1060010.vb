' Shows the header rows of one book dataset for a single operation in a grid, and lets the user
' add, edit and delete those rows or open XML and PDF views for the focused one. The dataset is
' built once, on the first Load, from the operation number, so OperationID has to be set before
' the form is shown. Every command handler runs only while bEnableEvents is True, clears it for
' the duration of its work and restores it in its Finally block, so clicks that arrive during the
' work are ignored. Adds and edits go through the xFEC1070010 dialog, which is handed the DataRow
' itself; only when it returns OK is the change written back through eBook.Update and the grid
' refreshed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Utils

Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms

Public Class xFEC1060010
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' Built in Form_Load and also the grid's data source; every handler that saves assumes it
    ''' exists, so any of them run before a successful load fails in its Catch block.
    ''' </summary>
    Private eBook As CLS_BookDataset
    ''' <summary>
    ''' Filters the dataset at load time and is stamped onto each new header row, so changing it
    ''' after Load affects new rows but not the rows already loaded.
    ''' </summary>
    Private mOperationID As Integer
    Private mBookID As Integer

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


    End Sub

#Region " Properties "

    Property OperationID() As Integer
        Get
            Return mOperationID
        End Get
        Set(ByVal Value As Integer)
            mOperationID = Value
        End Set
    End Property

    Property BookID() As Integer
        Get
            Return mBookID
        End Get
        Set(ByVal Value As Integer)
            mBookID = Value
        End Set
    End Property

#End Region

#Region " Basic Form Methods "

    Private Sub Form_Load(ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles MyBase.Load

        ' bStart makes the load run only once, even if Load is raised again.
        If bStart Then
            bStart = False

            If bEnableEvents Then
                bEnableEvents = False

                Try
                    ' Inicia carga de datos
                    SetProgramMessage(ai.ez(-1451490624))

                    ' mOperationID is substituted into the filter format text, so a value assigned
                    ' after this point has no effect on which rows are loaded.
                    eBook = New CLS_BookDataset(Complementos.CLS_RecepcionPagosBAL.BookName4, String.Format(ai.ez(-1451465202), mOperationID))

                    ' The grid is bound to the dataset's HeaderTable, so the edit, add and delete
                    ' handlers act on the same row objects the grid shows.
                    Me.GridControl1.DataSource = eBook.HeaderTable

                Catch ex As Exception
                    ' A load failure leaves eBook unset and the grid empty, but the Finally block
                    ' still re-enables events.
                    MessageBox.Show(ex.Message)
                Finally
                    SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default

                    bEnableEvents = True
                End Try
            End If
        End If

    End Sub

#End Region

#Region " New Record Process "

    Private Sub NewBarButtonItem_ItemClick(ByVal sender As Object, _
    ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles NewBarButtonItem.ItemClick

        If bEnableEvents Then
            bEnableEvents = False

            Try
                SetProgramMessage(ai.ez(-1451464730))

                ' NewRow creates a row with the table's schema without adding it, so a cancelled
                ' dialog leaves the table unchanged.
                Dim aNewRow As DataRow = eBook.HeaderTable.NewRow

                ' The new row is tied to the current operation before the editor opens, so the
                ' editor does not need to set that column.
                aNewRow(ai.ez(-1451437049)) = mOperationID

                Dim aEditor = New xFEC1070010

                Try
                    aEditor.EditingRow = aNewRow
                    If aEditor.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        ' The row is added only after the dialog returns OK, and before Update, so
                        ' it is saved as an insert.
                        eBook.HeaderTable.Rows.Add(aNewRow)
                        eBook.Update()
                        GridView1.RefreshData()
                        Application.DoEvents()
                    End If
                Finally
                    ' The dialog is disposed in its own Finally, so it is released even when
                    ' Update or RefreshData throws.
                    aEditor.Dispose()
                End Try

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

#Region " Modify Record Process "

    Private Sub ModifyBarButtonItem_ItemClick(ByVal sender As Object, _
    ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles ModifyBarButtonItem.ItemClick

        If bEnableEvents Then
            bEnableEvents = False

            Try
                SetProgramMessage(ai.ez(-1451464746))

                ' With no focused row (for example, an empty grid) the handler does nothing.
                If GridView1.GetFocusedDataRow IsNot Nothing Then
                    Dim aEditingRow As DataRow = GridView1.GetFocusedDataRow

                    If aEditingRow IsNot Nothing Then
                        Dim aEditor = New xFEC1070010

                        Try
                            ' The editor changes the bound row in place, so on OK only Update and
                            ' a refresh are needed and no Rows.Add.
                            aEditor.EditingRow = aEditingRow

                            If aEditor.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                eBook.Update()
                                GridView1.RefreshData()
                                Application.DoEvents()
                            End If
                        Finally
                            aEditor.Dispose()
                        End Try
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

#Region " Delete Record Process "

    Private Sub DeleteBarButtonItem_ItemClick(ByVal sender As Object, _
    ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles DeleteBarButtonItem.ItemClick

        If bEnableEvents Then
            bEnableEvents = False

            Try
                SetProgramMessage(ai.ez(-1451464771))

                If Me.GridView1.GetFocusedDataRow IsNot Nothing Then
                    Dim aDeletingRow As DataRow = Me.GridView1.GetFocusedDataRow

                    If aDeletingRow IsNot Nothing Then
                        ' The row is deleted only if the user answers Yes; No leaves the table
                        ' untouched.
                        If MessageBox.Show(ai.ez(-1451464858), _
                                            ai.ez(-1451436966), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = _
                                            System.Windows.Forms.DialogResult.Yes Then

                            ' DataRow.Delete marks a saved row as deleted so that Update can
                            ' remove it from the store, and removes a row that was only added and
                            ' never saved.
                            aDeletingRow.Delete()
                            eBook.Update()
                            GridView1.RefreshData()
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

#Region " GridControl Double Click Events "

    Private Sub GridControl1_DoubleClick(ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles GridControl1.DoubleClick

        ' Routed through the Modify button, so a double-click gets the same event guard and
        ' focused-row checks as clicking Modify.
        Me.ModifyBarButtonItem.PerformClick()

    End Sub

#End Region

#Region " Print XML Process "

    Private Sub XmlBarButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles XmlBarButtonItem.ItemClick

        If bEnableEvents Then
            bEnableEvents = False

            Try
                SetProgramMessage(ai.ez(-1451488972))

                If Me.GridView1.GetFocusedDataRow IsNot Nothing Then
                    Dim aDeletingRow As DataRow = Me.GridView1.GetFocusedDataRow

                    If aDeletingRow IsNot Nothing Then
                        ' The operation number is read from the focused row's column; a DBNull
                        ' there makes CInt throw, and the Catch below shows the message.
                        Dim aOperationID As Integer = CInt(aDeletingRow(ai.ez(-1451434968)))

                        Dim aXmlForm As New xFEC1080010

                        Try
                            aXmlForm.OperationID = aOperationID
                            ' Shown modally, so the Finally re-enables events only after the XML
                            ' form closes.
                            aXmlForm.ShowDialog()
                        Finally
                            aXmlForm.Dispose()
                        End Try
                    End If

                Else
                    ' The XML and PDF handlers, unlike Modify and Delete, tell the user when no
                    ' row is focused.
                    MessageBox.Show(ai.ez(-1451488538), ai.ez(-1451436966), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, ai.ez(-1451436966), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default

                bEnableEvents = True
            End Try
        End If

    End Sub

#End Region

#Region " Print PDF Process "

    Private Sub PdfBarButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PdfBarButtonItem.ItemClick

        If bEnableEvents Then
            bEnableEvents = False

            Try
                SetProgramMessage(ai.ez(-1451488593))

                If Me.GridView1.GetFocusedDataRow IsNot Nothing Then
                    Dim aDeletingRow As DataRow = Me.GridView1.GetFocusedDataRow

                    If aDeletingRow IsNot Nothing Then
                        ' Same lookup as in the XML handler; the PDF form gets the operation
                        ' number taken from the focused row.
                        Dim aOperationID As Integer = CInt(aDeletingRow(ai.ez(-1451434968)))

                        Dim aXmlForm As New xFEC1100010

                        Try
                            aXmlForm.OperationID = aOperationID
                            aXmlForm.ShowDialog()
                        Finally
                            aXmlForm.Dispose()
                        End Try
                    End If

                Else
                    MessageBox.Show(ai.ez(-1451488609), ai.ez(-1451436966), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, ai.ez(-1451436966), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default

                bEnableEvents = True
            End Try
        End If

    End Sub

#End Region

End Class
