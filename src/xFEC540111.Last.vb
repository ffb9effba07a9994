Imports DevExpress.XtraEditors.Repository
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

''' <summary>
''' Métodos y valores que el código de la pantalla de comprobantes emitidos llama y no define.
''' </summary>
Partial Public Class xFEC540111

#Region "Constantes"

    ''' <summary>Claves de los proyectos que FindProjectSinfGuardata busca (las que sus llamadas pasan).</summary>
    Private Const EFACTURAS_PROJECT_SINF_CONN As String = "eFacturas"
    Private Const EFACTURAS_PROJECT_GUARDATA_CONN As String = "GUARDTA"

    ''' <summary>Nombres de los reportes de pagos que GetReportType distingue.</summary>
    Private Const rptPAGOS_ReporteDetalladoPagosCliente As String = "rptPAGOS_ReporteDetalladoPagosCliente"
    Private Const rptPAGOS_ReporteDetalladoPagosClienteSocio As String = "rptPAGOS_ReporteDetalladoPagosClienteSocio"
    Private Const rptPAGOS_ReporteDetalladoPagosClienteSocioProyecto As String = "rptPAGOS_ReporteDetalladoPagosClienteSocioProyecto"
    Private Const rptPAGOS_PagosSinFolio As String = "rptPAGOS_PagosSinFolio"
    Private Const rptPAGOS_DetallePagosSinFolio As String = "rptPAGOS_DetallePagosSinFolio"
    Private Const rptPAGOS_ReporteDetalladoPagosClientePagos As String = "rptPAGOS_ReporteDetalladoPagosClientePagos"
    Private Const rptPAGOS_ReporteDetalladoPagosClienteSocioPagos As String = "rptPAGOS_ReporteDetalladoPagosClienteSocioPagos"
    Private Const rptPAGOS_ReporteDetalladoPagosClienteSocioProyectoPagos As String = "rptPAGOS_ReporteDetalladoPagosClienteSocioProyectoPagos"
    Private Const rptPAGOS_REP As String = "rptPAGOS_REP"

    Private Enum ReportTypes
        rptRPC_ReporteDetalladoPagosCliente = 1
        rptRPC_ReporteDetalladoPagosClienteSocio
        rptRPC_ReporteDetalladoPagosClienteSocioProyecto
        rptRPC_PagosSinFolio
        rptRPC_PagosSinFolioSimple
        rptRPC_ReporteDetalladoPagosClientePagos
        rptRPC_ReporteDetalladoPagosClienteSocioPagos
        rptRPC_ReporteDetalladoPagosClienteSocioProyectoPagos
        rptRPC_REP
    End Enum

    Private Shared ReadOnly Meses As String() = {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"}

#End Region

#Region "Inicialización"

    ''' <summary>
    ''' Permisos, configuración y campos de la pantalla; la selección de renglones del grid de
    ''' emitidos es la misma para todas las acciones, y la operación que se filtra es FieldOperation.
    ''' </summary>
    Private Sub InitializeControls()
        grdSelection = GridCheckMarksSelection1
        hrt = New GridCheckMarksSelection(Grid_Grid1)
        mUUID = If(FieldOperation, String.Empty)
        mComplemento = String.Empty
        hrw = mUUID
        LoadPermisos()
        LoadConfiguration()
        VerifyGuardataAcknowledgements()
    End Sub

    ''' <summary>
    ''' Los meses en los combos de periodo (el índice n es el mes n; el 0 de las búsquedas, todo el
    ''' año) y el mes y el año en curso.
    ''' </summary>
    Private Sub InitializePeriods()
        sedFolio.Properties.Items.Clear()
        sedFolio.Properties.Items.AddRange(Meses)
        sedFolio.Text = Meses(Now.Month - 1)
        For Each combo As DevExpress.XtraEditors.ComboBoxEdit In {cboMesBusqueda, cbPeriodicidad}
            combo.Properties.Items.Clear()
            combo.Properties.Items.Add("Todos")
            combo.Properties.Items.AddRange(Meses)
            combo.SelectedIndex = 0
        Next
        TextEdit1.Value = Now.Year
    End Sub

    ''' <summary>
    ''' Los comprobantes de la pantalla: recibos de nómina (IsReciboNet) o comprobantes emitidos.
    ''' </summary>
    Private Sub InitializeTypes()
        hsd = IsReciboNet
    End Sub

    ''' <summary>
    ''' El texto de cada estatus de cancelación para la columna del grid que lo muestra.
    ''' </summary>
    Private Sub LoadRepositoryEstatusCancelacion()
        Dim estatus As New DataTable()
        estatus.Columns.Add("Id", GetType(Integer))
        estatus.Columns.Add("Estatus", GetType(String))
        For Each valor As CLS_ComprobanteInfo.eEstatusCancelacion In [Enum].GetValues(GetType(CLS_ComprobanteInfo.eEstatusCancelacion))
            estatus.Rows.Add(CInt(valor), CLS_CancelacionCFDI.GetEstatusCancelacion(valor))
        Next
        Dim repositorio As New RepositoryItemLookUpEdit() With {.DataSource = estatus, .ValueMember = "Id", .DisplayMember = "Estatus"}
        grdFacturasEmitidas.RepositoryItems.Add(repositorio)
        Dim columna As DevExpress.XtraGrid.Columns.GridColumn = grvFacturasEmitidas.Columns.ColumnByFieldName("EstatusCancelacion")
        If columna IsNot Nothing Then columna.ColumnEdit = repositorio
    End Sub

#End Region

#Region "Periodos"

    ''' <summary>
    ''' El número del mes (texto) del nombre elegido; un número se toma como está y otro texto da "0".
    ''' </summary>
    Private Function FillMonth(ByVal Mes As String) As String
        Dim numero As Integer
        If Integer.TryParse(Mes, numero) Then Return numero.ToString()
        Return (Array.FindIndex(Meses, Function(m) String.Equals(m, If(Mes, String.Empty).Trim(), StringComparison.OrdinalIgnoreCase)) + 1).ToString()
    End Function

    Private Function hsg(ByVal Mes As String) As String
        Return FillMonth(Mes)
    End Function

