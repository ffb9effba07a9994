' Lists the foreign-trade header records of one operation in a grid, and lets the user add, edit,
' delete and drill into them. Load fills a shared book dataset once, filtered by the two operation
' properties. Each ribbon handler works on that dataset, sends changes through its Update, and
' refreshes the grid. The caller must set OperationID and OperationBookID before the form is
' shown. Every handler is gated by bEnableEvents, so a click that arrives while another handler is
' running is ignored.
Option Strict On
Imports System.Data
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.WinForms

Public Class xFEC900010

    Inherits Winforms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Holds the filtered header table that every handler reads and writes. It is created only in
    ''' Load, so if loading failed the handlers raise an error, which their Catch blocks show.
    ''' </summary>
    Private ComercioExteriorDS As CLS_BookDataset

    ''' <summary>
    ''' Read in Load to build the filter, and copied onto each new record, so it must be set before
    ''' the form loads.
    ''' </summary>
    Public Property OperationBookID As Integer
    Public Property OperationID As Integer

    Private Sub xFEC900010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' bStart makes the query run only on the first Load.
        If Me.bStart Then

            Me.bStart = False

            If Me.bEnableEvents Then
                '
                Me.bEnableEvents = False

                Try
                    '
                    Me.SetProgramMessage("Consultando libro")

                    ' The placeholders are out of order, {1} for OperationBookID and {0} for
                    ' OperationID, so the argument order matters. For example, OperationID 5 and
                    ' OperationBookID 12 give "((OperationBookID = 12) and (OperationID = 5)) and
                    ' IsCommentary = 0".
                    ComercioExteriorDS = New CLS_BookDataset(CLS_ComercioExteriorBAL.BookName, String.Format("((OperationBookID = {1}) and (OperationID = {0})) and IsCommentary = 0", Me.OperationID, Me.OperationBookID))
                    ' 
                    Me.GridControl1.DataSource = ComercioExteriorDS.HeaderTable
                    '

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    ' The Finally block clears the status text and cursor and re-enables events on
                    ' every path, including after an exception.
                    Me.SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default
                    Me.bEnableEvents = True
                End Try

            End If

        End If

    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick

        If Me.bEnableEvents Then
            '
            Me.bEnableEvents = False

            Try
                '
                Me.SetProgramMessage("Agregando registro")
                '
                Dim NewRecord As DataRow = ComercioExteriorDS.HeaderTable.NewRow
                ' Fills the fixed context columns and the operation keys, so the new record
                ' matches this form's filter.
                NewRecord("Concepto") = "Comercio Exterior"
                NewRecord("Concepto_ID") = Winforms.eBookConsts.ContextComercioExterior
                NewRecord("Flujo") = "Ventas"
                NewRecord("TableName") = CLS_ComercioExteriorBAL.TableName
                NewRecord("OperationID") = Me.OperationID
                NewRecord("OperationBookID") = Me.OperationBookID
                '
                Using frm As New xFEC910010
                    ' The row is still detached here. If the dialog is cancelled it is never added
                    ' to the table and is simply dropped.
                    frm.EditingRow = NewRecord
                    If frm.ShowDialog(Me) = DialogResult.OK Then
                        ' The row is added only after OK, and Update then persists it together
                        ' with any other pending changes in the dataset.
                        ComercioExteriorDS.HeaderTable.Rows.Add(NewRecord)
                        ComercioExteriorDS.Update()
                        '
                        Me.GridView1.RefreshData()
                        ' Lets the grid repaint before bEnableEvents is released in Finally.
                        Application.DoEvents()
                    End If
                End Using
                '

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try

        End If

    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick

        If Me.bEnableEvents Then
            '
            Me.bEnableEvents = False

            Try
                '
                Me.SetProgramMessage("Editando registro")
                '
                If Not Me.GridView1.GetFocusedDataRow Is Nothing Then
                    '
                    Dim CurrentRow As DataRow = Me.GridView1.GetFocusedDataRow
                    '
                    If CurrentRow IsNot Nothing Then
                        '
                        Using frm As New xFEC910010
                            ' The dialog edits the focused row in place. Update runs only on OK.
                            frm.EditingRow = CurrentRow
                            If frm.ShowDialog(Me) = DialogResult.OK Then
                                ComercioExteriorDS.Update()
                                '
                                Me.GridView1.RefreshData()
                                Application.DoEvents()
                            End If
                        End Using
                        '
                    End If
                    '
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

    Private Sub BarButtonItem3_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        '
        If Me.bEnableEvents Then
            '
            Me.bEnableEvents = False
            '
            Try
                '
                Me.SetProgramMessage("Eliminando registro")
                '
                If Not Me.GridView1.GetFocusedDataRow Is Nothing Then
                    '
                    Dim CurrentRow As DataRow = Me.GridView1.GetFocusedDataRow
                    '
                    If CurrentRow IsNot Nothing Then
                        '
                        If MessageBox.Show("El registro será eliminado, ¿desea continuar?", "eBook :: Consulta", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ' Delete only marks the row. The following Update is what removes it
                            ' from storage.
                            CurrentRow.Delete()
                            ComercioExteriorDS.Update()
                            '
                            Me.GridView1.RefreshData()
                            Application.DoEvents()
                        End If
                        '
                    End If
                    '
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

    Private Sub GridControl_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick

        ' Routes a double-click through the edit button, so it goes through the same event guard
        ' and edit path.
        Me.BarButtonItem2.PerformClick()

    End Sub

    Private Sub BarButtonItem4_Load(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick

        ' Unlike edit and delete, this handler tells the user when no row is focused.
        If Me.bEnableEvents Then
            '
            Me.bEnableEvents = False
            '
            Try
                '
                Me.SetProgramMessage("Consultando mercancías")
                '
                If Not Me.GridView1.GetFocusedDataRow Is Nothing Then
                    '
                    Dim CurrentRow As DataRow = Me.GridView1.GetFocusedDataRow
                    '
                    If CurrentRow IsNot Nothing Then
                        '
                        Dim OperationID As Integer = CType(CurrentRow("ID"), Integer)
                        '
                        Dim RemittanceBook As New CLS_Book
                        '
                        RemittanceBook.GetBook(CLS_MercanciaBAL.BookName)

                        Using frm As New xFEC920010
                            ' The header row's ID column, not this form's OperationID property,
                            ' becomes the child form's OperationID. The local variable shadows the
                            ' property.
                            frm.OperationID = OperationID
                            frm.ShowDialog()
                        End Using

                    End If
                    '
                Else
                    MessageBox.Show("No se seleccionó ningun renglon", "eBook :: Consulta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "eBook :: Consulta", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                Me.SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try

        End If

    End Sub


End Class
