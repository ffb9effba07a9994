' Handles the received-CFDI window: it sends selected documents to a Guardata database, checks a
' document's status with the SAT query service, builds payment-reception entries for invoices, and
' adds calculated columns to the detail grid from configuration. The Guardata paths find their
' connection string the same way. They try FindProjectSinfGuardata first, then project data from
' the local system, then the license service proxy. ActualizaEnGuardata reports its outcome
' through the two form-level flags. bNotificacionActiva and bEnableEvents stop the batch handlers
' from running, and both handlers can finish by clicking btActualizaDesdeSAT to reload data.
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.PROCNASA.DataAccess
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_IoXMLBAL
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports CFDLib.Comprobante
Imports CFDLib.cfdi33
Imports System.Xml.Serialization
Imports System.IO
Imports LORVAVEX.PROCNASA.GLOBAL
Imports CFDLib

Partial Public Class xFEC540110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm


#Region "Declaraciones"

    ''' <summary>
    ''' Checkbox selection helper over the detail grid. The batch Guardata handler reads its
    ''' SelectedCount and GetSelectedRow to walk the selected rows.
    ''' </summary>
    Private Detalle_GView As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' Comma-separated SQL select fragment built from the configured operation fields, written as
    ''' "expression AS alias" when an alias is given. It is appended to and never reset, so the
    ''' builder must run only once per form.
    ''' </summary>
    Private Campos3DEnCalculo_SQL As String
    ''' <summary>
    ''' Column names that go with the calculated fields, built next to the SQL fragment.
    ''' </summary>
    Private CampoDetalleCalculado As String

    'flags
    Dim bolActualizaBuzonInterno As Boolean
    ''' <summary>
    ''' Set True by ActualizaEnGuardata only when its Guardata step ends without an exception.
    ''' bolActualizaBuzonInterno is True when that step handled a document cancelled before SAT.
    ''' </summary>
    Dim bolActualizaEnGuardata As Boolean

    ''' <summary>
    ''' The batch Guardata handler runs only when this value is greater than zero and rows are
    ''' selected.
    ''' </summary>
    Private iGV_Sel_Detalle_TopRowIndex As Integer

    ''' <summary>
    ''' While True, the batch Guardata handler returns at once. Its Finally block still runs the SAT
    ''' refresh.
    ''' </summary>
    Private bNotificacionActiva As Boolean

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Reads gGeneralConfig.FieldsOperation as entries split by "|", each written
    ''' "expression&amp;alias". Every entry with a non-blank expression adds one grid column and
    ''' extends the SQL fragment. For example, "A+B&amp;Total|C*2&amp;Iva" gives "A+B AS Total,C*2
    ''' AS Iva" and two columns named Total and Iva. Any exception is swallowed, so a bad entry
    ''' leaves the columns added so far in place.
    ''' </summary>
    Private Sub CargarConfiguracionCalculoOperaciones()

        Try
            FieldOperation = gGeneralConfig.FieldsOperation

            If FieldOperation <> String.Empty Then 'si el parametro "Operacion" se configura para no considerar algunos 3D, deshabilitar esta instruccion.
                ' An empty configuration skips everything, so no calculated columns appear.
                Dim ListOp = FieldOperation.Split("|")
                For I = 0 To ListOp.Count - 1
                    Dim field = New GridColumn()
                    Dim a = ListOp(I).Split("&")
                    If a IsNot Nothing AndAlso a.Length > 0 Then
                        Dim Str As String = String.Empty
                        Dim Video As String = String.Empty
                        Str = a(0).Trim
                        If a.Length > 1 Then
                            Video = a(1).Trim
                        End If
                        If Not String.IsNullOrEmpty(Str) Then
                            If a.Length > 1 Then
                                ' A comma goes in only when the fragment already holds text. An
                                ' unset String compares equal to String.Empty in VB, so the first
                                ' entry gets no leading comma.
                                Campos3DEnCalculo_SQL &= String.Format("{0}{1} AS {2}", IIf(Campos3DEnCalculo_SQL = String.Empty, String.Empty, ","), Str, Video)
                                CampoDetalleCalculado &= String.Format("{0}{1}", IIf(Campos3DEnCalculo_SQL = String.Empty, String.Empty, ","), Video)
                            Else
                                Campos3DEnCalculo_SQL &= String.Format("{0}{1}", IIf(Campos3DEnCalculo_SQL = String.Empty, String.Empty, ","), Str)
                                CampoDetalleCalculado &= String.Format("{0}{1}", IIf(Campos3DEnCalculo_SQL = String.Empty, String.Empty, ","), Str)
                            End If
                            ' The column binds to the alias, so the alias has to match the name
                            ' the SQL gives the column for values to show. Values and summaries
                            ' both use two-decimal number format.
                            field.FieldName = Video
                            field.Caption = Video
                            field.SummaryItem.DisplayFormat = "{0:n2}"
                            field.DisplayFormat.FormatString = "{0:n2}"
                            field.DisplayFormat.FormatType = FormatType.Custom
                            grid_vw_cfdis_recibidos_detalle.Columns.Add(field)
                        End If
                    End If
                Next
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Hides the default-book and productivity buttons when no book named "GENERAL" is found. A
    ''' lookup failure is shown to the user, and the buttons stay as they are.
    ''' </summary>
    Private Sub HideDefaultBookButton()
        Try
            Dim lGeneralEbook As CoreFoundation.eBook.EntityObjects.CLS_BookInfo = New CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook("GENERAL")
            If lGeneralEbook Is Nothing Then
                btBookDefault.Visible = False
                btProductivity.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show($"Error: {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Sends one document to Guardata only when configuration has a positive Guardata project id
    ''' and automatic sending turned on. Both flags are cleared first, so a caller reads only this
    ''' call's outcome, and they stay False when the gate fails.
    ''' </summary>
    Public Function ActualizaEnGuardata(ComprobanteInfo As CLS_ComprobanteInfo) As Integer


        bolActualizaBuzonInterno = False
        bolActualizaEnGuardata = False

        Dim tmpString As String

        ' A fresh configuration is loaded to test the gate, but the project id used for the
        ' fallback lookup below is read from gGeneralConfig.
        Dim lGeneralConfig = CType(New Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL(), CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion

        If lGeneralConfig IsNot Nothing AndAlso lGeneralConfig.IdGuardataProject > 0 AndAlso lGeneralConfig.IsAutomaticSending2Guardata Then

            Dim lProjectInfo As New CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo

            tmpString = Nothing
            ' An empty result sends control to the project lookup. The local system is tried
            ' first, then the license service. The connection string is built from that project's
            ' eBook server, user, password and database.
            tmpString = FindProjectSinfGuardata("")

            If String.IsNullOrWhiteSpace(tmpString) Then
                'server
                Dim clientServiceProxy = New CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy()
                ' The license service is activated before the proxy is asked for the project.
                clientServiceProxy.LicenseServiceActive()

                lProjectInfo = New CoreFoundation.Chk_Net.BusinessLayer.CLS_Project().GetProjectFromSys(gGeneralConfig.IdGuardataProject)
                If lProjectInfo Is Nothing Then
                    lProjectInfo = clientServiceProxy.GetProject(gGeneralConfig.IdGuardataProject)
                End If

                tmpString = SqlHelper.BuildSQLConnectionString(lProjectInfo.EbookServer, lProjectInfo.EbookUser, lProjectInfo.EbookPassword, lProjectInfo.EbookDatabase)
            End If

            Dim lIoXMLCore As Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore = New Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore
            Dim lInterface2Guardata As CLS_Interface2Guardata = New CLS_Interface2Guardata
            Dim lProcessId As Integer = 0
            Try

                Dim oObjectBAL As Business.CLS_gMaestraBAL = New Business.CLS_gMaestraBAL
                Dim oObjectInfo As Entity.CLS_gMaestraInfo = New Entity.CLS_gMaestraInfo

                ' A record found by UUID with ID greater than zero is updated in place. Otherwise
                ' the cancellation or importation routine creates it in Guardata.
                oObjectInfo = oObjectBAL.GetEntityObjectsByUUID(ComprobanteInfo.UUID, tmpString)

                If Not oObjectInfo Is Nothing AndAlso oObjectInfo.ID > 0 Then

                    ' A SAT-cancelled document is marked Cancelado and logged as "Cancelación". A
                    ' valid one is unmarked and logged as "Importación". Either way it is saved to
                    ' the same Guardata connection.
                    If ComprobanteInfo.isCancelledSAT Then
                        oObjectInfo.Cancelado = True
                        oObjectInfo.Informacion = "Recibido en esta empresa y cancelado ante el SAT"
                        oObjectBAL.Save(oObjectInfo, Nothing, Nothing, tmpString)

                        Business.CLS_BitacoraBAL.PushBitacora("Cancelación", String.Format("Serie:{0} Folio:{1}", oObjectInfo.Serie, oObjectInfo.Folio), String.Empty, 0, "Entrada por web service - Proceso de Actualizar", oObjectInfo.Origen, String.Empty)

                        bolActualizaBuzonInterno = True

                    Else
                        oObjectInfo.Cancelado = False
                        oObjectInfo.Informacion = "Recibido en esta empresa"
                        oObjectBAL.Save(oObjectInfo, Nothing, Nothing, tmpString)

                        Business.CLS_BitacoraBAL.PushBitacora("Importación", String.Format("Serie:{0} Folio:{1}", oObjectInfo.Serie, oObjectInfo.Folio), String.Empty, 0, "Entrada por web service - Proceso de Actualizar", oObjectInfo.Origen, String.Empty)

                        bolActualizaBuzonInterno = False


                    End If
                Else

                    If ComprobanteInfo.isCancelledSAT Then
                        lInterface2Guardata.StartCancelacion(ComprobanteInfo.UUID, tmpString, SplashScreenManager1, "Recibido", lProcessId)
                        bolActualizaBuzonInterno = True
                    Else
                        lInterface2Guardata.StartImportation(ComprobanteInfo.UUID, tmpString, SplashScreenManager1, "Recibido", lProcessId)
                        bolActualizaBuzonInterno = False
                    End If

                End If

                ' Reached only when every step above finished without throwing. A caught error
                ' leaves this flag False.
                bolActualizaEnGuardata = True


            Catch ex As Exception
                ' Errors are shown to the user and not rethrown, so callers learn of failure only
                ' through the flags.
                MessageBox.Show(ex.Message, "Un error ocurrió", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If

    End Function

    ''' <summary>
    ''' Asks the SAT query service about one CFDI. The query string holds issuer RFC, receiver RFC,
    ''' total and UUID, with the total padded to ten integer and six decimal digits, so 1234.5
    ''' becomes "0000001234.500000". Returns True only when an answer comes back and its trimmed,
    ''' upper-cased Estado is not "CANCELADO". A missing answer or any exception returns False.
    ''' </summary>
    Public Function EsVigenteAnteSAT(ComprobanteInfo As CLS_ComprobanteInfo) As Boolean

        Dim edocta As Boolean = False

        Try

            Using client As New ConsultaCFDI.ConsultaCFDIServiceClient


                Dim cadena As String = String.Format(("?re={0}" & "&rr={1}" & "&tt={2}" & "&id={3}"), ComprobanteInfo.EmisorRFC.Trim(), ComprobanteInfo.ReceptorRFC, Convert.ToDecimal(ComprobanteInfo.Total).ToString("0000000000.000000"), ComprobanteInfo.UUID.ToString.Trim)

                Dim acuse As ConsultaCFDI.Acuse = client.Consulta(cadena)

                If acuse IsNot Nothing Then
                    If acuse.Estado.Trim.ToUpper = "CANCELADO" Then
                        edocta = False
                    Else
                        edocta = True
                    End If
                End If

            End Using

        Catch
        End Try

        Return edocta

    End Function

    ''' <summary>
    ''' Imports every selected detail row with a UUID into Guardata, one row at a time, after the
    ''' user confirms. Each row's error is shown on its own and the loop goes on, so one bad row
    ''' does not stop the batch.
    ''' </summary>
    Private Sub btActualiza_Recibidos_Guardata_GerForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        Try

            If bNotificacionActiva Then Exit Sub

            If Detalle_GView IsNot Nothing AndAlso Detalle_GView.SelectedCount > 0 AndAlso iGV_Sel_Detalle_TopRowIndex > 0 Then

                Dim i As Integer
                Dim mProjectInfo As New CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo
                Dim tmpString As String

                tmpString = Nothing

                ' Same connection resolution as ActualizaEnGuardata. A blank result after the
                ' fallback raises the "no Guardata" error further down.
                tmpString = FindProjectSinfGuardata("")
                If String.IsNullOrWhiteSpace(tmpString) Then
                    Dim lLicenseServiceClient = New CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy()

                    lLicenseServiceClient.LicenseServiceActive()

                    mProjectInfo = New CoreFoundation.Chk_Net.BusinessLayer.CLS_Project().GetProjectFromSys(gGeneralConfig.IdGuardataProject)
                    If mProjectInfo Is Nothing Then
                        mProjectInfo = lLicenseServiceClient.GetProject(gGeneralConfig.IdGuardataProject)
                    End If

                    tmpString = SqlHelper.BuildSQLConnectionString(mProjectInfo.EbookServer, mProjectInfo.EbookUser, mProjectInfo.EbookPassword,
                                                           mProjectInfo.EbookDatabase)
                End If

                Dim aHashtable As Hashtable

                Dim mInterface2Guardata As CLS_Interface2Guardata = New CLS_Interface2Guardata

                Dim lKey As String

                If Not String.IsNullOrWhiteSpace(tmpString) Then

                    If MessageBox.Show(String.Format("Se procesarán '{0}' CFDIs Recibidos.\n\n¿Desea Continuar?", Detalle_GView.SelectedCount), "Confirmar Proceso", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                        SplashScreenManager1.ShowWaitForm()

                        Dim iImportLote As Integer = 0
                        Dim lTmp As Object = 0
                        Dim sMensaje_Guardata As String = String.Empty


                        For i = 0 To Detalle_GView.SelectedCount - 1


                            ' Rows with a blank UUID are not imported. They are counted in lTmp
                            ' and reported in the summary as skipped.
                            If Not String.IsNullOrEmpty(TryCast(Detalle_GView.GetSelectedRow(i), DataRowView).Item("UUID").ToString.Trim) Then


                                    Try


                                        SplashScreenManager1.SetWaitFormCaption("Guardata")
                                        SplashScreenManager1.SetWaitFormDescription(String.Format("Procesando fila {0} de {1}", i + 1,
                                                                                                  Detalle_GView.SelectedCount))

                                        ' iImportLote goes to every call, and the final message
                                        ' reports it as the number of CFDIs processed.
                                        aHashtable = mInterface2Guardata.StartImportation(TryCast(Detalle_GView.GetSelectedRow(i), DataRowView).Item("UUID"),
                                                                                          tmpString, SplashScreenManager1, "Recibido",
                                                                                          iImportLote)


                                        ' A row flagged Cancelado also gets IsCancelledInGuardata
                                        ' set on its stored comprobante after the import. This is
                                        ' skipped when no comprobante is found for the UUID.
                                        If TryCast(Detalle_GView.GetSelectedRow(i), DataRowView).Item("Cancelado") Then

                                            Dim lUUID As String = TryCast(Detalle_GView.GetSelectedRow(i), DataRowView).Item("UUID").ToString()
                                            Dim oComprobanteBAL As New Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL
                                            Dim oComprobanteInfo As New CLS_ComprobanteInfo

                                            oComprobanteInfo = oComprobanteBAL.GetComprobante(lUUID)

                                            If oComprobanteInfo IsNot Nothing Then
                                                oComprobanteInfo.IsCancelledInGuardata = True
                                                oComprobanteBAL.SetEstatusDeComprobanteRespectoAGuardata(oComprobanteInfo)
                                            End If

                                        End If

                                        ' Any entry in the returned hashtable counts as a failure.
                                        ' The first value is thrown and caught by the per-row
                                        ' handler, so that row is not marked Procesado_Guardata.
                                        If aHashtable IsNot Nothing AndAlso aHashtable.Keys.Count > 0 Then
                                            For Each lKey In aHashtable.Keys
                                                Throw New Exception(aHashtable(lKey))
                                            Next
                                        Else
                                            TryCast(Detalle_GView.GetSelectedRow(i), DataRowView).Item("Procesado_Guardata") = 1
                                            ' Pumps the message loop so the wait form and grid
                                            ' repaint during long batches.
                                            System.Windows.Forms.Application.DoEvents()
                                        End If

                                    Catch ex As Exception
                                        MessageBox.Show(ex.Message, "Un error ocurrió", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End Try
                                Else
                                    lTmp += 1
                                End If
                        Next


                        Dim lMensajeExtra As String = String.Empty

                        If lTmp > 0 Then
                            sMensaje_Guardata = String.Format("\nSe ignoraron {0} comprobantes por no tener UUID aun.", lTmp)
                        End If

                        MessageBox.Show(String.Format("Se procesaron {0} CFDIs correctamente.{1}\n{2}{3}", iImportLote, sMensaje_Guardata, "", lMensajeExtra), "Un error ocurrió", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                Else

                    Throw New Exception("No existe desarrollo de guardata en esta empresa.")

                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Un error ocurrió", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Finally runs on every path, including the early exit when a notification is active
            ' or nothing is selected, so the SAT refresh is always clicked. The wait form is
            ' closed afterwards if still shown.
            btActualizaDesdeSAT.PerformClick()
            If SplashScreenManager1.IsSplashFormVisible Then
                SplashScreenManager1.CloseWaitForm()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Runs the subset named "Productivity" when its configuration exists. It does nothing
    ''' otherwise.
    ''' </summary>
    Private Sub btProductivity_ItemClick(sender As Object, e As ItemClickEventArgs)
        Dim lSetConfigudump As CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_SubsetInfo = New CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_SubSet().GetSubSetConfiguration("Productivity")
        If Not IsNothing(lSetConfigudump) Then
            Dim lElementBAL As New LORVAVEX.MINETRA.WinForms.eBook.CLS_eBookElement
            lElementBAL.ExecuteSubSet(lSetConfigudump.Id, 0, False)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the configured serial equals one fixed literal or the project code equals
    ''' one fixed number. Otherwise it returns False. If reading the configuration throws, a message
    ''' is shown and the function ends with the Boolean default, False.
    ''' </summary>
    Private Function ValidateLicense() As Boolean
        Try
            Dim lkey As String = CONFIG.LicenseCode
            Dim lSerialCyratia As String = CONFIG.LicenseSerial
            Dim lCodeProject As Double = CONFIG.ProjectCode

            If lSerialCyratia = "9999-9999-9999-9999" Or lCodeProject = 94646 Then
                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            MessageBox.Show("Program File was Removed By: " & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds a payment-reception entry for the invoices from GetFacturas2Payment. The
    ''' bEnableEvents guard makes repeat calls do nothing while one is running, and Finally always
    ''' restores it. Every invoice is checked before anything is generated, so one failing invoice
    ''' throws and stops the whole batch.
    ''' </summary>
    Private Sub GenerarRecepcionPagos()

        If bEnableEvents Then

            bEnableEvents = False

            Try

                If Not SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.ShowWaitForm()
                SplashScreenManager1.SetWaitFormDescription("Validando configuraciones...")

                If gGeneralConfig Is Nothing Then
                    ' Configuration is loaded lazily. If it is still missing, the run ends with an
                    ' error before any invoice is read.
                    gGeneralConfig = CType(New Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL(), CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion
                End If
                If Not gGeneralConfig Is Nothing Then

                    'conexion a sinf
                    If String.IsNullOrEmpty(gSinfConnectionString) Then
                        ' The accounting (sinf) connection is needed below for reading invoice
                        ' balances.
                        Call GetSinfConnectionString()
                    End If
                Else

                    Throw New Exception("Error: No se encontró la configuración de la interfaz.")
                End If

                SplashScreenManager1.SetWaitFormDescription("Iniciando recepción de pagos")

                'iniciar proceso
                Dim mRecepcionPagos As New CLS_RecepcionPagos
                ' The generator gets the form's wait form and message bar so it can report
                ' progress on them.
                mRecepcionPagos.SplashScreenManager1 = SplashScreenManager1
                mRecepcionPagos.ProgramMessageBarStaticItem = ProgramMessageBarStaticItem

                Dim mFacturas As List(Of CLS_OperacionInfo)
                mFacturas = GetFacturas2Payment()

                Dim intfolio As Integer

                Dim mPoliza As CLS_OperacionInfo = Nothing

                Dim mClienteBAL As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.Client
                Dim mClienteInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ClientInfo


                mClienteBAL = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.Client()

                For intfolio = 0 To mFacturas.Count - 1


                    ' Each invoice's client is looked up by receiver RFC and must have an
                    ' accounting account key, which is needed to read the balance.
                    mClienteInfo = mClienteBAL.GetClient(mFacturas(intfolio).Receptor.Rfc)
                    If mClienteInfo Is Nothing OrElse String.IsNullOrEmpty(mClienteInfo.CveCtaContable) Then

                        Throw New Exception($"No existe la cuenta contable configurada al cliente: {mFacturas(intfolio).Receptor.Rfc}")

                    End If

                    'obtener saldo de factura
                    Dim mPolizaBAL As New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_PolizaBAL With {.ConnectionString = gSinfConnectionString}
                    ' The balance comes from the client's account and the invoice folio. It is
                    ' read before the policy check, but a failure in either check stops the batch.
                    Dim dSaldo As Double = Convert.ToDouble(mPolizaBAL.GetSaldoFactura(mClienteInfo.CveCtaContable,
                                           mFacturas(intfolio).FolioNumber))

                    ' An invoice with no receivable policy, shown by an empty folio or "NOGEN",
                    ' cannot be paid until its billing policy is generated.
                    If String.IsNullOrEmpty(mFacturas(intfolio).cxcFolioPoliza) OrElse mFacturas(intfolio).cxcFolioPoliza = "NOGEN" Then

                        Throw New Exception($"La factura '{mFacturas(intfolio).FolioNumber}' no se puede pagar debido a que no tiene ninguna póliza asignada, por lo tanto no existe cuenta por cobrar, aún se debe generar la póliza de facturación (flujo)")

                    End If

                    If dSaldo <= 0 Then

                        Throw New Exception("La factura no se puede pagar, ya que no tiene saldo por pagar")

                    End If

                Next


                ' Generation runs only for a non-empty list and counts as success only when the
                ' generator returns True. An empty list ends quietly with no message.
                If mFacturas IsNot Nothing AndAlso mFacturas.Count > 0 AndAlso mRecepcionPagos.GenerarPago_Aldevia(mFacturas, mPoliza, False, 0) Then

                    ' Events are turned back on before the refresh click. Finally sets the flag to
                    ' True again on every path.
                    bEnableEvents = True

                    btActualizaDesdeSAT.PerformClick()

                    If SplashScreenManager1.IsSplashFormVisible Then SplashScreenManager1.CloseWaitForm()

                    ' The type and folio detail is left out when mPoliza is Nothing.
                    Dim lMsj As String = IIf(mPoliza IsNot Nothing, $"Tipo: {mPoliza.FolioSerie}, Folio: {mPoliza.FolioNumber}", String.Empty)

                    MessageBox.Show($"Se creó la póliza de recepción de pagos: {mPoliza.cxcFolioPoliza}. {lMsj}", "Un error ocurrió", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

            Catch ex As Exception
                MessageBox.Show("Cancelación de factura: " & ex.Message)
            Finally
                ' Clears the program message, closes any wait form and resets the cursor whether
                ' the run succeeded, failed or was stopped by a validation.
                MyBase.SetProgramMessage(String.Empty)

                If SplashScreenManager1.IsSplashFormVisible Then
                    SplashScreenManager1.CloseWaitForm()
                End If

                Cursor = Cursors.Default
                bEnableEvents = True
            End Try

        End If

    End Sub

#End Region


End Class
