' Finds or creates the payment-receipt header for the operation and book in OperationID and
' BookID, then binds the grid to the detail rows linked to that header. The load handler turns the
' header into newRecord and builds Book, and the add, edit and delete toolbar handlers change
' Book.HeaderTable and save it with Book.Update. Each handler sets bEnableEvents to False while it
' runs and restores it in Finally, so events raised meanwhile are ignored. The report and cancel
' buttons pass the focused row's Id to other forms. OperationID and BookID must be set before the
' form loads, because only the load handler reads them.
#Region " Importaciones "
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

#End Region
Public Class xFEC1020010

#Region " Declaraciones "
    ''' <summary>
    ''' Detail rows for the current header, created once in the load handler and then used by every
    ''' toolbar handler; if loading fails before it is assigned it stays Nothing, and those handlers
    ''' end in their Catch message.
    ''' </summary>
    Private Book As CLS_BookDataset
    ''' <summary>
    ''' Holds what Insert or Update returned; it is used as Encabezado_RP_id both in the detail
    ''' query and in each new detail row.
    ''' </summary>
    Private newRecord As Integer

    ''' <summary>
    ''' Backing field for OperationID; read only by the load handler, so later changes don't reload
    ''' the data.
    ''' </summary>
    Private m_OperationID As Integer
    Private m_BookID As Integer

    Public Property OperationID() As Integer
        Get
            Return m_OperationID
        End Get
        Set(ByVal value As Integer)
            m_OperationID = value
        End Set
    End Property

    Public Property BookID() As Integer
        Get
            Return m_BookID
        End Get
        Set(ByVal value As Integer)
            m_BookID = value
        End Set
    End Property
#End Region

#Region " Controlers"
    Private Sub MainForm_Load(ByVal sender As Object,
                                             ByVal e As System.EventArgs) Handles Me.Load
        ' bStart is cleared on first entry, so the load body runs only once even if Load is raised
        ' again.
        If Me.bStart Then
            Me.bStart = False
            ' bEnableEvents is set to False here and restored in Finally, so events raised during
            ' loading are ignored.
            If Me.bEnableEvents Then
                Me.bEnableEvents = False
                Try
                    SetProgramMessage("Cargando Datos ...")

                    Dim vRecepcionPagosDAO As New DataLayer.Complementos.CLS_RecepcionPagosDAO
                    Dim vRecepcionPagos As New EntityObjects.Complementos.CLS_RecepcionPagosInfo

                    newRecord = 0
                    ' The ids are Integers, so the formatted SQL holds only digits; for example,
                    ' OperationID 15 and BookID 3 give "WHERE Operacion_Id =15 and
                    ' Operacion_Book_Id =3".
                    Dim headerBook As New CLS_BookDataset(BusinessLayer.Complementos.CLS_RecepcionPagosBAL.BookName, _
                            String.Format("SELECT * FROM CFDI_DOCTO_ENCABEZADO_RP WHERE Operacion_Id ={0} and Operacion_Book_Id ={1}", m_OperationID, m_BookID))
                    ' With no matching header, a new one is inserted with the version and both
                    ' keys. Otherwise only the version is refreshed, using the Id of the first row
                    ' even if several rows match.
                    If headerBook.HeaderTable.Rows.Count = 0 Then
                        'Record Doesn't exist
                        With vRecepcionPagos
                            .Version = CONFIG.VERSION_CFDI
                            .OperacionId = m_OperationID
                            .OperacionBookId = m_BookID

                        End With
                        newRecord = vRecepcionPagosDAO.Insert(vRecepcionPagos)
                    Else
                        With vRecepcionPagos

                            .Version = CONFIG.VERSION_CFDI

                            ' CInt throws if Id is DBNull; the Catch below then shows the message
                            ' and Book is never built.
                            .Id = CInt(headerBook.HeaderTable.Rows(0)("Id"))
                        End With

                        newRecord = vRecepcionPagosDAO.Update(vRecepcionPagos)
                    End If


                    ' The detail query uses newRecord; for example, newRecord 42 gives "WHERE
                    ' Encabezado_RP_id=42".
                    Book = New CLS_BookDataset(BusinessLayer.Complementos.CLS_RecepcionPagosBAL.BookName2, String.Format("SELECT * FROM CFDI_DOCTO_COMPROBANTE_PAGOS WHERE Encabezado_RP_id={0}", newRecord))

                    ' Binding the grid directly to the table lets rows added, edited or deleted
                    ' through Book appear in the grid after RefreshData.
                    GridControl1.DataSource = Book.HeaderTable
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    ' Runs after success or failure, so the status text, cursor and event flag are
                    ' always restored.
                    SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default
                    Me.bEnableEvents = True
                End Try
            End If
        End If
    End Sub
#End Region

#Region " Operación "

    'Barra de Herramientas Del Ribbon
    Private Sub BarButtonAdcionalLinea(ByVal sender As System.Object,
                                    ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2_000002.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                SetProgramMessage("Agregando Detalle ...")
                Dim dr As System.Data.DataRow

                ' NewRow makes a detached row with the table's schema. The foreign key is set
                ' before the dialog opens so the dialog sees it, and the row is added to the table
                ' only when the dialog returns OK. On cancel it is simply dropped.
                dr = Book.HeaderTable.NewRow()
                'Alimentacion
                dr("Encabezado_RP_id") = newRecord

                Dim frm As xFEC1030010

                frm = New xFEC1030010
                Try
                    frm.EditingRow = dr
                    If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        '@CODI-ADD
                        Book.HeaderTable.Rows.Add(dr)
                        ' Sends the pending insert to the database; if this throws, the row stays
                        ' in the table and the outer Catch shows the error.
                        Book.Update()
                        Me.GridView2.RefreshData()
                        Application.DoEvents()
                    Else
                        '@CODI-CANCEL
                    End If
                Finally
                    ' Disposed in its own Finally so the dialog is released even if saving throws.
                    frm.Dispose()
                End Try

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub
    Private Sub BarButtonEditarLinea(ByVal sender As System.Object,
                                        ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                SetProgramMessage("Modificando Detalle ...")
                ' With no focused row, nothing is opened; the status message is still cleared in
                ' Finally.
                If Me.GridView2.GetFocusedDataRow Is Nothing Then
                    '@CODI-CANTSENDMOVE
                Else
                    Dim dr As DataRow = Me.GridView2.GetFocusedDataRow()

                    If Not dr Is Nothing Then
                        Dim frm As xFEC1030010

                        frm = New xFEC1030010
                        Try
                            ' The dialog receives the row that is already in the bound table, so
                            ' on OK the only step left is to save the table.
                            frm.EditingRow = dr

                            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                '@CODI-EDIT
                                'Se actualiza en GridControl ya que está enlazado a la tabla
                                Book.Update()
                                Me.GridView2.RefreshData()
                                Application.DoEvents()
                            Else
                                '@CODI-CANCEL
                            End If
                        Finally
                            frm.Dispose()
                        End Try
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub
    Private Sub BarButtonEliminartLinea(ByVal sender As System.Object,
                                        ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                SetProgramMessage("Eliminando Detalle ...")
                If Me.GridView2.GetFocusedDataRow Is Nothing Then
                    '@CODI-CANTSENDMOVE
                Else
                    Dim dr = Me.GridView2.GetFocusedDataRow

                    If Not dr Is Nothing Then
                        ' Delete marks the row as deleted in the table, and Book.Update then sends
                        ' the delete to the database. Answering No leaves the row untouched.
                        If MessageBox.Show("¿Está seguro que desea eliminar el registro actual?",
                                           "Minetra",
                                           MessageBoxButtons.YesNo,
                                           MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            '@CODI-DELETE

                            dr.Delete()
                            Book.Update()
                            Me.GridView2.RefreshData()
                            Application.DoEvents()
                        Else
                            '@CODI-CANCEL
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub gridControlMain_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        ' Double-click runs the edit handler through the button, so it goes through the same event
        ' guard and focused-row check.
        BarButtonItem3.PerformClick()
    End Sub

    Private Sub GenerarReporte_NotaCredito(ByVal sender As System.Object,
                                ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                SetProgramMessage("Generando Reporte ...")
                ' Unlike the edit and delete handlers, this one tells the user when no row is
                ' focused.
                If Not Me.GridView2.GetFocusedDataRow Is Nothing Then
                    Dim dr = Me.GridView2.GetFocusedDataRow

                    If Not dr Is Nothing Then
                        ' The focused detail row's Id is passed as OperationID to the report form;
                        ' CInt throws if Id is DBNull, and the Catch shows the message.
                        Dim NotaCreditoId As Integer = CInt(dr("Id"))

                        Dim frm As xFEC1040010
                        frm = New xFEC1040010()
                        Try
                            frm.OperationID = NotaCreditoId
                            ' Shown modally without an owner; the form is disposed afterwards even
                            ' if it throws.
                            frm.ShowDialog()
                        Finally
                            frm.Dispose()
                        End Try
                    End If
                Else
                    MessageBox.Show("Debe de seleccionar un renglón", "Minetra", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Minetra", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub
    Private Sub CancelarNotaCredito(ByVal sender As System.Object,
                                ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButton2.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Try
                SetProgramMessage("Cancelando Pago ...")
                If Not Me.GridView2.GetFocusedDataRow Is Nothing Then
                    Dim dr = Me.GridView2.GetFocusedDataRow

                    If Not dr Is Nothing Then
                        ' Same flow as the report handler: the focused row's Id goes to
                        ' xFEC1060010 as OperationID, which is shown modally and then disposed.
                        Dim NotaCreditoId As Integer = CInt(dr("Id"))

                        Dim frm As xFEC1060010
                        frm = New xFEC1060010()
                        Try
                            frm.OperationID = NotaCreditoId
                            frm.ShowDialog()
                        Finally
                            frm.Dispose()
                        End Try
                    End If
                Else
                    ' Shown when no grid row is focused; no form is opened.
                    MessageBox.Show("Debe de seleccionar un renglón", "Minetra", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Minetra", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                Me.bEnableEvents = True
            End Try
        End If
    End Sub
#End Region


End Class
