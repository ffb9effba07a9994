' Lists CFDI (Mexican electronic invoice) records that are generated and flagged as cancelled, and
' lets the user preview, export, print or cancel them at the tax authority. On load the form
' applies user permissions, fills the grid, adjusts columns, attaches check-mark row selection and
' restores a saved grid layout. The checkSelection helper is shared by the preview and cancel
' actions, which act only on the ticked rows. Every toolbar handler sets bEnableEvents to False
' while it runs, so a second click is ignored until the first one finishes.
Imports LORVAVEX.CFDILib
Imports LORVAVEX.MINETRA.Presentation.WinForms.Common
Imports LORVAVEX.MINETRA.CoreFramework
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports System.IO
Imports System.Xml
Imports LORVAVEX.CFDILib.XMLSerialization.ComprobanteCFDI
Imports DevExpress.XtraPrinting
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataLayer
Imports LORVAVEX.PROCNASA.Classes
Imports LORVAVEX.CFDILib.XMLSerialization
Imports LORVAVEX.MINETRA.WinForms

Public Class xFEC600010


    ''' <summary>
    ''' Created at the end of Load and used by the preview action, so that action relies on Load
    ''' having completed.
    ''' </summary>
    Private invoices As CLS_Invoices
    Private permisos As CLS_PERMISOS
#Region "Propiedades"

    ''' <summary>
    ''' Tracks the rows ticked in GridView1. It is created after Consultar has bound data, and the
    ''' preview and cancel loops read the chosen rows from it.
    ''' </summary>
    Private checkSelection As MINETRA.WinForms.Common.GridCheckMarksSelection
