' A WinForms user control that shows invoice series and their folio rows in a master-detail grid,
' and offers actions to request, download, list and generate folios. InitData builds a DataSet
' that relates a "Series" table to a "Folios" table on their "xml" columns, binds the grid to
' Series, and loads the TipoComprobante lookup. The grid's display-text handler uses that lookup
' to show type names instead of ids. Listados and GenerarArchivoDeFolio call InitData again after
' their dialog closes. Errors are shown in message boxes, not rethrown.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms.Common.Classes

Namespace Controls
Public Class xFolios
    ''' <summary>
    ''' Filled only by InitData; until then GetTipoName's Select fails, and its catch shows a
    ''' message and returns Nothing.
    ''' </summary>
    Private tiposTable As DataTable
    ''' <summary>
    ''' Replaced by a new DataSet on each successful InitData call.
    ''' </summary>
    Public ds As DataSet

    Private Sub xFolios_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            InitData()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "eFacturas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GridView2_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView2.CustomColumnDisplayText
        If e.Column.FieldName = "TipoComprobanteId" Then
            ' Changes only the shown text of this column; the bound value stays the numeric id.
            e.DisplayText = GetTipoName(e.Value)
        End If
    End Sub

    Public Sub SolicitarFolios()
        Try
            Dim xFolios As New xFEC240110
            xFolios.ShowDialog(Me)
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al abrir solicitar folios. {0}", ex.Message))
        End Try
    End Sub

    Public Sub FoliosSAT()
        Try
            ' The download runs only when this machine is the database server, checked with the
            ' configured credentials; otherwise a warning is shown.
            If CoreFoundation.Common.BusinessLayer.CLS_SQL.MachineIsDatabaseServer(PROCNASA.GLOBAL.CONFIG.Server, PROCNASA.GLOBAL.CONFIG.Username, PROCNASA.GLOBAL.CONFIG.Password, PROCNASA.GLOBAL.CONFIG.DbSystem) Then
                If MessageBox.Show("Está seguro(a) de que desea descargar los folios que se encuentran registrados en el SAT?", "Folios SAT", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The Finally block restores the default cursor on every path, including a
                    ' "No" answer and the non-server branch.
                    Cursor = Cursors.WaitCursor
                    Dim bll As New CLS_SerieBAL()
                    ' A False result shows no message at all.
                    If bll.DownloadFoliosFromSAT() Then
                        MessageBox.Show("Se descargaron correctamente los Folios y Números de Aprobación que se encuentran registrados en el SAT", "Folios SAT", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Else
                MessageBox.Show("Esta operación solo se puede ejecutar desde el servidor de la base de datos", "Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al solicitar los folios vigentes en el SAT. {0}", ex.Message))
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Public Sub Listados()
        Try
            Dim xFolios As New xFEC240310
            xFolios.ShowDialog(Me)
            ' Reloads the grid after the dialog closes, whatever the dialog returned.
            InitData()
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al consultar el log de solicitud de folios. {0}", ex.Message))
        End Try
    End Sub

    Public Sub Export2Excel()
        CLS_Excel.ExportAndOpenExcelFile(GridControl)
    End Sub

    Public Sub GenerarArchivoDeFolio()
        Try
            Dim xFolios As New xFEC240410
            xFolios.ShowDialog(Me)
            InitData()
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al activar la serie para ejecutar la generación de folios: Mensaje: {0}", ex.Message))
        End Try
    End Sub

    Public Function ActivateFolioSerie(ByVal SerieInfo As CLS_SerieInfo) As Boolean
        Try
            Dim bol As New CLS_SerieBAL
            Dim foInfo As New CLS_FoliosInfo
            foInfo.ApprovalNumber = SerieInfo.ApprovalNumber
            foInfo.ApprovalYear = SerieInfo.ApprovalYear
            foInfo.FirstFolio = SerieInfo.FirstFolio
            foInfo.LastFolio = SerieInfo.LastFolio
            foInfo.SerialKey = SerieInfo.SerialKey
            foInfo.XmlFolios = SerieInfo.XmlFolios
            ' Copies the series' approval and folio range into a new folio entry on
            ' SerieInfo.Folios, so the caller's object is changed even if saving fails.
            SerieInfo.Folios.Add(foInfo)

            ' Success means Save returned a positive number; zero or less gives False, and an
            ' exception also ends with the default False.
            If bol.Save(SerieInfo, False) > 0 Then
                Return True
            End If

            Return False
        Catch ex As Exception
            MessageBox.Show(If(ex.Message Is Nothing, String.Empty, ex.Message), "eFacturas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    Public Sub InitData()
        Try
            ' With no configuration or no system connection string, nothing is reloaded, and the
            ' grid and tiposTable keep their previous contents.
            If (PROCNASA.GLOBAL.CONFIG IsNot Nothing AndAlso Not String.IsNullOrEmpty(PROCNASA.GLOBAL.CONFIG.SystemConnectionString)) Then
                Dim serieBal As New CLS_SerieBAL
                Dim seriesTable As DataTable = serieBal.GetSeriesTable()
                Dim detailsTable As DataTable = serieBal.GetSeriesDetailsTable()
                seriesTable.TableName = "Series"
                detailsTable.TableName = "Folios"

                ds = New DataSet("Folios")
                ds.Tables.Add(seriesTable)
                ds.Tables.Add(detailsTable)

                ' Links each series to its folio rows by the xml column; with createConstraints
                ' False, duplicate xml values in Series or orphan folio rows don't raise errors.
                Dim pkRel As New DataRelation("Folios", seriesTable.Columns("xml"), detailsTable.Columns("xml"), False)
                ds.Relations.Add(pkRel)

                Me.GridControl.DataSource = ds.Tables("Series")

                Dim comprobanteBAL As New CLS_TipoComprobanteBAL()
                Me.tiposTable = comprobanteBAL.GetTiposComprobanteTable()
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al inicializar datos. Mensaje: {0}", ex.Message))
        End Try
    End Sub

    Private Function GetTipoName(ByVal TipoComprobanteId As Integer) As String
        Dim tipoName As String = Nothing
        Try
            ' The filter text is built from the integer id, e.g. id 3 gives "TipoComprobanteId =
            ' 3"; the first match's Nombre is used, and no match returns an empty string.
            Dim rows As DataRow() = Me.tiposTable.Select("TipoComprobanteId = " & TipoComprobanteId.ToString())
            If rows IsNot Nothing AndAlso rows.Length > 0 Then
                tipoName = rows(0)("Nombre")
            Else
                tipoName = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al consultar el Tipo de Comprobante. Mensaje: {0}", ex.Message))
        End Try
        Return tipoName
    End Function

End Class
End Namespace
