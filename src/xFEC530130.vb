' Lists template activation requests in a grid, with each row's status taken from a remote
' service, and sends the checked rows for activation. An activation downloads the report file from
' the service and stores it as an attachment for either a receipt-type record or a print-template
' record. On first activation of the form, LoadData fills the grid and the check-mark adapter is
' then attached to GridView1. The send button reads the checked rows through that adapter, so it
' depends on activation having run. Sending passes through ValidTemplatesToSelect, then calls
' GetReportInfo and SaveTemplate once for each checked row.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.WinForms.Common

Public Class xFEC530130

    ''' <summary>
    ''' Created only in the Activated handler. The send and validation code read the checked rows
    ''' through it.
    ''' </summary>
    Dim gridAdapter As GridCheckMarksSelection

#Region " Form Events "

    Private Sub xFEC53_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' bStart limits the load to the first activation. bEnableEvents is cleared for the
        ' duration and restored in Finally, even when the load throws.
        If Me.bStart Then

            Me.bStart = False

            If Me.bEnableEvents Then

                Me.bEnableEvents = False

                Me.Cursor = Cursors.WaitCursor
                Me.FormNameBarStaticItem.Caption = Me.Name

                Try

                    Me.LoadData()

                    ' LoadData catches its own errors, so the adapter is still created when
                    ' loading fails.
                    Me.gridAdapter = New GridCheckMarksSelection(Me.GridView1)

                Catch ex As Exception
                    Windows.Forms.MessageBox.Show(String.Format("Error: {0}", ex.Message))
                Finally
                    Me.SetProgramMessage(String.Empty)
                    Me.bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try

            End If
        End If

    End Sub

#End Region

