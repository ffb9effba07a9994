' Emails processing results to suppliers and marks invoice rows of an import table as deleted.
' SendResultsToSuppliers and EnviaAcuseAProveedores walk a DataTable row by row. For each row they
' fill an email template from the company record, the row and the supplier contact, optionally
' attach PDFs exported from a Crystal Reports report, and send through the SMTP settings of the
' client configuration. They then record each outcome on the rows through gc. The two
' DeleteInvalidSelection overloads take the rows checked in a grid, negate their TransactionId,
' flag them, relocate their XML files and call gc.Update once at the end. The sending methods also
' read the global gInterfaseBetaConfig, which is loaded only when it is still Nothing.
Imports System.Text.RegularExpressions
Imports System.Drawing.Imaging
Imports LORVAVEX.PROCNASA.BusinessLayer.InterfaseBeta
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects
Imports System.IO
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.PROCNASA.GLOBAL
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
''' <summary>
''' Importación de facturas (o cualquier archivo XML) a la base de datos 180509
''' </summary>
Public Class CLS_ImportCFD
    ''' <summary>
    ''' Created with each instance and shared by every method here. The second
    ''' DeleteInvalidSelection overload reads its ImportCFDXMLTable, and both overloads rely on its
    ''' Update to persist the row edits.
    ''' </summary>
    Private gc As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces.CLS_ImportCFDBAL

    ''' <summary>
    ''' Returns the number of emails sent, not the number of rows, and 0 for a Nothing table. Any
    ''' exception inside the Try is replaced by a new Exception that carries only the message text,
    ''' so callers see neither the original type nor an inner exception.
    ''' </summary>
    Public Function SendResultsToSuppliers(ByVal ImportCFDXMLTable As System.Data.DataTable) As Integer
        Dim tempCount As Integer
        Dim certificadoBAL As New CLS_CertificadoBAL
        ' This call sits before the Try, so an exception thrown here reaches the caller unchanged
        ' instead of being rewrapped by the Catch below.
        certificadoBAL.GetCertificadosTable()

        Try
            tempCount = 0

            If ImportCFDXMLTable IsNot Nothing Then

                Dim companyInfo As CLS_CompaniaInfo
                Dim cBAL As New CLS_CompaniaBAL
                ' Fetched once for the whole run. RazonSocial fills the body placeholder, and
                ' NombreComercial becomes the sender display name of every message.
                companyInfo = cBAL.GetCompaniaInfo()

                ' Clearing ResultDate on every row first means the IsDBNull test in the next loop
                ' passes for each row, so every row of the table is visited.
                For Each dr As System.Data.DataRow In ImportCFDXMLTable.Rows
                    dr("ResultDate") = System.DBNull.Value
                Next

                Dim cfgBAL As New CLS_ClientConfiguration()
                ' The SMTP settings are read once and reused for every message sent in this call.
                Dim cfg As CLS_EstuderConfigurationInfo = cfgBAL.GetConfig()

                Dim supplierBAL As New CLS_SupplierBAL
                For Each row As System.Data.DataRow In ImportCFDXMLTable.Rows
                    If IsDBNull(row("ResultDate")) Then
                        ' A non-empty Fecha sends the row down the grouped path, which uses every
                        ' row with the same Fecha. An empty Fecha sends it down the single-row
                        ' path, which uses only this row's ProviderBody and email.
                        Dim fecha As String = row("Fecha").ToString.Trim()
                        Dim clave As String = CType(row("ProviderID").ToString.Trim(), String)
                        Dim folio As String = row("Folio").ToString.Trim()
                        Dim serie As String = row("Serie").ToString.Trim()
                        ' This value is consumed only by the @TID body placeholder in the grouped
                        ' path.
                        Dim tidsingle As String = CType(Regex.Match(row("TransactionID").ToString.Trim(), "\d{9}").Groups(1).Value(), String)

                        Dim template As CLS_EmailTemplateInfo
                        Dim templateBAL As New CLS_EmailTemplate()
                        ' Looked up by name for each row before the branch. The grouped path sends
                        ' only when this returns a non-null template with a positive Id.
                        template = templateBAL.GetEmailTemplate("VerificaNotificacionDeArchivos")

                        If Not String.IsNullOrEmpty(fecha) Then
                            ' Select compares the trimmed Fecha text against the column. For
                            ' example, three rows sharing one Fecha all land in selectedfecha,
                            ' feed the result grid and get the same status. The recipient list
                            ' comes from the first of them, so one address list serves the whole
                            ' group.
                            Dim selectedfecha As System.Data.DataRow() = ImportCFDXMLTable.Select(String.Format("Fecha='{0}'", fecha), String.Empty, System.Data.DataViewRowState.CurrentRows)
                            Dim emailsstr As String = selectedfecha(0)("ProviderEmail").ToString.Trim()

                            ' No usable template marks every row of the group with a failed status
                            ' under code 8. A group with no email gets the same code and a
                            ' different message, and neither case increments tempCount.
                            If Not IsNothing(template) AndAlso template.Id > 0 Then
                                If Not String.IsNullOrEmpty(emailsstr) Then
                                    'El Correo Es Valido
                                    Dim strArr() As String = Split(emailsstr, ";")
                                    Dim emails As New List(Of String)
                                    ' Split does not return Nothing and gives at least one element
                                    ' for a non-empty string, so this guard passes whenever
                                    ' emailsstr is non-empty.
                                    If strArr IsNot Nothing AndAlso strArr.Length > 0 Then
                                        For Each mail In strArr
                                            emails.Add(mail)
                                        Next

                                        Dim userInfo As CLS_ContactUserInfo
                                        Dim spp As New EndUserSupplier()
                                        userInfo = New CLS_ContactUserInfo
                                        ' A DBNull or empty Clave leaves userInfo as Nothing, so
                                        ' the credential placeholders are blanked. Otherwise the
                                        ' trimmed text is converted to Integer for the lookup, and
                                        ' a non-numeric value throws into the outer Catch, which
                                        ' ends the run for all remaining rows.
                                        If Not String.IsNullOrEmpty(If(IsDBNull(row("Clave")), String.Empty, row("Clave"))) Then
                                            userInfo = spp.GetContactInfoByClaveSupplier(CType(row("Clave").ToString.Trim(), Integer))
                                        Else
                                            userInfo = Nothing
                                        End If

                                        ' @GridResultList is replaced first with HTML built from
                                        ' the whole Fecha group. The replacements that follow also
                                        ' act on that inserted HTML, so any @Fecha, @Folio or
                                        ' similar text inside it is substituted as well.
                                        template.Body = template.Body.Replace("@GridResultList", gc.CreateHTMLResultBody(selectedfecha)).Replace("@RazonSocial", companyInfo.RazonSocial)
                                        template.Body = template.Body.Replace("@Fecha", fecha)
                                        template.Body = template.Body.Replace("@Clave", clave)
                                        template.Body = template.Body.Replace("@Folio", folio)
                                        template.Body = template.Body.Replace("@Serie", serie)
                                        template.Body = template.Body.Replace("@TID", tidsingle)

                                        ' The subject takes only @Folio and @Serie, and both come
                                        ' from the current row rather than from the group.
                                        template.Subject = template.Subject.Replace("@Folio", folio)
                                        template.Subject = template.Subject.Replace("@Serie", serie)

                                        ' The supplier's UserName and Password go into the message
                                        ' body as plain text when a contact was found.
                                        If Not IsNothing(userInfo) Then
                                            template.Body = template.Body.Replace("@UserName", userInfo.UserName)
                                            template.Body = template.Body.Replace("@Password", userInfo.Password)
                                        Else
                                            template.Body = template.Body.Replace("@UserName", String.Empty)
                                            template.Body = template.Body.Replace("@Password", String.Empty)
                                        End If

                                        ' Holds the paths of the PDFs exported for this one
                                        ' message. An empty list means the message goes out with
                                        ' no attachments.
                                        Dim listadjunto As New List(Of String)

                                        ' Rescans the whole table and matches Fecha after trimming
                                        ' both sides, so the group gets one PDF attempt per
                                        ' matching row.
                                        For Each dr As System.Data.DataRow In ImportCFDXMLTable.Rows

                                            If fecha = dr.Item("Fecha").ToString.Trim() Then

                                                ' The global configuration is loaded the first time
                                                ' it is needed and then reused, including by later
                                                ' rows and calls. With AttachResultFile off, no PDFs
                                                ' are produced.
                                                If gInterfaseBetaConfig Is Nothing Then
                                                    gInterfaseBetaConfig = New CLS_InterfaseBetaConfigBAL().LoadConfiguration()
                                                End If

                                                If gInterfaseBetaConfig.AttachResultFile Then
                                                    ' Each PDF has its own Try, so a failed export is
                                                    ' logged through gc and the message still goes out
                                                    ' with whatever PDFs succeeded.
                                                    Try

                                                        'Generando el PDF temporal 
                                                        Dim xmlData As System.Data.DataTable = gc.GetXmlData(row("XMLPath").ToString())
                                                        ' The report is looked up by the code RESPMULTIPLES,
                                                        ' and its Id selects the RPT file.
                                                        Dim repo1 As CLS_ReportBAL = New CLS_ReportBAL()
                                                        Dim reportInfo As CLS_ReportInfo = repo1.GetReport("RESPMULTIPLES")

                                                        ' FechaPdf and TransactionID come from the group row
                                                        ' dr. Serie, Folio and UUID come from the first row
                                                        ' of the table that gc.GetXmlData returns for the
                                                        ' current row's XMLPath.
                                                        Dim parameters As Hashtable = New Hashtable()
                                                        parameters.Add("FechaPdf", fecha)
                                                        parameters.Add("TransactionID", dr.Item("TransactionID").ToString())
                                                        parameters.Add("Serie", xmlData.Rows(0).Item("Serie").ToString())
                                                        parameters.Add("Folio", xmlData.Rows(0).Item("Folio"))
                                                        parameters.Add("UUID", xmlData.Rows(0).Item("UUID"))

                                                        ' PDFs are written to a Temp folder under the
                                                        ' application's startup path, which is created on
                                                        ' demand. GetRPTFilePath also receives this folder.
                                                        Dim basedir As String = String.Format("{0}\Temp", Application.StartupPath)

                                                        If Not System.IO.Directory.Exists(basedir) Then
                                                            System.IO.Directory.CreateDirectory(basedir)
                                                        End If

                                                        Dim RPTFilePath As String = repo1.GetRPTFilePath(basedir, reportInfo.Id)

                                                        ' For example, a TransactionID of 1234 gives
                                                        ' Adjunto_1234.pdf inside that Temp folder.
                                                        Dim pdfPath As String = String.Format("Adjunto_{0}.pdf", dr.Item("TransactionID").ToString())
                                                        Dim filename As String = String.Format("{0}\{1}", basedir, pdfPath)
                                                        Dim cr As ReportDocument = CLS_Report.LoadRPT(RPTFilePath, parameters, CONFIG.SystemConnectionString)
                                                        cr.ExportToDisk(ExportFormatType.PortableDocFormat, filename)
                                                        ' The report document is disposed right after
                                                        ' export. The PDF itself stays on disk until the
                                                        ' delete step after sending.
                                                        cr.Dispose()
                                                        listadjunto.Add(filename)
                                                    Catch ex As Exception
                                                        Me.gc.WriteToLogWithInnerException(ex, True)
                                                    End Try
                                                End If

                                            End If

                                        Next

                                        Dim ServerConfig As CLS_EstuderConfigurationInfo = cfg
                                        If listadjunto.Count > 0 Then
                                            ' SmtpLogin is passed both as the login and as the
                                            ' sender address. The display name is built from the
                                            ' company's NombreComercial.
                                            PROCNASA.BusinessLayer.CLS_Email.SendEmailMessage(ServerConfig.SmtpServer, ServerConfig.SmtpPort, ServerConfig.SmtpLogin, ServerConfig.SmtpPass, ServerConfig.SmtpLogin, String.Format("Notificación de Resultados {0}", companyInfo.NombreComercial), emails, template.Subject, template.Body, False, True, listadjunto, ServerConfig.SmtpSSL)
                                        Else
                                            PROCNASA.BusinessLayer.CLS_Email.SendEmailMessage(ServerConfig.SmtpServer, ServerConfig.SmtpPort, ServerConfig.SmtpLogin, ServerConfig.SmtpPass, ServerConfig.SmtpLogin, String.Format("Notificación de Resultados {0}", companyInfo.NombreComercial), emails, template.Subject, template.Body, False, True, Nothing, ServerConfig.SmtpSSL)
                                        End If

                                        ServerConfig = Nothing
                                        ' The temporary PDFs are removed once the send call
                                        ' returns. Any delete error is swallowed and does not
                                        ' affect the count or the statuses.
                                        Try
                                            For Each filename As String In listadjunto
                                                System.IO.File.Delete(filename)
                                            Next
                                        Catch ex As Exception
                                        End Try

                                        ' Statuses are written only after the send call returns.
                                        ' If sending throws, control goes to the outer Catch and
                                        ' no row of the group is marked.
                                        For Each invoice As System.Data.DataRow In selectedfecha
                                            Me.gc.SetVerificationStatus(invoice, 8, True, "Notificación enviada!")
                                        Next
                                        ' One increment per message, however many rows the Fecha
                                        ' group held.
                                        tempCount += 1
                                    End If

                                Else
                                    'El grupo de Fecha esta sin correo
                                    For Each invoice As System.Data.DataRow In selectedfecha
                                        Me.gc.SetVerificationStatus(invoice, 8, False, "Proveedor sin correo electrónico!")
                                    Next
                                End If

                            Else
                                'No hay correo de notificación configurado
                                For Each invoice As System.Data.DataRow In selectedfecha
                                    Me.gc.SetVerificationStatus(invoice, 8, False, "No hay correo de notificación configurado!")
                                Next

                            End If

                        Else

                            ' Single-row path: it needs only a non-empty ProviderEmail, sends
                            ' without attachments, writes no verification status, and does not
                            ' substitute @Fecha, @Clave or @TID.
                            Dim emailsstr As String = row("ProviderEmail").ToString.Trim()
                            If Not String.IsNullOrEmpty(emailsstr) Then
                                'El Correo Es Valido
                                Dim strArr() As String = Split(emailsstr, ";")
                                Dim emails As New List(Of String)
                                If strArr IsNot Nothing AndAlso strArr.Length > 0 Then
                                    For Each mail In strArr
                                        emails.Add(mail)
                                    Next

                                    Dim userInfo As CLS_ContactUserInfo
                                    Dim spp As New EndUserSupplier()
                                    userInfo = New CLS_ContactUserInfo
                                    ' Here only DBNull is tested before converting the trimmed
                                    ' Clave to Integer for the contact lookup.
                                    If Not IsDBNull(row("Clave")) Then
                                        userInfo = spp.GetContactInfoByClaveSupplier(CType(row("Clave").ToString.Trim(), Integer))
                                    Else
                                        userInfo = Nothing
                                    End If

                                    ' Instead of a result grid, the row's ProviderBody is wrapped
                                    ' in a single paragraph.
                                    template.Body = template.Body.Replace("@GridResultList", String.Format("<p>{0}</p>", row("ProviderBody"))).Replace("@RazonSocial", companyInfo.RazonSocial)

                                    If Not IsNothing(userInfo) Then
                                        template.Body = template.Body.Replace("@UserName", userInfo.UserName)
                                        template.Body = template.Body.Replace("@Password", userInfo.Password)
                                    Else
                                        template.Body = template.Body.Replace("@UserName", String.Empty)
                                        template.Body = template.Body.Replace("@Password", String.Empty)
                                    End If



                                    template.Body = template.Body.Replace("@Folio", folio)
                                    template.Body = template.Body.Replace("@Serie", serie)
                                    template.Subject = template.Subject.Replace("@Folio", folio)
                                    template.Subject = template.Subject.Replace("@Serie", serie)
                                    Dim ServerConfig As CLS_EstuderConfigurationInfo = cfg

                                    ' The same SMTP settings and display name as the grouped path,
                                    ' with Nothing for attachments.
                                    PROCNASA.BusinessLayer.CLS_Email.SendEmailMessage(ServerConfig.SmtpServer, ServerConfig.SmtpPort, ServerConfig.SmtpLogin, ServerConfig.SmtpPass, ServerConfig.SmtpLogin, String.Format("Notificación de Resultados {0}", companyInfo.NombreComercial), emails, template.Subject, template.Body, False, True, Nothing, ServerConfig.SmtpSSL)


                                    ServerConfig = Nothing
                                    tempCount += 1
                                End If
                            End If

                        End If
                    End If
                Next
            End If
            ' Reached on success with the number of messages sent, or 0 when the table was
            ' Nothing.
            Return tempCount

        Catch ex As Exception
            ' The message is written to the console and then thrown again as a plain Exception.
            Dim s As String = String.Format("Error al quitar la selección de facturas electrónicas: {0}", ex.Message)
            System.Console.WriteLine(s)
            Throw New Exception(s)
        End Try
    End Function

#Region "153 Nuevo Envío de Acuses de 403 a proveedor"
    ''' <summary>
    ''' Follows the same flow, template, report code and status messages as SendResultsToSuppliers.
    ''' It differs inside the attachment loop: GetXmlData runs for each matching row before the
    ''' AttachResultFile check and outside the inner Try. A failure there therefore ends the whole
    ''' call through the outer Catch, while PDF export failures are swallowed without logging.
    ''' </summary>
    Public Function EnviaAcuseAProveedores(ByVal ImportCFDXMLTable As System.Data.DataTable) As Integer
        Dim tempCount As Integer
        Dim certificadoBAL As New CLS_CertificadoBAL
        ' As in SendResultsToSuppliers, this call is outside the Try, so its exceptions reach the
        ' caller unwrapped.
        certificadoBAL.GetCertificadosTable()

        Try
            tempCount = 0

            If ImportCFDXMLTable IsNot Nothing Then

                Dim companyInfo As CLS_CompaniaInfo
                Dim cBAL As New CLS_CompaniaBAL
                companyInfo = cBAL.GetCompaniaInfo()

                For Each dr As System.Data.DataRow In ImportCFDXMLTable.Rows
                    ' Clearing ResultDate makes every row pass the IsDBNull test below, so each
                    ' row is processed.
                    dr("ResultDate") = System.DBNull.Value
                Next

                Dim cfgBAL As New CLS_ClientConfiguration()
                Dim cfg As CLS_EstuderConfigurationInfo = cfgBAL.GetConfig()

                Dim supplierBAL As New CLS_SupplierBAL
                For Each row As System.Data.DataRow In ImportCFDXMLTable.Rows
                    If IsDBNull(row("ResultDate")) Then
                        ' Rows with a non-empty Fecha use the grouped path. Rows with an empty
                        ' Fecha send a single ProviderBody message.
                        Dim fecha As String = row("Fecha").ToString.Trim()
                        Dim clave As String = CType(row("ProviderID").ToString.Trim(), String)
                        Dim folio As String = row("Folio").ToString.Trim()
                        Dim serie As String = row("Serie").ToString.Trim()
                        Dim tidsingle As String = CType(Regex.Match(row("TransactionID").ToString.Trim(), "\d{9}").Groups(1).Value(), String)

                        Dim template As CLS_EmailTemplateInfo
                        Dim templateBAL As New CLS_EmailTemplate()
                        template = templateBAL.GetEmailTemplate("VerificaNotificacionDeArchivos")

                        If Not String.IsNullOrEmpty(fecha) Then
                            ' All current rows sharing this Fecha text form the group, and the
                            ' recipients come from the first of them.
                            Dim selectedfecha As System.Data.DataRow() = ImportCFDXMLTable.Select(String.Format("Fecha='{0}'", fecha), String.Empty, System.Data.DataViewRowState.CurrentRows)
                            Dim emailsstr As String = selectedfecha(0)("ProviderEmail").ToString.Trim()

                            If Not IsNothing(template) AndAlso template.Id > 0 Then
                                If Not String.IsNullOrEmpty(emailsstr) Then
                                    'El Correo Es Valido
                                    Dim strArr() As String = Split(emailsstr, ";")
                                    Dim emails As New List(Of String)
                                    If strArr IsNot Nothing AndAlso strArr.Length > 0 Then
                                        For Each mail In strArr
                                            emails.Add(mail)
                                        Next

                                        Dim userInfo As CLS_ContactUserInfo
                                        Dim spp As New EndUserSupplier()
                                        userInfo = New CLS_ContactUserInfo
                                        ' DBNull or empty Clave means no contact lookup. Otherwise
                                        ' a non-numeric Clave throws into the outer Catch.
                                        If Not String.IsNullOrEmpty(If(IsDBNull(row("Clave")), String.Empty, row("Clave"))) Then
                                            userInfo = spp.GetContactInfoByClaveSupplier(CType(row("Clave").ToString.Trim(), Integer))
                                        Else
                                            userInfo = Nothing
                                        End If

                                        ' The group's result HTML is inserted before the other
                                        ' placeholders are replaced, so those replacements also
                                        ' act inside it.
                                        template.Body = template.Body.Replace("@GridResultList", gc.CreateHTMLResultBody(selectedfecha)).Replace("@RazonSocial", companyInfo.RazonSocial)
                                        template.Body = template.Body.Replace("@Fecha", fecha)
                                        template.Body = template.Body.Replace("@Clave", clave)
                                        template.Body = template.Body.Replace("@Folio", folio)
                                        template.Body = template.Body.Replace("@Serie", serie)
                                        template.Body = template.Body.Replace("@TID", tidsingle)

                                        template.Subject = template.Subject.Replace("@Folio", folio)
                                        template.Subject = template.Subject.Replace("@Serie", serie)

                                        If Not IsNothing(userInfo) Then
                                            template.Body = template.Body.Replace("@UserName", userInfo.UserName)
                                            template.Body = template.Body.Replace("@Password", userInfo.Password)
                                        Else
                                            template.Body = template.Body.Replace("@UserName", String.Empty)
                                            template.Body = template.Body.Replace("@Password", String.Empty)
                                        End If

                                        Dim listadjunto As New List(Of String)

                                        For Each dr As System.Data.DataRow In ImportCFDXMLTable.Rows

                                            ' For each row of the group, gc.GetXmlData runs on the
                                            ' current row's XMLPath before the attachment setting
                                            ' is consulted. It is called even when
                                            ' AttachResultFile is off, and its exceptions are not
                                            ' caught inside this loop.
                                            If fecha = dr.Item("Fecha").ToString.Trim() Then

                                                'Generando el PDF temporal 
                                                Dim xmlData As System.Data.DataTable = gc.GetXmlData(row("XMLPath").ToString())

                                                ' Loaded once globally and reused afterwards. With
                                                ' AttachResultFile off, no PDFs are produced and the
                                                ' message is sent without attachments.
                                                If gInterfaseBetaConfig Is Nothing Then
                                                    gInterfaseBetaConfig = New CLS_InterfaseBetaConfigBAL().LoadConfiguration()
                                                End If

                                                If gInterfaseBetaConfig.AttachResultFile Then
                                                    ' An export failure is caught silently with no log
                                                    ' entry, and the message still goes out with any
                                                    ' PDFs that did succeed.
                                                    Try

                                                        Dim repo1 As CLS_ReportBAL = New CLS_ReportBAL()
                                                        Dim reportInfo As CLS_ReportInfo = repo1.GetReport("RESPMULTIPLES")

                                                        Dim parameters As Hashtable = New Hashtable()
                                                        parameters.Add("FechaPdf", fecha)
                                                        parameters.Add("TransactionID", dr.Item("TransactionID").ToString())
                                                        parameters.Add("Serie", xmlData.Rows(0).Item("Serie").ToString())
                                                        parameters.Add("Folio", xmlData.Rows(0).Item("Folio"))
                                                        parameters.Add("UUID", xmlData.Rows(0).Item("UUID"))

                                                        Dim basedir As String = String.Format("{0}\Temp", Application.StartupPath)

                                                        If Not System.IO.Directory.Exists(basedir) Then
                                                            System.IO.Directory.CreateDirectory(basedir)
                                                        End If

                                                        Dim RPTFilePath As String = repo1.GetRPTFilePath(basedir, reportInfo.Id)

                                                        ' Files are named Adjunto_<TransactionID>.pdf in the
                                                        ' startup Temp folder, the same naming scheme
                                                        ' SendResultsToSuppliers uses.
                                                        Dim pdfPath As String = String.Format("Adjunto_{0}.pdf", dr.Item("TransactionID").ToString())
                                                        Dim filename As String = String.Format("{0}\{1}", basedir, pdfPath)
                                                        Dim cr As ReportDocument = CLS_Report.LoadRPT(RPTFilePath, parameters, CONFIG.SystemConnectionString)
                                                        cr.ExportToDisk(ExportFormatType.PortableDocFormat, filename)
                                                        cr.Dispose()
                                                        listadjunto.Add(filename)
                                                    Catch ex As Exception
                                                    End Try
                                                End If

                                            End If

                                        Next

                                        Dim ServerConfig As CLS_EstuderConfigurationInfo = cfg
                                        ' Attachments are passed only when at least one PDF was
                                        ' exported, otherwise Nothing.
                                        If listadjunto.Count > 0 Then
                                            PROCNASA.BusinessLayer.CLS_Email.SendEmailMessage(ServerConfig.SmtpServer, ServerConfig.SmtpPort, ServerConfig.SmtpLogin, ServerConfig.SmtpPass, ServerConfig.SmtpLogin, String.Format("Notificación de Resultados {0}", companyInfo.NombreComercial), emails, template.Subject, template.Body, False, True, listadjunto, ServerConfig.SmtpSSL)
                                        Else
                                            PROCNASA.BusinessLayer.CLS_Email.SendEmailMessage(ServerConfig.SmtpServer, ServerConfig.SmtpPort, ServerConfig.SmtpLogin, ServerConfig.SmtpPass, ServerConfig.SmtpLogin, String.Format("Notificación de Resultados {0}", companyInfo.NombreComercial), emails, template.Subject, template.Body, False, True, Nothing, ServerConfig.SmtpSSL)
                                        End If

                                        ServerConfig = Nothing
                                        ' Temporary PDFs are removed after sending, and delete
                                        ' errors are ignored.
                                        Try
                                            For Each filename As String In listadjunto
                                                System.IO.File.Delete(filename)
                                            Next
                                        Catch ex As Exception
                                        End Try

                                        ' Every row in the Fecha group gets the success status
                                        ' only after the send call returns.
                                        For Each invoice As System.Data.DataRow In selectedfecha
                                            Me.gc.SetVerificationStatus(invoice, 8, True, "Notificación enviada!")
                                        Next
                                        ' Counts messages, not rows.
                                        tempCount += 1
                                    End If

                                Else
                                    'El grupo de Fecha esta sin correo
                                    For Each invoice As System.Data.DataRow In selectedfecha
                                        ' The first row of the group has no email, so the whole
                                        ' group is marked as lacking one.
                                        Me.gc.SetVerificationStatus(invoice, 8, False, "Proveedor sin correo electrónico!")
                                    Next
                                End If

                            Else
                                'No hay correo de notificación configurado
                                For Each invoice As System.Data.DataRow In selectedfecha
                                    ' No usable template was found, so the whole group is marked
                                    ' as failed.
                                    Me.gc.SetVerificationStatus(invoice, 8, False, "No hay correo de notificación configurado!")
                                Next

                            End If

                        Else

                            ' Single-row path: no attachments, no status written, and @Fecha,
                            ' @Clave and @TID are not substituted.
                            Dim emailsstr As String = row("ProviderEmail").ToString.Trim()
                            If Not String.IsNullOrEmpty(emailsstr) Then
                                'El Correo Es Valido
                                Dim strArr() As String = Split(emailsstr, ";")
                                Dim emails As New List(Of String)
                                If strArr IsNot Nothing AndAlso strArr.Length > 0 Then
                                    For Each mail In strArr
                                        emails.Add(mail)
                                    Next

                                    Dim userInfo As CLS_ContactUserInfo
                                    Dim spp As New EndUserSupplier()
                                    userInfo = New CLS_ContactUserInfo
                                    If Not IsDBNull(row("Clave")) Then
                                        userInfo = spp.GetContactInfoByClaveSupplier(CType(row("Clave").ToString.Trim(), Integer))
                                    Else
                                        userInfo = Nothing
                                    End If

                                    template.Body = template.Body.Replace("@GridResultList", String.Format("<p>{0}</p>", row("ProviderBody"))).Replace("@RazonSocial", companyInfo.RazonSocial)

                                    If Not IsNothing(userInfo) Then
                                        template.Body = template.Body.Replace("@UserName", userInfo.UserName)
                                        template.Body = template.Body.Replace("@Password", userInfo.Password)
                                    Else
                                        template.Body = template.Body.Replace("@UserName", String.Empty)
                                        template.Body = template.Body.Replace("@Password", String.Empty)
                                    End If



                                    template.Body = template.Body.Replace("@Folio", folio)
                                    template.Body = template.Body.Replace("@Serie", serie)
                                    template.Subject = template.Subject.Replace("@Folio", folio)
                                    template.Subject = template.Subject.Replace("@Serie", serie)
                                    Dim ServerConfig As CLS_EstuderConfigurationInfo = cfg

                                    ' Sent with no attachments through the same SMTP settings.
                                    PROCNASA.BusinessLayer.CLS_Email.SendEmailMessage(ServerConfig.SmtpServer, ServerConfig.SmtpPort, ServerConfig.SmtpLogin, ServerConfig.SmtpPass, ServerConfig.SmtpLogin, String.Format("Notificación de Resultados {0}", companyInfo.NombreComercial), emails, template.Subject, template.Body, False, True, Nothing, ServerConfig.SmtpSSL)


                                    ServerConfig = Nothing
                                    tempCount += 1
                                End If
                            End If

                        End If
                    End If
                Next
            End If
            ' The number of messages sent, or 0 when the table was Nothing.
            Return tempCount

        Catch ex As Exception
            Dim s As String = String.Format("Error al quitar la selección de facturas electrónicas: {0}", ex.Message)
            System.Console.WriteLine(s)
            Throw New Exception(s)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Works on a caller-supplied table and progress control. It returns the grid's SelectedCount
    ''' when that count is nonzero, and 0 when the table is Nothing or empty, nothing is selected,
    ''' or an error occurs. Errors are shown in a MessageBox instead of being thrown.
    ''' </summary>
    Public Function DeleteInvalidSelection( _
        ByVal ImportCFDXMLTable As System.Data.DataTable, _
        ByVal TempGridCheckMarksSelection As WinForms.Common.GridCheckMarksSelection, _
        ByVal XtraProgressControl1 As WinForms.XtraProgressControl) As Integer

        Try
            If Not ImportCFDXMLTable Is Nothing Then
                If ImportCFDXMLTable.Rows.Count > 0 Then
                    Dim tempCount As Integer
                    Dim A As Integer
                    ' Taken before the loop, so rows skipped for a DBNull TransactionId are still
                    ' included in the returned count.
                    tempCount = TempGridCheckMarksSelection.SelectedCount
                    ' The range matches one Increment per selected row. For example, four selected
                    ' rows give a range of 0 to 3 and four increments.
                    XtraProgressControl1.SetMinimumAndMaximum(0, TempGridCheckMarksSelection.SelectedCount - 1)

                    If TempGridCheckMarksSelection.SelectedCount <> 0 Then
                        If Not (TempGridCheckMarksSelection Is Nothing) Then
                            For A = 0 To TempGridCheckMarksSelection.SelectedCount - 1
                                XtraProgressControl1.Increment()
                                XtraProgressControl1.Refresh()
                                Dim flrow As DataRowView = CType(TempGridCheckMarksSelection.GetSelectedRow(A), DataRowView)
                                ' Grid rows whose TransactionId is DBNull are skipped without any
                                ' change.
                                If Not IsDBNull(flrow("TransactionId")) Then
                                    'Obtiene los TransactionID repetidos subsecuentes al primero
                                    Dim flDataRowseleccionados() As DataRow = ImportCFDXMLTable.Select(("TransactionId=" & CStr(flrow("TransactionId"))))

                                    For flat = 0 To flDataRowseleccionados.Length - 1
                                        flDataRowseleccionados(flat)("Import") = True
                                        ' Negation both flags the row and removes it from later
                                        ' matches. For example, 1507 becomes -1507, so a second
                                        ' grid selection with id 1507 finds no rows and is not
                                        ' processed twice.
                                        flDataRowseleccionados(flat)("TransactionId") = CInt(flDataRowseleccionados(flat)("TransactionId")) * -1
                                        flDataRowseleccionados(flat)("Result") = False
                                        ' The XML file is first moved from its current trimmed
                                        ' path. XMLPath is then rewritten to
                                        ' <ProcessedDirectory>\<CFDDirection>_<Archivo>.xml, so an
                                        ' Archivo of F100 becomes <CFDDirection>_F100.xml in
                                        ' ProcessedDirectory.
                                        Me.gc.MoveToDeleteFolder(CType(flDataRowseleccionados(flat)("XMLPath"), String).Trim())
                                        Dim s As String = String.Format("{0}_{1}.xml", Me.gc.CFDDirection.ToString(), CType(flDataRowseleccionados(flat)("Archivo").ToString(), String))
                                        Dim destinationPath As String = Path.Combine(Me.gc.ProcessedDirectory, s)
                                        flDataRowseleccionados(flat)("XMLPath") = Path.Combine(Me.gc.ProcessedDirectory, String.Format("{0}_{1}.xml", Me.gc.CFDDirection.ToString(), CType(flDataRowseleccionados(flat)("Archivo").ToString(), String)))
                                    Next
                                End If
                            Next
                            ' The row edits are persisted in one Update after all selected rows
                            ' are handled. The grid selection is cleared only after that.
                            Me.gc.Update()
                            TempGridCheckMarksSelection.ClearSelection()
                        End If
                        DeleteInvalidSelection = tempCount
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al borrar selección de archivo: {0}", ex.Message))
        End Try

    End Function

    ''' <summary>
    ''' Same marking logic as the other overload, but it reads gc.ImportCFDXMLTable and reports no
    ''' progress. It returns 0 when the table is Nothing or empty, when nothing is selected, or when
    ''' an error is shown in a MessageBox.
    ''' </summary>
    Public Function DeleteInvalidSelection( _
            ByVal TempGridCheckMarksSelection As WinForms.Common.GridCheckMarksSelection, _
            ByVal XtraProgressControl1 As WinForms.XtraProgressControl) As Integer

        Try
            If Not gc.ImportCFDXMLTable Is Nothing Then
                If gc.ImportCFDXMLTable.Rows.Count > 0 Then
                    Dim tempCount As Integer
                    Dim A As Integer
                    ' Read before the loop, so the returned count includes selected rows skipped
                    ' for a DBNull TransactionId.
                    tempCount = TempGridCheckMarksSelection.SelectedCount

                    ' With no grid selection, the user is told so and the function returns 0
                    ' without touching any row or file.
                    If TempGridCheckMarksSelection.SelectedCount = 0 Then
                        MessageBox.Show("Ninguna factura ha sido seleccionada en la cuadrícula principal.", "Borrado de facturas inválidas")
                    Else
                        If Not (TempGridCheckMarksSelection Is Nothing) Then
                            For A = 0 To TempGridCheckMarksSelection.SelectedCount - 1
                                Dim flrow As DataRowView = CType(TempGridCheckMarksSelection.GetSelectedRow(A), DataRowView)
                                If Not IsDBNull(flrow("TransactionId")) Then
                                    'Obtiene los TransactionID repetidos subsecuentes al primero
                                    Dim flDataRowseleccionados() As DataRow = gc.ImportCFDXMLTable.Select(("TransactionId=" & CStr(flrow("TransactionId"))))

                                    For flat = 0 To flDataRowseleccionados.Length - 1
                                        flDataRowseleccionados(flat)("Import") = True
                                        ' A negated id no longer matches this filter, so duplicate
                                        ' selections of the same id are handled once. For example,
                                        ' 88 becomes -88.
                                        flDataRowseleccionados(flat)("TransactionId") = CInt(flDataRowseleccionados(flat)("TransactionId")) * -1
                                        flDataRowseleccionados(flat)("Result") = False

                                        ' The file is moved from its trimmed current path. The row
                                        ' then points to <CFDDirection>_<Archivo>.xml under
                                        ' ProcessedDirectory.
                                        Me.gc.MoveToDeleteFolder(CType(flDataRowseleccionados(flat)("XMLPath"), String).Trim())
                                        Dim s As String = String.Format("{0}_{1}.xml", Me.gc.CFDDirection.ToString(), CType(flDataRowseleccionados(flat)("Archivo").ToString(), String))
                                        Dim destinationPath As String = Path.Combine(Me.gc.ProcessedDirectory, s)
                                        flDataRowseleccionados(flat)("XMLPath") = Path.Combine(Me.gc.ProcessedDirectory, String.Format("{0}_{1}.xml", Me.gc.CFDDirection.ToString(), CType(flDataRowseleccionados(flat)("Archivo").ToString(), String)))

                                    Next flat 'Repetición TransactionID subsecuente
                                End If
                            Next
                            ' A single Update persists all edits, and the grid selection is
                            ' cleared afterwards.
                            Me.gc.Update()
                            TempGridCheckMarksSelection.ClearSelection()
                        End If
                        ' The grid's original SelectedCount is returned, including rows skipped
                        ' for a DBNull TransactionId.
                        DeleteInvalidSelection = tempCount
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception is shown to the user and swallowed, and the function returns 0 because
            ' its result is assigned only at the end of a successful pass.
            MessageBox.Show(String.Format("Error al borrar selección de archivo: {0}", ex.Message))
        End Try

    End Function
End Class
