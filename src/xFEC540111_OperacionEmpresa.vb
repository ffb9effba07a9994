' Builds a ribbon form that lists the invoices or payments issued in a chosen year, with their
' payment-receipt rows nested under them, and lets the user generate payments or accounting
' entries from that list. CargaFacturasPorAnio fills the grid from a DataSet of two related
' tables. The button handlers reload it or prune it, and they track whether pruning has happened
' in hsb. The handlers and the loader share the bEnableEvents flag as a guard against re-entry,
' and each one restores it, the cursor and the wait form in its Finally block.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Xml.Schema
Imports LORVAVEX.MINETRA.Satelites.Facturak.CFDLib
Imports LORVAVEX.MINETRA.CoreFoundation.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Inventory
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.Utilities
Imports LORVAVEX.MINETRA.Satelites.Facturak.Utilities.CFDValidator
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.Aldevia

Partial Public Class xFEC540111
	Inherits eBookGeneralRibbonForm

#Region " Variables Globales "
	''' <summary>
	''' Check-mark selection on the grid. Its selection is cleared after every load and after every
	''' accounting run.
	''' </summary>
	Private hrt As GridCheckMarksSelection
	''' <summary>
	''' Operation filter. When it is empty, Factura queries are used; otherwise Pago queries and the
	''' with-operation query are used, and it is passed to GetOperaciones.
	''' </summary>
	Private hrw As String
	''' <summary>
	''' True once the rows matching filter biy are gone from the grid, whether removed in memory or
	''' excluded by a reload with OptionC 1.
	''' </summary>
	Private hsb As Boolean
	''' <summary>
	''' Book dataset rebuilt on each accounting run. Rows in its HeaderTable decide whether the
	''' Excel check file is written and whether saving is offered.
	''' </summary>
	Private hsc As CLS_BookDataset
	''' <summary>
	''' Selects the word "Pago" or "Factura" in the window title.
	''' </summary>
	Private hsd As Boolean
#End Region

	''' <summary>
	''' Returns True when the license serial equals hke or the project code is 94646. Or is not
	''' short-circuiting, so CDbl always runs, and a non-numeric code lands in the Catch. After the
	''' message there, the function yields the Boolean default, False.
	''' </summary>
	Private Function moj() As Boolean
		Try
			Dim codigoLicencia = LORVAVEX.PROCNASA.GLOBAL.CONFIG.LicenseCode
			Dim serieLicencia As String = LORVAVEX.PROCNASA.GLOBAL.CONFIG.LicenseSerial
			If serieLicencia = hke Or CDbl(LORVAVEX.PROCNASA.GLOBAL.CONFIG.ProjectCode) = 94646 Then
				Return True
			Else
				Return False
			End If
		Catch ex As Exception
			MessageBox.Show(bkf + ex.Message)
		End Try
	End Function

	''' <summary>
	''' Checks every operation from GetOperaciones before calling GenerarPago_Aldevia. Because
	''' validation finishes first, one bad operation aborts the whole batch and no payment is
	''' generated.
	''' </summary>
	Private Sub hsl()
		If bEnableEvents = False Then Exit Sub
		bEnableEvents = False

		Try
			' The wait form is shown only if it is not already visible, because callers may have
			' opened it.
			If SplashScreenManager1.IsSplashFormVisible = False Then SplashScreenManager1.ShowWaitForm()
			SplashScreenManager1.SetWaitFormDescription(bkg)

			'Carga de configuración general
			If gGeneralConfig Is Nothing Then
				' A new Satelites config object is cast to the CoreFoundation type before loading,
				' so the base type's LoadGeneralConfiguracion is the one called.
				gGeneralConfig = DirectCast(New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL(), LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion()
			End If

			If gGeneralConfig IsNot Nothing Then
				If String.IsNullOrEmpty(gSinfConnectionString) Then
					'Obtemos el SINF Connection String
					GetSinfConnectionString()
				End If
			Else
				Throw New Exception(bkh)
			End If

			SplashScreenManager1.SetWaitFormDescription(bki)
			Dim recepcionPagos As New CLS_RecepcionPagos With {.SplashScreenManager1 = Me.SplashScreenManager1, .ProgramMessageBarStaticItem = Me.ProgramMessageBarStaticItem}

			Dim lstOper As List(Of CLS_OperacionInfo) = GetOperaciones()
			Dim operacion As CLS_OperacionInfo = Nothing
			Dim i As Integer
			Dim clienteBAL As New Client
			Dim cliente As CLS_ClientInfo
			For i = 0 To lstOper.Count - 1
				cliente = New CLS_ClientInfo

				' An IDCliente of 0 means no client id is stored, so the client is looked up by
				' RFC alone. Any other value narrows the lookup to that id.
				If lstOper(i).IDCliente = 0 Then
					cliente = clienteBAL.GetClient(lstOper(i).Receptor.Rfc)
				Else
					cliente = clienteBAL.GetClient(lstOper(i).Receptor.Rfc, lstOper(i).IDCliente)
				End If


				' A client without an accounting account cannot be posted to, so the RFC is
				' reported in the exception.
				If cliente Is Nothing OrElse String.IsNullOrEmpty(cliente.CveCtaContable) Then
					Throw New Exception(String.Format(bkj, lstOper(i).Receptor.Rfc))
				Else


					' The invoice balance is read from the SINF connection, using the client's
					' account and the operation's folio number.
					Dim saldo As Double = Convert.ToDouble((New CLS_PolizaBAL() With {.ConnectionString = gSinfConnectionString}).GetSaldoFactura(cliente.CveCtaContable, lstOper(i).FolioNumber))
					' The operation must already have a receivables poliza folio that is neither
					' empty nor equal to iax.
					If String.IsNullOrEmpty(lstOper(i).cxcFolioPoliza) OrElse lstOper(i).cxcFolioPoliza = iax Then
						Throw New Exception(String.Format(bkk, lstOper(i).FolioNumber))
					End If
					' A fully paid invoice fails here. For example, a saldo of 0 or -10 throws,
					' while 0.01 passes.
					If saldo <= 0 Then
						Throw New Exception(bkl)
					End If
				End If
			Next

			If lstOper IsNot Nothing AndAlso lstOper.Count > 0 Then
				If recepcionPagos.GenerarPago_Aldevia(lstOper, operacion, False, 0) Then
					' The flag is re-enabled before the refresh click so that a refresh guarded by
					' bEnableEvents, like the handlers here, is not skipped.
					bEnableEvents = True
					'actualizar la grid
					BtnRefreshFacts.PerformClick()
					If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
					' IIf evaluates both arms. The folio is formatted from the series and number
					' as bkm when operacion is set.
					Dim folioPago As String = IIf(operacion IsNot Nothing, String.Format(bkm, operacion.FolioSerie, operacion.FolioNumber), String.Empty)
					MessageBox.Show(String.Format(biw, operacion.cxcFolioPoliza, folioPago), bjp, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
				End If
			End If
		Catch ex As Exception
			MessageBox.Show(bll + ex.Message)
		Finally
			Me.SetProgramMessage(String.Empty)
			If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
			Cursor = Cursors.Default
			bEnableEvents = True
		End Try
	End Sub

	''' <summary>
	''' Reloads with OptionC 0, which removes rows matching bio instead of biy. The pruned state is
	''' reset so the next "remove selected" prunes again.
	''' </summary>
	Private Sub BtnNoSelect_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
		Dim anio As Integer = Convert.ToInt32(TextEdit1.Value)
		CargaFacturasPorAnio(anio, 0)
		hsb = False
	End Sub

	''' <summary>
	''' This handler toggles into the pruned state. If the grid has rows and has not been pruned,
	''' rows matching biy are removed in memory without requerying; otherwise the year is reloaded
	''' with OptionC 1. Both paths end with hsb True.
	''' </summary>
	Private Sub BtnQuitarSeleccionadas_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
		Try
			If Grid_Grid1.RowCount > 0 Then
				If Not hsb Then
					bEnableEvents = False
					Cursor = Cursors.WaitCursor
					If SplashScreenManager1.IsSplashFormVisible = False Then SplashScreenManager1.ShowWaitForm()
					SplashScreenManager1.SetWaitFormDescription(bkn)

					Dim dtFacturas As DataTable = grid.DataSource

					' Select returns an array, so rows are removed from the table without altering
					' the collection being enumerated.
					Dim filasRemover = dtFacturas.Select(biy)
					For Each fila As DataRow In filasRemover
						dtFacturas.Rows.Remove(fila)
					Next

					grid.DataSource = dtFacturas
					Me.Grid_Grid1.RefreshData()

					hsb = True
				Else
					Dim anio As Integer = Convert.ToInt32(TextEdit1.Value)
					CargaFacturasPorAnio(anio, 1)
					hsb = True
				End If
			Else
				Dim anio As Integer = Convert.ToInt32(TextEdit1.Value)
				CargaFacturasPorAnio(anio, 1)
				hsb = True
			End If
		Catch ex As Exception
		Finally
			Me.SetProgramMessage(String.Empty)
			bEnableEvents = True
			Cursor = Cursors.Default
			If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
		End Try
	End Sub

	''' <summary>
	''' Turns every remaining grid row into polizas. The results go to an Excel file for review, and
	''' the polizas are saved only after a second confirmation.
	''' </summary>
	Private Sub BtnGenerarPoliza_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)

		Try
			If bEnableEvents = False Then Exit Sub
			bEnableEvents = False

			Dim contador As Integer = 1
			If Me.Grid_Grid1.RowCount > 0 Then
				If MessageBox.Show(biz, bjp,
							   MessageBoxButtons.OKCancel, MessageBoxIcon.Asterisk) = Windows.Forms.DialogResult.OK Then

					Dim concepto As String = "Poliza de Facturas de Cobro"
					If SplashScreenManager1.IsSplashFormVisible = False Then SplashScreenManager1.ShowWaitForm()
					SplashScreenManager1.SetWaitFormDescription(big)
					Me.SetProgramMessage(bih)
					'Obtenermos la conexión a Sistemas para obtener los catalogos contables (cargar tablas temporales)
					Dim conexionSistema As String = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString
					hsc = New CLS_BookDataset("000", "000", String.Empty, conexionSistema)

					' This is the grid's own table, so the removals below also disappear from the
					' grid.
					Dim dtFacturas As DataTable = grid.DataSource

					Me.SetProgramMessage(big)

					' Rows matching biy are excluded from posting unless the grid was already
					' pruned.
					If Not hsb Then
						Dim disrows = dtFacturas.Select(biy)
						For Each filaExportada As DataRow In disrows
							dtFacturas.Rows.Remove(filaExportada)
						Next
					End If

					Dim accountingSystem As New CLS_AccountingSystemBAL With {.ConnectionString = conexionSistema}
					accountingSystem.GetEntityObjects(biq)

					Dim contabiliza As New Procesos.Aldevia.CLS_ContabilizaBAL() With {.ConnectionString = conexionSistema}

					'numeracion de folios del 1,9000,0000 al infinito, en base a informacion del corparmex
					Dim folio As Integer = 190000000
					Dim polizas As New List(Of CLS_PolizaInfo)
					For Each fila As DataRow In dtFacturas.Rows
						SplashScreenManager1.SetWaitFormDescription(String.Format(bir, contador, dtFacturas.Rows.Count))
						' Each row adds the polizas returned for it. All rows share hsc, the
						' current time and the folio starting value.
						polizas.AddRange(contabiliza.ContabilizaPFCxC_ALDEVIAPOLIZA_AUX(hsc, Now, folio, fila, concepto, False, True))
						contador += 1
					Next


					SplashScreenManager1.SetWaitFormDescription(bim)
					Me.SetProgramMessage(bim)
					' Ticks make each run's file name distinct inside the startup folder.
					Dim archivoExcel As String = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, String.Format(bik, Now.Ticks))

					If Not hsc Is Nothing AndAlso Not hsc.HeaderTable Is Nothing AndAlso hsc.HeaderTable.Rows.Count > 0 Then
						'se hace el archivo nativo de excel con informacion para verificar errores
						LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.Save2ExcelFile(hsc.HeaderTable, archivoExcel)
					End If


					If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
					' The file is opened only if Save2ExcelFile created it, so with an empty
					' HeaderTable nothing is launched.
					If System.IO.File.Exists(archivoExcel) Then
						System.Diagnostics.Process.Start(archivoExcel)
					End If

					If Not hsc Is Nothing AndAlso Not hsc.HeaderTable Is Nothing AndAlso hsc.HeaderTable.Rows.Count > 0 Then
						If MessageBox.Show(bnw, bjp, _
									   MessageBoxButtons.OKCancel, MessageBoxIcon.Asterisk) = Windows.Forms.DialogResult.OK Then
							Dim periodicidad As Integer = 0
							If cbPeriodicidad.SelectedIndex > 0 Then
								periodicidad = cbPeriodicidad.SelectedIndex
							End If

							' All collected polizas are saved in one call.
							Dim polizaBAL As New CLS_PolizaBAL("000")
							polizaBAL.Save(polizas, Nothing)

							MessageBox.Show(String.Format(bnx, folio), bjp, MessageBoxButtons.OKCancel, MessageBoxIcon.Asterisk)

						End If
					End If

				End If
			End If
		Catch ex As Exception
		Finally
			' Runs on every exit path, including the early Exit Sub, so the check marks are always
			' cleared.
			hrt.ClearSelection()
			Me.SetProgramMessage(String.Empty)
			If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
			bEnableEvents = True
			Cursor = Cursors.Default
		End Try


	End Sub

	''' <summary>
	''' Loads the year's comprobantes into the grid. With OptionC 0 or less, rows matching bio are
	''' removed; above 0, rows matching biy are removed. PAG-series rows are then dropped, status
	''' text and operation data are added, and the table is linked to its payment receipts.
	''' </summary>
	Public Sub CargaFacturasPorAnio(anio As Integer, OptionC As Integer)
		If bEnableEvents = False Then Exit Sub
		bEnableEvents = False
		Cursor = Cursors.WaitCursor
		Try

			If SplashScreenManager1.IsSplashFormVisible = False Then SplashScreenManager1.ShowWaitForm()

			'Labels
			If cbPeriodicidad.SelectedIndex > 0 Then
				SplashScreenManager1.SetWaitFormDescription(bkq)
			Else
				SplashScreenManager1.SetWaitFormDescription(bin)
			End If

			Dim comprobanteBAL As New CLS_ComprobanteBAL()
			' The periodicity text is converted by hsg into the Numero argument, which only the
			' non-4.0 queries use.
			Dim Numero As String = hsg(cbPeriodicidad.Text)
			Me.Text = String.Format("Operación de {0} Emitida(s) Durante el Año de {1}", IIf(hsd, "Pago", "Factura"), anio)

			' Years up to 2008 are refused. For example, 2008 shows bkz and jumps to Finally,
			' while 2009 continues.
			If anio <= 2008 Then
				MessageBox.Show(bkz, bjo, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Exit Try
			End If

			'Guardamos la configuración general en memoria
			If gGeneralConfig Is Nothing Then
				gGeneralConfig = (New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion()
			End If

			Dim proyecto As New CLS_ProjectInfo
			'Buscamos si tenemos configurado el SinfProject, ya que si lo tenemos
			'él nos dirá la ubicación del archivo de guardata
			Dim guardataDatabase As String = FindProjectSinfGuardata("GUARDTA")
			Dim licenseProxy As CLS_LicenseServiceProxy
			If String.IsNullOrWhiteSpace(guardataDatabase) Then
				' An id of 0 falls back to the configured project code.
				If gGeneralConfig.IdSINFProject = 0 Then
					gGeneralConfig.IdSINFProject = CInt(LORVAVEX.PROCNASA.GLOBAL.CONFIG.ProjectCode)
				End If
				licenseProxy = New CLS_LicenseServiceProxy
				licenseProxy.LicenseServiceActive()
				' The project is read from the system first, and the license service is asked only
				' when that returns Nothing.
				proyecto = New CLS_Project().GetProjectFromSys(gGeneralConfig.IdSINFProject)
				If proyecto Is Nothing Then
					proyecto = licenseProxy.GetProject(gGeneralConfig.IdSINFProject)
				End If
			End If

			'Recupera los comprobantes del año seleccionado.
			Dim dtComprobantes As DataTable
			' For CFD 4.0, the database is chosen in order: the project's eBook database if the
			' project Id is greater than 0, otherwise guardata, otherwise an empty name. Earlier
			' versions use the comprobante business-layer queries.
			If String.IsNullOrEmpty(hrw.Trim) Then
				dtComprobantes = If(gGeneralConfig.CFDVersion = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.V4_0,
						 If(proyecto IsNot Nothing AndAlso proyecto.Id > 0,
							ObtenComprobantesAnio(anio, proyecto.EbookDatabase, "Factura"),
							If(Not String.IsNullOrWhiteSpace(guardataDatabase),
							   ObtenComprobantesAnio(anio, guardataDatabase, "Factura"),
							   ObtenComprobantesAnio(anio, String.Empty, "Factura"))),
						 comprobanteBAL.GetComprobantesEmitidosTable(anio, Numero))
			Else
				dtComprobantes = If(gGeneralConfig.CFDVersion = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.V4_0,
						 If(proyecto IsNot Nothing AndAlso proyecto.Id > 0,
							ObtenComprobantesAnio(anio, proyecto.EbookDatabase, "Pago"),
							If(Not String.IsNullOrWhiteSpace(guardataDatabase),
							   ObtenComprobantesAnio(anio, guardataDatabase, "Pago"),
							   ObtenComprobantesAnio(anio, String.Empty, "Factura"))),
						 comprobanteBAL.GetComprobantesEmitidosWithOperationTable(anio, Numero, hrw))
			End If

			'removemos las tablas que no correspondan
			Dim dtFiltrada As DataTable = dtComprobantes

			' Rows are collected with Select and then removed by index, so the table is not
			' changed while it is being enumerated.
			Dim disrows() As DataRow = dtFiltrada.Select(If(OptionC <= 0, bio, biy))
			For indice As Integer = 0 To disrows.Length - 1
				dtFiltrada.Rows.Remove(disrows(indice))
			Next

			dtComprobantes = dtFiltrada


			SplashScreenManager1.SetWaitFormDescription(bkr)

			If Not dtComprobantes Is Nothing Then
				Dim serie As New CLS_SerieBAL()
				Dim dtSeries As DataTable = serie.GetSeriesPAG()
				'Transfomamos el DataTable en una lista para evitar el error al remover rows inexistentes
				Dim dtSeriesList As New List(Of DataRow)()
				Dim disUUIDs As String = String.Empty
				Dim add As Boolean = False
				' Each comprobante is compared with the PAG series list. Matching rows are queued
				' for removal, and the others have their UUID from column bis appended to
				' disUUIDs, using format biu for the first UUID and bit for each later one.
				For Each filaComprobante As DataRow In dtComprobantes.Rows
					For Each row As DataRow In dtSeries.Rows
						'Si lo encuentra en las series de PAG
						If filaComprobante(biv).ToString = row(bix).ToString Then
							dtSeriesList.Add(filaComprobante)
							add = True
						Else
							add = False
						End If
					Next
					If Not add Then
						If String.IsNullOrEmpty(disUUIDs) Then
							disUUIDs = String.Format(biu, filaComprobante(bis).ToString)
						Else
							disUUIDs = disUUIDs & String.Format(bit, filaComprobante(bis).ToString)
						End If
					End If
				Next

				' The receipt rows are fetched for the collected UUIDs as emitted documents.
				Dim dtRP As DataTable = New Complementos.CLS_RecepcionPagosBAL().GetComprobantesByUUIDs(disUUIDs, CLS_ComprobanteInfo.eCFDDirection.Emitido)
				'Removemos las series de PAG
				For Each disrow As DataRow In dtSeriesList
					' Removal waits until after the enumeration above, because rows cannot be
					' removed from a table while a For Each runs over it.
					dtComprobantes.Rows.Remove(disrow)
				Next

				' An empty result with no columns still needs the key column bis, or the
				' DataRelation below could not be created.
				If dtRP.Columns.Count = 0 Then
					dtRP.Columns.Add(bis, Type.GetType(bir))
				End If

				If dtComprobantes.Columns.Contains(biz) Then

					If Not dtComprobantes.Columns.Contains(bja) Then dtComprobantes.Columns.Add(bja, GetType(String))

					For Each filaEstatus As DataRow In dtComprobantes.Rows
						If Not IsDBNull(filaEstatus(biz)) Then
							' The numeric cancellation status is mapped to display text in column
							' bja. DBNull statuses are left blank.
							filaEstatus(bja) = CLS_CancelacionCFDI.GetEstatusCancelacion(CType(filaEstatus(biz), CLS_ComprobanteInfo.eEstatusCancelacion))
						End If
					Next
				End If

				' These table names are the keys the grid binding below looks up.
				dtComprobantes.TableName = bjb
				dtRP.TableName = bjc

				SplashScreenManager1.SetWaitFormDescription(bkb)

				' Declared As Object, so GetOperaciones is resolved at run time through late
				' binding.
				Dim operacionBAL As Object = New CLS_OperacionBAL()
				Dim Operacion As DataTable = operacionBAL.GetOperaciones(hrw)
				For Each filaComp As DataRow In dtComprobantes.Rows
					' Operations are matched on columns bns and biv through the bkc filter. Only
					' the first match copies its big and bkg values onto the comprobante row.
					Dim filasOperacion() As DataRow = Operacion.Select(String.Format(bkc, filaComp(bns), filaComp(biv)))
					If filasOperacion IsNot Nothing AndAlso filasOperacion.Length > 0 Then
						filaComp(big) = filasOperacion(0)(big)
						filaComp(bkg) = filasOperacion(0)(bkg)
					End If
				Next
				Dim dsComprobantes As New DataSet(bic)
				dsComprobantes.Tables.Add(dtComprobantes)
				dsComprobantes.Tables.Add(dtRP)
				' With createConstraints set to False, no unique or foreign-key constraint is
				' added. Receipt rows without a parent, and repeated parent keys, are therefore
				' accepted.
				Dim relacion As New DataRelation(bij, dtComprobantes.Columns(bis), dtRP.Columns(bis), False)
				dsComprobantes.Relations.Add(relacion)

				' The grid binds to the parent table. The relation lets the nested receipt rows
				' appear beneath each comprobante.
				grid.DataSource = dsComprobantes.Tables(bjb)
			End If


		Catch ex As Exception
		Finally
			'removemos la seleccion de las filas
			hrt.ClearSelection()
			Me.SetProgramMessage(String.Empty)
			If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()
			bEnableEvents = True
			Cursor = Cursors.Default
		End Try

	End Sub

End Class
