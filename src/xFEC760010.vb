' Loads records from two interface queries for a date range, merges them into one table and shows
' it in the grid. On load, the parameterless CargaDatos resets the bar controls and loads today's
' data; the bar button reloads with the chosen dates.
Imports System.Data
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfase
Public Class xFEC760010

    Private Sub xFEC780010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargaDatos()
    End Sub
    Public Sub New()
        ' La llamada a InitializeComponent() es necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
    ''' <summary>
    ''' CDate turns the bar editors' edit values into the range's start and end dates.
    ''' </summary>
    Private Sub CargaDatos(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles LiniciosButton.ItemClick
        CargaDatosEnGrid(CDate(BarEditItemStartDate.EditValue), CDate(BarEditItemEndDate.EditValue))
    End Sub
    Private Sub Terminar(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles TerminarButton.ItemClick
        Me.Close()
    End Sub
    Private Sub ShowFindPanelButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButtonAgruparPorResultados.CheckedChanged
        GridView.ShowFindPanel()
    End Sub
    Private Sub CargaDatos()

        BarEditItemStartDate.EditValue = DateTime.Now
        BarEditItemEndDate.EditValue = DateTime.Now
        ShowFindPanelButton.Checked = False
        CheckButtonAgruparPorResultados.Checked = False
        ReportItem.Caption = Name
        VersionItem.Caption = String.Format("Versión {0}", My.Application.Info.Version.ToString())
        UserIdentifierItem.Caption = LORVAVEX.PROCNASA.[GLOBAL].gUsuario.Nombre
        ' Both dates are the current moment, so the first load covers a range that starts and ends
        ' now.
        CargaDatosEnGrid(DateTime.Now, DateTime.Now)
    End Sub

    Private Sub CargaDatosEnGrid(ByVal StartDate As DateTime, ByVal EndDate As DateTime)

        Dim oServiceClient As New CLS_InterfaseGenericSQLBAL
        Dim _interfaceTable As New DataTable
        Dim _interfaceCobroTable As New DataTable
        Try
            _interfaceTable = oServiceClient.GetRecordsFromInterfazTable(StartDate, EndDate)
            _interfaceCobroTable = oServiceClient.GetRecordsFromInterfazPagoTable(StartDate, EndDate)
            ' Merge adds the payment rows to the first table, and adds any column found only in
            ' the payment table.
            _interfaceTable.Merge(_interfaceCobroTable)
            Me.GridControl.DataSource = _interfaceTable
        Catch ex As Exception
            ' If either query or the merge fails, the grid keeps its previous data source.
            MessageBox.Show("[No es posible cargar los datos]  - " & ex.Message)
        End Try
    End Sub

    Private Sub CheckButtonAgruparPorResultados_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ShowFindPanelButton.CheckedChanged
        ' While checked, only rows whose C_RESULTADO is exactly 'Error' stay visible.
        If ShowFindPanelButton.Checked Then
            GridView.ActiveFilterString = "([C_RESULTADO] = 'Error')"
        Else
            GridView.ActiveFilterString = [String].Empty
        End If
    End Sub

End Class
