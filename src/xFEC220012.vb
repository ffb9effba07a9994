' Lists mail templates in a grid and lets the user add, edit, delete, export, print and search
' them. FillForm is the single loading path: it binds the document-type lookup and then the
' template list from the business layer. New and Edit open the xFEC250111 dialog and call FillForm
' again only when it returns OK. Delete saves the focused template with its Id sign flipped and
' then reloads. All handlers that load or change data share the bEnableEvents flag, so only one of
' them runs at a time.
Option Explicit On

Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataAccessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.WinForms

Public Class xFEC220012

#Region " CONSTRUCTOR "

	Public Sub New()
		InitializeComponent()
	End Sub

#End Region

#Region " MANEJO DE FORMULARIO "

	''' <summary>
	''' The body runs only on the first Load, because bStart is cleared before any work is done.
	''' </summary>
	Private Sub xFEC220012_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		If Me.bStart = True Then
			Me.bStart = False

			' bEnableEvents is cleared while a handler works and restored in Finally, so it is
			' turned back on even when an exception is raised.
			If Me.bEnableEvents Then
				Me.bEnableEvents = False
				Me.Cursor = Cursors.WaitCursor
				Me.FormNameBarStaticItem.Caption = Me.Name

				Try
					Call Me.FillForm()

					' The find panel is opened only after the grid has been filled.
					Call Me.semView.ShowFindPanel()
				Catch ex As Exception
					MessageBox.Show(String.Format("Error al cargar los datos del formulario: {0}", ex.Message))
				Finally
					' Clears the status text that FillForm left behind.
					Call Me.SetProgramMessage(String.Empty)
					Me.bEnableEvents = True
					Me.Cursor = Cursors.Default
				End Try
			End If
		End If
	End Sub

	''' <summary>
	''' No template is passed to the dialog here, unlike Edit. Cancelling the dialog leaves the grid
	''' unchanged.
	''' </summary>
	Private Sub bbtNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtNew.ItemClick
		If Me.bEnableEvents Then
			Me.bEnableEvents = False

			Me.Cursor = Cursors.WaitCursor

			Try
				Using newForm As New xFEC250111
					If newForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
						FillForm()
					End If
				End Using
			Catch ex As Exception
				MessageBox.Show(String.Format("Error al cargar el formulario de alta: {0}", ex.Message))
			Finally
				Call Me.SetProgramMessage(String.Empty)
				Me.bEnableEvents = True
				Me.Cursor = Cursors.Default
			End Try
		End If
	End Sub

	Private Sub bbtEdit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtEdit.ItemClick
		If Me.bEnableEvents Then
			Me.bEnableEvents = False

			Me.Cursor = Cursors.WaitCursor

			Try
				' With no bound data or no focused row, the handler does nothing and shows no
				' message.
				If Not Me.semGrid.DataSource Is Nothing AndAlso Not Me.semView.GetFocusedRow Is Nothing Then
					Using newForm As New xFEC250111

						' CType throws if the focused row is not a CLS_MailTemplateInfo, and the
						' Catch below reports it. Delete uses TryCast instead and shows its own
						' message.
						newForm.EmailTemplate = CType(Me.semView.GetFocusedRow, CLS_MailTemplateInfo)

						If newForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
							FillForm()
						End If
					End Using
				End If
			Catch ex As Exception
				MessageBox.Show(String.Format("Error al cargar el formulario de modificación: {0}", ex.Message))
			Finally
				Call Me.SetProgramMessage(String.Empty)
				Me.bEnableEvents = True
				Me.Cursor = Cursors.Default
			End Try
		End If
	End Sub

	Private Sub bbtDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtDelete.ItemClick
		If Me.bEnableEvents Then
			Me.bEnableEvents = False

			Me.Cursor = Cursors.WaitCursor

			Try
				If Not Me.semGrid.DataSource Is Nothing AndAlso Not Me.semView.GetFocusedRow Is Nothing Then
					Dim _MailTemplateInfo As CLS_MailTemplateInfo = TryCast(Me.semView.GetFocusedRow, CLS_MailTemplateInfo)

					If Not _MailTemplateInfo Is Nothing Then
						If (MessageBox.Show("¿Está seguro de que desea borrar el registro seleccionado?", "Confirmar borrado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
							' The delete request is made by saving the record with its Id negated,
							' for example Id 15 is sent to Save as -15. The grid is then reloaded
							' from the business layer.
							_MailTemplateInfo.Id *= -1
							Dim _MarketingDat As New BusinessLayer.CLS_MailTemplateBAL
							_MarketingDat.Save(_MailTemplateInfo)
							Call FillForm()
							MessageBox.Show("El registro se borró correctamente.", "Borrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
						End If
					Else
						MessageBox.Show("No se pudo obtener la entidad seleccionada para borrar.")
					End If
				End If
			Catch ex As Exception
				MessageBox.Show(String.Format("Error al borrar la entidad: {0}", ex.Message))
			Finally
				Call Me.SetProgramMessage(String.Empty)
				Me.bEnableEvents = True
				Me.Cursor = Cursors.Default
			End Try
		End If
	End Sub

	Private Sub bbtExportar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtExportar.ItemClick
		If Me.bEnableEvents Then
			Me.bEnableEvents = False

			Me.Cursor = Cursors.WaitCursor

			Try
				' Exports whatever the grid is currently bound to.
				Call WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(Me.semGrid)
			Catch ex As Exception
				MessageBox.Show(String.Format("Error al exportar a Excel: {0}", ex.Message))
			Finally
				Call Me.SetProgramMessage(String.Empty)
				Me.bEnableEvents = True
				Me.Cursor = Cursors.Default
			End Try
		End If
	End Sub

	''' <summary>
	''' Double-clicking goes through the Edit button, so it gets the same guard flag and focused-row
	''' checks.
	''' </summary>
	Private Sub semGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles semGrid.DoubleClick
		Me.bbtEdit.PerformClick()
	End Sub

	Private Sub bbtPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtPrint.ItemClick
		Me.semGrid.ShowPrintPreview()
	End Sub

	Private Sub bbtImportar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtImportar.ItemClick
		Me.semView.ShowFindPanel()
	End Sub

	Private Sub semBBItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles semBBItem1.ItemClick
		Using dlg As New xFEC840010
			dlg.ShowDialog()
		End Using
	End Sub

#End Region

#Region " MANEJO DE DATOS "

	''' <summary>
	''' Errors are shown here and not rethrown, so the Catch blocks of callers never see a load
	''' failure. Their Finally blocks still clear the status text.
	''' </summary>
	Private Sub FillForm()
		Try
			Me.SetProgramMessage("Cargando componentes...")

			Dim semTipoComprobante As DataTable = New CLS_TipoComprobanteBAL().GetTiposComprobanteTable()
			' The lookup column resolves stored "id" values to their "description" text from the
			' document-type table.
			Me.semRepositoryItemLookUpEdit1.DataSource = semTipoComprobante
			Me.semRepositoryItemLookUpEdit1.DisplayMember = "description"
			Me.semRepositoryItemLookUpEdit1.ValueMember = "id"

			Me.SetProgramMessage("Buscando información...")
			Dim _MailTemplateCat As New BusinessLayer.CLS_MailTemplateBAL
			' The grid always receives a fresh list, so edits and deletes made elsewhere appear
			' after each reload.
			Me.semGrid.DataSource = _MailTemplateCat.GetMailTemplates()
		Catch ex As Exception
			MessageBox.Show(String.Format("Error al cargar los datos: {0}", ex.Message))
		End Try
	End Sub

#End Region

End Class
