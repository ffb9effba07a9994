' Lists print templates in a check-mark grid and, for each ticked row, uploads that row's report
' file through a service proxy together with the recipient address and body typed on the form,
' then records a local request entry. The first activation binds the grid and only then attaches
' the selection helper, which the generate handler later reads from. The generate handler
' validates the inputs first, then loops over the selected rows and skips any row whose request
' already exists for the company. Each handler sets the shared bEnableEvents flag on entry and
' restores it in Finally, so overlapping handler runs do nothing.
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Common
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports LORVAVEX.PROCNASA.[GLOBAL]
Public Class xFEC530120
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' Created only on first activation, after the grid has its data source; btnGenerate_Click
    ''' reads the ticked rows through it by index.
    ''' </summary>
    Private gridSelection As GridCheckMarksSelection

    Private Sub xFEC530120_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' bStart limits the setup below to the first activation, so switching back to the form
        ' does not rebind the grid or replace the selection helper.
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                Me.FormNameBarStaticItem.Caption = Me.Name
                Try
                    BindDocuments()
                    ' Attached after BindDocuments so the grid already has its rows; BindDocuments
                    ' catches its own errors, so this line runs even if binding failed.
                    gridSelection = New GridCheckMarksSelection(GridView1)
                Catch ex As Exception
                    MessageBox.Show(String.Format(MSG_PROGRAM_EXCEPTION, ex.Message))
                Finally
                    Me.SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click

        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Dim i_generate As Integer
            Dim objReqInfo As CLS_RequestTemplateInfo
            Dim objRequest As New CLS_FacturakServiceProxy
            ' The proxy chooses its active service from its own property before any call is made
            ' on it.
            objRequest.ActiveService = objRequest.FacturakServiceActive
            Try
                If ValidateFields() Then
                    Dim i_msg_true As Integer = 0
                    Dim i_msg_false As Integer = 0
                    Dim objCompaniaBal = New CLS_CompaniaBAL()
                    Dim strInfo As String
                    Dim rfcCompany As String
                    Dim nameProcess As String
                    Dim typeString As String
                    Dim typeId As Integer
                    Dim objCompaniaInfo = New CLS_CompaniaInfo()
                    ' Company data is read once and its Rfc is reused for every selected row.
                    objCompaniaInfo = objCompaniaBal.GetCompaniaInfo()
                    Dim suscriptionKey As String
                    Dim userProject As String
                    Dim recipient As String
                    Dim body As String
                    Dim fileRPT As Byte()
                    Dim objLicenseInfo As CLS_LocalLicenseInfo = New CLS_LocalLicense().GetEntityObject()
                    ' With nothing ticked the loop is skipped, both counters stay 0, and the
                    ' summary message is still shown.
                    For i_generate = 0 To gridSelection.SelectedCount - 1
                        suscriptionKey = CONFIG.LicenseSerial
                        userProject = CStr(objLicenseInfo.ProjectId)
                        rfcCompany = objCompaniaInfo.Rfc
                        nameProcess = CStr(TryCast(gridSelection.GetSelectedRow(i_generate), DataRowView).Item("NombreReporte"))
                        recipient = txtRecipient.Text
                        body = txtBody.Text
                        ' These reads expect the selected row to have NombreReporte, rpt_file,
                        ' TipoComprobante1, idType, type and idOperacion columns.
                        fileRPT = CType(gridSelection.GetSelectedRow(i_generate)("rpt_file"), Byte())
                        typeString = CStr(gridSelection.GetSelectedRow(i_generate)("TipoComprobante1"))
                        typeId = CInt(gridSelection.GetSelectedRow(i_generate)("idType"))
                        ' A row is uploaded only when no request exists yet for its type string,
                        ' type id and company Rfc. For example, with 3 rows ticked and 1 already
                        ' requested, i_msg_true ends at 2 and i_msg_false at 1.
                        If objRequest.ExistRequest(typeString, typeId, rfcCompany) = False Then
                            ' The integer returned by the upload becomes the saved request's
                            ' idRequest, stored as text.
                            Dim flagUpload As Integer = objRequest.UploadRPTFile(suscriptionKey, userProject, rfcCompany, nameProcess, recipient, body, fileRPT, typeString, CStr(typeId))
                            objReqInfo = New CLS_RequestTemplateInfo()
                            Dim objReqBal = New CLS_RequestTemplateBAL()

                            objReqInfo.idRequest = CStr(flagUpload)
                            objReqInfo.name = nameProcess
                            ' Every new request is saved with status 0.
                            objReqInfo.status = 0
                            objReqInfo.type = CStr(gridSelection.GetSelectedRow(i_generate)("type"))
                            objReqInfo.idOperacion = CInt(gridSelection.GetSelectedRow(i_generate)("idOperacion"))

                            objReqBal.Save(objReqInfo)
                            i_msg_true += 1
                        Else
                            i_msg_false += 1
                        End If
                    Next
                    ' The summary text is chosen from the two counters: none skipped gives the
                    ' first text, none uploaded gives the second, and otherwise both counts are
                    ' formatted with i_msg_true first.
                    strInfo = String.Empty
                    If i_msg_false = 0 Then
                        strInfo = "No existen solicitudes generadas."
                    ElseIf i_msg_true = 0 Then
                        strInfo = "No exiten solicitudes pendientes llenas."
                    Else
                        strInfo = String.Format("Existen {0} solicitudes vacías y {1} solicitudes llenas.", i_msg_true, i_msg_false)
                    End If
                    MessageBox.Show(strInfo, "Mensaje del sistema")
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Error al generar las solicitudes: {0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order: recipient is present, recipient is a valid address, body is present.
    ''' The first failure shows a message, moves focus to that box and returns False. An exception
    ''' also returns False.
    ''' </summary>
    Private Function ValidateFields() As Boolean
        Try
            If String.IsNullOrEmpty(txtRecipient.Text) Then
                MessageBox.Show("Ingrese el correo destino")
                txtRecipient.Focus()
                Return False
            ElseIf Not CLS_Email.IsValidEmailAddress(txtRecipient.Text) Then
                MessageBox.Show("La dirección de correo no es válida.")
                txtRecipient.Focus()
                Return False
            ElseIf String.IsNullOrEmpty(txtBody.Text) Then
                MessageBox.Show("Ingrese el cuerpo del correo")
                txtBody.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format(MSG_VALIDATING_OBJECT, ex.Message))
        End Try
        Return False
    End Function
    Private Sub BindDocuments()
        Try
            Call SetProgramMessage(MSG_GETTING_INFO)
            Dim objPrintTemplateBal = New CLS_PrintTemplateBAL()
            Dim objTipoComprobanteBal = New CLS_TipoComprobanteBAL()
            Dim dtTmp As DataTable
            Dim dr As DataRow
            Dim tipoComprobante As DataTable
            Dim templates As DataTable
            dtTmp = New DataTable()
            tipoComprobante = objTipoComprobanteBal.GetTiposComprobanteWithReportTable()
            templates = objPrintTemplateBal.GetPrintTemplatesWithReportTable()
            ' Copy gives a separate table with the same structure and data, so adding the "type"
            ' column does not change the table the business layer returned.
            dtTmp = tipoComprobante.Copy
            dtTmp.Columns.Add("type")
            For Each dr In dtTmp.Rows
                dr("type") = "DRTipoComprobante"
            Next
            For Each drT As DataRow In templates.Rows
                ' NewRow uses the copied table's structure, so every column set below must exist
                ' in the type table, plus the "type" column added above.
                dr = dtTmp.NewRow()
                dr("Id") = drT(CONST_FLDNOMBRE)
                dr("name") = drT("name")
                ' Both type names are joined into one display value, for example "A" and "B"
                ' become "A (B)".
                dr("TipoComprobante") = String.Format("{0} ({1})", drT("TipoComprobante1"), drT("TipoComprobante2"))
                dr("NombreReporte") = drT("NombreReporte")
                dr("rpt_desc") = drT("rpt_desc")
                dr("template") = drT("template")
                dr("type") = "DRPlantillaImpresion"
                dr("IdTipoComrobante") = drT("Id")
                dr("TipoComprobante1") = drT("TipoComprobante1")
                dtTmp.Rows.Add(dr)
            Next
            ' The filter leaves only the appended template rows visible in the grid. The copied
            ' type rows stay in the table but are hidden.
            dtTmp.DefaultView.RowFilter = "[type]='DRPlantillaImpresion'"
            GridControl1.DataSource = dtTmp
        Catch ex As Exception
            ' Binding errors are shown and not rethrown, so the Activated handler continues.
            MessageBox.Show(String.Format(MSG_BINDING_OBJECT, ex.Message))
        End Try
    End Sub

End Class
