' Lists invoices for a chosen date range and lets the user export them. The caller sets
' SourceDataFrom before the form loads, because Load uses it to pick the window title and starts
' both date pickers at today. The search button checks the two dates, asks the comprobante
' business layer for issued or received records depending on the source, and binds a view sorted
' by date to the grid. Both export buttons read that bound view back, one writing a CSV through
' the Albedor interface layer and one writing an Excel file. The grid shades rows whose cCancelado
' value is true.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

Public Class xFEC820110

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' ValidaNET has the value 0, so a form whose SourceDataFrom is never set behaves as ValidaNET:
	''' its title ends in "Recibidas" and it queries received records.
	''' </summary>
	Public Enum TypeSource

		Facturak = 1

		ValidaNET = 0

		ReciboNET = 2

	End Enum

	Private miDimensionOrdenID As Integer

	Private miConjuntoServiciosID As Integer

	Private oCLS_Invoices As CLS_Invoices

	Private miSourceDataFrom As TypeSource

	Public Property SourceDataFrom() As TypeSource
		Get
			Return miSourceDataFrom
		End Get
		Set(value As TypeSource)
			miSourceDataFrom = value
		End Set
	End Property

	Private Sub xFEC820110_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		Dim strTemp As String = String.Empty

		FormNameBarStaticItem.Caption = Name
		' Any value outside the three members leaves strTemp empty, so the title ends with a
		' trailing space.
		Select Case miSourceDataFrom
			Case TypeSource.Facturak
				strTemp = "Generadas"
			Case TypeSource.ValidaNET
				strTemp = "Recibidas"
			Case TypeSource.ReciboNET
				strTemp = "pagadas - recibidas"
		End Select
		Me.Text = String.Format("Relación de inovices {0}", strTemp)
		DateEdit1.EditValue = Date.Now
		DateEdit2.EditValue = Date.Now

		oCLS_Invoices = New CLS_Invoices
	End Sub


#Region "Exportar datos"

	Private Sub BarButtonItemExportar_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemExportar.ItemClick
		Try
			' Before any search the DataSource is Nothing and the user gets the "no data" message;
			' a DataSource of another type makes the cast throw, and the Catch below reports it.
			If CType(GridControl1.DataSource, DataView) IsNot Nothing Then
				Dim strFileName As String
				Dim oData As DataTable
				Dim oCLS_Compania As CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo = New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL().GetCompaniaInfo

				' The suggested name is "InterfazAlbedor_" followed by the company's trimmed RFC,
				' and the filter adds the .csv extension.
				strFileName = String.Format("InterfazAlbedor_{0}", oCLS_Compania.Rfc.Trim)
				SaveFileDialog1.FileName = strFileName
				SaveFileDialog1.Filter = "Comma Separated Values CSV (*.csv)|*.csv"
				If SaveFileDialog1.ShowDialog() <> DialogResult.Cancel Then
					strFileName = SaveFileDialog1.FileName
					' Table returns the whole underlying DataTable, so the file gets its rows in
					' table order, not in the view's date sort.
					oData = CType(GridControl1.DataSource, DataView).Table
					Call New CLS_InterfazAlbedorBAL().CreateInterfazFileReport(oData, strFileName)
					' The file is opened with its associated application only if the export
					' actually created it.
					If IO.File.Exists(strFileName) Then
						Process.Start(strFileName)
					End If
				End If

			Else
				MessageBox.Show("No hay datos para exportar")
			End If
		Catch ex As Exception
			MessageBox.Show(If(ex.Message, String.Empty))
		End Try
	End Sub

	Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
		' The flag is cleared for the length of the export so repeated clicks are ignored, and
		' Finally restores it even when the export fails.
		If bEnableEvents Then
			bEnableEvents = False

			Cursor = Cursors.WaitCursor
			Try
				Common.Classes.CLS_Excel.ExportAndOpenExcelFile(GridControl1)
			Catch ex As Exception
				MessageBox.Show(String.Format("Error al exportar a Excel." & vbCrLf & "Error: {0}", ex.Message))
			Finally
				bEnableEvents = True
				Cursor = Cursors.[Default]
			End Try
		End If
	End Sub

