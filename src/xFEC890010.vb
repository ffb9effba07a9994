' Lists the rows of the view vFEC890010 for one operation in a grid, and lets the user add, edit
' and delete them through the xFEC880010 dialog, saving each change with the dataset's Update. The
' rows load once, on the first Load while bStart is set. The add, edit and delete handlers clear
' bEnableEvents while they run, so clicks that arrive meanwhile are ignored. In Finally they
' restore the flag, the default cursor and an empty status message. Errors are shown in a message
' box instead of being raised.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

Public Class xFEC890010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Variables"

    ''' <summary>
    ''' Its HeaderTable is bound to the grid, so rows changed there are the ones Update saves; if
    ''' loading failed it stays Nothing, and the later handlers' errors are caught and shown.
    ''' </summary>
    Private bLoad As CLS_BookDataset
    Private iOperationID As Integer

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Set this before the form loads, since both the query and new rows use it.
    ''' </summary>
    Public Property OperationID() As Integer
        Get
            Return iOperationID
        End Get
        Set(ByVal value As Integer)
            iOperationID = value
        End Set
    End Property

#End Region

#Region "Eventos"

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Resetting bStart keeps a later Load event from reloading the dataset.
        If bStart Then
            bStart = False
            If (bEnableEvents) Then
                bEnableEvents = False
                Try
                    SetProgramMessage("Cargando Plano de La Localización...")
                    ' The integer is formatted into the query text; for example, OperationID 5
                    ' gives "Select * From vFEC890010 Where OperationID=5".
                    bLoad = New CLS_BookDataset(CLS_ServiciosParcialesBAL.BookName, String.Format("Select * From vFEC890010 Where OperationID={0}", Me.iOperationID))
                    GridControl1.DataSource = bLoad.HeaderTable
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default
                    bEnableEvents = True
                End Try
            End If
        End If
    End Sub

    Private Sub Form_BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnAdd.ItemClick
        If (bEnableEvents) Then
            bEnableEvents = False
            Try
                Dim bNewRow As DataRow
                SetProgramMessage("Inicializando Nueva Unidad al Contrato...")
                ' NewRow builds a row with the table's columns but outside the table, so a
                ' cancelled dialog leaves nothing to save.
                bNewRow = bLoad.HeaderTable.NewRow
                ' These defaults are in place before the dialog shows the row.
                bNewRow.Item("Plano Vectorial") = "Principal"
                bNewRow.Item("OperationID") = Me.iOperationID

                Using xForm As New xFEC880010
                    xForm.EditingRow = bNewRow
                    If xForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        ' The row joins the table only after OK, and Update then writes it as an
                        ' insert.
                        bLoad.HeaderTable.Rows.Add(bNewRow)
                        bLoad.Update()
                        Me.GridView1.RefreshData()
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

    Private Sub Form1_BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnEdit.ItemClick
        If (bEnableEvents) Then
            bEnableEvents = False
            Try
                SetProgramMessage("Editando Unidad de Medida del Contrato...")
                ' With no focused row, nothing happens and the handler just restores its state.
                If Me.GridView1.GetFocusedDataRow IsNot Nothing Then
                    Dim bRow As DataRow = Me.GridView1.GetFocusedDataRow
                    If bRow IsNot Nothing Then
                        Using xForm As New xFEC880010
                            ' The dialog edits the grid's own row in place, so Update after OK
                            ' saves those changes.
                            xForm.EditingRow = bRow
                            If xForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                bLoad.Update()
                                Me.GridView1.RefreshData()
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

    Private Sub Form_BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnDelete.ItemClick
        If (bEnableEvents) Then
            bEnableEvents = False
            Try
                SetProgramMessage("Eliminando Unidad de Medida del Contrato...")
                If Me.GridView1.GetFocusedDataRow IsNot Nothing Then
                    Dim bRow As DataRow = Me.GridView1.GetFocusedDataRow
                    If bRow IsNot Nothing Then
                        If MessageBox.Show("Desea eliminar la Unidad de Medida del Contrato?", "Eliminar Unidad de Medida.", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            ' Delete marks the row as deleted, and the following Update removes it
                            ' from the data store.
                            bRow.Delete()
                            bLoad.Update()
                            Me.GridView1.RefreshData()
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

    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        ' Going through PerformClick reuses the edit handler's guard, focused-row check and
        ' saving.
        Me.BtnEdit.PerformClick()
    End Sub

#End Region

End Class
