' Provides a dialog where the user picks an invoice type (operation) and a series before issuing.
' On the first activation, CargaOperaciones fills both combos. The types can be narrowed by
' ViewOperation, a comma-separated list of type Ids. The series can be narrowed to the logged-in
' user's series, and later by ViewSeries as a substring. Changing the operation filters the series
' table's default view to that type. Accept rejects types whose TipoOperacion is Ninguna, stores
' the chosen series row's idTipoDocumento in OperationBook and closes with OK. The inherited
' bEnableEvents flag guards handlers while work runs, and bStart makes the loading happen once.
Imports System.Data.SqlClient
Imports LORVAVEX.CORESERIALIZER.NIP
Imports LORVAVEX.PROCNASA

Public Class FC210010
    Inherits WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Written by btnAceptar_Click from the selected series row, so any value the caller set
    ''' through OperationBook is overwritten on accept.
    ''' </summary>
    Private iOpBook As Integer
    Private sViewSeries As String
    Private sViewOperation As String

#Region "Propiedades"

    Public Property OperationBook As Integer
        Get
            Return iOpBook
        End Get
        Set(value As Integer)
            iOpBook = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the combo's displayed text, which is the series-type description column, not
    ''' idSerie.
    ''' </summary>
    Public ReadOnly Property Serie As Object
        Get
            Return cboSerie.Text
        End Get
    End Property

    'PM00000082-Lista de series permitidas al Usuario
    Public Property ViewSeries() As String
        Get
            Return sViewSeries
        End Get
        Set(ByVal value As String)
            ' Used as a substring match on Serie: "A" keeps every series whose Serie contains A.
            sViewSeries = value
        End Set
    End Property

    Public Property ViewOperation() As String
        Get
            Return sViewOperation
        End Get
        Set(ByVal value As String)
            ' Compared entry by entry as exact strings: "3,7" keeps types 3 and 7, but "3, 7"
            ' yields " 7", which matches no Id.
            sViewOperation = value
        End Set
    End Property