#End Region

    ''' <summary>
    ''' Permissions are checked first, so buttons are enabled or disabled before any data appears.
    ''' The grid is filled before checkSelection, AgregarImagenRegistro and the layout restore run,
    ''' because all three work on its columns.
    ''' </summary>
    Private Sub xFEC600010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
#Region "Permisos de usuario sobre controles"
        VerificaPermisos()
#End Region

        Me.Consultar()
        Me.MostrarTotales()
        checkSelection = New MINETRA.WinForms.Common.GridCheckMarksSelection(Me.GridView1)
        Me.GridView1.ShowFindPanel()
        Me.AgregarImagenRegistro()
        Me.FormNameBarStaticItem.Caption = Me.Name
        Me.RestoreDevexpressLayout(Me, Me.GridView1)
        invoices = New CLS_Invoices

    End Sub

    ''' <summary>
    ''' When True, cancelling hands the work to the external ReciboNET program instead of cancelling
    ''' each selected row here.
    ''' </summary>
    Public Property IsReciboNet As Boolean
#Region "Eventos del formularios"
    Private Sub ConsultarBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ConsultarBarButtonItem.ItemClick
        ' Reentry guard: the flag stays False until the Finally block, so clicks made while this
        ' handler runs are dropped.
        If Not Me.bEnableEvents Then Exit Sub
        Me.bEnableEvents = False
        Cursor = Cursors.WaitCursor
        Try
            ' Builds a print preview from only the rows ticked in checkSelection.
            invoices.PrintPreview(checkSelection)
        Catch ex As Exception
            MessageBox.Show(String.Format("Al intentar buscar información. Ocurrió el siguiente error:{0}", ex.Message))
        Finally
            Me.bEnableEvents = True
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub CancelarBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CancelarBarButtonItem.ItemClick
        If Not Me.bEnableEvents Then Exit Sub
        Me.bEnableEvents = False
        Cursor = Cursors.WaitCursor
        Try
            ' Cancellation happens only if the user answers Yes. Any other answer shows the notice
            ' in the Else branch and changes nothing.
            If MessageBox.Show("¿Estás seguro que deseas ejecutar esta función? Esta proceso puede tardar dependiendo de tu lista", "Cancelar CFDI", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Starts ReciboNET.exe from the application folder and blocks the form until that
                ' process exits.
                If Me.IsReciboNet Then
                    Dim recibonet As New Process
                    ' Crear una nueva instancia proceso de windows se envia llamarlo
                    recibonet.StartInfo.FileName = Path.Combine(Application.StartupPath, "ReciboNET.exe")

                    ' Iniciar el proceso de Windows 
                    recibonet.Start()
                    ' Esperar a que el proceso concluya
                    recibonet.WaitForExit()
                Else


                    Dim comprobanteBook As CLS_ComprobanteInfo
                    Dim fecIds As Integer
                    ' Runs once per ticked row. A failed row shows a message and the loop moves on
                    ' to the next row.
                    For fecIds = 0 To checkSelection.SelectedCount - 1
                        ' Both keys are read from the bound DataRowView, so the grid data must
                        ' include the "Id" and "ComprobanteBookId" columns.
                        Dim comprobanteID As Integer = CInt(TryCast(checkSelection.GetSelectedRow(fecIds), DataRowView).Item("Id"))
                        Dim comprobanteBookid As Integer = CInt(TryCast(checkSelection.GetSelectedRow(fecIds), DataRowView).Item("ComprobanteBookId"))
                        Dim bal As New CLS_ComprobanteBAL
                        comprobanteBook = New CLS_ComprobanteInfo
                        comprobanteBook.Id = comprobanteID
                        comprobanteBook.ComprobanteBookId = comprobanteBookid
                        ' Replaces the key-only object with the full record loaded by the business
                        ' layer. CancelaCFDIRetry needs that full record, and the folio fields
                        ' used in the failure message come from it.
                        comprobanteBook = bal.GetComprobante(comprobanteBook)

                        ' A result greater than zero counts as success. Zero or a negative value
                        ' counts as failure.
                        If bal.CancelaCFDIRetry(comprobanteBook, False) > 0 Then
                            ' Writes Canceled = 1 into the bound row, so the grid shows the change
                            ' before the reload at the end.
                            TryCast(checkSelection.GetSelectedRow(fecIds), DataRowView).Item("Canceled") = 1
                        Else
                            ' The record is named by series and number joined with a dash, for
                            ' example series A and number 125 give "A-125".
                            MessageBox.Show("Hubo un fallo al intenter cancelar el comprobante número: " & comprobanteBook.FolioSeries & "-" & comprobanteBook.FolioNumber, "Cancelar CFDI", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        End If
                    Next
                End If
                ' Refrescar el listado
                MessageBox.Show("Se ha finalizado el proceso de cancelación, se han marcado en verde los cancelados", "Cancelar CFDI", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                ' Reloads from the database after either path, so the grid shows whatever state
                ' the cancel calls stored.
                Me.Consultar()

            Else
                MessageBox.Show("Se ha cancelado inventar cancelar", "Cancelar CFDI", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Al intentar cancelar. Ocurrió el siguiente error:{0}", ex.Message))
        Finally
            Me.bEnableEvents = True
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Attached to VistaPreviaBarButtonItem's click. It exports GridControl1's contents to an Excel
    ''' file and opens it.
    ''' </summary>
    Private Sub ExportarExcelBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles VistaPreviaBarButtonItem.ItemClick
        If Not Me.bEnableEvents Then Exit Sub
        Me.bEnableEvents = False
        Cursor = Cursors.WaitCursor
        Try
            MINETRA.WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(GridControl1)
        Catch ex As Exception
            MessageBox.Show(String.Format("Al intentar exportar a Excel. Ocurrió el siguiente error:{0}", ex.Message))
        Finally
            Me.bEnableEvents = True
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Colorea toda la fila de color salmón si el CFDI está marcado como generado
    ''' </summary>
    Private Sub GridView1_RowStyle(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        With CType(sender, GridView)
            ' DevExpress gives group and special rows negative handles, so only data rows are
            ' coloured. Any non-zero CFDIGenerated value counts as generated and gets a
            ' Salmon-to-SeaShell background.
            If e.RowHandle >= 0 AndAlso CInt(.GetRowCellValue(e.RowHandle, .Columns("CFDIGenerated"))) <> 0 Then
                e.Appearance.BackColor = Color.Salmon
                e.Appearance.BackColor2 = Color.SeaShell
            End If
        End With
    End Sub

    ''' <summary>
    ''' Attached to ExportarExcelBarButtonItem's click. It opens the DevExpress print preview of the
    ''' grid.
    ''' </summary>
    Private Sub VistaPreviaBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportarExcelBarButtonItem.ItemClick
        Me.GridView1.ShowPrintPreview()
    End Sub
#End Region

#Region "Métodos Privados"
#Region "Permisos"
    Private Sub VerificaPermisos()
        Try
            Dim oBAL As New CLS_PermissionBAL
            ' If no permission object comes back, both buttons keep their designer state. Indexing
            ' the object by an AccessList entry gives the Enabled value for that button.
            permisos = CType(oBAL.GetUserPermissionsOverFacturak(), CLS_PERMISOS)
            If permisos IsNot Nothing Then
                Me.ConsultarBarButtonItem.Enabled = permisos(CLS_PERMISOS.AccessList.Reportes)
                Me.CancelarBarButtonItem.Enabled = permisos(CLS_PERMISOS.AccessList.CancelarCFDI)
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió el siguiente error al intentar verificar los permisos de usuario. {0}.", ex.Message))
        End Try
    End Sub
#End Region
    Private Sub MostrarTotales()
        Try
            Dim config As CLS_GeneralConfigInfo = (New CLS_GeneralConfigBAL).LoadGeneralConfiguracion()
            ' The folio columns are hidden only when a stored configuration exists (Id > 0) and it
            ' selects CFD version 3.2. With any other version, or no configuration, they stay
            ' visible.
            If config Is Nothing = False AndAlso config.Id > 0 AndAlso config.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.Version32 Then
                FolioBookIdColumn.Visible = False
                FolioNumberColumn.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió el siguiente error al intentar cargar la configuración general. {0}.", ex.Message))
        End Try
    End Sub

#Region "Consultar"
    ''' <summary>
    ''' Cargar datos
    ''' </summary>
    ''' <remarks>Consultar solo aquellos que no han sido cancelados del SAT</remarks>
    Private Sub Consultar()
        Try
            Dim oResult As DataTable =
                (New CLS_ComprobanteBAL).GetCFDIsCanceladosPdtesSATTable()
            Dim oview As New DataView(oResult)
            'Solo hago la consulta de los que se han realizado el CFDI
            oview.RowFilter = "CFDIGenerated = 1 AND Canceled = 1"
            'Ordeno por fecha de registro.
            oview.Sort = "FormDate asc"
            ' The grid is bound to the DataView, so rows returned by checkSelection are
            ' DataRowViews over this table.
            GridControl1.DataSource = oview
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#End Region

#Region "Agregar imagen a listar de comprobantes"
    ''' <summary>
    ''' Replaces the plain check boxes in the CFDIGenerated and Canceled columns with icons, shown
    ''' when the value is checked. Both columns must exist, which is why this runs after Consultar.
    ''' </summary>
    Private Sub AgregarImagenRegistro()
        Dim ch As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        ch = TryCast(GridControl1.RepositoryItems.Add("CheckEdit"), DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
        ch.PictureChecked = My.Resources.Booking_accepted_16x16
        ch.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined

        With GridView1.Columns("CFDIGenerated")
            .ColumnEdit = CType(ch, DevExpress.XtraEditors.Repository.RepositoryItem)
            .Caption = .Caption & ""
        End With

        Dim ch1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        ch1 = TryCast(GridControl1.RepositoryItems.Add("CheckEdit"), DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
        ch1.PictureChecked = My.Resources.Select_accept_Icon
        ch1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined

        With GridView1.Columns("Canceled")
            .ColumnEdit = CType(ch1, DevExpress.XtraEditors.Repository.RepositoryItem)
            .Caption = .Caption & ""
        End With
    End Sub
#End Region

    Public Function RestoreDevexpressLayout(ParentForm As Form, gv As GridView) As Boolean
        Try
            Dim SystemFolder As String = MOD_General.gSystemConfig.TempDirectory
            ' The file name is the form name in lower case, so this form reads "xfec600010.xml"
            ' from the configured temp directory.
            Dim layoutPath As String = String.Format("{0}/{1}.xml", SystemFolder, ParentForm.Name.ToLower)
            If File.Exists(layoutPath) Then
                gv.RestoreLayoutFromXml(layoutPath)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' On an exception the error message is shown and the function reaches its end without
            ' a Return, so VB returns the default False.
            MessageBox.Show("Error al restaurar el layout del grid del formulario, por motivo de " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Despite the button's name, this handler only opens the grid's find panel.
    ''' </summary>
    Private Sub CFDIDeleteBarButtonItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CFDIDeleteBarButtonItem.ItemClick
        Me.GridView1.ShowFindPanel()
    End Sub
End Class
