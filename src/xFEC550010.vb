' Shows a grid of comprobantes from the cancelled-comprobantes table, limited to rows with Estatus
' 2 and optionally to one series, and lets the user act on the rows they tick. The Load handler
' runs setup in a fixed order: permissions, data binding, column visibility from the
' configuration, check-mark selection, custom check editors, the saved layout, and finally the
' CLS_Invoices helper that the print and copy buttons use. Each long-running ribbon handler uses
' the shared bEnableEvents flag and a wait cursor so that clicks during work are ignored. Both are
' restored in Finally even when the action fails.
Option Explicit On

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraVerticalGrid.Rows
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports System.IO
Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.Common.Classes


Public Class xFEC550010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm


#Region "Variables globales del Formulario"

    ''' <summary>
    ''' Filled by SetUserPermissionsOverFacturak; stays Nothing if the lookup returns nothing or
    ''' throws.
    ''' </summary>
    Private PermisosUsuario As LORVAVEX.PROCNASA.Classes.CLS_PERMISOS


#End Region

    ''' <summary>
    ''' When True, a grid refresh skips the selection dialog, and SetCustomWindowTitle changes the
    ''' caption.
    ''' </summary>
    Public Property IsReciboNET As Boolean

    Public Property ViewOperation As String

    ''' <summary>
    ''' Optional series filter applied in LoadGridLayout; Nothing or empty shows every series.
    ''' </summary>
    Public Property ViewSeries As String

#Region "Eventos del Formulario"
    ''' <summary>
    ''' Order matters: the grid is bound before the check-mark selection is attached, and custom
    ''' editors are set before the saved layout is restored, so the stored layout is applied last.
    ''' _Invoices is created at the end, and the print and copy handlers rely on it.
    ''' </summary>
    Private Sub xFEC550010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '// Setea los permisos sobre las opcione
        SetUserPermissionsOverFacturak()

        '// Load header data bind
        LoadGridLayout()

        LoadGeneralConfiguration()

        '// Se inicializa la grid para que acepte seleccion de detalle
        _GridCheckMarksSelection = New GridCheckMarksSelection(GridView1)
        GridView1.ShowFindPanel()

        '// Adición de botones personalizados
        xTableColumnsSpecial()
        FormNameBarStaticItem.Caption = Me.Name

        RestoreDevexpressLayout(Me, GridView1)
        _Invoices = New CLS_Invoices()
    End Sub

    ''' <summary>
    ''' Runs on ExportBarButtonItem clicks and sends the ticked rows to the invoice print preview.
    ''' Clearing bEnableEvents first makes any other guarded click during the call a no-op; Finally
    ''' re-enables it and resets the cursor even when printing throws.
    ''' </summary>
    Private Sub PrintPreviewBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportBarButtonItem.ItemClick
        If bEnableEvents = True Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                _Invoices.PrintPreview(_GridCheckMarksSelection)
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió el siguiente error al imprimir la documentación. Detalle del error: {0}", ex.Message))
            Finally
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub AddSABarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GridLookUpEdit1BarEditItem.ItemClick
        If bEnableEvents = True Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Outside ReciboNET mode the modal dialog blocks until it closes, then the grid
                ' reloads whatever the dialog result was; in ReciboNET mode the click only reloads
                ' the grid.
                If IsReciboNET = False Then
                    '// Se invoca al formulario para seleccionar la sucursal a ver
                    Dim Request As New xFEC600010()
                    Request.ShowDialog()
                End If
                LoadGridLayout()
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió el siguiente error al buscar la documentación. Detalle del error: {0}", ex.Message))
            Finally
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub CopyBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewBarButtonItem.ItemClick
        If bEnableEvents = True Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Runs on PrintPreviewBarButtonItem clicks and hands the ticked rows and the
                ' progress control to CopyOperation.
                _Invoices.CopyOperation(_GridCheckMarksSelection, XtraProgressControl1)
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió el siguiente error al buscar la documentación. Detalle del error: {0}", ex.Message))
            Finally
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub ExportBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowFindPanelBarButtonItem.ItemClick
        If bEnableEvents = True Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Triggered by ShowFindPanelBarButtonItem; exports the whole GridControl1 to a
                ' spreadsheet and opens it.
                CLS_Excel.ExportAndOpenExcelFile(GridControl1)
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió el siguiente error al exportar los datos a una hoja de calculo. Detalle del error: {0}", ex.Message))
            Finally
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub GridView1_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles GridView1.RowStyle
        Dim View As GridView = CType(sender, GridView)
        ' Negative handles belong to group rows and other non-data rows, which have no cell value
        ' to read.
        If e.RowHandle >= 0 Then
            ' CInt turns the cell into a number and any nonzero result highlights the row; for
            ' example a ticked Boolean converts to -1 and gets the salmon-to-seashell gradient,
            ' while False converts to 0 and keeps the default style.
            Dim Category As Integer = CInt(View.GetRowCellValue(e.RowHandle, View.Columns("eBaseAmountField")))
            If (Category <> 0) Then
                e.Appearance.BackColor = Color.Salmon
                e.Appearance.BackColor2 = Color.SeaShell
            End If
        End If
    End Sub

    Private Sub PreviewBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshBarButtonItem.ItemClick
        ' Bound to RefreshBarButtonItem; unlike the other actions it runs without the
        ' bEnableEvents guard.
        GridView1.ShowPrintPreview()
    End Sub

    Private Sub RefreshBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowGroupByBoxBarButtonItem.ItemClick
        ' Bound to ShowGroupByBoxBarButtonItem and reopens the find panel that Load shows at
        ' start.
        GridView1.ShowFindPanel()
    End Sub
#End Region

#Region "Metodos personalizados"

    Private Sub SetUserPermissionsOverFacturak()
        Try
            Dim oBAL As New BusinessLayer.CLS_PermissionBAL()
            PermisosUsuario = oBAL.GetUserPermissionsOverFacturak()

            ' If the lookup returns Nothing, the two buttons keep their designer state; a caught
            ' failure is reported and also leaves them unchanged.
            If PermisosUsuario IsNot Nothing Then
                ' Entries 10 and 15 of the permissions object decide whether the two buttons are
                ' enabled.
                ExportBarButtonItem.Enabled = PermisosUsuario(10)
                PrintPreviewBarButtonItem.Enabled = PermisosUsuario(15)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al intentar leer los permisos sobre el formulario. Detalle del error: [{0}]", ex.Message))
        End Try
    End Sub

    Private Sub LoadGeneralConfiguration()
        Try
            Dim Config As CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo = (New BusinessLayer.CLS_GeneralConfigBAL).LoadGeneralConfiguracion()
            If Config IsNot Nothing Then
                ' Columns are hidden only when a stored configuration exists (Id above zero) and
                ' its CFD version is v22; in every other case they stay visible.
                If Config.Id > 0 Then
                    If Config.CFDVersion = CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.v22 Then
                        eBookField.Visible = False
                        eClientSerieField.Visible = False
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al intentar leer la configuración general del sistema. Detalle del error: [{0}]", ex.Message))
        End Try
    End Sub

    Private Sub LoadGridLayout()
        Try
            '// Load data
            Dim oDatos As Data.DataTable = (New BusinessLayer.CLS_ComprobanteBAL()).GetComprobantesCanceladosTableSS
            Dim oDatosView As New Data.DataView(oDatos)
            ' In VB, Nothing compares equal to String.Empty, so both Nothing and an empty
            ' ViewSeries skip the series clause; for example ViewSeries A gives the filter Estatus
            ' = 2 AND Serie='A'.
            oDatosView.RowFilter = "Estatus = 2" & IIf(Me.ViewSeries <> String.Empty, String.Format(" AND Serie='{0}'", Me.ViewSeries), String.Empty)
            ' Rows are ordered by series, then by invoice number ascending.
            oDatosView.Sort = "Serie,Factura Asc"
            GridControl1.DataSource = oDatosView
        Catch ex As Exception
            ' On failure the grid keeps whatever DataSource it had before.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function LoadComprobantes(ByVal CmpId As Integer, ByVal CmpBkId As Integer, ByVal Serie As String) As CLS_InformeInfo
        ' Returns Nothing when any lookup throws, after showing the message.
        LoadComprobantes = Nothing
        Try
            Dim oBAL As New BusinessLayer.CLS_ComprobanteBAL
            Dim oBALOP As New CLS_OperacionBAL
            Dim oBALCO As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL
            Dim oBALSE As New BusinessLayer.CLS_SerieBAL
            Dim oBALTC As New CLS_TipoComprobanteBAL

            Dim oComprobanteI As New CLS_ComprobanteInfo With {.Id = CmpId, .ComprobanteBookId = CmpBkId}
            Dim Comprobante As CLS_ComprobanteInfo = oBAL.GetComprobante(oComprobanteI)
            Dim Empresa As CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo = oBALCO.GetCompaniaInfo()
            Dim Serie2 As CLS_SerieInfo = oBALSE.GetSeriesBySerie(Serie)
            ' The comprobante must be fetched first because its OperationType and OperationId key
            ' the type and operation lookups; the operation lookup also needs the series record
            ' found by name.
            Dim TipoComprobante As CLS_TipoComprobanteInfo = oBALTC.GetTipoComprobante(Comprobante.OperationType)

            Dim Operacion As CLS_OperacionInfo = oBALOP.GetOperacion(Serie2, Comprobante.OperationId)
            LoadComprobantes = New CLS_InformeInfo With {.Compania = Empresa, .Comprobante = Comprobante, .Operacion = Operacion, .TipoComprobante = TipoComprobante}
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Sub xTableColumnsSpecial()
        '// Obtains table column
        Dim CheckExportColumn As RepositoryItemCheckEdit = TryCast(GridControl1.RepositoryItems.Add("CheckEdit"), RepositoryItemCheckEdit)
        CheckExportColumn.PictureChecked = My.Resources.ChkBx_32
        CheckExportColumn.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14

        '// Get the table column to set properties
        With GridView1.Columns("eBaseAmountField")
            .ColumnEdit = CheckExportColumn
            .Caption = .Caption
        End With

        '// Adding an empty icon
        Dim CheckCopyColumn As RepositoryItemCheckEdit = TryCast(GridControl1.RepositoryItems.Add("CheckEdit"), RepositoryItemCheckEdit)
        CheckCopyColumn.PictureChecked = My.Resources.ChkBx2_32
        CheckCopyColumn.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14

        '// Get the table column to set properties
        With GridView1.Columns("eUSDPCField")
            .ColumnEdit = CheckCopyColumn
            .Caption = .Caption
        End With


    End Sub
    ''' <summary>
    ''' Returns True when a saved layout was applied and False when no file exists; after a caught
    ''' exception it falls through and returns the default False.
    ''' </summary>
    Public Function RestoreDevexpressLayout(ParentForm As Form, gv As GridView) As Boolean
        Try
            ' The file is named after the form in lower case inside the configured temp directory,
            ' e.g. form xFEC550010 reads TempDirectory\xfec550010.xml.
            Dim SavedPath As String = String.Format("{0}\{1}.xml", MOD_General.gSystemConfig.TempDirectory, ParentForm.Name.ToLower())
            If File.Exists(SavedPath) Then
                gv.RestoreLayoutFromXml(SavedPath)
                Return True
            End If

            Return False
        Catch ex As Exception
            MessageBox.Show("Hubo errores al RestoreDevexpressLayout " + ex.Message)
        End Try
    End Function

    Private Sub SetCustomWindowTitle()
        ' Only ReciboNET mode changes the caption; otherwise the designer title stays.
        If IsReciboNET Then
            Me.Text = "Recibos Cancelados"
        End If
    End Sub
#End Region

#Region "Propiedades de la clase"
    ''' <summary>
    ''' Created in Load around GridView1 and passed to the print and copy actions so they work on
    ''' the ticked rows.
    ''' </summary>
    Private _GridCheckMarksSelection As GridCheckMarksSelection
    ''' <summary>
    ''' Created last in Load; the print and copy handlers depend on it.
    ''' </summary>
    Private _Invoices As CLS_Invoices
#End Region

End Class