#End Region

#Region "Selección"

    ''' <summary>
    ''' Las operaciones de las facturas marcadas en el grid de emitidos, para contabilizar sus pagos.
    ''' </summary>
    Private Function ObtenerPolizasAContabilizar() As List(Of CLS_OperacionInfo)
        Return GenerateOperationList()
    End Function

    ''' <summary>
    ''' Las operaciones de las facturas marcadas en el grid de operaciones de la empresa.
    ''' </summary>
    Private Function GetOperaciones() As List(Of CLS_OperacionInfo)
        Dim lista As New List(Of CLS_OperacionInfo)
        For i As Integer = 0 To hrt.SelectedCount - 1
            Dim fila As DataRowView = TryCast(hrt.GetSelectedRow(i), DataRowView)
            Dim comprobante As New CLS_ComprobanteInfo With {.Id = CInt(fila("intIDCtrlCFDI")), .ComprobanteBookId = CInt(fila("ID"))}
            comprobante = New CLS_ComprobanteBAL().GetComprobante(comprobante)
            lista.Add(New CLS_OperacionBAL().GetOperacionByComprobante(New CLS_SerieBAL().GetSeriesBySerie(fila("Serie").ToString()), comprobante.OperationBookId, comprobante.OperationId))
        Next
        Return lista
    End Function

    ''' <summary>
    ''' True cuando todos los renglones marcados son recibos de pago (series PAG): a ésos no se
    ''' les registra pago, se imprimen.
    ''' </summary>
    Private Function FacturakSelected() As Boolean
        If grdSelection Is Nothing OrElse grdSelection.SelectedCount = 0 Then Return False
        Dim seriesPago As DataTable = New CLS_SerieBAL().GetSeriesPAG()
        For i As Integer = 0 To grdSelection.SelectedCount - 1
            Dim serie As String = TryCast(grdSelection.GetSelectedRow(i), DataRowView)("Serie").ToString()
            If Not seriesPago.AsEnumerable().Any(Function(r) r("Serie").ToString() = serie) Then Return False
        Next
        Return True
    End Function

#End Region

End Class
