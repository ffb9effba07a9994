Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Utilerias

Public Class xFEC240012

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub xFEC240012_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.FormNameBarStaticItem.Caption = Me.Name

            LoadSerieCatalogData()

        Catch ex As Exception
            ' LoadSerieCatalogData handles its own errors, so this catch mostly covers setting the
            ' caption.
            MessageBox.Show(String.Format("Error al inicializar el formulario. Error: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Muestra la descripción del tipo de comprobante
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grvRangoSeries_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles grvRangoSeries.CustomColumnDisplayText
        If e.Column.FieldName = "CSD" Then
            ' The CSD value is an integer ID; the cell shows the TXT of the matching row in
            ' _dtComprobante, or an empty string when no row matches.
            e.DisplayText = GetFolioDescription(CInt(e.Value))
        End If
    End Sub

    ''' <summary>
    ''' Imprime el contenido del grid
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        grvRangoSeries.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Carga los datos del grid a Excel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCargarDatosAExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarAExcel.ItemClick
        ' The export goes through the grid control and follows whichever view is currently its
        ' main view.
        CLS_Excel.ExportAndOpenExcelFile(grdRangoFolios)
    End Sub



    Private Sub btnBuscar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBuscar.ItemClick
        grvRangoSeries.ShowFindPanel()
    End Sub

    Private _dtComprobante As DataTable

    ''' <summary>
    ''' permite cargar el catalogo de series
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadSerieCatalogData()
        Try
            'aqui vamos a cargar las series
            Dim tableSerie As DataTable = New CLS_SerieBAL().GetSeriesTable()
            tableSerie.TableName = "SerieTable"

            Dim dsSerie As DataSet = New DataSet("SerieTable")
            dsSerie.Tables.Add(tableSerie)

            ' The grid's MainView is grvRangoSeries, so this table is shown through that view's
            ' columns.
            grdRangoFolios.DataSource = dsSerie.Tables("SerieTable")

            'Obtiene el dataTable de los tipos de Comprobante
            Dim tipoComprobanteBAL As New CLS_TipoComprobanteBAL()
            ' GetFolioDescription looks descriptions up in this table. It is reloaded on every
            ' catalog refresh, so it is set only after the grid is bound.
            _dtComprobante = tipoComprobanteBAL.GetTiposComprobanteTable()

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar el catálogo interno. Error: {0}", ex.Message))
        End Try
    End Sub


    ''' <summary>
    ''' Agrega a la tabla Folios Insertados, la relación por Serie
    ''' </summary>
    ''' <param name="dSet"></param>
    ''' <remarks></remarks>
    Private Sub FillFoliosInsertadosSerie(dSet As DataSet)
        'Obtiene los folios insertados de la serie.

        Dim foliosInsertadosSerie As DataTable = dSet.Tables(0)
        Dim raz As DataTable = dSet.Tables(1)

        ' Adding "Consumo" twice to the same table throws, so this runs once per freshly loaded
        ' DataSet.
        foliosInsertadosSerie.Columns.Add("Consumo", GetType(Integer))

        Dim htPorcentajesConsumidosSerie As Hashtable = New CLS_SerieBAL().GetPorcentajeFoliosConsumidos()
        If Not foliosInsertadosSerie Is Nothing AndAlso foliosInsertadosSerie.Rows.Count > 0 Then

            For Each rowFolioSerie As DataRow In foliosInsertadosSerie.Rows
                ' A null approval number is looked up as key 0.
                rowFolioSerie.Item("Consumo") = htPorcentajesConsumidosSerie(IIf(IsDBNull(rowFolioSerie.Item(gcClaveAprobacion.FieldName)), 0, rowFolioSerie.Item(gcClaveAprobacion.FieldName)))
            Next

        End If

    End Sub

    ''' <summary>
    ''' La descripción del tipo de comprobante de acuerdo con el valor que se le pase.
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetFolioDescription(value As Integer) As String

        Dim description As String = Nothing
        Try

            'Busca el valor en la tabla
            Dim rows As DataRow() = _dtComprobante.Select("ID=" + value.ToString())
            If Not rows Is Nothing AndAlso rows.Length > 0 Then
                description = CStr(rows(0).Item("TXT"))
            Else
                description = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Al obtener la descripción del tipo de comprobante se generó el error: {0}", ex.Message))
        End Try

        ' This is an empty string when no row matches, and Nothing when the lookup threw and the
        ' message box was shown.
        Return description
    End Function

    ''' <summary>
    ''' Permite dar de alta una serie
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bntAlta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSolicitar.ItemClick
        Try
            Dim newForm As New xFEC240112()
            newForm.Text = "Alta de Serie"
            ' ShowDialog blocks until the form closes, so the reload below always runs afterwards,
            ' whatever the dialog result.
            newForm.ShowDialog(Me)

            'Refresca el Dataset
            LoadSerieCatalogData()
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error en el registro de la serie: {0}", ex.Message))
        End Try
    End Sub

End Class
