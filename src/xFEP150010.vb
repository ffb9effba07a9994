Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

''' <summary>
''' Main form. It loads the configuration on first activation, runs the import pipeline (load,
''' validate, import, e-mail, save) and keeps running in the tray when minimized.
''' </summary>
Public Class xFEP150010

    Private mFormSize As Size

    Private mFirstActivation As Boolean = True

    Private mImportCFDBAL As CLS_ImportCFDBAL

    Private mImportCFD As CLS_ImportCFD

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Private Sub xFEP150010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Me.Dispose()

    End Sub

    Private Sub xFEP150010_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Try
            ' Activated fires every time the form regains focus, including from mnuRestore's
            ' Activate call, so the setup runs only once.
            If mFirstActivation Then
                mFirstActivation = False
                Me.Show()
                Me.bbiImportar.Enabled = True
                Me.bbiStop.Enabled = False

                ' Saved so that restoring from the tray puts the window back at this size.
                mFormSize = Me.Size

                Me.bsiVersion.Caption = String.Format("Versión: {0}", My.Application.Info.Version.ToString)

                Me.bsiSegundero.Caption = Me.Name

                ' This caption works as the live clock. Timer1 updates it every 1000 ms.
                Me.bsiLoginType.Caption = Now.ToLongTimeString

                Me.bsiProcnasaVersion.Caption = String.Format("PROCNASA v{0}", PROCNASA.[GLOBAL].CONFIG.ProjectName)

                Application.DoEvents()

                CheckForIllegalCrossThreadCalls = False
                DevExpress.Data.CurrencyDataController.DisableThreadingProblemsDetection = True

                mImportCFD = New CLS_ImportCFD

                gGeneralConfig = DirectCast(New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL(), LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion

                gInterfaseBetaConfig = New CLS_InterfaseBetaConfigBAL().LoadConfiguration

                ' Both configurations must load with an Id above zero. Otherwise the form shows a
                ' message and closes without enabling the timer or binding the grid.
                If Not gGeneralConfig Is Nothing AndAlso gGeneralConfig.Id > 0 AndAlso _
                    Not gInterfaseBetaConfig Is Nothing AndAlso gInterfaseBetaConfig.Id > 0 Then

                    gSystemConfig.ModuleName = "0103"

                    ' Later validation and import update the rows of ImportCFDXMLTable. The grid
                    ' is bound to that table, so the changes appear there.
                    mImportCFDBAL = New CLS_ImportCFDBAL(DirectCast(CLS_ComprobanteInfo.eCFDDirection.Received, CLS_ComprobanteInfo.eCFDDirection), gInterfaseBetaConfig.ProcessedPath)

                    Me.XtraImportCFDGrid1.ValidatedFilesGridControl.DataSource = mImportCFDBAL.ImportCFDXMLTable

                    Me.teaImportDirectory.Text = gInterfaseBetaConfig.ImportPath

                    Me.teaImportRepository.Text = gInterfaseBetaConfig.ProcessedPath

                    Me.bsiLoginName.Caption = "24 Horas"

                    Me.Timer1.Enabled = True

                    ' With AutoStart on, the whole import runs inside this Activated handler, on
                    ' the UI thread, before the form finishes its first activation.
                    If gInterfaseBetaConfig.AutoStart Then
                        Me.bbiImportar.PerformClick()
                    End If
                Else
                    MessageBox.Show("No se ha configurado el sistema para su funcionamiento optimo.")
                    Me.Close()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("No es posible realizar el proceso de Irapy: {0}", ex.Message))
        End Try

    End Sub

    Private Sub xFEP150010_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

    End Sub

    Private Sub bbiImportar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiImportar.ItemClick

        Try

            ' The button stays disabled after a run. Only the first activation enables it, so one
            ' form instance runs the import once.
            Me.bbiImportar.Enabled = False

            Me.PerformImportProcess()

            ' With CloseWhenFinish on, the form is disposed straight after the run, whether or not
            ' the run succeeded.
            If gInterfaseBetaConfig.CloseWhenFinish Then
                Me.Dispose()
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("No es posible realizar el proceso de Irapy: {0}", ex.Message))
        End Try

    End Sub

    Private Sub bbiClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiClose.ItemClick

        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick

        Me.mnuRestore.PerformClick()

    End Sub

    Private Sub NotifyIcon1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseMove

        Me.NotifyIcon1.Text = "LORVAVEX eFacturas v3.1"

    End Sub

    Private Sub mnuRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRestore.Click

        Me.Show()
        ' The state is set to Normal before the size is applied, because a size set while still
        ' minimized would not take effect.
        Me.WindowState = FormWindowState.Normal
        Me.Size = mFormSize
        Me.Activate()
        Me.Focus()

    End Sub

    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClose.Click

        Me.bbiClose.PerformClick()

    End Sub

    Private Sub xFEP150010_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Minimizing hides the window into the tray. The balloon tip shows for 3000 ms.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Hide()
            Me.ShowInTaskbar = False
            Me.WindowState = FormWindowState.Minimized
            Me.NotifyIcon1.ShowBalloonTip(3000)
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Me.bsiLoginType.Caption = Now.ToLongTimeString

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Requires mImportCFDBAL and gInterfaseBetaConfig, which are set on first activation. Returns
    ''' True when the run ends. After an unexpected error it shows a message and falls through,
    ''' returning False.
    ''' </summary>
    Public Function PerformImportProcess() As Boolean
        Dim sourceRow As DataRow
        Dim serviceProxy As CLS_FacturakServiceProxy
        Dim singleRowTable As DataTable
        Dim newRow As DataRow

        Try

            If gGeneralConfig Is Nothing Then
                gGeneralConfig = DirectCast(New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL(), LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion
            End If

            mImportCFDBAL.LoadFilesFromDirectory(gInterfaseBetaConfig.ImportPath)

            ' Validation runs either locally over the whole table or once per file through the web
            ' service.
            If Not gGeneralConfig.ValidateXMLforWebService Then
                'Validate SAT Online Requirements
                mImportCFDBAL.ValidateSATRequirements()
            Else
                serviceProxy = New CLS_FacturakServiceProxy
                serviceProxy.ActiveService = serviceProxy.FacturakServiceActive

                For Each sourceRow In mImportCFDBAL.ImportCFDXMLTable.Rows
                    ' Clone copies only the schema, so each web service call receives a table
                    ' holding exactly this one row.
                    singleRowTable = mImportCFDBAL.ImportCFDXMLTable.Clone
                    newRow = singleRowTable.NewRow

                    newRow(ColumnName.sArhivo) = sourceRow(ColumnName.sArhivo)
                    newRow(ColumnName.cVersionSAT) = sourceRow(ColumnName.cVersionSAT)
                    newRow(ColumnName.sTipoComprobante) = sourceRow(ColumnName.sTipoComprobante)
                    newRow(ColumnName.uiImportado) = sourceRow(ColumnName.uiImportado)
                    newRow(ColumnName.uiGenerarPDF) = sourceRow(ColumnName.uiGenerarPDF)
                    newRow(ColumnName.uiEnviarEmail) = sourceRow(ColumnName.uiEnviarEmail)
                    newRow(ColumnName.cVersion) = sourceRow(ColumnName.cVersion)
                    newRow(ColumnName.cVersionTimbrado) = sourceRow(ColumnName.cVersionTimbrado)
                    newRow(ColumnName.uiTimbrar) = sourceRow(ColumnName.uiTimbrar)
                    newRow(ColumnName.cSerie) = sourceRow(ColumnName.cSerie)
                    newRow(ColumnName.cFolio) = sourceRow(ColumnName.cFolio)
                    newRow(ColumnName.dFecha) = sourceRow(ColumnName.dFecha)
                    newRow(ColumnName.cLugarExpedicion) = sourceRow(ColumnName.cLugarExpedicion)
                    newRow(ColumnName.cRfc) = sourceRow(ColumnName.cRfc)
                    newRow(ColumnName.cRazonSocial) = sourceRow(ColumnName.cRazonSocial)
                    newRow(ColumnName.cRfcReceptor) = sourceRow(ColumnName.cRfcReceptor)
                    newRow(ColumnName.cNombreReceptor) = sourceRow(ColumnName.cNombreReceptor)
                    newRow(ColumnName.cRegistrosProcesados) = sourceRow(ColumnName.cRegistrosProcesados)
                    newRow(ColumnName.cRegistrosImportados) = sourceRow(ColumnName.cRegistrosImportados)
                    newRow(ColumnName.cRegistrosError) = sourceRow(ColumnName.cRegistrosError)
                    newRow(ColumnName.cRegistrosSinFolio) = sourceRow(ColumnName.cRegistrosSinFolio)
                    newRow(ColumnName.cRegistrosSinConcepto) = sourceRow(ColumnName.cRegistrosSinConcepto)
                    newRow(ColumnName.sDetalleValidacion) = sourceRow(ColumnName.sDetalleValidacion)
                    newRow(ColumnName.uiDetalleId) = sourceRow(ColumnName.uiDetalleId)
                    newRow(ColumnName.sDetalleXML) = sourceRow(ColumnName.sDetalleXML)
                    newRow(ColumnName.sMetodoPago) = sourceRow(ColumnName.sMetodoPago)
                    newRow(ColumnName.sBanco) = sourceRow(ColumnName.sBanco)
                    newRow(ColumnName.sCuenta) = sourceRow(ColumnName.sCuenta)

                    singleRowTable.Rows.Add(newRow)

                    ' The repository path is taken from the read-only text box, which holds
                    ' gInterfaseBetaConfig.ProcessedPath.
                    Dim resultTable As DataTable = serviceProxy.ValidateSATRequirementsWebService(DirectCast(CLS_ComprobanteInfo.eCFDDirection.Received, CLS_ComprobanteInfo.eCFDDirection), Me.teaImportRepository.Text, DirectCast(FacturakService.eImportStatusCFD.FilterExists, FacturakService.eImportStatusCFD), singleRowTable)

                    ' Results are matched back by sTipoComprobante. Every row sharing that value
                    ' receives this result.
                    Call UpdateRowResults(resultTable, CStr(newRow(ColumnName.sTipoComprobante)))

                    ' Lets the grid repaint and the clock tick between web service calls, which
                    ' would otherwise block the UI for the whole loop.
                    Application.DoEvents()

                    XtraImportCFDGrid1.ValidatedFilesGridControl.RefreshDataSource()

                Next
            End If

            'ImportProcess
            Try
                mImportCFDBAL.ImportCFDs()
            Catch
            End Try

            Try
                If gInterfaseBetaConfig.SendResultsToSuppliers Then
                    mImportCFD.SendResultsToSuppliers(mImportCFDBAL.ImportCFDXMLTable)
                End If
            Catch
            End Try

            Try
                If gInterfaseBetaConfig.SendResultEmail Then
                    mImportCFDBAL.SendResultsToAdmin(gInterfaseBetaConfig.EmailForResults, False)
                End If
            Catch
            End Try

            Try
                mImportCFDBAL.SaveAndFinishSesion()
            Catch
            End Try

            Return True

        Catch ex As Exception
            MessageBox.Show(String.Format("El proceso de importación de MEJ ha fallado: {0}.", ex.Message))
        End Try

    End Function

    Private Sub UpdateRowResults(ByVal resultTable As DataTable, ByVal key As String)

        ' Single quotes are doubled because DataTable.Select uses them to delimit string literals.
        ' A key such as O'Brien becomes O''Brien in the filter.
        Dim rows() As DataRow = mImportCFDBAL.ImportCFDXMLTable.Select(String.Format("{0}='{1}'", ColumnName.sTipoComprobante, Replace(key, "'", "''")))

        For Each row As DataRow In rows
            ' Only the first row of resultTable is read. An empty result throws here, and the
            ' outer catch in PerformImportProcess reports it.
            row(ColumnName.uiImportado) = resultTable.Rows(0)(ColumnName.uiImportado)
            row(ColumnName.uiGenerarPDF) = resultTable.Rows(0)(ColumnName.uiGenerarPDF)
            row(ColumnName.uiEnviarEmail) = resultTable.Rows(0)(ColumnName.uiEnviarEmail)
            row(ColumnName.cVersion) = resultTable.Rows(0)(ColumnName.cVersion)
            row(ColumnName.cVersionTimbrado) = resultTable.Rows(0)(ColumnName.cVersionTimbrado)
            row(ColumnName.uiTimbrar) = resultTable.Rows(0)(ColumnName.uiTimbrar)
            row(ColumnName.cSerie) = resultTable.Rows(0)(ColumnName.cSerie)
            row(ColumnName.cFolio) = resultTable.Rows(0)(ColumnName.cFolio)
            row(ColumnName.dFecha) = resultTable.Rows(0)(ColumnName.dFecha)
            row(ColumnName.cLugarExpedicion) = resultTable.Rows(0)(ColumnName.cLugarExpedicion)
            row(ColumnName.cRfc) = resultTable.Rows(0)(ColumnName.cRfc)
            row(ColumnName.cRazonSocial) = resultTable.Rows(0)(ColumnName.cRazonSocial)
            row(ColumnName.cRfcReceptor) = resultTable.Rows(0)(ColumnName.cRfcReceptor)
            row(ColumnName.cNombreReceptor) = resultTable.Rows(0)(ColumnName.cNombreReceptor)
            row(ColumnName.cRegistrosProcesados) = resultTable.Rows(0)(ColumnName.cRegistrosProcesados)
            row(ColumnName.cRegistrosImportados) = resultTable.Rows(0)(ColumnName.cRegistrosImportados)
            row(ColumnName.cRegistrosError) = resultTable.Rows(0)(ColumnName.cRegistrosError)
            row(ColumnName.cRegistrosSinFolio) = resultTable.Rows(0)(ColumnName.cRegistrosSinFolio)
            row(ColumnName.cRegistrosSinConcepto) = resultTable.Rows(0)(ColumnName.cRegistrosSinConcepto)
            row(ColumnName.sDetalleValidacion) = resultTable.Rows(0)(ColumnName.sDetalleValidacion)
            row(ColumnName.uiDetalleId) = resultTable.Rows(0)(ColumnName.uiDetalleId)
            row(ColumnName.sDetalleXML) = resultTable.Rows(0)(ColumnName.sDetalleXML)
            row(ColumnName.sMetodoPago) = resultTable.Rows(0)(ColumnName.sMetodoPago)
            row(ColumnName.sBanco) = resultTable.Rows(0)(ColumnName.sBanco)
        Next

    End Sub

    ''' <summary>
    ''' Sends nothing when the grid has no rows. Returns False only after showing an error message.
    ''' </summary>
    Private Function SendResultsByEmail() As Boolean
        Try
            If XtraImportCFDGrid1.ValidateFilesGridView.RowCount > 0 Then
                Dim importFolder As String = IO.Path.Combine(Environment.CurrentDirectory, "ImportCFD")
                ' The 14-digit timestamp is precise only to the second, so two exports within the
                ' same second target the same file names.
                Dim excelFile As String = IO.Path.Combine(importFolder, String.Format("Resultados_MEJ_{0}.xls", Format(Now, "yyyyMMddHHmmss")))
                Dim htmlFile As String = IO.Path.Combine(importFolder, String.Format("Resultados_MEJ_{0}.htm", Format(Now, "yyyyMMddHHmmss")))
                Dim attachments As List(Of String)
                Dim clientConfig As MINETRA.CoreFoundation.Estuder.EntityObjects.CLS_EstuderConfigurationInfo

                Me.XtraImportCFDGrid1.ValidateFilesGridView.BestFitColumns()

                MINETRA.WinForms.Common.Classes.CLS_Excel.ExportDx2ExcelFile(Me.XtraImportCFDGrid1.ValidatedFilesGridControl, excelFile)

                Me.XtraImportCFDGrid1.ValidatedFilesGridControl.ExportToHtml(htmlFile)

                clientConfig = New MINETRA.CoreFoundation.Estuder.BusinessLayer.CLS_ClientConfiguration().GetConfig

                attachments = New List(Of String)

                attachments.Add(excelFile)
                attachments.Add(htmlFile)

                With clientConfig

                    ' The SMTP login is passed as both the credential and the sender address. The
                    ' recipient address is decrypted at send time.
                    Call PROCNASA.BusinessLayer.CLS_Email.SendEmailMessage(.SmtpServer, .SmtpPort, .SmtpLogin, .SmtpPass, .SmtpLogin, "[LORVAVEX eFacturas v3.1][Notificación] Coeficientes procesados.", New String() {PROCNASA.BusinessLayer.CLS_Encryption.AES256_Decrypt("BEAA85C13530DABADCDA079A01743F8AD128D128979B184D13A00535A4E29AC2")}.ToList, "Coeficientes estudiados para su valuacion.", "Hola!<br><br>Se adjunta listado completo de coeficientes que fueron estudiados para su valuaci&oacute;n.<br><br>Saludos.", False, False, attachments, .SmtpSSL)

                End With

            End If

            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("No ha sido posible conluir el proceso de validación: {0}.", ex.Message))
        End Try

    End Function

    Private Sub ValidateFilesGridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Me.XtraImportCFDGrid1.ValidateFilesGridView.MoveNext()
    End Sub

End Class
