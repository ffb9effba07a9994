' Shows the pending operations in a grid with check-mark selection, and each ribbon button sends
' the checked row or rows into a follow-up workflow: a complement editor, a payment receipt, a
' credit or charge note, sending to SAT, or deletion. LoadData fills the receipt-type combo and,
' outside CFDI 3.3, warns about series close to their last folio. It then fetches the pending
' table into dtOperacionesPendientes and calls GetValidationPending, which binds a filtered
' DataView of that table to the grid. The handlers share oMarksSelectionPendientes and read the
' "iOperationID" and "Serie" columns of the checked row. Those that change data clear the
' selection and call LoadData so the grid is rebuilt.
Imports BlobStorage
Imports CHK_NETWinForms
Imports MinetraCore
Imports MinetraLogic
Imports Core.Common.BusinessLayer
Imports DevExpress.Printing.Core
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraCharts.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraVerticalGrid.Rows
Imports LORVAVEX.MINETRA.BlobStorage.BLOBClient
Imports LORVAVEX.MINETRA.Core.Common
Imports LORVAVEX.MINETRA.CoreFoundation.Common
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.Core.Common.BusinessLayer
Imports LORVAVEX.MINETRA.Core.Common.EntityObjects
Imports LORVAVEX.MINETRA.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.eBook.EntityObjects
Imports LORVAVEX.MINETRA.eBook.XtraReports
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.MOD_SistemaInventarios
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports DevExpress.XtraLayout
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports DevExpress.XtraBars
Imports LORVAVEX.PROCNASA.[GLOBAL]

Partial Public Class xFEC500110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region " Private variables "
    ''' <summary>
    ''' Check-mark selection over the pending grid. Every handler reads its rows through
    ''' GetSelectedRow as DataRowView, so the bound view must expose "iOperationID" and "Serie"
    ''' columns.
    ''' </summary>
    Private oMarksSelectionPendientes As GridCheckMarksSelection
    ''' <summary>
    ''' Pending operations as returned by GetOperacionesPendientesTable in LoadData.
    ''' GetValidationPending wraps it in a DataView, so LoadData must run before it.
    ''' </summary>
    Private dtOperacionesPendientes As DataTable
    ''' <summary>
    ''' Filled by GetPermisosUsuario; its indexes 0 to 4 switch five ribbon controls on or off.
    ''' </summary>
    Private oPermission As LORVAVEX.PROCNASA.Classes.CLS_PERMISOS
    ''' <summary>
    ''' Used twice: as the filter argument when fetching pending operations, and as the start of the
    ''' DataView RowFilter expression in GetValidationPending.
    ''' </summary>
    Private sModuleFilter As String
    ''' <summary>
    ''' Rebuilt on every LoadData call and handed this form's status bar item and splash screen
    ''' manager.
    ''' </summary>
    Private oRecepcionPagos As CLS_RecepcionPagos
    ''' <summary>
    ''' Month and year set by LoadSmartFolder from stored project variables, each falling back to
    ''' the current date.
    ''' </summary>
    Private mnProjectMonth As Integer
    Private mnProjectYear As Integer
#End Region

