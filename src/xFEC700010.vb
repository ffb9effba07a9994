' Shows the supplier invoicing addenda templates in a grid and lets the user create, edit or
' delete them, preview or print the list, export it to Excel, or search it. LoadData is the single
' path that fills the grid from CLS_AddendaBAL.GetAddendaTemplates. It runs at first activation
' and again after any dialog closes with OK or after a delete. The bStart flag limits the startup
' work to one activation. bEnableEvents is cleared while a handler runs, so a second click or
' activation during that work is ignored. Each handler restores the flag and the cursor in
' Finally.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms.Common.Classes


Public Class xFEC700010

#Region "Inicializacion del formulario"
    ''' <summary>
    ''' Activated fires each time the form regains focus, so bStart makes the setup run only on the
    ''' first one. The Finally clears the status text that LoadData sets.
    ''' </summary>
    Private Sub xFEC700010_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                Me.FormNameBarStaticItem.Caption = Me.Name
                Try
                    GridView1.ShowFindPanel()

                    ' LoadData handles its own errors, so a failed load shows its own message
                    ' rather than the startup error.
                    LoadData()
                Catch ex As Exception
                    MessageBox.Show(String.Format("Error al iniciar la pantalla de {0}.", ex.Message))
                Finally
                    MyBase.SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub
#End Region

#Region "Acciones del contexto"
    Private Sub butNew_ItemClick(sender As Object, e As ItemClickEventArgs) Handles butNew.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' No AddendaId is set, so the dialog opens for a new template. The grid reloads
                ' only when the dialog returns OK, so a cancel leaves the list unchanged.
                Using form As New xFEC700011
                    If form.ShowDialog() = DialogResult.OK Then
                        LoadData()
                    End If
                End Using
            Catch er As Exception
                MessageBox.Show(String.Format("Se produjo el siguiente error al editar el elemento:{0}.", er.Message))
            Finally
                MyBase.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub butEdit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles butEdit.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Both checks make the click do nothing when the grid is empty or no row has
                ' focus.
                If GridControl1.DataSource IsNot Nothing Then
                    If GridView1.GetFocusedRow IsNot Nothing Then
                        Using form As New xFEC700011
                            ' CType throws if the focused row is not a CLS_AddendaInfo. The Catch
                            ' below then reports it as an edit error.
                            form.AddendaId = CType(GridView1.GetFocusedRow, CLS_AddendaInfo).Id
                            If form.ShowDialog() = DialogResult.OK Then
                                LoadData()
                            End If
                        End Using
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo el siguiente error al editar el elemento:{0}.", ex.Message))
            Finally
                MyBase.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub butDelete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles butDelete.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If GridControl1.DataSource IsNot Nothing Then
                    If GridView1.GetFocusedRow IsNot Nothing Then
                        ' TryCast yields Nothing instead of throwing, which leads to the "not
                        ' found" message.
                        Dim addendaTemplate = TryCast(GridView1.GetFocusedRow(), CLS_AddendaInfo)

                        If addendaTemplate IsNot Nothing Then
                            If MessageBox.Show("¿Esta seguro de eliminar la plantilla seleccionada?", "Eliminar Elemento", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                ' The code makes no separate delete call. It negates the Id (7
                                ' becomes -7) and passes the record to Save, so the sign is what
                                ' marks the request.
                                addendaTemplate.Id *= -1
                                Dim bal As New CLS_AddendaBAL
                                bal.Save(addendaTemplate)
                                ' The grid is reloaded before the success message, so the deleted
                                ' row is already gone when the message appears.
                                LoadData()
                                MessageBox.Show("El elemento se elimino satisfactoriamente.", "Elemento Eliminado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        Else
                            MessageBox.Show("Elemento no encontrado.")
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo el siguiente error al eliminar el elemento:{0}.", ex.Message))
            Finally
                MyBase.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub gridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        ' Routing through the Edit button reuses its focused-row checks and its bEnableEvents
        ' guard.
        butEdit.PerformClick()
    End Sub
#End Region

#Region "Acciones del Programa"
    Private Sub butPrintPreview_ItemClick(sender As Object, e As ItemClickEventArgs) Handles butPrintPreview.ItemClick
        GridControl1.ShowPrintPreview()
    End Sub

    Private Sub butExcel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles butExcelExport.ItemClick
        CLS_Excel.ExportAndOpenExcelFile(GridControl1)
    End Sub

    Private Sub butSearch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles butSearch.ItemClick
        GridView1.ShowFindPanel()
    End Sub
#End Region

#Region "Carga de datos iniciales"
    ''' <summary>
    ''' Any exception is caught and shown here. The grid then keeps whatever DataSource it already
    ''' had, and callers continue as if the load succeeded.
    ''' </summary>
    Private Sub LoadData()
        Try
            MyBase.SetProgramMessage("Cargando catalogo de plantillas de proveedores de facturación")
            Dim bal As New CLS_AddendaBAL
            GridControl1.DataSource = bal.GetAddendaTemplates()
        Catch ex As Exception
            MessageBox.Show(String.Format("Se produjo el siguiente error al cargar el catálogo de plantillas:{0}.", ex.Message))
        End Try

    End Sub
#End Region
End Class
