' Handlers of a ribbon form that lists issued invoice documents for a chosen year and month and
' acts on the rows checked in its grid. btnConsultar_Click loads the documents, drops rows whose
' series is a payment series, links the related payment rows by UUID and binds the result to the
' grid. The ribbon handlers cancel, copy, add an addenda to or export the checked rows through the
' shared CLS_Invoices instance. Each handler that does work clears bEnableEvents on entry and
' restores it in Finally, so a second click while work is running is ignored. Cancellation ends by
' re-running the query, so the grid shows the new state.
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.Interfaces.eFacturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore.[GLOBAL]
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.Common.Classes

Partial Public Class xFEC540110 'FC
	Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Variables privadas"
	''' <summary>
	''' Tracks the check-mark selection of the grid. Every action reads its rows through
	''' GetSelectedRow and SelectedCount, and the query clears the selection after each reload.
	''' </summary>
	Private hnj As GridCheckMarksSelection

	''' <summary>
	''' Runs the row-level operations: cancel, copy, addenda, XML export and e-mail resend. Each
	''' call receives the selection helper so it works on the checked rows.
	''' </summary>
	Private hnl As CLS_Invoices
	''' <summary>
	''' Operation filter for the query. When it is empty, the plain issued-document queries are
	''' used; any other value selects the "with operation" variants, which receive it as an
	''' argument.
	''' </summary>
	Private hnm As String = String.Empty
	''' <summary>
	''' Passed together with hnm, and only to the version 3.3 "with operation" queries.
	''' </summary>
	Private hnn As String
	''' <summary>
	''' Only chooses the window title wording: "con operación" when True and "sin operación"
	''' otherwise.
	''' </summary>
	Private hnq As Boolean