#End Region

	Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton1.Click
		Dim FacturasDataTable As DataTable
		Dim dataview As DataView
		Dim strFechaInicial As Date = New Date(2013, 10, 1)
		Dim strFechaFinal As Date = New Date(2013, 10, 31)
		Try
			strFechaInicial = DateEdit1.DateTime
			strFechaFinal = DateEdit2.DateTime
			If strFechaFinal < strFechaInicial Then
				MessageBox.Show("La fecha fin no puede ser menor a la fecha inicio", "Validar fechas", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Return
			End If
			' ReciboNET asks for issued records like Facturak, and any unknown source falls back
			' to received records like ValidaNET.
			Select Case miSourceDataFrom
				Case TypeSource.Facturak
					FacturasDataTable = New CLS_ComprobanteBAL().GetComprobantesTable(strFechaInicial, strFechaFinal, CLS_ComprobanteInfo.eCFDDirection.emitido)
				Case TypeSource.ValidaNET
					FacturasDataTable = New CLS_ComprobanteBAL().GetComprobantesTable(strFechaInicial, strFechaFinal, CLS_ComprobanteInfo.eCFDDirection.recibido)
				Case TypeSource.ReciboNET
					FacturasDataTable = New CLS_ComprobanteBAL().GetComprobantesTable(strFechaInicial, strFechaFinal, CLS_ComprobanteInfo.eCFDDirection.emitido)
				Case Else
					FacturasDataTable = New CLS_ComprobanteBAL().GetComprobantesTable(strFechaInicial, strFechaFinal, CLS_ComprobanteInfo.eCFDDirection.recibido)
			End Select
			dataview = New DataView(FacturasDataTable)
			' The sort needs the returned table to have a "Fecha" column; otherwise the DataView
			' throws and the Catch shows the message.
			dataview.Sort = "Fecha asc"
			GridControl1.DataSource = dataview
		Catch ex As Exception
			MessageBox.Show(If(ex.Message, String.Empty))
		End Try
	End Sub

	Private Sub GridView1_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles GridView1.RowStyle
		Dim View As GridView = CType(sender, GridView)
		' Negative row handles belong to group and special rows, which have no data row to test.
		If e.RowHandle >= 0 AndAlso CBool(View.GetRowCellValue(e.RowHandle, View.Columns("cCancelado"))) Then
			e.Appearance.BackColor = System.Drawing.Color.Salmon
			e.Appearance.BackColor2 = System.Drawing.Color.SeaShell
		End If
	End Sub



	''' <summary>
	''' The match ignores case, so "Egreso" gives 2; any text not listed gives 0.
	''' </summary>
	Private Function ConvertTipoComprobante(ByVal x_str As String) As Integer
		Dim result As Integer

		Select Case x_str.ToLower
			Case "ingreso"
				result = 1

			Case "egreso"
				result = 2

			Case "traslado"
				result = 3

			Case "nomina"
				result = 4

			Case "pago"
				result = 5

			Case "anticipo"
				result = 6

			Case "activo"
				result = 7

			Case "pagado"
				result = 8

			Case "cancelado"
				result = 9

			Case "vigente"
				result = 10

			Case "recibido"
				result = 11

			Case "emitido"
				result = 12

			Case Else
				result = 0
		End Select

		Return result
	End Function

	''' <summary>
	''' Gives the cCancelado column a check-box editor with a custom checked picture, so the flag
	''' that drives the row shading shows as a tick.
	''' </summary>
	Private Sub InsertarColumnSeleccion()
		Dim cEditor As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = TryCast(Me.GridControl1.RepositoryItems.Add("CheckEdit"), DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
		cEditor.PictureChecked = My.Resources.VISTO_16x16
		cEditor.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14

		Dim Column As DevExpress.XtraGrid.Columns.GridColumn = Me.GridView1.Columns.Item("cCancelado")
		Column.ColumnEdit = cEditor
		' A Nothing caption is stored back as an empty string.
		Dim strCaption As String = If(Column.Caption, String.Empty)
		Column.Caption = strCaption
	End Sub


End Class
