' Lists pending operations in a check-mark grid and runs the actions on them: creating a new
' document, editing one operation, marking one as deleted, editing its addenda and previewing it.
' On load, user permissions enable or disable the toolbar buttons. CargarCatalogos then fills the
' type combo and loads the operations table into bTablaOperaciones, and GridCargar binds a
' filtered view of that table to the grid. Each per-row action reads the Id. and Serie columns of
' the first checked row, then resolves the series and the operation through the business classes.
' The accounting connection string in OperationDb is resolved lazily, on the first delete.
Imports DevExpress.XtraBars

Public Class xFEC500011
    'Global variables
    Private bLock As Boolean = True
    ''' <summary>
    ''' Check-mark selection over GridView1. It is created in Load after CargarCatalogos has run,
    ''' and every row action reads only the row at index 0.
    ''' </summary>
    Private pSeleccion As GridCheckMarksSelection
    ''' <summary>
    ''' Full pending-operations table as returned by the business layer. GridCargar shows only its
    ''' StatusInternal=1 rows through a DataView, and the table itself is left unfiltered.
    ''' </summary>
    Private bTablaOperaciones As DataTable
    ''' <summary>
    ''' Read by position in PermisosUsuarioFacturack: 0 new document, 1 edit, 2 preview, 3 addenda,
    ''' 4 delete.
    ''' </summary>
    Private UserFacturakPermissions As LORVAVEX.PROCNASA.Classes.CLS_PERMISOS 'Varibale para la carga de los permisos de usuario
    ''' <summary>
    ''' An empty value is what makes VerifyInterfaseConnection perform the lookup, so once set it is
    ''' reused for the life of the form.
    ''' </summary>
    Private OperationDb As String = String.Empty
    Private DatabaseInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Permissions and data are loaded before the selection helper is attached to GridView1 and
    ''' before the saved grid layout is restored.
    ''' </summary>
    Private Sub xFEC500011_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Configuración de pantalla y carga de permisos de usuarios
        PermisosUsuarioFacturack()
        CargarCatalogos()
        'Select Result Mode
        pSeleccion = New GridCheckMarksSelection(Me.GridView1)
        ProgressControl1.Visible = False
        FormSize()

        lblStatus.Caption = "eFacturas v" & My.Application.Info.Version.ToString
        ' Pairs with SaveDevexpressLayout in FormClosing, so column changes persist between
        ' sessions.
        RestoreDevexpressLayout(Me, GridView1)
    End Sub

    Private Sub xFEC500011_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        SaveDevexpressLayout(Me, GridView1)
    End Sub

    Private Sub btNuevoDocumento_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btNuevoDocumento.ItemClick
        ' The grid is refreshed only when the new-operation dialog returns OK, and the checks are
        ' cleared before the data is rebound.
        If PerformMenuNuevaOperacionClick(String.Empty, String.Empty) = DialogResult.OK Then
            pSeleccion.ClearSelection()
            CargarCatalogos()
        End If
    End Sub

    ''' <summary>
    ''' Requires exactly one checked row: zero rows or two or more rows each show a message and
    ''' stop. The operation opens modally in xFEC500012 only when the series has a positive BookId
    ''' and the operation was found.
    ''' </summary>
    Private Sub BarLargeButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem1.ItemClick
        Try
            'validate selection.
            If pSeleccion.SelectedCount > 0 Then
                If pSeleccion.SelectedCount > 1 Then
                    MessageBox.Show("Seleccione un solo elemento")
                    Exit Sub
                End If
                ' We need just one operation to edit, so we don't need to iterate all the collection
                Dim iConsecutivo As Integer = CInt(TryCast(pSeleccion.GetSelectedRow(0), DataRowView)("Id."))
                Dim sSerie As String = CStr(TryCast(pSeleccion.GetSelectedRow(0), DataRowView)("Serie"))

                'Collect information for Serie/Operation
                Dim oOperacion As CLS_OperacionInfo
                Dim oSerie As CLS_SerieInfo = (New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL).GetSeriesBySerie(sSerie)
                oOperacion = (New CLS_OperacionBAL).GetOperacion(oSerie, iConsecutivo)
                ' And evaluates both sides, so oSerie.BookId is read even when oOperacion is
                ' Nothing.
                If oSerie.BookId > 0 And Not oOperacion Is Nothing Then
                    Dim xFEC50001Form As New xFEC500012
                    xFEC50001Form.OperationInfo = oOperacion
                    xFEC50001Form.ShowDialog()
                Else
                    MessageBox.Show("Operación no valida")
                End If
            Else
                MessageBox.Show("Seleccione al menos un elemento")
            End If
        Catch ex As Exception
            MessageBox.Show("Ocurrio un error al editar la operacion -> " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: sets Eliminado to 1 on the operation's document header and saves it, then calls
    ''' UpdateEdiciones on the accounting database with the header's Referencia and the series. Only
    ''' a return value of 1 counts as success and refreshes the grid.
    ''' </summary>
    Private Sub BarLargeButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem4.ItemClick
        Try
            ' validate selection.
            If pSeleccion.SelectedCount = 0 Then
                MessageBox.Show("Seleccione una factura que desee eliminar")
            Else
                If pSeleccion.SelectedCount > 1 Then
                    MessageBox.Show("Seleccione un solo elemento")
                Else
                    Dim iConsecutivo As Integer = CInt(TryCast(pSeleccion.GetSelectedRow(0), DataRowView)("Id."))
                    Dim sSerie As String = CStr(TryCast(pSeleccion.GetSelectedRow(0), DataRowView)("Serie"))
                    'Collect information for Serie/Operation
                    Dim oSerie As CLS_SerieInfo = (New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL).GetSeriesBySerie(sSerie)
                    Dim oOperacion As CLS_OperacionInfo = (New CLS_OperacionBAL).GetOperacion(oSerie, iConsecutivo)
                    ' When no operation matches the series and Id, the handler ends without any
                    ' message.
                    If Not oOperacion Is Nothing Then
                        Dim iBookId As Integer = oOperacion.BookId
                        Dim oBook As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo = (New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book).GetBook(iBookId)
                        Dim _Document As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book_Document(oBook)
                        ' Positions the book document on the operation's Id, so that dtEnc row 0
                        ' is that operation's header, which the next lines edit and read.
                        _Document.SetNumDocto(oOperacion.Id)
                        _Document.dtEnc.Rows(0)("Eliminado") = 1
                        _Document.Save()
                        ' Must run before the interface DAO is built, because the DAO receives
                        ' OperationDb, which stays empty until this call succeeds.
                        VerifyInterfaseConnection()
                        Dim num_operacion As String = CStr(_Document.dtEnc.Rows(0)("Referencia"))
                        If (New LORVAVEX.MINETRA.Satelites.Facturak.DataLayer.Interfaces.CLS_GenericSQLInterfaseDAO(OperationDb)).UpdateEdiciones(num_operacion, sSerie) = 1 Then
                            MessageBox.Show("Factura eliminada satisfactoriamente.")
                            pSeleccion.ClearSelection()
                            CargarCatalogos()
                        Else
                            MessageBox.Show("No se pudo eliminar el documento contable.")
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Ocurrio un error al eliminar la operacion -> " & ex.Message)
        End Try
    End Sub

    Private Sub ExportarExcel_ItemClick(sender As Object, e As ItemClickEventArgs)
        ' Exports whatever ciDetalles currently shows through the shared Excel helper, which also
        ' opens the file.
        LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(Me.ciDetalles)
    End Sub

    Private Sub xFEC500011_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Keeps the progress control centred whenever the form size changes.
        FormSize()
    End Sub

    ''' <summary>
    ''' Uses the first checked row even when several are checked. The type from the series'
    ''' OperationType is attached to the operation before SelectAddenda looks up the addenda by
    ''' receptor RFC, operation type and order number.
    ''' </summary>
    Private Sub BarLargeButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem2.ItemClick
        If bLock Then
            bLock = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If pSeleccion IsNot Nothing AndAlso pSeleccion.SelectedCount > 0 Then
                    Dim oOperacion As CLS_OperacionInfo
                    Dim oSerie As CLS_SerieInfo
                    Dim iConsecutivo As Integer = CInt(TryCast(pSeleccion.GetSelectedRow(0), DataRowView)("Id."))
                    Dim sSerie As String = CStr(TryCast(pSeleccion.GetSelectedRow(0), DataRowView)("Serie"))
                    oSerie = (New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL).GetSeriesBySerie(sSerie)
                    Dim oTipoComprobante As CLS_TipoComprobanteInfo = (New CLS_TipoComprobanteBAL).GetTipoComprobante(CInt(oSerie.OperationType))
                    oOperacion = (New CLS_OperacionBAL).GetOperacion(oSerie, iConsecutivo)
                    oOperacion.TipoComprobante = oTipoComprobante
                    ' CInt followed by CStr turns TipoOperacion into its integer text, so an
                    ' underlying value of 2 is passed as "2".
                    Dim oAddenda As CLS_AddendaInfo = CLS_Addenda.SelectAddenda(oOperacion.Receptor.Rfc, CStr(CInt(oOperacion.TipoComprobante.TipoOperacion)), oOperacion.NumeroOrden)
                    CLS_Addenda.PerformAddendaEditForm(oOperacion, oAddenda)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrio un error al editar la addenda -> {0}", ex.Message))
            Finally
                ' Runs after an error too, so the selection is reset and bLock is released for the
                ' next click.
                pSeleccion.ClearSelection()
                bLock = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows the progress control with MaxValue set to the checked count, then previews the first
    ''' checked row. That preview loads the series, its type and the operation, and stamps
    ''' InvoiceDate with the current time first. With nothing checked, it only hides the progress
    ''' control.
    ''' </summary>
    Private Sub BarLargeButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem6.ItemClick
        Try
            Dim oSerie As CLS_SerieInfo
            Dim oTipoComprobante As CLS_TipoComprobanteInfo
            Dim _Operacion As New CLS_OperacionBAL
            Dim _serie As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL
            Dim _TipoComprobante As New CLS_TipoComprobanteBAL
            Me.ProgressControl1.Visible = True
            Me.ProgressControl1.BringToFront()
            Me.ProgressControl1.Reset()
            Me.ProgressControl1.MaxValue = Me.pSeleccion.SelectedCount
            ' Lets the progress control paint before the lookups block the UI thread.
            Application.DoEvents()
            If pSeleccion.SelectedCount > 0 Then
                Dim iConsecutivo As String = CStr(TryCast(pSeleccion.GetSelectedRow(0), DataRowView)("Id."))
                Dim sSerie As String = CStr(TryCast(pSeleccion.GetSelectedRow(0), DataRowView)("Serie"))
                oSerie = _serie.GetSeriesBySerie(sSerie)
                oTipoComprobante = _TipoComprobante.GetTipoComprobante(CInt(oSerie.OperationType))
                Dim oOperacion As CLS_OperacionInfo = _Operacion.GetOperacion(oSerie, CInt(iConsecutivo))
                ' Only the in-memory operation passed to the preview gets the new date, and
                ' nothing in this handler saves it.
                oOperacion.InvoiceDate = Now
                oOperacion.TipoComprobante = oTipoComprobante
                CLS_FacturaPreview.ShowPreviewSelector(oOperacion, oSerie, oTipoComprobante)
                Me.ProgressControl1.PerformStep()
                Application.DoEvents()
            End If
            Me.ProgressControl1.Visible = False
            pSeleccion.ClearSelection()
        Catch ex As Exception
            MessageBox.Show(String.Format("Count ={0}", ex.Message))
        Finally
            Me.ProgressControl1.Visible = False
            pSeleccion.ClearSelection() 'Reset the selection for edition
        End Try
    End Sub

    Private Sub BarLargeButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem5.ItemClick
        Me.Close()
    End Sub


#Region "User functions"

    ''' <summary>
    ''' Reads the permission object by index. When it is Nothing, the buttons keep their designer
    ''' state, and errors are only shown, so Load continues.
    ''' </summary>
    Private Sub PermisosUsuarioFacturack()
        Try
            'Personalizació de barra de herramientas y menu principal
            Dim userPerm As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_PermissionBAL
            Me.UserFacturakPermissions = userPerm.GetUserPermissionsOverFacturak()
            If Not UserFacturakPermissions Is Nothing Then
                Me.btNuevoDocumento.Enabled = UserFacturakPermissions(0)
                Me.BarLargeButtonItem1.Enabled = UserFacturakPermissions(1)
                Me.BarLargeButtonItem6.Enabled = UserFacturakPermissions(2)
                Me.BarLargeButtonItem2.Enabled = UserFacturakPermissions(3)
                Me.BarLargeButtonItem4.Enabled = UserFacturakPermissions(4)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio un error al consultar permisos de usuario para eFacturas -> {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Called on Load and after each successful create or delete. It appends the type descriptions
    ''' to the combo, reloads the pending operations with an empty filter and Nothing, and rebinds
    ''' the grid. On error the message is shown and the previous table stays bound.
    ''' </summary>
    Private Sub CargarCatalogos()
        Dim _cmbTiposComprobante As DevExpress.XtraEditors.Controls.ComboBoxItemCollection
        Dim _Operacion As CLS_OperacionBAL
        Try
            Dim tiposComprobante As List(Of CLS_TipoComprobanteInfo) = (New CLS_TipoComprobanteBAL).GetTiposComprobante
            'Carga las descripciones de los Tipos de Comprobante
            _cmbTiposComprobante = Me.cmbTipoComprobante.Properties.Items
            ' BeginUpdate and EndUpdate batch the additions so the combo redraws once.
            _cmbTiposComprobante.BeginUpdate()
            For Each _item As CLS_TipoComprobanteInfo In tiposComprobante
                _cmbTiposComprobante.Add(_item.Descripcion)
            Next
            _cmbTiposComprobante.EndUpdate()
            'Carga informacion de Series configuradas para la emision de comprobantes
            Dim facturakSeries As List(Of CLS_SerieInfo) = (New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL).GetSeries()
            _Operacion = New CLS_OperacionBAL
            ' Replaces the whole table, which GridCargar then rebinds.
            Me.bTablaOperaciones = _Operacion.GetOperacionesPendientesTable(String.Empty, Nothing)
            'Carga los datos al Grid Control
            GridCargar()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub GridCargar()
        Try

            'Asigna los datos a la grilla
            ciDetalles.DataSource = Nothing
            Application.DoEvents()
            ' Unbinding first and wrapping the current table in a new DataView makes the grid
            ' rebind to fresh data each time.
            Dim dv As New DataView(bTablaOperaciones)
            ' Rows with any other StatusInternal stay in bTablaOperaciones but are never shown, so
            ' checked rows always come from status 1 operations.
            dv.RowFilter = "StatusInternal=1" 'Permitir visualizar solo las operaciones disponibles
            ciDetalles.DataSource = dv
            Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio un error al cargar las operaciones pendientes -> {0}", ex.Message))
        End Try
    End Sub

    Private Sub FormSize()
        ' Centres the control in the client area. With a client height of 400 and a control height
        ' of 100, Top = 400/2 - 100/2 = 150. CInt rounds half values to the even integer.
        Me.ProgressControl1.Top = CInt(((Me.ClientSize.Height) / 2) - (Me.ProgressControl1.Height / 2))
        Me.ProgressControl1.Left = CInt(((Me.ClientSize.Width) / 2) - (Me.ProgressControl1.Width / 2))
    End Sub

    ''' <summary>
    ''' Resolves the accounting connection once: it fetches the DB_CONTABLE entry for SISTEMA
    ''' CONTABLE, builds its connection string and checks it through SqlHelper. OperationDb is
    ''' assigned before that check, so later calls skip the lookup even if the check threw. Errors
    ''' are shown and swallowed, and the caller continues.
    ''' </summary>
    Public Sub VerifyInterfaseConnection()
        Try
            If String.IsNullOrEmpty(OperationDb) Then
                'Set the information of the connection to the module database (Used for changes in the status of the information required to create the policies)
                Dim _intCon As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_DatabaseConnection
                DatabaseInfo = _intCon.GetEntityObject("DB_CONTABLE", "SISTEMA CONTABLE")
                OperationDb = _intCon.GetConnectionString(DatabaseInfo)
                'Validate in the connection chain is not empty
                LORVAVEX.PROCNASA.DataAccess.SqlHelper.VerifyDatabaseConnection(OperationDb)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


#End Region

End Class