#Region " Barbutton events "
    ''' <summary>
    ''' Opens the used-vehicle complement editor for exactly one checked operation. Zero checks and
    ''' several checks each end with a message. A single check loads the series, the receipt type
    ''' and the operation, then passes the operation to the editor.
    ''' </summary>
    Private Sub ProcedeComplementoVehiculoUsado_OnItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ProcedeComplementoVehiculoUsado.ItemClick
        ' Clearing bEnableEvents while the work runs stops a second click from re-entering. The
        ' Finally block always restores it, together with the cursor.
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try
                If oMarksSelectionPendientes.SelectedCount = 0 Then
                    MessageBox.Show(MSG_SinOperacionSeleccionada_Text, MSG_SinOperacionSeleccionada_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' With more than one row checked, the selection is cleared so the user must
                    ' pick again from scratch.
                    If oMarksSelectionPendientes.SelectedCount > 1 Then
                        MessageBox.Show(String.Format(MSG_MultipleOperacionesSeleccionadas_Text, BL.LC_Caption("CAPTION_COMPROBANTE").ToLower), MSG_MultipleOperacionesSeleccionadas_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        oMarksSelectionPendientes.ClearSelection()
                    Else
                        If oMarksSelectionPendientes IsNot Nothing Then
                            If oMarksSelectionPendientes.SelectedCount > 0 Then
                                ' Row 0 is the only checked row at this point. The direct casts
                                ' throw on a DBNull value, and the Catch below reports that with
                                ' the validate-failed text.
                                Dim nOperationID As Integer = CType(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("iOperationID"), Integer)
                                Dim sSerie As String = CStr(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("Serie"))
                                ' Chain of lookups: the series text gives the series info, its
                                ' OperationType gives the receipt type, and the series plus the id
                                ' give the operation. The receipt type is attached to the
                                ' operation because the editor receives only that one object.
                                Dim oSerieInfo As CLS_SerieInfo = (New CLS_SerieBAL()).GetSeriesBySerie(sSerie)
                                Dim oTipoComprobante As CLS_TipoComprobanteInfo = (New CLS_TipoComprobanteBAL).GetTipoComprobante(oSerieInfo.OperationType)
                                Dim oOperacionInfo As CLS_OperacionInfo = (New CLS_OperacionBAL()).GetOperacion(oSerieInfo, nOperationID)
                                oOperacionInfo.TipoComprobante = oTipoComprobante
                                Call CLS_VehiculosUsados.PerformComplementoVehiculoUsadoEditForm(oOperacionInfo, Nothing)
                            End If
                        Else
                            MessageBox.Show(MSG_SinOperacionSeleccionada_Text, MSG_SinOperacionSeleccionada_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format(MSG_XtraForm_ValidateForm_Failed_Text, ex.Message))
            Finally
                ' The selection is cleared on every path, including success, the multi-select
                ' message and errors.
                oMarksSelectionPendientes.ClearSelection()
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same guard, checks and lookups as the used-vehicle handler above. Only the editor differs:
    ''' the vehicle-sales complement form is opened instead.
    ''' </summary>
    Private Sub ProcedeComplementoVentaVehiculos_OnItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ProcedeComplementoVentaVehiculos.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try
                If oMarksSelectionPendientes.SelectedCount = 0 Then
                    MessageBox.Show(MSG_SinOperacionSeleccionada_Text, MSG_SinOperacionSeleccionada_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    If oMarksSelectionPendientes.SelectedCount > 1 Then
                        MessageBox.Show(String.Format(MSG_MultipleOperacionesSeleccionadas_Text, BL.LC_Caption("CAPTION_COMPROBANTE").ToLower), MSG_MultipleOperacionesSeleccionadas_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        oMarksSelectionPendientes.ClearSelection()
                    Else
                        If oMarksSelectionPendientes IsNot Nothing Then
                            If oMarksSelectionPendientes.SelectedCount > 0 Then
                                Dim nOperationID As Integer = CType(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("iOperationID"), Integer)
                                Dim sSerie As String = CStr(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("Serie"))
                                Dim oSerieInfo As CLS_SerieInfo = (New CLS_SerieBAL()).GetSeriesBySerie(sSerie)
                                Dim oTipoComprobante As CLS_TipoComprobanteInfo = (New CLS_TipoComprobanteBAL).GetTipoComprobante(oSerieInfo.OperationType)
                                Dim oOperacionInfo As CLS_OperacionInfo = (New CLS_OperacionBAL()).GetOperacion(oSerieInfo, nOperationID)
                                oOperacionInfo.TipoComprobante = oTipoComprobante
                                Call CLS_VentaVehiculos.PerformComplementoVentaVehiculosEditForm(oOperacionInfo, Nothing)
                            End If
                        Else
                            MessageBox.Show(MSG_SinOperacionSeleccionada_Text, MSG_SinOperacionSeleccionada_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format(MSG_XtraForm_ValidateForm_Failed_Text, ex.Message))
            Finally
                oMarksSelectionPendientes.ClearSelection()
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Partial-services complement for one checked operation. There is no bEnableEvents guard here
    ''' or in the handlers below. If the book lookup by CLS_ServiciosParcialesBAL.BookName throws,
    ''' the Catch shows the message and the dialog never opens.
    ''' </summary>
    Private Sub ProcedeComplementoServiciosParciales_OnItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ProcedeComplementoServiciosParciales.ItemClick
        Try
            If oMarksSelectionPendientes.SelectedCount = 0 Then
                MessageBox.Show(MSG_SinOperacionSeleccionada_Text, MSG_SinOperacionSeleccionada_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If oMarksSelectionPendientes.SelectedCount > 1 Then
                    MessageBox.Show(String.Format(MSG_MultipleOperacionesSeleccionadas_Text, BL.LC_Caption("CAPTION_COMPROBANTE").ToLower), MSG_MultipleOperacionesSeleccionadas_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oMarksSelectionPendientes.ClearSelection()
                Else
                    ' Only the operation id goes to the dialog; no series or receipt-type lookup
                    ' is done on this path.
                    Dim nOperationID As Integer = CType(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("iOperationID"), Integer)

                    Dim oBook As CoreFoundation.eBook.BusinessLayer.CLS_Book = New CoreFoundation.eBook.BusinessLayer.CLS_Book()
                    Dim oNewBook As CoreFoundation.eBook.EntityObjects.CLS_BookInfo = oBook.GetBook(CLS_ServiciosParcialesBAL.BookName)
                    Dim frm = New xFEC890010()
                    ' The Using block disposes the modal form once ShowDialog returns.
                    Using frm
                        frm.OperationID = nOperationID
                        frm.ShowDialog()
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Payment receipt for one checked operation. If the postal-codes helper book has not been
    ''' created yet, it is created before the dialog opens.
    ''' </summary>
    Private Sub CrearComprobantePagos_OnItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CrearComprobantePagos.ItemClick
        Try
            If oMarksSelectionPendientes.SelectedCount = 0 Then
                MessageBox.Show(MSG_SinOperacionSeleccionada_Text, MSG_SinOperacionSeleccionada_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If oMarksSelectionPendientes.SelectedCount > 1 Then
                    MessageBox.Show(String.Format(MSG_MultipleOperacionesSeleccionadas_Text, BL.LC_Caption("CAPTION_COMPROBANTE").ToLower), MSG_MultipleOperacionesSeleccionadas_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oMarksSelectionPendientes.ClearSelection()
                Else
                    If Not (New BookDeAyudas.cceCodigosPostales()).BookIsCreated() Then
                        Call CreateBookCodigosPostales()
                    End If
                    Dim nOperationID As Integer = CType(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("iOperationID"), Integer)
                    Using frm = New xFEC900010()
                        frm.OperationID = nOperationID
                        ' OperationBookID is read from the form's own OperationBook property,
                        ' after OperationID has been set on the freshly built form.
                        frm.OperationBookID = frm.OperationBook.Id
                        frm.ShowDialog()
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' INE complement for one checked operation. It follows the same checks and book lookup as the
    ''' partial-services handler, but uses CLS_INEBAL.BookName and opens xFEC960010.
    ''' </summary>
    Private Sub ProcedeComplementoINE_OnItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ProcedeComplementoINE.ItemClick
        Try
            If oMarksSelectionPendientes.SelectedCount = 0 Then
                MessageBox.Show(MSG_SinOperacionSeleccionada_Text, MSG_SinOperacionSeleccionada_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If oMarksSelectionPendientes.SelectedCount > 1 Then
                    MessageBox.Show(String.Format(MSG_MultipleOperacionesSeleccionadas_Text, BL.LC_Caption("CAPTION_COMPROBANTE").ToLower), MSG_MultipleOperacionesSeleccionadas_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oMarksSelectionPendientes.ClearSelection()
                Else
                    Dim nOperationID As Integer = CType(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("iOperationID"), Integer)
                    Dim oBook As CoreFoundation.eBook.BusinessLayer.CLS_Book = New CoreFoundation.eBook.BusinessLayer.CLS_Book()
                    Dim oNewBook As CoreFoundation.eBook.EntityObjects.CLS_BookInfo = oBook.GetBook(CLS_INEBAL.BookName)
                    Dim frm = New xFEC960010()
                    Using oFrm As xFEC960010 = frm
                        oFrm.OperationID = nOperationID
                        oFrm.ShowDialog()
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Educational-institution receipt for one checked operation. The operation is loaded through
    ''' its series so that its BookId can be passed to the dialog along with the id.
    ''' </summary>
    Private Sub CrearComprobanteEducativos_OnItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CrearComprobanteEducativos.ItemClick
        Try
            If oMarksSelectionPendientes.SelectedCount = 0 Then
                MessageBox.Show(MSG_SinOperacionSeleccionada_Text, MSG_SinOperacionSeleccionada_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If oMarksSelectionPendientes.SelectedCount > 1 Then
                    MessageBox.Show(String.Format(MSG_MultipleOperacionesSeleccionadas_Text, BL.LC_Caption("CAPTION_COMPROBANTE").ToLower), MSG_MultipleOperacionesSeleccionadas_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oMarksSelectionPendientes.ClearSelection()
                Else
                    Dim nOperationID As Integer = CType(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("iOperationID"), Integer)

                    Dim sSerie As String = CStr(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("Serie"))
                    Dim oSerieInfo As CLS_SerieInfo = (New CLS_SerieBAL()).GetSeriesBySerie(sSerie)
                    Dim oTipoComprobante As CLS_TipoComprobanteInfo = (New CLS_TipoComprobanteBAL).GetTipoComprobante(oSerieInfo.OperationType)
                    Dim oOperacionInfo As CLS_OperacionInfo = (New CLS_OperacionBAL()).GetOperacion(oSerieInfo, nOperationID)
                    oOperacionInfo.TipoComprobante = oTipoComprobante

                    Dim frm = New xFEC1020010()
                    Using frm
                        frm.OperationID = nOperationID
                        frm.BookID = oOperacionInfo.BookId
                        frm.ShowDialog()
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Credit note for one checked operation. A receipt whose type is a credit note is refused. The
    ''' dialog opens only when the series has a BookId above 0. After it closes, the selection is
    ''' cleared and LoadData rebuilds the grid.
    ''' </summary>
    Private Sub btnNotaCredito_OnItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNotaCredito.ItemClick
        Try
            If oMarksSelectionPendientes.SelectedCount = 0 Then
                MessageBox.Show(MSG_SinComprobantesSeleccionadosParaPasarSAT_Text, MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If oMarksSelectionPendientes.SelectedCount > 1 Then
                    MessageBox.Show(String.Format(MSG_SoloUnComprobanteSePuedeSeleccionarParaPasarSAT_Text, BL.LC_Caption("CAPTION_COMPROBANTE").ToLower), MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oMarksSelectionPendientes.ClearSelection()
                Else
                    If oMarksSelectionPendientes.SelectedCount > 0 Then

                        ' In this handler and the two below, the id is read as Double. It is
                        ' passed as-is to GetOperacion and to the form's OperationId.
                        Dim nId As Double = CType(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("iOperationID"), Double)
                        Dim sSerie As String = CStr(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("Serie"))
                        Dim oSerieInfo As CLS_SerieInfo = (New CLS_SerieBAL()).GetSeriesBySerie(sSerie)
                        Dim oOperationInfo As CLS_OperacionInfo = (New CLS_OperacionBAL()).GetOperacion(oSerieInfo, nId)

                        Dim oTipoComprobanteBAL As CLS_TipoComprobanteBAL = New CLS_TipoComprobanteBAL()
                        Dim oTipoComprobanteInfo As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteInfo()
                        oTipoComprobanteInfo = oTipoComprobanteBAL.GetTipoComprobante(oSerieInfo.OperationType)
                        ' Operations whose series type is NotasCredito stop here. Exit Sub leaves
                        ' the check marks in place, and the grid is not reloaded.
                        If (oTipoComprobanteInfo.TipoOperacion = TipoOperacion.NotasCredito) Then
                            MessageBox.Show(String.Format(MSG_OperacionTipoNoCorrecta_Text), MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If

                        ' With a BookId of 0 or less nothing opens, and the selection and grid
                        ' stay as they are.
                        If oSerieInfo.BookId > 0 Then
                            Dim oSATForm As New xFEC590010
                            oSATForm.SerieInfo = oSerieInfo
                            oSATForm.OperationId = nId
                            oSATForm.ShowDialog()

                            ' The selection is cleared before reloading so no check mark points at
                            ' a row of the old view.
                            oMarksSelectionPendientes.ClearSelection()
                            LoadData()
                        End If
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every checked operation after a Yes/No confirmation. Unlike the other buttons,
    ''' several rows are allowed here. With none checked, nothing happens and no message appears.
    ''' </summary>
    Private Sub btnNCSinTimbre_OnItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNCSinTimbre.ItemClick
        Try
            If oMarksSelectionPendientes.SelectedCount > 0 Then
                If MessageBox.Show(MSG_SinComprobantesSeleccionadosParaPasarSAT_Text, MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    GroupDocProgressBar.Visible = True
                    Call GroupDocProgressBar.BringToFront()
                    Call GroupDocProgressBar.Reset()
                    ' The progress bar counts one step per checked row; for example, 3 rows give
                    ' MaxValue 3 and three PerformStep calls.
                    GroupDocProgressBar.MaxValue = oMarksSelectionPendientes.SelectedCount
                    Application.DoEvents()
                    ' Each row's series is resolved on its own, because checked rows may come from
                    ' different series. Deletion uses that series' BookId together with the row's
                    ' id.
                    For i As Integer = 0 To oMarksSelectionPendientes.SelectedCount - 1
                        Dim nId As Double = CType(CType(oMarksSelectionPendientes.GetSelectedRow(i), System.Data.DataRowView).Item("iOperationID"), Double)
                        Dim sSerie As String = CStr(CType(oMarksSelectionPendientes.GetSelectedRow(i), System.Data.DataRowView).Item("Serie"))
                        Dim oSerieInfo As CLS_SerieInfo = (New CLS_SerieBAL()).GetSeriesBySerie(sSerie)
                        Dim oOperacionBAL As New CLS_OperacionBAL()
                        Call oOperacionBAL.Delete(oSerieInfo.BookId, nId)
                        Call GroupDocProgressBar.PerformStep()
                        ' DoEvents lets the progress bar repaint between deletions on the UI
                        ' thread.
                        Call Application.DoEvents()

                    Next
                    ' When the loop ends, the bar is hidden, the selection is cleared and the grid
                    ' is rebuilt from freshly fetched data.
                    GroupDocProgressBar.Visible = False
                    oMarksSelectionPendientes.ClearSelection()
                    LoadData()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Charge note for one checked operation. The checks and the BookId condition are the same as
    ''' for the credit note, but the form is chosen by license.
    ''' </summary>
    Private Sub btnNotaCargo_OnItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNotaCargo.ItemClick
        Try
            If oMarksSelectionPendientes.SelectedCount = 0 Then
                MessageBox.Show(MSG_SinComprobantesSeleccionadosParaPasarSAT_Text, MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If oMarksSelectionPendientes.SelectedCount > 1 Then
                    MessageBox.Show(String.Format(MSG_SoloUnComprobanteSePuedeSeleccionarParaPasarSAT_Text, BL.LC_Caption("CAPTION_COMPROBANTE").ToLower), MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oMarksSelectionPendientes.ClearSelection()
                Else
                    If oMarksSelectionPendientes.SelectedCount > 0 Then

                        Dim nId As Double = CType(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("iOperationID"), Double)
                        Dim sSerie As String = CStr(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("Serie"))
                        Dim oSerieInfo As CLS_SerieInfo = (New CLS_SerieBAL()).GetSeriesBySerie(sSerie)
                        Dim oOperationInfo As CLS_OperacionInfo = (New CLS_OperacionBAL()).GetOperacion(oSerieInfo, nId)

                        Dim oTipoComprobanteBAL As CLS_TipoComprobanteBAL = New CLS_TipoComprobanteBAL()
                        Dim oTipoComprobanteInfo As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteInfo()
                        oTipoComprobanteInfo = oTipoComprobanteBAL.GetTipoComprobante(oSerieInfo.OperationType)
                        If (oTipoComprobanteInfo.TipoOperacion = TipoOperacion.NotasCredito) Then
                            MessageBox.Show(String.Format(MSG_OperacionTipoNoCorrecta_Text), MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If

                        If oSerieInfo.BookId > 0 Then
                            ' The four listed license serials get xFEC590111; every other license
                            ' gets xFEC590110. Both receive the same series info and operation id.
                            If (CONFIG.LicenseSerial = CLS_LicensingBAL.LIC_BOTICA_1 OrElse CONFIG.LicenseSerial = CLS_LicensingBAL.LIC_FARMACIA_1 OrElse CONFIG.LicenseSerial = CLS_LicensingBAL.LIC_MEDICAL_T_1 OrElse CONFIG.LicenseSerial = CLS_LicensingBAL.LIC_OPTICA_1) Then
                                Dim oSATForm As New xFEC590111
                                oSATForm.SerieInfo = oSerieInfo
                                oSATForm.OperationId = nId
                                oSATForm.ShowDialog()
                            Else
                                Dim oSATForm As New xFEC590110
                                oSATForm.SerieInfo = oSerieInfo
                                oSATForm.OperationId = nId
                                oSATForm.ShowDialog()
                            End If

                            oMarksSelectionPendientes.ClearSelection()
                            LoadData()
                        End If
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Send to SAT. It uses the same single-selection checks, credit-note refusal, BookId
    ''' condition, xFEC590010 form and reload as the credit-note handler.
    ''' </summary>
    Private Sub btnEnviarSAT_OnItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEnviarSAT.ItemClick
        Try
            If oMarksSelectionPendientes.SelectedCount = 0 Then
                MessageBox.Show(MSG_SinComprobantesSeleccionadosParaPasarSAT_Text, MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If oMarksSelectionPendientes.SelectedCount > 1 Then
                    MessageBox.Show(String.Format(MSG_SoloUnComprobanteSePuedeSeleccionarParaPasarSAT_Text, BL.LC_Caption("CAPTION_COMPROBANTE").ToLower), MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oMarksSelectionPendientes.ClearSelection()
                Else
                    If oMarksSelectionPendientes.SelectedCount > 0 Then

                        Dim nId As Double = CType(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("iOperationID"), Double)
                        Dim sSerie As String = CStr(CType(oMarksSelectionPendientes.GetSelectedRow(0), System.Data.DataRowView).Item("Serie"))
                        Dim oSerieInfo As CLS_SerieInfo = (New CLS_SerieBAL()).GetSeriesBySerie(sSerie)
                        Dim oOperationInfo As CLS_OperacionInfo = (New CLS_OperacionBAL()).GetOperacion(oSerieInfo, nId)

                        Dim oTipoComprobanteBAL As CLS_TipoComprobanteBAL = New CLS_TipoComprobanteBAL()
                        Dim oTipoComprobanteInfo As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteInfo()
                        oTipoComprobanteInfo = oTipoComprobanteBAL.GetTipoComprobante(oSerieInfo.OperationType)
                        If (oTipoComprobanteInfo.TipoOperacion = TipoOperacion.NotasCredito) Then
                            MessageBox.Show(String.Format(MSG_OperacionTipoNoCorrecta_Text), MSG_XtraForm_ValidateForm_Failed_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If

                        If oSerieInfo.BookId > 0 Then
                            Dim oSATForm As New xFEC590010
                            oSATForm.SerieInfo = oSerieInfo
                            oSATForm.OperationId = nId
                            oSATForm.ShowDialog()

                            oMarksSelectionPendientes.ClearSelection()
                            LoadData()
                        End If
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

#Region " Load information "

    ''' <summary>
    ''' Reads the SmartFolder Month and Year project variables into mnProjectMonth and
    ''' mnProjectYear. Each value falls back separately to the current date: a stored month with no
    ''' stored year gives that month and Now.Year. Errors are rethrown to the caller.
    ''' </summary>
    Private Sub LoadSmartFolder()
        Try

            Dim oProjectVariableBAL As New CLS_ProjectVariableBAL()
            Dim oProjectVariableInfo As CLS_ProjectVariableInfo = oProjectVariableBAL.GetProjectVariable("SmartFolder", "SmartFolder", "Month")
            If (oProjectVariableInfo IsNot Nothing) Then
                mnProjectMonth = oProjectVariableInfo.NumeroValue
            Else
                mnProjectMonth = Now.Month
            End If

            oProjectVariableInfo = oProjectVariableBAL.GetProjectVariable("SmartFolder", "SmartFolder", "Year")
            If (oProjectVariableInfo IsNot Nothing) Then
                mnProjectYear = oProjectVariableInfo.NumeroValue
            Else
                mnProjectYear = Now.Year
            End If
        Catch err As Exception
            Throw err
        End Try
    End Sub

    ''' <summary>
    ''' Maps the permission entries 0 to 4 onto the charge-note, credit-note, unstamped-note,
    ''' remission and XML-import controls. When no permission object comes back, those controls keep
    ''' their current Enabled state.
    ''' </summary>
    Private Sub GetPermisosUsuario()
        Try
            Dim oCLS_PermissionBAL As CLS_PermissionBAL = New CLS_PermissionBAL()
            oPermission = oCLS_PermissionBAL.GetUserPermissionsOverFacturak()

            If (oPermission IsNot Nothing) Then
                btnNotaCargo.Enabled = oPermission(0)
                btnNotaCredito.Enabled = oPermission(1)
                btnNCSinTimbre.Enabled = oPermission(2)
                ceiFacSimpPub32remision.Enabled = oPermission(3)
                btnImportarXML.Enabled = oPermission(4)
            End If
        Catch err As Exception
            MessageBox.Show(String.Format(MSG_XtraForm_ValidateForm_Failed_Text, err.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds everything the grid depends on: the receipt-type combo items, the folio warnings,
    ''' the pending table and the payments helper. It finishes by calling GetValidationPending to
    ''' bind the grid.
    ''' </summary>
    Private Sub LoadData()
        Try
            Dim oTipoComprobanteBAL As CLS_TipoComprobanteBAL = New CLS_TipoComprobanteBAL()
            Dim oTipoComprobanteInfoCollection As List(Of CLS_TipoComprobanteInfo) = oTipoComprobanteBAL.GetTiposComprobante()
            Dim oComboBoxItemCollection As ComboBoxItemCollection = cbeCBEASeleccionar.Properties.Items
            ' BeginUpdate and EndUpdate wrap the adds so the combo is refreshed once, not once per
            ' description.
            oComboBoxItemCollection.BeginUpdate()
            Dim oTipoComprobanteInfo As CLS_TipoComprobanteInfo
            For Each oTipoComprobanteInfo In oTipoComprobanteInfoCollection
                oComboBoxItemCollection.Add(oTipoComprobanteInfo.Descripcion)
            Next
            oComboBoxItemCollection.EndUpdate()
            Dim oSerieBAL As CLS_SerieBAL = New CLS_SerieBAL()
            Dim oSerieInfoCollection As List(Of CLS_SerieInfo) = oSerieBAL.GetSeriesComprobantes()

            ' The shared gGeneralConfig is loaded only when it is still Nothing, and later calls
            ' reuse it.
            If IsNothing(gGeneralConfig) Then
                gGeneralConfig = (New CLS_GeneralConfigBAL).LoadGeneralConfiguracion()
            End If
            ' The near-end-of-folio warning runs only when the CFD version is not CFDI3_3.
            If gGeneralConfig.CFDVersion <> LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.CFDI3_3 Then
                Dim nFolioInicial As Integer
                For Each oSerieInfo As CLS_SerieInfo In oSerieInfoCollection
                    Dim oSerieinfoParameter As CLS_SerieInfo = oSerieBAL.GetSerie(oSerieInfo.Id)
                    ' The threshold is LastFolio minus 10%, and the Double result is rounded into
                    ' an Integer. For LastFolio 1000 the threshold is 900, so the warning fires
                    ' only when NextFolio is 901 and reports 100 folios left. For 1005 the result
                    ' is 904.5, which rounds to 904.
                    nFolioInicial = oSerieinfoParameter.LastFolio - (oSerieinfoParameter.LastFolio * 0.1)
                    If (nFolioInicial = oSerieinfoParameter.NextFolio - 1) Then
                        MessageBox.Show(String.Format(MSG_SerieLlegoFolioFINAL_Text, oSerieinfoParameter.Serie.ToString().Trim(), oSerieinfoParameter.LastFolio - nFolioInicial), MSG_SerieLlegoFolioFINAL_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Next
            End If

            Dim oOperationBAL As CLS_OperacionBAL = New CLS_OperacionBAL()
            ' The pending table must be filled before GetValidationPending builds its DataView
            ' from it.
            dtOperacionesPendientes = oOperationBAL.GetOperacionesPendientesTable(sModuleFilter, Nothing)
            oRecepcionPagos = New CLS_RecepcionPagos
            oRecepcionPagos.ProgramMessageBarStaticItem = ProgramMessageBarStaticItem
            oRecepcionPagos.SplashScreenManager1 = SplashScreenManager1
            Call GetValidationPending()
        Catch err As Exception
            MessageBox.Show(err.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to a DataView of dtOperacionesPendientes. The row filter is sModuleFilter,
    ''' plus a serie clause when ViewSeries is not empty. Single quotes are doubled, so a serie of
    ''' A'B becomes serie = 'A''B' in the filter expression.
    ''' </summary>
    Private Sub GetValidationPending()
        Try
            ' Unbinding first and pumping messages makes the grid drop the old view before the new
            ' one is attached.
            gOperacionesPendientes.DataSource = Nothing
            Application.DoEvents()

            Dim dvPendientes As DataView = New DataView(dtOperacionesPendientes)
            ' For example, with ViewSeries "FA" the filter is sModuleFilter followed by " and
            ' serie = 'FA'". With an empty ViewSeries, sModuleFilter alone is used.
            dvPendientes.RowFilter = sModuleFilter & IIf(ViewSeries <> String.Empty, String.Format(" and serie = '{0}'", Replace(ViewSeries, "'", "''")), String.Empty)

            gOperacionesPendientes.DataSource = dvPendientes

            Application.DoEvents()

        Catch err As Exception
            ' Errors from building or binding the view are shown with the GetValidationPending
            ' failure text.
            MessageBox.Show(String.Format(MSG_GetValidationPending_Failed_Text, err.Message))
        End Try
    End Sub

#End Region

End Class