#End Region

    Private Sub FC210010_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' bStart is cleared before loading, so a failed load is not retried on a later activation.
        If Not bStart Then Exit Sub
        bStart = False
        If bEnableEvents Then
            Try
                ' While false, handlers that check the flag, such as btnAceptar_Click, return at
                ' once.
                bEnableEvents = False
                Cursor = Cursors.WaitCursor
                FormNameBarStaticItem.Caption = Name

                CargaOperaciones()
            Catch ex As Exception
                MessageBox.Show(String.Format("Fallaron operaciones de inicio {0}", ex.Message), gp_ResolveMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This handler does not check bEnableEvents and sets it back to True in Finally, so when
    ''' CargaOperaciones calls it, events are re-enabled before Activated's own Finally runs.
    ''' </summary>
    Private Sub cboOperacion_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboOperacion.SelectedValueChanged
        Try
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            ' Exit Sub inside Try still runs Finally, which restores the cursor and the flag.
            If Me.cboOperacion.DataSource Is Nothing Then Exit Sub
            With Me.cboOperacion
                Dim iIdTipoDoc As Integer
                ' Non-numeric, zero or negative selections leave the current series filter as it
                ' is.
                If .SelectedValue Is Nothing OrElse IsNumeric(.SelectedValue) = False OrElse CInt(.SelectedValue) <= 0 Then Exit Sub

                '+ Filtrar serie(s) por el tipo de factura seleccionado
                iIdTipoDoc = CInt(.SelectedValue)
                ' A bound DataTable is shown through its DefaultView, so RowFilter changes which
                ' series the combo lists.
                If cboSerie.DataSource IsNot Nothing AndAlso GetType(DataTable).Equals(cboSerie.DataSource.GetType) Then
                    If Not String.IsNullOrEmpty(ViewSeries) AndAlso ViewSeries.Trim <> String.Empty Then
                        ' With iIdTipoDoc 4 and ViewSeries "A", the filter is "idTipoDocumento=4
                        ' AND Serie Like '%A%'".
                        CType(cboSerie.DataSource, DataTable).DefaultView.RowFilter = "idTipoDocumento=" & iIdTipoDoc & " AND Serie Like '%" & ViewSeries & "%'"
                    Else
                        CType(cboSerie.DataSource, DataTable).DefaultView.RowFilter = "idTipoDocumento=" & iIdTipoDoc
                    End If
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(String.Format("Fallaron todas las operaciones sobre [cambio de cboOperacion] {0}", ex.Message), gp_ResolveMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        'PModificacion FC40021 Validar el tipo de factura para evitar generar facturas tipo operación
        '----------------------------------
        If bEnableEvents = False Then Exit Sub
        Try
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            If Me.cboOperacion.DataSource Is Nothing OrElse Me.cboSerie.DataSource Is Nothing Then
                '+ Error de contenido o definicion de objetos, deshabilitar y mensajear
                MessageBox.Show("No se puede determinar el Tipo de Facturación, intente nuevamente o comuniquese con su Distribuidor", gp_ResolveMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf Me.cboOperacion.SelectedValue IsNot Nothing AndAlso Me.cboSerie.SelectedValue IsNot Nothing Then
                ' A series row bound from the DataTable arrives as a DataRowView; any other item
                ' leaves the dialog open without a message.
                If Me.cboSerie.SelectedItem IsNot Nothing AndAlso GetType(DataRowView).Equals(Me.cboSerie.SelectedItem.GetType) Then
                    Dim clsTipoComproBAL As New CLS_TipoComprobanteBAL
                    Dim clsTipoComproInfo As New CLS_TipoComprobanteInfo
                    ' Looks up the selected operation's type to check whether it can be used for
                    ' issuing.
                    clsTipoComproInfo = clsTipoComproBAL.GetTipoComprobante(CInt(cboOperacion.SelectedValue))
                    If clsTipoComproInfo.TipoOperacion = TipoOperacion.Ninguna Then
                        MessageBox.Show(String.Format("El Tipo de Factura Seleccionado no se puede utilizar en una emisión, puede utilizar este tipo de factura solo como inicio en el proceso de 'Cancelar CFDI'"), "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Finally still runs and the dialog stays open, so the user can pick
                        ' another type.
                        Exit Sub
                    End If
                    ' Taken from the series row rather than from cboOperacion; both normally agree
                    ' because the series list is filtered to the selected type.
                    iOpBook = CInt(DirectCast(Me.cboSerie.SelectedItem, DataRowView)(CLS_TipoComprobanteInfo.CONST_IdTipoDocumento))
                    ' On a modal form, setting DialogResult ends ShowDialog with OK, which the
                    ' caller checks before reading OperationBook and Serie.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            Else
                MessageBox.Show("Debe Seleccionar una serie y un Tipo de Factura para continuar.", "Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Fallaron todas las operaciones sobre [botón aceptar] {0}", ex.Message), gp_ResolveMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Default
            bEnableEvents = True
        End Try
        '----------------------------------
    End Sub

#Region " Rutinas "

    ''' <summary>
    ''' Binds the operation combo, then the series table, then applies the series filter for the
    ''' current operation. Errors are shown here, so they never reach Activated's handler.
    ''' </summary>
    Private Sub CargaOperaciones()
        Dim op As Int32
        Try
            Dim objTipoCom As New CLS_TipoComprobanteBAL
            Dim objSerieBAL As New BusinessLayer.CLS_SerieBAL
            If Not String.IsNullOrEmpty(sViewOperation) AndAlso sViewOperation.Trim <> String.Empty Then
                Dim tiposComprobanteAll As New List(Of CLS_TipoComprobanteInfo)
                Dim tiposComprobanteFiltered As New List(Of CLS_TipoComprobanteInfo)

                tiposComprobanteAll = objTipoCom.GetTiposComprobanteParaEmision()

                Dim arrTemp As String()
                arrTemp = sViewOperation.Split(","c)

                Dim es_op As String
                For Each tc As CLS_TipoComprobanteInfo In tiposComprobanteAll
                    For Each es_op In arrTemp
                        ' Exit For leaves only the inner loop, so a type is added at most once
                        ' even if its Id repeats; the order follows the service list, not
                        ' ViewOperation.
                        If es_op = tc.Id.ToString Then
                            tiposComprobanteFiltered.Add(tc)
                            Exit For
                        End If
                    Next
                Next

                cboOperacion.DataSource = tiposComprobanteFiltered
            Else
                'PModificacion FC40021 Validar el tipo de factura para evitar generar facturas tipo operación
                '----------------------------------
                cboOperacion.DataSource = objTipoCom.GetTiposComprobanteParaEmision()
                '----------------------------------
            End If

            cboOperacion.ValueMember = CLS_TipoComprobanteInfo.CONST_Id
            cboOperacion.DisplayMember = CLS_TipoComprobanteInfo.CONST_Descripcion

            Dim dtAux As DataTable = objSerieBAL.GetSeriesTable
            ' The restriction to the user's series applies only when the emitted-voucher book has
            ' a header table name.
            If Not String.IsNullOrEmpty(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook(gc_TOKEN_FCTRK_MENU_COMP_EMITIDO).HeaderTableName) Then
                Dim clsUsuSerBal As New BusinessLayer.CLS_UserSerieBAL
                '+ El usuario logueado sólo puede Facturar en serie de Sucursal del asigndo al usuario logueado
                If clsUsuSerBal.GetUserSerie("").Count > 0 Then
                    dtAux = clsUsuSerBal.GetUserSerieAsDataTable(CLS_UserSerieInfo.ELIMINACION_SESSION_GC_TOKEN_USER_SESSION & gUsuario.Login & "'")
                End If
            End If
            ' Rows with no series type are labelled as income series in the description column, so
            ' the combo shows no blank entries; this changes only the in-memory table.
            Dim arrDr() As DataRow = dtAux.Select(CLS_SerieInfo.CONST_TIPO_SERIE & " is null") '+ Inicializar TipoSerie nulo = es Serie de Ingreso (GC_CoreFramework)
            For op = 0 To arrDr.Length - 1
                arrDr(op)(CLS_SerieInfo.CONST_T_DESCRIPCION_TIPO_SERIE) = CLS_SerieInfo.GC_TIPO_SERIE_SERIEINGRESO
            Next
            cboSerie.DataSource = dtAux
            cboSerie.ValueMember = BusinessLayerCore.CLS_SerieBAL.CONST_idSerie
            cboSerie.DisplayMember = CLS_SerieInfo.CONST_T_DESCRIPCION_TIPO_SERIE
            ' The combo may already hold a selection from before cboSerie had data, so this call
            ' applies the initial series filter.
            cboOperacion_SelectedValueChanged(cboOperacion, New EventArgs)
        Catch ex As Exception
            MessageBox.Show("Error en FC210010.CargaOperaciones:" & ex.Message)
        End Try
    End Sub

#End Region

End Class
