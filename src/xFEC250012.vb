' When the form loads, this code fills a list with the column names of a report data source built
' for the first available series. Double-clicking an entry copies it to the clipboard. The load
' handler reads the series, asks the comprobante business layer for a data set, and then walks the
' columns of two of its tables.
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataAccessObjects
Public Class xFEC250012

    ''' <summary>
    ''' Reads and writes the caption of the bar static item, so setting it changes the shown title
    ''' right away.
    ''' </summary>
    Public Property FormName As String
        Get
            Return FormNameBarStaticItem.Caption
        End Get
        Set(ByVal value As String)
            FormNameBarStaticItem.Caption = value
        End Set
    End Property

    Private Sub xFEC250012_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Declaramos y Obtenemos la Salida del Reporte XML
            Dim Series As List(Of CLS_SerieInfo) = New CLS_SerieBAL().GetSeries
            Dim ds As DataSet
            Dim dt As DataTable
            Dim dc As DataColumn

            ' With no series, no data set is requested and a warning box is shown instead.
            If Series IsNot Nothing AndAlso Series.Count > 0 Then
                'Obtenemos el XML del CFDI que se va a Mostrar
                Dim ComprobanteBAL As New CLS_ComprobanteBAL
                Dim parComprobante As New CLS_ComprobanteInfo
                ' Only the first series is used, together with a newly created comprobante info.
                ds = ComprobanteBAL.GetReportDataSource(parComprobante, Series(0))

                'Cargamos los campos de los DataTables
                If ds IsNot Nothing AndAlso ds.Tables.Count > 0 Then
                    'Recorremos los campos del DataTable
                    dt = ds.Tables("")
                    ' Adds one list entry per column, in the table's column order.
                    For Each dc In dt.Columns
                        Dim s As String = String.Format("", dt.TableName, dc.ColumnName)
                        lstCampos.Items.Add(s)
                    Next

                    dt = ds.Tables("")
                    For Each dc In dt.Columns
                        ' For this table, the first format argument is fixed text rather than the
                        ' table name.
                        Dim s As String = String.Format("", "", dc.ColumnName)
                        lstCampos.Items.Add(s)
                    Next
                End If
            Else
                XtraMessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch exp As Exception
            ' If loading fails partway, the list keeps the entries already added.
            MessageBox.Show("" & exp.Message)
        End Try
    End Sub

    Private Sub lstCampos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCampos.DoubleClick
        ' Nothing is copied when there is no selected value.
        If CType(lstCampos, DevExpress.XtraEditors.BaseListBoxControl).SelectedValue IsNot Nothing Then
            Clipboard.SetText(CType(lstCampos, DevExpress.XtraEditors.BaseListBoxControl).SelectedValue.ToString())
        End If
    End Sub

End Class
