' Lists the issued CFDI for a comprobante book and folio, optionally narrowed to one operation,
' and runs document actions on the rows the user checks. RetrieveData resolves the project
' database, picks a query by CFDI version and operation filter, negates amounts of credit-note
' series, removes rows whose series is in the GetSeriesPAG list, and binds a two-table DataSet
' whose relation links each comprobante to child documents fetched by UUID. Most action handlers
' pass the check-mark selection helper to the CLS_Invoices instance in mCFDLogic. They clear the
' inherited bEnableEvents flag on entry and restore it in Finally, so a click that arrives while
' the flag is False does nothing. ActualizarEstatus_FacturasCanceladas checks each checked
' comprobante against its SAT status, updates it and its Guardata state, then reloads the grid
' through cmdUpdateCFDGrid.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Imports eBookLogic.Exceptions
Imports System.ServiceModel
Imports System.Xml
Imports DevExpress.XtraEditors.LookUpEdit
Imports DevExpress.XtraEditors.Repository
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Partial Public Class xFEC540011
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' Check-mark selection helper over the grid; the action handlers pass it on, so they act on
    ''' checked rows rather than the focused one. RetrieveData and the print handler clear it when
    ''' they finish.
    ''' </summary>
    Private grvCFDEmitido As Common.GridCheckMarksSelection
    ''' <summary>
    ''' Carries out the per-document actions (copy, addenda, exports, print, acuse, Facturas Fijas)
    ''' on the rows checked in grvCFDEmitido.
    ''' </summary>
    Private mCFDLogic As CLS_Invoices
    ''' <summary>
    ''' Operation filter for RetrieveData: blank selects the plain queries, anything else the
    ''' WithOperation ones. It must not be Nothing, since RetrieveData calls Trim on it.
    ''' </summary>
    Private mOperationBookId As String
    Private mOperationId As String
    ''' <summary>
    ''' Read by ActualizarEstatus_FacturasCanceladas right after ActualizaEnGuardata and copied into
    ''' the comprobante before its Guardata status is saved.
    ''' </summary>
    Private IsCancelledInGuardata As Boolean
    ''' <summary>
    ''' Only affects the window title set by RetrieveData: True shows "Por Operación", False shows
    ''' "Emitidos".
    ''' </summary>
    Private mFromOperationId As Boolean

    ''' <summary>
    ''' Loads the grid; both the refresh command and the ribbon button call it, and
    ''' ActualizarEstatus_FacturasCanceladas triggers it through PerformClick.
    ''' </summary>
    Private Sub RetrieveData(e As Object, g As EventArgs) Handles cmdUpdateCFDGrid.Click, BarButtonItem1.ItemClick

        If bEnableEvents Then

            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try

                ' The wait form is shown only if it is not already up; the Finally block closes it
                ' on every exit path, including the validation returns below and caught
                ' exceptions.
                If Not SplashScreenManager.Default.IsSplashFormVisible Then SplashScreenManager.Default.ShowWaitForm()
                SplashScreenManager.Default.SetWaitFormDescription("Obteniendo CFDI generados...")

                Dim mCFDBAL = New CLS_ComprobanteBAL
                Dim mComprobanteBookId = CInt(Me.spnComprobanteBook.Value)
                Dim mFolioSeries = CStr(GetFolioNumber(Me.txtFolio.Text))
                ' With mFromOperationId True and folio text "A-15", the title reads "CFDI
                ' Generados [Por Operación / A-15]".
                Me.Text = String.Format("CFDI Generados [{0} / {1}]", IIf(mFromOperationId, "Por Operación", "Emitidos"), Me.txtFolio.Text)

                ' Book numbers up to 2008 stop the load with a warning; because this Return sits
                ' inside Try, Finally still restores the cursor, the flag and the wait form.
                If mComprobanteBookId <= 2008 Then
                    MessageBox.Show("El numero de folio no llega a 1,000,000. ¡Verifique los Datos de Captura!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If

                If mFolioSeries <= 0 Then
                    MessageBox.Show("No se especificó un número de Folio. ¡Verifique los Datos de Captura!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If

                ' Unbinding first means a load that finds no rows or throws leaves the grid empty
                ' instead of showing the previous result.
                Me.grdCFD.DataSource = Nothing

                ' The general configuration is loaded once and cached in MOD_General; later loads
                ' reuse it.
                If MOD_General.gGeneralConfig Is Nothing Then
                    MOD_General.gGeneralConfig = (New eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion
                End If

                Dim mProyectoInfo As New CLS_ProjectInfo
                ' A non-blank value skips the license-service lookup and is later passed as is to
                ' the v33 queries. When it is blank, IdSINFProject falls back to the configured
                ' project code if it is still 0, the license service is activated, and the project
                ' is read locally first and from the service only when the local lookup returns
                ' Nothing.
                Dim ProjectInfo As String = FindProjectSinfGuardata("DatosProyectoGUARDATA")
                If String.IsNullOrWhiteSpace(ProjectInfo) Then
                    If MOD_General.gGeneralConfig.IdSINFProject = 0 Then
                        MOD_General.gGeneralConfig.IdSINFProject = CInt(PROCNASA.[GLOBAL].CONFIG.ProjectCode)
                    End If

                    Dim CHKECONServiceClient As New Chk_Net.BusinessLayer.CLS_LicenseServiceProxy
                    CHKECONServiceClient.LicenseServiceActive()
                    mProyectoInfo = New Chk_Net.BusinessLayer.CLS_Project().GetProjectFromSys(gGeneralConfig.IdSINFProject)
                    If mProyectoInfo Is Nothing Then
                        mProyectoInfo = CHKECONServiceClient.GetProject(gGeneralConfig.IdSINFProject)
                    End If
                End If

                Dim ms As DataTable

                ' Query choice, e.g. a v33 config with blank mOperationBookId: a project with Id >
                ' 0 uses its EbookDatabase, else a non-blank ProjectInfo string is passed, else
                ' the pre-v33 query runs without a database argument. Any other CFDI version takes
                ' the pre-v33 query. The non-v33 WithOperation call receives no mOperationId.
                If String.IsNullOrEmpty(Me.mOperationBookId.Trim) Then
                    If (gGeneralConfig.CFDVersion = eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.v33) Then
                        If (Not mProyectoInfo Is Nothing AndAlso mProyectoInfo.Id > 0) Then
                            ms = mCFDBAL.GetComprobantesEmitidosTable33(mComprobanteBookId, mFolioSeries, mProyectoInfo.EbookDatabase)
                        Else
                            If Not String.IsNullOrWhiteSpace(ProjectInfo) Then
                                ms = mCFDBAL.GetComprobantesEmitidosTable33(mComprobanteBookId, mFolioSeries, ProjectInfo)
                            Else
                                ms = mCFDBAL.GetComprobantesEmitidosTable(mComprobanteBookId, mFolioSeries)
                            End If
                        End If
                    Else
                        ms = mCFDBAL.GetComprobantesEmitidosTable(mComprobanteBookId, mFolioSeries)
                    End If
                Else
                    If (gGeneralConfig.CFDVersion = eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.v33) Then
                        If (Not mProyectoInfo Is Nothing AndAlso mProyectoInfo.Id > 0) Then
                            ms = mCFDBAL.GetComprobantesEmitidosWithOperationTable33(mComprobanteBookId, mFolioSeries, Me.mOperationBookId, Me.mOperationId, mProyectoInfo.EbookDatabase)
                        Else
                            If Not String.IsNullOrWhiteSpace(ProjectInfo) Then
                                ms = mCFDBAL.GetComprobantesEmitidosWithOperationTable33(mComprobanteBookId, mFolioSeries, Me.mOperationBookId, Me.mOperationId, ProjectInfo)
                            Else
                                ms = mCFDBAL.GetComprobantesEmitidosWithOperationTable(mComprobanteBookId, mFolioSeries, Me.mOperationBookId)
                            End If
                        End If
                    Else
                        ms = mCFDBAL.GetComprobantesEmitidosWithOperationTable(mComprobanteBookId, mFolioSeries, Me.mOperationBookId)
                    End If
                End If

                SplashScreenManager.Default.SetWaitFormDescription("Obteniendo hijos del CFDI generado...")

                Dim pago As Boolean = False
                ' Everything below runs only when the query returned rows; with no rows the grid
                ' stays unbound.
                If ms IsNot Nothing AndAlso ms.Rows.Count > 0 Then
                    ' Rows whose Serie equals a NOMBRE in this table are collected and taken out
                    ' of the result before binding.
                    Dim comprobantesPadre = New CLS_SerieBAL().GetSeriesPAG

                    Dim NotasdeCredito = New CLS_SerieBAL().GetSeriesNotasCreditoQueryPart
                    Dim list1 = New List(Of String)

                    ' Credit-note series names are pulled out of a query fragment. Each match runs
                    ' from the prefix through the quoted text plus one following character; only
                    ' the prefix is stripped, and the Contains test below needs exact equality
                    ' with the row's Serie text.
                    Dim results = System.Text.RegularExpressions.Regex.Matches(NotasdeCredito, "Book.NOMBRE LIKE ('(.*?)').")
                    For i As Integer = 0 To results.Count - 1
                        list1.Add(results(i).Value.Replace("Book.NOMBRE LIKE ", String.Empty))
                    Next

                    Dim DataRowsNC = New List(Of DataRow)
                    Dim uuid_PagosDesvinculados = String.Empty
                    For Each Renglon As DataRow In ms.Rows
                        ' A null or empty series skips the sign change but still goes through the
                        ' series comparison and the UUID step below.
                        If Not IsDBNull(Renglon("Serie")) AndAlso Not String.IsNullOrEmpty(CStr(Renglon("Serie"))) Then
                            If list1.Count > 0 Then
                                If list1.Contains(Renglon("Serie").ToString) Then
                                    ' Credit-note amounts are negated, e.g. a Total of 116.00
                                    ' becomes -116.00. Each value is parsed from its text, so it
                                    ' follows the current culture's number format.
                                    Renglon("Total") = Convert.ToDouble(Renglon("Total").ToString) * -1
                                    Renglon("Subtotal") = Convert.ToDouble(Renglon("Subtotal").ToString) * -1
                                    Renglon("Importe") = Convert.ToDouble(Renglon("Importe").ToString) * -1
                                End If
                            End If
                        End If
                        ' Each matching series row adds the comprobante to DataRowsNC; pago keeps
                        ' the outcome of the final comparison and decides whether the UUID joins
                        ' the child filter.
                        For Each Series As DataRow In comprobantesPadre.Rows
                            If Renglon("Serie").ToString = Series.Item("NOMBRE").ToString Then
                                DataRowsNC.Add(Renglon)
                                pago = True
                            Else
                                pago = False
                            End If
                        Next

                        ' UUIDs of rows not flagged as pago form the child filter, with single
                        ' quotes doubled so a UUID containing one stays inside its literal. Two
                        ' such rows give "UUID LIKE 'u1' OR UUID LIKE 'u2'"; with none the filter
                        ' stays empty.
                        If Not pago Then
                            If String.IsNullOrEmpty(uuid_PagosDesvinculados) Then
                                uuid_PagosDesvinculados = String.Format("UUID LIKE '{0}'", Renglon("UUID").ToString.Replace("'", "''"))
                            Else
                                uuid_PagosDesvinculados += String.Format(" OR UUID LIKE '{0}'", Renglon("UUID").ToString.Replace("'", "''"))
                            End If
                        End If
                    Next
                    ' Child documents are fetched for the issued direction only and become the
                    ' detail table of the grid.
                    Dim ChildDataTable = New Complementos.CLS_RecepcionPagosBAL().GetComprobantesByUUIDs(uuid_PagosDesvinculados, CLS_ComprobanteInfo.eCFDDirection.Emitido)

                    ' Removal waits until the For Each over ms.Rows has ended, since changing a
                    ' DataRowCollection during enumeration throws.
                    For Each Renglon As DataRow In DataRowsNC
                        ms.Rows.Remove(Renglon)
                    Next

                    ' An empty child table still gets a UUID column, so the DataRelation below has
                    ' a column to bind.
                    If ChildDataTable.Columns.Count = 0 Then
                        ChildDataTable.Columns.Add("UUID", Type.GetType("System.Int64"))
                    End If

                    ' The numeric cancellation code is translated into text in a separate column;
                    ' rows with a null code keep a null text.
                    If ms.Columns.Contains("EstatusCancelacion") Then
                        If Not ms.Columns.Contains("EstatusDeCancelacion") Then ms.Columns.Add("EstatusDeCancelacion", GetType(String))

                        For Each renglon As DataRow In ms.Rows
                            If Not IsDBNull(renglon("EstatusCancelacion")) Then
                                renglon("EstatusDeCancelacion") = CLS_CancelacionCFDI.GetEstatusCancelacion(CInt(renglon("EstatusCancelacion")))
                            End If
                        Next
                    End If

                    ms.TableName = "Comprobantes"
                    ChildDataTable.TableName = "CFD_EmitidoTerceros"

                    Dim mDataset = New DataSet("CFDI_EMITIDOS")

                    mDataset.Tables.Add(ms)
                    mDataset.Tables.Add(ChildDataTable)

                    ' createConstraints False adds no unique key on the parent UUID and no foreign
                    ' key on the child, so duplicate UUIDs or children without a parent raise no
                    ' error. Binding the grid to the Comprobantes table inside this DataSet lets
                    ' it show each comprobante's related child rows.
                    Dim mDataRelation = New DataRelation("Comp_CFD_EmitidoTerceros", ms.Columns("UUID"),
                                                                 ChildDataTable.Columns("UUID"), False)
                    mDataset.Relations.Add(mDataRelation)

                    Me.grdCFD.DataSource = mDataset.Tables("Comprobantes")
                End If

                Return

            Catch ex As Exception
                Return
            Finally

                ' The selection is cleared after every load, so the next action works only on rows
                ' checked after the reload.
                grvCFDEmitido.ClearSelection()
                SetProgramMessage(String.Empty)

                If SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.Default.CloseWaitForm()
                End If

                bEnableEvents = True
                Me.Cursor = Cursors.Default

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Opens the grid's find panel for searching the loaded rows.
    ''' </summary>
    Private Sub grdCFD_Click(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBuscarEnLista.ItemClick

        Try
            Me.grvCFD.ShowFindPanel()
        Catch ex As Exception
            MessageBox.Show("Error:" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The action handlers here follow one form: guard on bEnableEvents, wait cursor and status
    ''' text, delegate to mCFDLogic, show any exception's message, and restore state in Finally.
    ''' Copy also receives the book lookup editor along with the selection.
    ''' </summary>
    Private Sub mnuCopy_Click(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles btnClonarDoc.ItemClick

        If bEnableEvents Then

            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Copiando factura(s) seleccionada(s)...")
                mCFDLogic.CopyOperation(Me.grvCFDEmitido, Me.grdLookUpEditBook)

            Catch ex As Exception
                MessageBox.Show($"Error al copiar el(los) documento(s) [{ex.Message}]")
            Finally
                SetProgramMessage(String.Empty)

                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Adds an addenda to the checked document; failures are reported with the exception text and
    ''' leave the grid unchanged.
    ''' </summary>
    Private Sub mnuAddAddenda_Click(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuAddAddenda.ItemClick

        If bEnableEvents Then

            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Capturando Addenda a la factura seleccionada...")
                mCFDLogic.AddAddenda(Me.grvCFDEmitido)
            Catch ex As Exception
                MessageBox.Show($"Error al capturar Addenda [{ex.Message}].")
            Finally
                SetProgramMessage(String.Empty)

                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub mnuExportXML_Click(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuExportXML.ItemClick

        If bEnableEvents Then

            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Exportando documento XML...")
                mCFDLogic.ExportXML(Me.grvCFDEmitido)
            Catch ex As Exception
                MessageBox.Show($"Error al exportar el XML del(los) documento(s) [{ex.Message}]")
            Finally
                SetProgramMessage(String.Empty)

                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub mnuExportPDF_Click(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuExportPDF.ItemClick

        If bEnableEvents Then

            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Exportando documento PDF...")
                mCFDLogic.ExportPDF(Me.grvCFDEmitido)
            Catch ex As Exception
                MessageBox.Show($"Error al exportar el PDF del(los) documento(s) [{ex.Message}]")
            Finally
                SetProgramMessage(String.Empty)

                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Unlike the export handlers, printing also clears the check-mark selection in Finally, so a
    ''' second print needs a new selection.
    ''' </summary>
    Private Sub mnuPrintPDF_Click(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuPrintPDF.ItemClick

        If bEnableEvents Then

            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Imprimiendo documento PDF...")
                mCFDLogic.PrintPDF(Me.grvCFDEmitido)
            Catch ex As Exception
                MessageBox.Show($"Error al imprimir el PDF del(los) documento(s) [{ex.Message}]")
            Finally
                SetProgramMessage(String.Empty)

                bEnableEvents = True
                Me.Cursor = Cursors.Default

                grvCFDEmitido.ClearSelection()
            End Try
        End If

    End Sub

    Private Sub mnuExportWord_Click(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuExportWord.ItemClick

        If bEnableEvents Then

            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                SetProgramMessage("Exportando documento Word...")
                mCFDLogic.ExportWord(Me.grvCFDEmitido)

            Catch ex As Exception
                MessageBox.Show($"Error al exportar el Word del(los) documento(s) [{ex.Message}]")
            Finally
                SetProgramMessage(String.Empty)

                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub mnuExportCFD22Excel_Click(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If (Me.grvCFDEmitido.SelectedCount > 0) Then
                Dim mCFDId = CInt(DirectCast(grvCFDEmitido.GetSelectedRow(0), Data.DataRowView)("ComprobanteId"))
                Dim mCFDBookId = CInt(DirectCast(grvCFDEmitido.GetSelectedRow(0), Data.DataRowView)("BookId"))
                Dim mFolioSeries = DirectCast(grvCFDEmitido.GetSelectedRow(0), Data.DataRowView)("Serie").ToString

                Dim mCFDBAL = New CLS_ComprobanteBAL
                Dim mCFDInfo = New CLS_ComprobanteInfo
                mCFDInfo.Id = mCFDId
                mCFDInfo.ComprobanteBookId = mCFDBookId
                mCFDInfo.FolioSeries = mFolioSeries
                mCFDInfo = mCFDBAL.GetComprobante(mCFDInfo)

                Dim mSerieInfo = New CLS_SerieInfo
                mSerieInfo = (New CLS_SerieBAL).GetSerie(mCFDInfo.SerieId)

                Dim mOperationInfo = New CLS_OperacionInfo
                mOperationInfo = New CLS_OperacionBAL().GetOperacionByComprobante(mSerieInfo, mCFDInfo.OperationBookId, mCFDInfo.OperationId)

                Dim mAddenda = CLS_Addenda.SelectAddenda(mOperationInfo.Receptor.Rfc, CInt(mOperationInfo.TipoComprobante.TipoOperacion), mOperationInfo.NumeroOrden)

                Dim AddendaBAL = New CLS_AddendaBAL
                Dim Addendas = New DataTable
                Addendas = AddendaBAL.GetAddendaDocumentIdTable(mAddenda.AddendaBookId, mOperationInfo.Id, mOperationInfo.BookId)
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation before sending; answering No skips both the send and the success
    ''' message.
    ''' </summary>
    Private Sub mnuSendToFacturasFijas_Click(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuSendToFacturasFijas.ItemClick

        If bEnableEvents Then

            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try

                ' The prompt shows serie and folio from the focused row of grvCFD, while the send
                ' receives the whole check-mark selection and the book lookup editor.
                If MessageBox.Show(String.Format("¿Está seguro de enviar la factura con serie {0} y folio {1} a Facturas Fijas?", Me.grvCFD.GetFocusedRowCellValue(Me.colSerieAndFolio), Me.grvCFD.GetFocusedRowCellValue(Me.colFolio)),
                                    "Continue", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                    SetProgramMessage("Enviando factura(s) a Facturas Fijas...")

                    mCFDLogic.SendInvoiceToFacturasFijas(Me.grvCFDEmitido, Me.grdLookUpEditBook)

                    ' Reached only if the send returned without throwing; an exception goes to the
                    ' Catch and skips this message.
                    MessageBox.Show("El(los) envío(s) a Facturas Fijas se efectuó(aron) exitosamente.", "Éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                MessageBox.Show($"Error al enviar a Facturas Fijas el(los) documento(s) [{ex.Message}]")
            Finally
                SetProgramMessage(String.Empty)

                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Shows the acuse of the checked document; the form itself is passed along with the selection.
    ''' </summary>
    Private Sub PrintAcuse(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVerAcuse.ItemClick

        If bEnableEvents Then

            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try

                SetProgramMessage("Imprimiendo acuse de factura seleccionada...")

                mCFDLogic.ShowAcuse(Me.grvCFDEmitido, Me)

            Catch ex As Exception
                MessageBox.Show($"Error al imprimir el acuse del(los) documento(s) [{ex.Message}]")
            Finally
                SetProgramMessage(String.Empty)

                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Exports the cancellation acuse of the checked documents through mCFDLogic.
    ''' </summary>
    Private Sub mnuExportAcuse_Click(e As Object, g As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuExportAcuse.ItemClick

        If bEnableEvents Then

            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try

                SetProgramMessage("Exportando acuse de la factura seleccionada...")
                mCFDLogic.ExportAcuseCancelado(Me.grvCFDEmitido)

            Catch ex As Exception
                MessageBox.Show($"Error al exportar el acuse del(los) documento(s) [{ex.Message}]")
            Finally
                SetProgramMessage(String.Empty)

                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Runs without the bEnableEvents guard or wait cursor. For each checked row it reloads the
    ''' comprobante by UUID, asks EstatusAnteSAT for an action, updates the record and its Guardata
    ''' status, then shows three counters and reloads the grid.
    ''' </summary>
    Private Sub ActualizarEstatus_FacturasCanceladas(ByVal e As Object, ByVal g As DevExpress.XtraBars.ItemClickEventArgs) Handles btnActualizarEstatus.ItemClick
        Dim ComprobanteInfo = New CLS_ComprobanteInfo
        Dim CFDBAL = New Facturak.BusinessLayer.CLS_ComprobanteBAL
        Dim i As Integer

        Dim FacturasCanceladas As Integer = 0
        Dim FacturasVigentes As Integer = 0
        Dim FacturasExcluidas As Integer = 0

        Try
            ' With nothing checked, the method leaves before the grid refresh at its end.
            If Me.grvCFDEmitido.SelectedCount = 0 Then
                MessageBox.Show("No ha seleccionado ningún comprobante.")
                Exit Sub
            End If

            If Me.grvCFDEmitido.SelectedCount > 0 Then
                For i = 0 To Me.grvCFDEmitido.SelectedCount - 1
                    Dim uuid As String = DirectCast(grvCFDEmitido.GetSelectedRow(i), Data.DataRowView)("UUID").ToString
                    CFDBAL = New Facturak.BusinessLayer.CLS_ComprobanteBAL
                    ComprobanteInfo = New CLS_ComprobanteInfo
                    ' A UUID that finds no comprobante, or one with Id 0, is counted in none of
                    ' the totals.
                    ComprobanteInfo = CFDBAL.GetComprobante(uuid)

                    Dim Action As String
                    If ComprobanteInfo IsNot Nothing AndAlso ComprobanteInfo.Id > 0 Then
                        ' FacturasCanceladas counts comprobantes already marked cancelled locally,
                        ' whatever SAT answers next, so one document can also land in another
                        ' counter.
                        If ComprobanteInfo.IsCancelled = True Then
                            FacturasCanceladas += 1
                        End If

                        Dim CanceladaSAT As Boolean = True
                        Dim NeedCancel As Boolean = False

                        Dim doc = New XmlDocument
                        ' ReadXml maps the root element's attributes to columns of the first
                        ' table, so Tables(0).Rows(0)("Total") reads the Total attribute of the
                        ' stored CFDI root.
                        doc.LoadXml(ComprobanteInfo.CFDXML)
                        Dim reader = New XmlNodeReader(doc)
                        Dim ds1 = New DataSet()
                        ds1.ReadXml(reader)

                        Dim dt = New DataTable()
                        Dim totalFromXML As Decimal

                        totalFromXML = CDec(ds1.Tables(0).Rows(0)("Total").ToString)

                        ' Only the two exact strings tested below lead to an update; any other
                        ' answer counts the document as excluded.
                        Action = CFDBAL.EstatusAnteSAT(ComprobanteInfo.EmisorRFC, ComprobanteInfo.ReceptorRfc, totalFromXML, ComprobanteInfo.UUID)

                        If Action = "Update y Cancelar" Or Action = "Update y Restablecer" Then
                            NeedCancel = True
                            If Action = "Update y Cancelar" Then
                                CanceladaSAT = True
                            End If

                            If Action = "Update y Restablecer" Then
                                CanceladaSAT = False
                            End If
                        End If

                        ' "Update y Restablecer" marks the comprobante cancelled locally and at
                        ' SAT, stamps CancelledOnSAT and CancelledOn with the current time only
                        ' where the flag was still False, and counts it in FacturasVigentes.
                        ' "Update y Cancelar" only sets isCancelledSAT to False.
                        If NeedCancel = True Then
                            If CanceladaSAT = False Then
                                FacturasVigentes += 1
                                If ComprobanteInfo.isCancelledSAT = False Then
                                    ComprobanteInfo.CancelledOnSAT = DateTime.Now
                                End If
                                If ComprobanteInfo.IsCancelled = False Then
                                    ComprobanteInfo.CancelledOn = DateTime.Now
                                End If
                                ComprobanteInfo.IsCancelled = True
                                ComprobanteInfo.isCancelledSAT = True
                            Else
                                ComprobanteInfo.isCancelledSAT = False
                            End If
                            ' The follow-up runs only when SetComprobanteEmitidoVigente returns a
                            ' positive count; the comprobante is reloaded by UUID so Guardata gets
                            ' the saved state, and the form field set during ActualizaEnGuardata
                            ' is copied in before saving.
                            If CFDBAL.SetComprobanteEmitidoVigente(ComprobanteInfo) > 0 Then
                                ComprobanteInfo = CFDBAL.GetComprobante(ComprobanteInfo.UUID)
                                ActualizaEnGuardata(ComprobanteInfo)
                                ComprobanteInfo.IsCancelledInGuardata = IsCancelledInGuardata
                                CFDBAL.SetEstatusDeComprobanteRespectoAGuardata(ComprobanteInfo)
                            End If
                        Else
                            FacturasExcluidas += 1
                        End If
                    End If
                Next
                ' Example: three checked rows answered Restablecer, Cancelar and some other
                ' string, none cancelled locally, show 1 recovered, 0 unchanged and 1 excluded;
                ' the Cancelar row appears in no counter.
                MessageBox.Show("Facturas Canceladas Recuperados: " + FacturasVigentes.ToString() + vbNewLine +
                                "Facturas Canceladas Sin Cambios: " + FacturasCanceladas.ToString() + vbNewLine +
                                "Facturas Excluidas: " + FacturasExcluidas.ToString() + vbNewLine,
                                 "Éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        Catch ex As Exception
            ' An exception ends the loop, so rows after the failing one are not processed and no
            ' summary appears; the grid is still refreshed below.
            MsgBox(ex.Message.ToString)
        End Try
        ' PerformClick reruns RetrieveData so the grid shows the updated statuses, both after a
        ' full pass and after a caught error.
        Me.cmdUpdateCFDGrid.PerformClick()
    End Sub

End Class