#End Region

	''' <summary>
	''' Cancels exactly one checked document in a fixed order: validate the selection, load the
	''' stored comprobante, for version 3.3 possibly cancel a linked payment, cancel through hnl,
	''' then optionally forward the cancellation to Guardata, post accounting and e-mail the
	''' cancellation acknowledgement.
	''' </summary>
	Private Sub bbiCancelar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
		Dim _iEnterpriseId As Integer
		Dim _iBookId As Integer
		Dim Fael As String = String.Empty
		Dim Fafel As String = String.Empty
		Dim seSolicitoParaCancelar As Boolean = False
		Dim seCanceloOperacion As Boolean = False
		Dim FElec As String

		Dim objComprobanteEncontrado As CLS_ComprobanteInfo

		Dim serieInfo As CLS_SerieInfo = New CLS_SerieInfo
		Dim serieBAL As New CLS_SerieBAL

		If Me.bEnableEvents Then

			Me.bEnableEvents = False

			Me.Cursor = Cursors.WaitCursor

			Try

				' Zero checked rows, or more than one, stops here; with more than one, the
				' selection is also cleared. Exit Sub inside Try still runs Finally, which
				' restores the flag and cursor and refreshes the grid.
				If Me.hnj.SelectedCount = 0 Then
					MessageBox.Show(Ke2,
				   Ke,
				   MessageBoxButtons.OK,
				   MessageBoxIcon.Information)
					Exit Sub
				End If
				If Me.hnj.SelectedCount > 1 Then
					MessageBox.Show(String.Format(Ke1, Ke11),
											   Ke,
											   MessageBoxButtons.OK,
											   MessageBoxIcon.Information)
					Me.hnj.ClearSelection()
					Exit Sub
				End If

				' Columns Ke6 and Ke8 of the checked row hold the two keys used to load the stored
				' comprobante.
				_iEnterpriseId = CInt(TryCast(Me.hnj.GetSelectedRow(0), DataRowView)(Ke6))
				_iBookId = CInt(TryCast(Me.hnj.GetSelectedRow(0), DataRowView)(Ke8))

				objComprobanteEncontrado = New CLS_ComprobanteInfo
				With objComprobanteEncontrado
					Dim objComprobBAL As New CLS_ComprobanteBAL
					.Id = _iEnterpriseId
					.ComprobanteBookId = _iBookId
					objComprobanteEncontrado = objComprobBAL.GetComprobante(objComprobanteEncontrado)
				End With

				' The payment check applies only when both the global configuration and the loaded
				' document are version 3.3.
				If _
						MOD_General.gGeneralConfig.CFDVersion =
						CLS_GeneralConfigInfo.eCFDVersion.c33 And
						objComprobanteEncontrado.Version = CLS_ComprobanteInfo.cFactura33 Then


					' When column Ke21 differs from column 8, the document UUID in column 12 is
					' looked up among payment receipts, and only the first returned row is
					' examined. A payment that is not canceled and has no folio can be canceled
					' first, and answering No aborts the whole cancellation. A payment that has a
					' folio blocks the cancellation with a message.
					If CDec(TryCast(Me.hnj.GetSelectedRow(0), DataRowView)(Ke21).ToString()) <>
					   CDec(IIf(Not TryCast(Me.hnj.GetSelectedRow(0), DataRowView)(8) = VariantType.Empty, TryCast(Me.hnj.GetSelectedRow(0), DataRowView)(8).ToString(), 0)) Then
						Dim dt As DataTable = (New CLS_RecepcionPagosBAL).GetComprobantesByUUID(
							TryCast(Me.hnj.GetSelectedRow(0), DataRowView)(12).ToString())
						If (Not dt Is Nothing AndAlso dt.Rows.Count > 0) Then
							If dt.Rows(0)(3).ToString().Trim() <> CLS_ComprobanteInfo.vcCanceled Then
								If String.IsNullOrEmpty(dt.Rows(0)("Folio")) Then
									If Windows.Forms.MessageBox.Show(CLS_ComprobanteInfo.msgCancelPayment,
																  Ke3,
																  MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
										DialogResult.Yes Then
										Dim cip As CLS_InvoicesPagos = New CLS_InvoicesPagos
										' Recorded so the Cancel call below is told that a payment
										' cancellation was requested.
										seSolicitoParaCancelar = True
										cip.CancelarPago(dt.Rows(0)("Id").ToString(), False)
									Else
										Exit Sub
									End If
								Else
									MessageBox.Show(String.Format(CLS_ComprobanteInfo.msgPaidComplement, Ke11),
											   Ke,
											   MessageBoxButtons.OK,
											   MessageBoxIcon.Information)
									Exit Sub
								End If
							End If
						End If
					End If
				End If

				Me.SetProgramMessage(CLS_ComprobanteInfo.msgCancelingCfd)

				' The returned flag gates the accounting step below, while GetSeCancelo separately
				' gates the Guardata forwarding.
				seCanceloOperacion = Me.hnl.Cancel(Me.hnj, Me.pbOperaciones, seSolicitoParaCancelar, False)
				If hnl.GetSeCancelo Then
					If MOD_General.gGeneralConfig IsNot Nothing Then
						If (MOD_General.gGeneralConfig.IdGuardataProject > 0 AndAlso
							 MOD_General.gGeneralConfig.IsAutomaticSending2Guardata = True) Then
							Dim fis As New CLS_ProjectInfo
							Dim convConfBro As String = Nothing
							' A connection string found for "GUARDATA" is used as it is. Otherwise
							' one is built from the Guardata project's stored server, user,
							' password and database, read from the system first and from the
							' license service when the system returns Nothing.
							convConfBro = FindProjectSinfGuardata("GUARDATA")

							If (String.IsNullOrWhiteSpace(convConfBro)) Then
								Dim eBookSS As New CLS_LicenseServiceProxy
								eBookSS.LicenseServiceActive()
								fis = (New CLS_Project).GetProjectFromSys(MOD_General.gGeneralConfig.IdGuardataProject)
								If fis Is Nothing Then
									fis = eBookSS.GetProject(MOD_General.gGeneralConfig.IdGuardataProject)
								End If
								convConfBro = LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(fis.EbookServer, fis.EbookUser, fis.EbookPassword, fis.EbookDatabase)
							End If

							Dim intfGD As New CLS_IoXMLBAL.CLS_Interface2GuardataCore

							Dim i2g As New CLS_Interface2Guardata

							Dim dicMensaje As Hashtable
							Dim msgErrorr As String
							Dim srvoses As Integer = 0
							Dim sobrantes = 0
							' Checked rows with no UUID in column 12 are skipped and counted in
							' sobrantes.
							For r As Integer = 0 To Me.hnj.SelectedCount - 1
								If Not String.IsNullOrEmpty(TryCast(Me.hnj.GetSelectedRow(r), DataRowView)(12).ToString.Trim) Then
									Try
										dicMensaje = i2g.StartCancelacion(TryCast(Me.hnj.GetSelectedRow(r), DataRowView)(12), convConfBro,
																						  Me.splashScreenManager, MensajesCore.messageSendToGuardata,
																						  srvoses)
										' Any entry in the returned table counts as an error. The
										' first value is thrown, so the row is not marked; the
										' Catch only shows the message, and the loop goes on with
										' the next row.
										If Not dicMensaje Is Nothing Then
											If dicMensaje.Keys.Count > 0 Then
												For Each key As String In dicMensaje.Keys
													msgErrorr = dicMensaje(key)
													Throw New Exception(msgErrorr)
												Next
											End If
										End If
										' Marks the row as canceled in the Guardata-linked system.
										' DoEvents keeps the form repainting between sends.
										TryCast(Me.hnj.GetSelectedRow(r), DataRowView)("cfdAsistCfdCanceladoEnSistemaCxG") = 1
										Application.DoEvents()
									Catch ex As Exception
										MessageBox.Show(ex.Message, MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
									End Try
								Else
									sobrantes += 1
								End If
							Next
						End If
					End If
				End If

				' Column 4 holds the series name and column 6 the folio. Posting needs automatic
				' accounting switched on and an accounting operation that is neither blank nor
				' NoHayOperacionContable.
				If seCanceloOperacion Then
					Fael = TryCast(Me.hnj.GetSelectedRow(0), DataRowView)(4).ToString()
					Dim oBALOperacion As New CLS_OperacionBAL
					serieInfo = serieBAL.GetSeriesBySerie(Fael)
					FElec = TryCast(Me.hnj.GetSelectedRow(0), DataRowView)(6).ToString()
					Fafel = oBALOperacion.GetOperacionByFolioNumber(serieInfo, TryCast(Me.hnj.GetSelectedRow(0), DataRowView)(6).ToString())
					If MOD_General.gGeneralConfig.CxCContabilizaAutomatica = True _
								 AndAlso (Not String.IsNullOrWhiteSpace(Fafel) _
								 And Fafel <> ConfirmacionCObranza.NoHayOperacionContable) Then

						' Process id 0 uses the default accounting class, which handles both
						' invoices and credit notes. Id 2 uses the DorlaTix class and handles
						' invoices only. Id 1, and any other value, posts nothing.
						If MOD_General.gGeneralConfig.idCxCProcesoDeContabilizacion = 0 Then
							Dim res As String = String.Empty
							Dim contabilizadorBAL As New CLS_ContabilizaBAL

							Dim idEnterprise As Integer = serieInfo.BookId

							' CInt throws on a non-numeric folio. The outer Catch then reports it,
							' and the acknowledgement step below is skipped.
							Dim folioNumber As Integer = CInt(FElec)
							Dim Fact As CLS_Book_Document = contabilizadorBAL.ObtenInfoFACTURA(serieInfo.Serie, folioNumber)

							If (New CLS_TipoComprobanteBAL).GetTipoComprobante(serieInfo.OperationType).TipoCfd = TypeCFD.Factura Then
								res = contabilizadorBAL.ContabilizaFactura(eFacturasCore.[GLOBAL].Ke9, Fact)
								MessageBox.Show("Resultado de la contabilización de la factura: " & res, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
							End If
							If (New CLS_TipoComprobanteBAL).GetTipoComprobante(serieInfo.OperationType).TipoCfd = TypeCFD.NotaDeCredito Then
								res = contabilizadorBAL.ContabilizaNotaDeCredito(eFacturasCore.[GLOBAL].Ke9, Fact)
								MessageBox.Show("Resultado de la contabilización de la nota de crédito: " & res, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
							End If
						Else

							Select Case MOD_General.gGeneralConfig.idCxCProcesoDeContabilizacion
								Case 1

								Case 2
									Dim res As String = String.Empty
									Dim contabilizadorBAL As New BusinessLayer.Procesos.DorlaTix.CLS_ContabilizaBAL

									Dim idEnterprise As Integer = serieInfo.BookId

									Dim folioNumber As Integer = CInt(FElec)
									Dim Fact As CLS_Book_Document = contabilizadorBAL.ObtenInfoFACTURA(serieInfo.Serie, folioNumber)

									If (New CLS_TipoComprobanteBAL).GetTipoComprobante(serieInfo.OperationType).TipoCfd = TypeCFD.Factura Then
										res = contabilizadorBAL.ContabilizaFactura(eFacturasCore.[GLOBAL].Ke9, Fact)
										MessageBox.Show("Resultado de la contabilización de la factura: " & res, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
									End If
							End Select

						End If

					End If
				End If

				' The acknowledgement e-mail is sent only when the row's AutoAcuse is set and the
				' configuration enables automatic sending. The comprobante is reloaded so that
				' AcuseCancelado reflects the cancellation just made.
				If Not IsDBNull(TryCast(Me.hnj.GetSelectedRow(0), DataRowView)("AutoAcuse")) Then

					If CBool(TryCast(Me.hnj.GetSelectedRow(0), DataRowView)("AutoAcuse")) = True AndAlso MOD_General.gGeneralConfig.IsAutoSendAcuse Then
						_iEnterpriseId = CInt(TryCast(Me.hnj.GetSelectedRow(0), DataRowView)(Ke6))
						_iBookId = CInt(TryCast(Me.hnj.GetSelectedRow(0), DataRowView)(Ke8))
						FElec = TryCast(Me.hnj.GetSelectedRow(0), DataRowView)(4).ToString()
						Dim ocbi As New CLS_ComprobanteInfo
						With ocbi
							Dim objComprobBAL As New CLS_ComprobanteBAL
							.Id = _iEnterpriseId
							.ComprobanteBookId = _iBookId
							ocbi = objComprobBAL.GetComprobante(ocbi)
							If ocbi IsNot Nothing Then
								If ocbi.Id > 0 Then
									Dim respuestaAcuse As String = If(IsDBNull(ocbi.AcuseCancelado), String.Empty, ocbi.AcuseCancelado)
									' An empty acknowledgement means the cancellation is not yet
									' confirmed, so nothing is e-mailed.
									If respuestaAcuse <> String.Empty Then
										Me.SetProgramMessage("Enviando por Correo Electronico")
										Me.ProcessTabKey(True)
										Me.hnl.ReSendByEmail(Me.hnj, Me.pbOperaciones, False)
										Me.SetProgramMessage(String.Empty)
									Else
										Me.SetProgramMessage("El sat no ha recibido la cancelacion, por favor espere...")
										Exit Sub
									End If
								End If
							End If
						End With
					End If
				End If


			Catch Exc As Exception
				MessageBox.Show(String.Format(Ke7, Exc.Message))
			Finally
				Me.SetProgramMessage(String.Empty)
				' The flag must be True before PerformClick; otherwise btnConsultar_Click would
				' see it False and skip the refresh.
				Me.bEnableEvents = True
				Me.Cursor = Cursors.Default
				Me.btnConsultar.PerformClick()
			End Try

		End If

	End Sub

	''' <summary>
	''' Exports the whole grid, not just the checked rows, to an Excel file and opens it, under the
	''' same re-entry guard.
	''' </summary>
	Private Sub bbiExportarExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

		If Me.bEnableEvents Then

			Me.bEnableEvents = False

			Me.Cursor = Cursors.WaitCursor

			Try
				Me.SetProgramMessage(Ke12)
				CLS_Excel.ExportAndOpenExcelFile(Me.gcComprobantes)

			Catch Exc As Exception
				MessageBox.Show(String.Format(Ke10, Exc.Message))
			Finally
				Me.SetProgramMessage(String.Empty)
				Me.bEnableEvents = True
				Me.Cursor = Cursors.Default

			End Try

		End If

	End Sub

	''' <summary>
	''' Builds the grid source: it validates the period, picks the data source, filters out
	''' payment-series rows, loads their payment receipts and relates both tables by UUID inside a
	''' new DataSet.
	''' </summary>
	Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
		Dim dtComprobantes As DataTable
		Dim yearValue As Integer
		Dim monthValue As String
		Dim projectInfo As CLS_ProjectInfo
		Dim comprobanteBAL As CLS_ComprobanteBAL
		Dim connectionString As String
		Dim uuids As String
		Dim dtPagos As DataTable
		Dim dsComprobantes As DataSet
		Dim found As Boolean
		Dim licenseProxy As CLS_LicenseServiceProxy
		Dim rowsToRemove As List(Of DataRow)
		Dim dtSeries As DataTable
		Dim relation As DataRelation

		If Me.bEnableEvents Then

			Me.bEnableEvents = False

			Me.Cursor = Cursors.WaitCursor

			Try
				If Not Me.splashScreenManager.IsSplashFormVisible Then
					Me.splashScreenManager.ShowWaitForm()
				End If
				Me.splashScreenManager.SetWaitFormDescription("Consultando comprobantes...")
				comprobanteBAL = New CLS_ComprobanteBAL
				yearValue = Convert.ToInt32(Me.speAnio.Value)
				' The month text goes through hnw, and the result must parse as a number greater
				' than 0.
				monthValue = CStr(hnw(Me.txtMes.Text))
				Me.Text = String.Format("Comprobantes emitidos {0} - {1}", IIf(hnq, "con operación", "sin operación"), Me.txtMes.Text)

				' Years up to 2008 are rejected: 2008 fails, while 2009 passes.
				If yearValue <= 2008 Then
					MessageBox.Show("El año seleccionado no es válido.",
									Ke,
									MessageBoxButtons.OK,
									MessageBoxIcon.Exclamation)
					Exit Sub
				End If
				If CDbl(monthValue) <= 0 Then
					MessageBox.Show("El mes seleccionado no es válido.",
									Ke,
									MessageBoxButtons.OK,
									MessageBoxIcon.Exclamation)
					Exit Sub
				End If

				' The configuration is reloaded on every query, and the cancel handler later reads
				' this same global.
				MOD_General.gGeneralConfig = (New CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion()
				projectInfo = New CLS_ProjectInfo
				' When no "SINF" connection string is found, the project id falls back to the
				' global project code if it is 0. The project is then read from the system or,
				' failing that, from the license service. When a string is found, projectInfo
				' stays the newly constructed object.
				connectionString = FindProjectSinfGuardata("SINF")
				If String.IsNullOrWhiteSpace(connectionString) Then
					If MOD_General.gGeneralConfig.IdSINFProject = 0 Then
						MOD_General.gGeneralConfig.IdSINFProject = CInt(LORVAVEX.PROCNASA.[GLOBAL].CONFIG.ProjectCode)
					End If
					licenseProxy = New CLS_LicenseServiceProxy
					licenseProxy.LicenseServiceActive()
					projectInfo = (New CLS_Project).GetProjectFromSys(MOD_General.gGeneralConfig.IdSINFProject)
					If projectInfo Is Nothing Then
						projectInfo = licenseProxy.GetProject(MOD_General.gGeneralConfig.IdSINFProject)
					End If
				End If

				' For 3.3, the project database is used when the project Id is above 0, then the
				' found connection string, and otherwise the non-3.3 query. An empty hnm picks the
				' plain query, and any other value picks the "with operation" query.
				If String.IsNullOrEmpty(hnm.Trim()) Then
					If MOD_General.gGeneralConfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.c33 Then
						If projectInfo IsNot Nothing AndAlso projectInfo.Id > 0 Then
							dtComprobantes = comprobanteBAL.GetComprobantesEmitidosTable33(yearValue, CInt(monthValue), projectInfo.EbookDatabase)
						ElseIf Not String.IsNullOrWhiteSpace(connectionString) Then
							dtComprobantes = comprobanteBAL.GetComprobantesEmitidosTable33(yearValue, CInt(monthValue), connectionString)
						Else
							dtComprobantes = comprobanteBAL.GetComprobantesEmitidosTable(yearValue, CInt(monthValue))
						End If
					Else
						dtComprobantes = comprobanteBAL.GetComprobantesEmitidosTable(yearValue, CInt(monthValue))
					End If
				ElseIf MOD_General.gGeneralConfig.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.c33 Then
					If projectInfo IsNot Nothing AndAlso projectInfo.Id > 0 Then
						dtComprobantes = comprobanteBAL.GetComprobantesEmitidosWithOperationTable33(yearValue, CInt(monthValue), hnm, hnn, projectInfo.EbookDatabase)
					ElseIf Not String.IsNullOrWhiteSpace(connectionString) Then
						dtComprobantes = comprobanteBAL.GetComprobantesEmitidosWithOperationTable33(yearValue, CInt(monthValue), hnm, hnn, connectionString)
					Else
						dtComprobantes = comprobanteBAL.GetComprobantesEmitidosWithOperationTable(yearValue, CInt(monthValue), hnm)
					End If
				Else
					dtComprobantes = comprobanteBAL.GetComprobantesEmitidosWithOperationTable(yearValue, CInt(monthValue), hnm)
				End If

				Me.splashScreenManager.SetWaitFormDescription("Procesando complementos de pago...")
				found = False
				If dtComprobantes IsNot Nothing Then
					dtSeries = (New CLS_SerieBAL).GetSeriesPAG()
					rowsToRemove = New List(Of DataRow)
					uuids = String.Empty
					' Rows whose Serie matches any SerieName from GetSeriesPAG are queued for
					' removal. Each other row adds its UUID to a quoted, comma-separated list; for
					' example, UUIDs A and B give 'A','B'.
					For Each row As DataRow In dtComprobantes.Rows
						For Each serieRow As DataRow In dtSeries.Rows
							If row("Serie").ToString() = serieRow("SerieName").ToString() Then
								rowsToRemove.Add(row)
								found = True
								Exit For
							Else
								found = False
							End If
						Next
						If Not found Then
							If String.IsNullOrEmpty(uuids) Then
								uuids = String.Format("'{0}'", row("UUID").ToString())
							Else
								uuids &= String.Format(",'{0}'", row("UUID").ToString())
							End If
						End If
					Next

					dtPagos = (New CLS_RecepcionPagosBAL).GetComprobantesByUUIDs(uuids, CLS_ComprobanteInfo.eCFDDirection.Emitido)
					' Removal waits until the enumeration ends, because removing rows from Rows
					' inside For Each would invalidate the enumerator.
					For Each rowToRemove As DataRow In rowsToRemove
						dtComprobantes.Rows.Remove(rowToRemove)
					Next
					' A result with no columns gets a UUID column so that the relation below can
					' be built.
					If dtPagos.Columns.Count = 0 Then
						dtPagos.Columns.Add("UUID", Type.GetType("System.String"))
					End If
					dtComprobantes.TableName = "Comprobantes"
					dtPagos.TableName = "Pagos"
					dsComprobantes = New DataSet("dsComprobantes")
					dsComprobantes.Tables.Add(dtComprobantes)
					dsComprobantes.Tables.Add(dtPagos)
					' With createConstraints False, payment rows need no matching document and no
					' unique constraint is put on the document UUID; the relation only links child
					' rows for display.
					relation = New DataRelation("ComprobantesPagos", dtComprobantes.Columns("UUID"), dtPagos.Columns("UUID"), False)
					dsComprobantes.Relations.Add(relation)
					' The client payment columns are shown when a client payment type is
					' configured; nothing here hides them again.
					If MOD_General.gGeneralConfig.TipoPagoClientes <> CLS_GeneralConfigInfo.eTipoClientePago.Ninguno Then
						Me.bgvComprobantes.Columns("TipoPagoCliente").Visible = True
						Me.bgvComprobantes.Columns("FormaPagoCliente").Visible = True
					End If
					Me.gcComprobantes.DataSource = dsComprobantes.Tables("Comprobantes")
				End If

			Catch Exc As Exception
				MessageBox.Show(String.Format("No se pudieron consultar los comprobantes: {0}", Exc.Message))
			Finally
				' The selection is cleared after every load, successful or not, so that no checked
				' mark refers to replaced rows.
				Me.hnj.ClearSelection()
				Me.SetProgramMessage(String.Empty)
				If Me.splashScreenManager.IsSplashFormVisible Then
					Me.splashScreenManager.CloseWaitForm()
				End If
				Me.bEnableEvents = True
				Me.Cursor = Cursors.Default
			End Try

		End If

	End Sub

	''' <summary>
	''' Opens the grid's find panel. It uses no guard flag, since it changes no data.
	''' </summary>
	Private Sub bbiBuscar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

		Try
			Me.gvComprobantes.ShowFindPanel()
		Catch ex As Exception
			MessageBox.Show("No se pudo visualizar el panel de búsqueda, el mensaje presentado por la aplicación es el siguiente: " & ex.Message)
		End Try

	End Sub

	''' <summary>
	''' Copies the checked operations through hnl, which reports progress on pbOperaciones.
	''' </summary>
	Private Sub bbiCopiar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
		If Me.bEnableEvents Then

			Me.bEnableEvents = False

			Me.Cursor = Cursors.WaitCursor

			Try
				Me.SetProgramMessage(Ke13)
				Me.hnl.CopyOperation(Me.hnj, Me.pbOperaciones)
			Catch Exc As Exception
				MessageBox.Show(String.Format(Ke14, Exc.Message))
			Finally
				Me.SetProgramMessage(String.Empty)
				Me.bEnableEvents = True
				Me.Cursor = Cursors.Default

			End Try

		End If
	End Sub

	''' <summary>
	''' Adds an addenda to the checked rows through hnl.
	''' </summary>
	Private Sub bbiAddenda_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
		If Me.bEnableEvents Then

			Me.bEnableEvents = False

			Me.Cursor = Cursors.WaitCursor

			Try
				Me.SetProgramMessage(Ke15)
				Me.hnl.AddAddenda(Me.hnj)
			Catch Exc As Exception
				MessageBox.Show(String.Format(Ke16, Exc.Message))
			Finally
				Me.SetProgramMessage(String.Empty)
				Me.bEnableEvents = True
				Me.Cursor = Cursors.Default

			End Try

		End If
	End Sub

	''' <summary>
	''' Exports the XML of the checked rows through hnl.
	''' </summary>
	Private Sub bbiExportarXML_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
		If Me.bEnableEvents Then

			Me.bEnableEvents = False

			Me.Cursor = Cursors.WaitCursor

			Try
				Me.SetProgramMessage(Ke17)
				Me.hnl.ExportXML(Me.hnj)
			Catch Exc As Exception
				MessageBox.Show(String.Format(Ke18, Exc.Message))
			Finally
				Me.SetProgramMessage(String.Empty)
				Me.bEnableEvents = True
				Me.Cursor = Cursors.Default
			End Try
		End If
	End Sub
End Class
