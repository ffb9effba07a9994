' Handles the user-facing actions on retention records (Retenciones): exporting them to PDF or
' XML, viewing their XML or report, generating the XML, and reporting on cancellation. The export
' and view methods take ids as a string, which may be a comma-separated list. The export methods
' turn that string into an integer array and then process each id in order. Each method creates
' its own CLS_RetencionesBAL or CLS_ReportBAL, so no state is shared between calls. CLS_Prompt is
' a standalone helper that builds a modal text-input dialog in code.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.EVRERA.GLOBAL



Public Class CLS_InvoicesRetencion


    ''' <summary>
    ''' Asks for confirmation, then a target folder, then writes one PDF per id into that folder
    ''' using the report registered under "Cfd_Retenciones".
    ''' </summary>
    Public Sub Export2PDF(ByVal idRet As String)
        If MessageBox.Show("żDesea Generar Reportes PDF de la(s) Retenciones Electrónica(s)?", String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim dlg As New FolderBrowserDialog
            dlg.ShowDialog()
            Dim myPath As String = dlg.SelectedPath
            Dim idRetencion() As Integer
            ' For example, "12,15" splits into {"12","15"} and becomes {12,15}, while "7" becomes
            ' {7}. An empty entry, such as the one left by a trailing comma, makes Integer.Parse
            ' throw, and nothing here catches it.
            If idRet.Contains(",") Then
                Dim cad As String() = idRet.Split(",")
                ReDim idRetencion(cad.Length - 1)
                For i As Integer = 0 To cad.Length - 1
                    idRetencion(i) = Integer.Parse(cad(i))
                Next
            Else
                ReDim idRetencion(0)
                idRetencion(0) = Integer.Parse(idRet)
            End If

            Dim reportbal As New CLS_ReportBAL
            For i As Integer = 0 To idRetencion.Length - 1
                Dim objParams As New ArrayList
                objParams.Add(idRetencion(i))
                ' The report definition is looked up again for every id. When it is missing or its
                ' Id is not positive, that id is skipped without any notice.
                Dim reportinfo As CLS_ReportInfo = reportbal.GetReport("Cfd_Retenciones")


                If Not reportinfo Is Nothing AndAlso reportinfo.Id > 0 Then
                    Dim clsReport As New CLS_Report
                    clsReport.ExportReportToPDF(reportinfo.Name, objParams, myPath)
                End If
            Next

            ' This success message is shown once after the loop, even if some ids were skipped.
            MessageBox.Show("Se han generado correctamente los reportes en " & myPath, "Resultado de la exportación", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Parses the ids the same way Export2PDF does, but hands the writing of each file to
    ''' CLS_RetencionesBAL.ExportToXML along with the chosen folder.
    ''' </summary>
    Public Sub Export2XML(ByVal idRet As String)
        If MessageBox.Show("żDesea Exportar las Retenciones Electrónica(s) a Archivos XML?", String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim dlg As New FolderBrowserDialog()
            dlg.ShowDialog()
            Dim myPath As String = dlg.SelectedPath
            Dim idRetencion() As Integer
            If idRet.Contains(",") Then
                Dim cad As String() = idRet.Split(",")
                ReDim idRetencion(cad.Length - 1)
                For i As Integer = 0 To cad.Length - 1
                    idRetencion(i) = Integer.Parse(cad(i))
                Next
            Else
                ReDim idRetencion(0)
                idRetencion(0) = Integer.Parse(idRet)
            End If

            Dim reportbal As New CLS_ReportBAL
            Dim bal As New CLS_RetencionesBAL
            For i As Integer = 0 To idRetencion.Length - 1
                bal.ExportToXML(idRetencion(i), myPath)
            Next

            MessageBox.Show("Se han generado correctamente los reportes en " & myPath, "Resultado de la exportación", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Only one record can be viewed at a time. Any comma in the input is rejected before any
    ''' parsing happens.
    ''' </summary>
    Public Sub ViewXML(ByVal idRet As String)
        If idRet.Contains(",") Then
            MessageBox.Show(String.Format("Solo se puede Visualizar una sola Retención Electrónica", CONTEXT.CONFIG.RetencionSingular), "Resultado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim id = Integer.Parse(idRet)
            ' Ids of zero or below are ignored. Nothing is shown if the stored XML text is null or
            ' empty either.
            If id > 0 Then
                Dim cmp As CLS_ComprobanteInfo = New CLS_RetencionesBAL().GetComprobanteXML(id)

                If cmp IsNot Nothing AndAlso Not String.IsNullOrEmpty(cmp.CFDXML) Then
                    Using form As New xFEC750010(cmp)
                        form.ShowDialog()
                    End Using
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' The Try also covers Integer.Parse and the lookup, so a bad id or a failure in the business
    ''' layer is shown as a message box instead of propagating.
    ''' </summary>
    Public Sub CancelarRetencion(ByVal idRet As String)
        Try

            If idRet.Contains(",") Then
                MessageBox.Show(String.Format("Solo se puede Cancelar una sola Retención Electrónica", CONTEXT.CONFIG.RetencionSingular), "Resultado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim id = Integer.Parse(idRet)
                If id > 0 Then

                    Dim o As New CLS_RetencionesBAL
                    ' The full entity is loaded first and then passed whole to the business
                    ' layer's CancelarRetencion.
                    Dim c As CFDLib.Entities.Retenciones.RetencionesEntity = o.GetRetencion(CInt(idRet))
                    o.CancelarRetencion(c)

                    MessageBox.Show("La Operación de Cancelación Fiscal ha concluido correctamente, puede Revisar en el SAT la información correspondiente", "Resultado de la exportación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the "Cfd_Retenciones" report for one id. The early Return means the error message
    ''' below appears only when no usable report definition exists.
    ''' </summary>
    Public Sub ViewReport(idRet As Integer)

        Dim objParams As New ArrayList
        objParams.Add(idRet)
        Dim reportinfo As CLS_ReportInfo = New CLS_ReportBAL().GetReport("Cfd_Retenciones")


        If Not reportinfo Is Nothing AndAlso reportinfo.Id > 0 Then
            Dim clsReport As New CLS_Report
            clsReport.PerformReport(reportinfo.Id, objParams, 0)
            Return
        End If

        MessageBox.Show(String.Format("No existe un Formato de Reporte de {0}", CONTEXT.CONFIG.RetencionSingular), "Resultado", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Public Sub Commit(id As Integer)

        Dim bal As New CLS_RetencionesBAL
        ' The connection string is assigned before any lookup, so GetRetencion and the XML
        ' creation both use the system connection.
        bal.ConnectionString = CONFIG.SystemConnectionString

        Try
            ' GetRetencion runs inside the Try, so a failed lookup also ends up in the error
            ' dialog. The confirmation message appears only when a document object is returned.
            Dim doc = bal.CreateCfdWithLorvavexLibrary2(bal.GetRetencion(id), True)
            If doc IsNot Nothing Then
                MessageBox.Show("Se ha creado el XML del CFDI, si es una Automatización, puede enviarlo al PAC, si no, cree el PDF impreso")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Retenciones", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Public Sub Cancel(idRet As Integer)
        ' An id of 0 is treated as "nothing selected".
        If idRet = 0 Then
            MessageBox.Show("Seleccione una Retención a Cancelar", "Resultado")
        Else
            Dim xRetencion As CFDLib.Entities.Retenciones.RetencionesEntity = New CLS_RetencionesBAL().GetRetencion(idRet)
            ' The outcome messages appear only when the user answers Yes and the record is already
            ' flagged IsCancelled. The method makes no cancellation call itself; it only reports
            ' on flags already present on the record.
            If MessageBox.Show(String.Format("żDesea cancelar la Retención: Serie: " & xRetencion.Retenciones.Serie _
                          & "-" & xRetencion.Retenciones.FolioInt & "", idRet) _
                , "Cancelar Retención", MessageBoxButtons.YesNo,
                              MessageBoxIcon.Question) = DialogResult.Yes AndAlso xRetencion.Retenciones.IsCancelled Then
                ' IsCancelledSAT chooses the message: one says PDF export can proceed, the other
                ' asks the user to check the process.
                If xRetencion.Retenciones.IsCancelledSAT Then
                    MessageBox.Show("Se ha creado el Acuse: " & xRetencion.Retenciones.Serie & "-" & xRetencion.Retenciones.FolioInt _
                                    & ", Ya puede Exportar a PDF", "Resultado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Se ha creado el Acuse: " & xRetencion.Retenciones.Serie & "-" & xRetencion.Retenciones.FolioInt _
                                    & ", Verifique el proceso de Cancelación", "Resultado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        End If
    End Sub

    Sub sendByMail(ParamArray ids As String())



    End Sub
End Class

''' <summary>
''' The private constructor prevents creating instances, so the class is used only through the
''' shared Show.
''' </summary>
Public Class CLS_Prompt

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Builds the dialog entirely in code. Value is ByRef: it fills the text box on entry and
    ''' receives the text box contents on exit whether the user pressed OK or Cancel, so callers
    ''' must check the returned DialogResult.
    ''' </summary>
    Public Shared Function Show(title As String, promptText As String, ByRef value As String) As DialogResult

        Dim form As New Form()
        Dim label As New Label()
        Dim textBox As New TextBox()
        Dim buttonOk As New Button()
        Dim buttonCancel As New Button()

        form.Text = title
        label.Text = promptText
        textBox.Text = value

        buttonOk.Text = "OK"
        buttonCancel.Text = "Cancel"
        buttonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        buttonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel

        label.SetBounds(9, 20, 372, 13)
        textBox.SetBounds(12, 36, 372, 20)
        buttonOk.SetBounds(228, 72, 75, 23)
        buttonCancel.SetBounds(309, 72, 75, 23)

        label.AutoSize = True
        textBox.Anchor = textBox.Anchor Or AnchorStyles.Right
        buttonOk.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        buttonCancel.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right

        form.ClientSize = New Size(396, 107)
        form.Controls.AddRange(New Control() {label, textBox, buttonOk, buttonCancel})
        ' The width is recalculated after the controls are added so that the auto-sized label's
        ' Right edge is known. It is never less than 300: a label ending at 250 gives a width of
        ' 300, and one ending at 400 gives 410.
        form.ClientSize = New Size(Math.Max(300, label.Right + 10), form.ClientSize.Height)
        form.FormBorderStyle = FormBorderStyle.FixedDialog
        form.StartPosition = FormStartPosition.CenterScreen
        form.MinimizeBox = False
        form.MaximizeBox = False
        ' Enter triggers OK and Escape triggers Cancel, which works because each button's
        ' DialogResult closes the modal form.
        form.AcceptButton = buttonOk
        form.CancelButton = buttonCancel

        Dim dialogResult As DialogResult = form.ShowDialog()
        value = textBox.Text
        Return dialogResult

    End Function

End Class
