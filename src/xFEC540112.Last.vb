Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

''' <summary>
''' Miembros que el código de la forma usa y que no estaban escritos.
''' </summary>
Partial Public Class xFEC540112

    ''' <summary>
    ''' Textos numerados de los mensajes de la forma ({0}, {1}: los datos que les pasa cada aviso).
    ''' </summary>
    Private Function Lang(ByVal Numero As Integer) As String
        Select Case Numero
            Case 1 : Return "Información"
            Case 7 : Return "Filtrando comprobantes..."
            Case 16 : Return "Error al revisar la licencia. "
            Case 181 : Return "Error al revisar la versión de CFD. {0}"
            Case 191 : Return "Error al revisar los libros del sistema. {0}"
            Case 250 : Return "Folio Poliza: {0}{1}"
            Case 251 : Return "Generando Pago(s)..."
            Case 254 : Return "La factura {0}, no ha sido contablizada."
            Case 261 : Return "Saldo de la factura en cero. Favor de reportarlo al administrador del sistema."
            Case 268 : Return "Ocurrió un error al generar el pago. "
            Case 269 : Return "Validando información..."
            Case 272 : Return "No se encontraron las configuraciones generales del sistema"
            Case 273 : Return "-{0}-{1}"
            Case 298 : Return "Error al leer los permisos del usuario. {0}"
            Case 301 : Return "No se ha configurado una cuenta contable para el cliente con Rfc {0}."
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' El número del mes de su nombre completo (Enero = 1); 0 cuando no es un mes.
    ''' </summary>
    Private Function GetMonth(ByVal Mes As String) As Integer
        Dim Nombres As String() = New Globalization.CultureInfo("es-ES", False).DateTimeFormat.MonthNames
        For i As Integer = 0 To 11
            If String.Equals(Nombres(i), If(Mes, String.Empty).Trim(), StringComparison.CurrentCultureIgnoreCase) Then Return i + 1
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Las empresas (proyectos del sistema) que se pueden elegir; la primera opción, todas.
    ''' </summary>
    Private Sub SetRepositoryItemGridLookUpEdit4Empresas()
        cmbEmpresa.Properties.Items.Clear()
        cmbEmpresa.Properties.Items.Add("Todas las empresas")
        For Each Proyecto In New CLS_Project().DeserializeProjects()
            cmbEmpresa.Properties.Items.Add(Proyecto.ConfigurationName)
        Next
        cmbEmpresa.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' La serie con la que se abre la forma (ViewSeries) filtra los comprobantes; vacía, todos.
    ''' </summary>
    Private Sub SerieGridLookUpEdit()
        _SerieFilter = If(ViewSeries, String.Empty).Trim()
    End Sub

    ''' <summary>
    ''' El estado de envío por correo se muestra como casilla.
    ''' </summary>
    Private Sub SetRepositoryItemCheckEditSend()
        AsignaCasilla("EmailEnviados")
    End Sub

    ''' <summary>
    ''' La marca de complemento del comprobante se muestra como casilla.
    ''' </summary>
    Private Sub SetRepositoryItemCheckEditComPag()
        AsignaCasilla("WithComplemento")
    End Sub

    Private Sub AsignaCasilla(ByVal FieldName As String)
        Dim Columna As DevExpress.XtraGrid.Columns.GridColumn = gGrid.Columns.ColumnByFieldName(FieldName)
        If Columna IsNot Nothing Then
            Columna.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {.ValueChecked = 1, .ValueUnchecked = 0}
        End If
    End Sub

    ''' <summary>
    ''' Si los comprobantes seleccionados son todos traslados.
    ''' </summary>
    Private Function IsFlujoTraslado() As Boolean
        If gvEmisor Is Nothing OrElse gvEmisor.SelectedCount = 0 Then Return False
        For i As Integer = 0 To gvEmisor.SelectedCount - 1
            Dim Comprobante = New CLS_ComprobanteBAL().GetComprobanteRecibido(CInt(TryCast(gvEmisor.GetSelectedRow(i), DataRowView)("ID")))
            If Comprobante Is Nothing OrElse Comprobante.OperationType <> TipoOperacion.Traslado Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' La generación de pagos de traslados no está escrita.
    ''' </summary>
    Private Sub GenerarTraslado()
        MessageBox.Show("La generación de pagos de traslados no está disponible.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Las operaciones de los comprobantes seleccionados.
    ''' </summary>
    Private Function GetListOperation() As List(Of CLS_OperacionInfo)
        Return getListOperaciones()
    End Function

    ''' <summary>
    ''' Las operaciones de los comprobantes seleccionados.
    ''' </summary>
    Private Function GetSelectedDataTable() As List(Of CLS_OperacionInfo)
        Return getListOperaciones()
    End Function

    ''' <summary>
    ''' El número de la empresa de ese nombre en la lista (0: todas).
    ''' </summary>
    Private Function GetID(ByVal Empresa As String) As Integer
        Return Math.Max(cmbEmpresa.Properties.Items.IndexOf(Empresa), 0)
    End Function

    ''' <summary>
    ''' Valida ante el SAT los comprobantes marcados y vuelve a consultar la lista.
    ''' </summary>
    Private Sub btnValidacionCFDI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnValidacionCFDI.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Cursor = Cursors.WaitCursor
        Try
            Dim Ids As New List(Of String)
            For i As Integer = 0 To ggridcheckmarksselection.SelectedCount - 1
                Ids.Add(CStr(TryCast(ggridcheckmarksselection.GetSelectedRow(i), DataRowView)("Id")))
            Next
            gclsInvoices.ValidarContraElSAT(String.Join(",", Ids))
        Catch ex As Exception
            MessageBox.Show(String.Format("Problemas al validar los comprobantes ante el SAT. {0}", ex.Message))
        Finally
            bEnableEvents = True
            Cursor = Cursors.Default
        End Try
        SimpleButton3.PerformClick()
    End Sub

End Class