#Region " Ribbon Events "

    ''' <summary>
    ''' Reloads the requests and their statuses into the grid. The existing selection adapter is
    ''' kept.
    ''' </summary>
    Private Sub xFEC53_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Me.LoadData()
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Error al listar los registros: {0}", ex.Message))
        Finally
            Me.SetProgramMessage(String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is sent unless ValidTemplatesToSelect returns True.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try

            If Me.ValidTemplatesToSelect Then

                Dim svc As New CLS_FacturakServiceProxy

                ' Selects the active service on the proxy before any call, the same step LoadData
                ' takes.
                svc.ActiveService = svc.FacturakServiceActive

                Dim reportinfo As New FacturakService.CLS_ReportInfo
                Dim BookBAL As New CLS_Book
                Dim approvalCode As Object

                ' TemplateType 1 saves under the receipt-type group and 2 under the print-template
                ' group. Any other value fetches report info but saves nothing. ApprovalCode
                ' serves as the group id for finding the attachment.
                For i As Integer = 0 To Me.gridAdapter.SelectedCount - 1

                    Dim templateId As Object = Me.gridAdapter.GetSelectedRow(i)("Id")
                    reportinfo = svc.GetReportInfo(CInt(templateId))
                    approvalCode = Me.gridAdapter.GetSelectedRow(i)("ApprovalCode")

                    If (Me.gridAdapter.GetSelectedRow(i)("TemplateType") = 1) Then

                        SaveTemplate(reportinfo, CLS_TipoComprobanteInfo.TypeName, CInt(approvalCode))

                    ElseIf (Me.gridAdapter.GetSelectedRow(i)("TemplateType") = 2) Then

                        SaveTemplate(reportinfo, CLS_PrintTemplateInfo.TypeName, CInt(approvalCode))

                    End If

                Next

                ' Shown after the loop whether or not SaveTemplate stored anything, since
                ' SaveTemplate reports its own outcomes.
                MessageBox.Show("Se envió la solicitud de activación satisfactoriamente.", "Proceso realizado")

            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al enviar la solicitud: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Builds two lookup tables for the grid's editors, then asks the service for the status of
    ''' every request row before binding.
    ''' </summary>
    Private Sub LoadData()
        Try
            Me.SetProgramMessage("Obteniendo las requisiciones...")
            Dim dt As DataTable = New CLS_RequestTemplateBAL().GetRequestTable()

            'Combos y Status del registro
            Dim rflTypeTable As New DataTable

            ' Define column names
            rflTypeTable.Columns.Add("TemplateType")
            rflTypeTable.Columns.Add("Name")

            ' Add rows of data
            Dim row As DataRow

            ' In RepositoryItemButtonEdit2, TemplateType 0 displays as Impresión and 1 as
            ' Conversión.
            row = rflTypeTable.NewRow()
            row("TemplateType") = 0
            row("Name") = "Impresión"
            rflTypeTable.Rows.Add(row)

            row = rflTypeTable.NewRow()
            row("TemplateType") = 1
            row("Name") = "Conversión"
            rflTypeTable.Rows.Add(row)

            Me.RepositoryItemButtonEdit2.DataSource = rflTypeTable
            Me.RepositoryItemButtonEdit2.ValueMember = "TemplateType"
            Me.RepositoryItemButtonEdit2.DisplayMember = "Name"

            Dim sts As New DataTable

            ' Define column names
            sts.Columns.Add("TemplateType")
            sts.Columns.Add("Tipo")

            ' Add rows of data
            Dim rowst As DataRow
            ' In RepositoryItemButtonEdit1, value 1 displays as No Activado and 2 as Activado.
            rowst = sts.NewRow()
            rowst("TemplateType") = 1
            rowst("Tipo") = "No Activado"
            sts.Rows.Add(rowst)

            rowst = sts.NewRow()
            rowst("TemplateType") = 2
            rowst("Tipo") = "Activado"
            sts.Rows.Add(rowst)

            Me.RepositoryItemButtonEdit1.DataSource = sts
            Me.RepositoryItemButtonEdit1.ValueMember = "TemplateType"
            Me.RepositoryItemButtonEdit1.DisplayMember = "Tipo"

            Dim svc As New CLS_FacturakServiceProxy

            svc.ActiveService = svc.FacturakServiceActive

            ' Makes one service call per row and overwrites Estatus before binding, so the grid
            ' shows the service's status. For example, 20 requests mean 20 GetStatusForRequest
            ' calls.
            For Each r As DataRow In dt.Rows
                Dim appCode As Integer = svc.GetStatusForRequest(r("Id"))
                r("Estatus") = appCode
            Next

            ' Bound last, so an error at any earlier step leaves the previous data source in
            ' place.
            Me.GridControl1.DataSource = dt


        Catch ex As Exception
            MessageBox.Show(String.Format("Error al listar los registros: {0}", ex.Message))
        End Try
    End Sub

    'El Estado de la requisicion debe estar en No Activado 

    Private Function ValidTemplatesToSelect() As Boolean
        ' IsValid starts False. It becomes True only if the loop finishes without meeting a row
        ' whose Estatus is 0. Exit Try on the first such row skips the assignment, and an
        ' exception also leaves False. With nothing checked, the loop runs zero times and the
        ' result is True.
        Dim IsValid As Boolean
        Try
            For i As Integer = 0 To Me.gridAdapter.SelectedCount - 1

                If (Me.gridAdapter.GetSelectedRow(i)("Estatus") = 0) Then
                    MessageBox.Show("Una o más requisiciones seleccionadas ya han sido activadas y no se puede enviar solicitud de activación ")
                    Exit Try
                End If


            Next
            IsValid = True

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al validar las solicitudes: {0}", ex.Message))
        End Try

        Return IsValid

    End Function

#End Region

#Region " Other Methods "

    ''' <summary>
    ''' Finds the existing attachment for group and idGroup, replaces its file with the report
    ''' returned by the service, saves it, and then updates the linked record's report name and
    ''' type.
    ''' </summary>
    Private Function SaveTemplate(ByVal oRequest As FacturakService.CLS_ReportInfo, ByVal group As String, ByVal idGroup As Integer) As Integer
        Try

            Dim fileAttachBal As New CLS_FileAttach

            Dim fileAttac As CLS_FileAttachInfo = fileAttachBal.GetFileAttach(group, idGroup, False)

            ' When no attachment is found, nothing is saved and no message is shown.
            If Not fileAttac Is Nothing Then

                fileAttac.FileName = oRequest.fileName
                fileAttac.FileData = oRequest.fileData
                fileAttac.ContentType = "application/x-rpt"

                ' The limit is 3 * 1024 * 1024 = 3,145,728 bytes. It is checked after the new data
                ' is assigned but before anything is saved.
                If fileAttac.FileData.Length > 3 * 1024 * 1024 Then
                    MessageBox.Show("El archivo excede el tamaño máximo permitido.", "Archivo demasiado grande", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Try
                End If

                ' An Id above zero marks an attachment that is already stored. Answering No leaves
                ' it unchanged.
                If fileAttac.Id > 0 Then
                    If MessageBox.Show("El formato ya existe, ¿desea remplazarlo?", "Confirmar reemplazo", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        Exit Try
                    End If
                End If

                Try

                    ' IdSec is read from the attachment and used as the id of the receipt-type or
                    ' print-template record to update.
                    Dim supplierId As Integer = fileAttac.IdSec

                    fileAttachBal.Save(fileAttac)

                    ' Compared against the same TypeName constants the caller passed in.
                    If (group = CLS_TipoComprobanteInfo.TypeName) Then
                        Dim tcBal As New CLS_TipoComprobanteBAL

                        Dim tcInfo As New CLS_TipoComprobanteInfo

                        tcInfo = tcBal.GetTipoComprobante(supplierId)
                        tcInfo.ReportType = "application/x-rpt"

                        tcInfo.ReportName = fileAttac.FileName

                        ' Saves the new report type and name together with the record's current
                        ' Report value.
                        tcBal.SaveReportLayout(tcInfo, tcInfo.Report)
                    ElseIf (group = CLS_PrintTemplateInfo.TypeName) Then

                        Dim prtBal As New CLS_PrintTemplateBAL

                        Dim tpInfo As New CLS_PrintTemplateInfo

                        tpInfo = prtBal.GetPrintTemplate(supplierId)
                        tpInfo.ReportType = "application/x-rpt"

                        tpInfo.ReportName = fileAttac.FileName

                        prtBal.SaveReportLayout(tpInfo, tpInfo.Report)


                    End If

                    MessageBox.Show("Se envió la solicitud satisfactoriamente.", "Proceso realizado", MessageBoxButtons.OK, MessageBoxIcon.Information)


                    ' Marks the form's result as OK before closing it after a successful save.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()

                Catch ex As Exception
                    ' Reports errors from the save and record update. Errors from the lookup and
                    ' the size check reach the outer handler instead.
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al guardar la información: {0}", ex.Message))
        End Try


    End Function

#End Region

End Class
