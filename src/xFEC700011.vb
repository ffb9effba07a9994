' Edits one record of the FEC700011 book through a form whose controls are data-bound to the
' header table of a book document. On first activation it builds the document, sets column
' defaults, either adds a blank row or loads the existing record, binds each control to a column
' and fills the lookup lists. Saving first pushes pending control edits into the table, then
' validates three fields, saves the document and uploads or deletes the XML attachment keyed by
' the saved header id. Guarded handlers share the bEnableEvents flag: each one runs only while it
' is True, clears it for the duration of its work and restores it in Finally.
Imports System.IO
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.WinForms.eBook

Public Class xFEC700011

    ''' <summary>
    ''' Supplies the client catalog, both when the form is first activated and again after the
    ''' receptor form closes.
    ''' </summary>
    Private oClienteBal As New CLS_ClienteBAL
    ''' <summary>
    ''' Data source for the F4 client help in ayudaF4x; it is replaced whenever btnReceptor_Click
    ''' reloads the catalog.
    ''' </summary>
    Private dtCatalogoCliente As DataTable
    ''' <summary>
    ''' Created in Form_Activated and Nothing before then; saving reads HDRId from it, and the
    ''' attachment actions read HDRId from the first row of its dtEnc.
    ''' </summary>
    Private oBookDoc As CLS_Book_Document
    ''' <summary>
    ''' Besides choosing between creating and modifying, a positive value is required for the F9/F10
    ''' attachment actions and for deleting a stored attachment when the file field is cleared on
    ''' save.
    ''' </summary>
    Private m_AddendaId As Integer

    ''' <summary>
    ''' Identifica el documento que se va a modificar/crear
    ''' </summary>
    ''' <value>Si el valor es cero el documento se va a crear; de lo contrario se modificará el documento.</value>
    Public Property AddendaId() As Integer
        Get
            Return m_AddendaId
        End Get
        Set(ByVal value As Integer)
            m_AddendaId = value
        End Set
    End Property

    ''' <summary>
    ''' Activated fires every time the form regains focus, so bStart limits the setup to the first
    ''' activation. The document must exist before the bindings because they all target its dtEnc,
    ''' and CargarTipoComprobante runs last because it reads the Tag that the txt_xml binding fills.
    ''' </summary>
    Private Sub Form_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                FormNameBarStaticItem.Caption = Me.Name
                txtCliente.Focus()
                Try
                    Dim oBookInfo As CLS_BookInfo = New CLS_Book().GetBook("FEC700011")
                    oBookDoc = New CLS_Book_Document(oBookInfo)
                    ' These defaults apply to the row added below, so the bound lookups and check
                    ' boxes receive 0 or False rather than DBNull for a new record.
                    oBookDoc.dtEnc.Columns("fec700_tiposCFD").DefaultValue = 0
                    oBookDoc.dtEnc.Columns("fec700_conTraslado").DefaultValue = 0
                    oBookDoc.dtEnc.Columns("fec700_autoCompletarOrdenesCompra").DefaultValue = 0
                    oBookDoc.dtEnc.Columns("fec700_borraCFD").DefaultValue = False
                    ' Zero adds one blank row to edit; any other value loads the existing record
                    ' through SetNumDocto.
                    If Me.AddendaId = 0 Then
                        oBookDoc.dtEnc.Rows.Add(oBookDoc.dtEnc.NewRow)
                    Else
                        oBookDoc.SetNumDocto(Me.AddendaId)
                    End If

                    ' Each binding copies values between a control property and a column of the
                    ' current dtEnc row; control edits reach the row only when TerminarEdicion
                    ' ends the edit.
                    txtCliente.DataBindings.Add("text", oBookDoc.dtEnc, "TAXID")
                    txtRFC_Cliente.DataBindings.Add("text", oBookDoc.dtEnc, "CUSTNMBR")
                    bteTipoComprobante.DataBindings.Add("Tag", oBookDoc.dtEnc, "txt_xml")
                    btnArchivoXml.DataBindings.Add("text", oBookDoc.dtEnc, "fec700_nombre_local")
                    cboAddenda.DataBindings.Add("EditValue", oBookDoc.dtEnc, "fec700_addendas")
                    bteNombreCli.DataBindings.Add("EditValue", oBookDoc.dtEnc, "fec700_tiposCFD")
                    cboTipoComprobante.DataBindings.Add("EditValue", oBookDoc.dtEnc, "fec700_conTraslado")
                    chkAutoCompletar.DataBindings.Add("Checked", oBookDoc.dtEnc, "fec700_autoCompletarOrdenesCompra")
                    chkBorraCFD.DataBindings.Add("Checked", oBookDoc.dtEnc, "fec700_borraCFD")

                    ' Loads the lookup sources: the client catalog for F4 help, the simple report
                    ' list (Descripcion shown, Id stored) for bteNombreCli, and the dataset header
                    ' table (Nombre shown, Id stored) for cboAddenda.
                    dtCatalogoCliente = oClienteBal.GetCatalogoDeClientes
                    Dim dtTipoComprobante As New DataTable
                    dtTipoComprobante = New CLS_Book().GetBookSimpleReport
                    bteNombreCli.Properties.DataSource = dtTipoComprobante
                    bteNombreCli.Properties.DisplayMember = "Descripcion"
                    bteNombreCli.Properties.ValueMember = "Id"

                    Dim oBookDataSet As New CLS_BookDataset(String.Empty, String.Empty)
                    cboAddenda.Properties.DataSource = oBookDataSet.HeaderTable
                    cboAddenda.Properties.DisplayMember = "Nombre"
                    cboAddenda.Properties.ValueMember = "Id"
                    CargarTipoComprobante()
                Catch ex As Exception
                    MessageBox.Show(String.Format("Error al cargar el formulario del libro. {0}", ex.Message))
                Finally
                    SetProgramMessage("Elija las opciones de configuración para continuar...")
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Save action, with a fixed order: commit control edits into the row, validate, save the
    ''' document, then handle the attachment with the id that the save produced.
    ''' </summary>
    Private Sub FindBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindBarButtonItem.ItemClick
        If bEnableEvents = True Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' This must come before Save; without it the latest control edits stay in the
                ' controls and are not written.
                TerminarEdicion()
                If moy() Then
                    oBookDoc.Save()

                    ' Read after Save; only a positive id is used as the key for uploading or
                    ' deleting the attachment.
                    Dim id As Integer = oBookDoc.HDRId
                    If id > 0 Then
                        ' Adjuntar el archivo
                        Dim oBookBal As New CLS_Book
                        Dim oFileFieldAttachmentBal As New CLS_FileFieldAttachmentBAL
                        ' moy already rejects an empty file field, so this branch is reached only
                        ' when the field holds whitespace. In that case, when editing an existing
                        ' record, the previously stored attachment is deleted.
                        If String.IsNullOrEmpty(btnArchivoXml.Text.Trim) Then
                            ' Esta vacio el campo de archivo: borrar el archivo anterior si existe
                            If Me.AddendaId > 0 Then
                                oFileFieldAttachmentBal.DeleteFile(oBookBal.GetId("FEC700011"), eConfiguracionesLibro.Folder, id, "fec700_nombre_local")
                            End If
                        Else
                            ' Uploads the local file named in the field under the book id, folder
                            ' setting, header id and column name, tagged with the current user's
                            ' initials.
                            oFileFieldAttachmentBal.UploadFile(oBookBal.GetId("FEC700011"), eConfiguracionesLibro.Folder, id, "fec700_nombre_local", LORVAVEX.EVRERA.[GLOBAL].gUsuario.Iniciales, btnArchivoXml.Text.Trim)
                        End If
                    End If

                    MessageBox.Show("El  libro se guardo con exito!", "Libro: FEC700011", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The caller sees OK only after a successful save. A failed validation returns
                    ' before this point and leaves the form open.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("No se pudo guardar el libro. {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick an XML file. The chosen path lands in btnArchivoXml.Text, which is bound
    ''' to fec700_nombre_local and is uploaded on save.
    ''' </summary>
    Private Sub btnArchivoXml_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnArchivoXml.ButtonClick
        If bEnableEvents = True Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                Dim sSource As String = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_FileAccess.PerformOpenFileDialog("Seleccione el archivo para adjuntar", "XML (Archivos XML (*.XML)|*.xml|All files (*.*)|*.*", "fec700 ({0}).xml")
                If Not String.IsNullOrEmpty(sSource) Then
                    ' A path is accepted only if the file exists at that moment; otherwise the
                    ' field keeps its previous text.
                    If File.Exists(sSource) Then
                        btnArchivoXml.Text = sSource
                    Else
                        MessageBox.Show("No se encontro el archivo especificado!!")
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("El archivo no pudo cerrarse. {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the other book's form modally, then reloads the client catalog after it closes so that
    ''' records added there appear in the next F4 help.
    ''' </summary>
    Private Sub btnReceptor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReceptor.Click
        Using xFECPROV As New xEBC110014
            Dim oBook As New CLS_Book
            xFECPROV.BookId = oBook.GetId("EBC110014")
            xFECPROV.ShowDialog()
            dtCatalogoCliente = oClienteBal.GetCatalogoDeClientes
        End Using
    End Sub

    Private Sub txtCliente_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.DoubleClick
        ayudaF4x()
    End Sub

    ''' <summary>
    ''' F4 opens the client help; Enter and Tab both move focus to the second client field.
    ''' </summary>
    Private Sub txtCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        If e.KeyCode = Keys.F4 Then
            ayudaF4x()
        ElseIf e.KeyCode = Keys.Enter Then
            txtRFC_Cliente.Focus()
        ElseIf e.KeyCode = Keys.Tab Then
            txtRFC_Cliente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each new selection in bteNombreCli loads its help table as the source for
    ''' cboTipoComprobante. A value of 0 or a missing table clears that source and refreshes the
    ''' displayed value.
    ''' </summary>
    Private Sub bteNombreCli_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bteNombreCli.EditValueChanged
        Dim dtAddendas As New DataTable
        dtAddendas = CLS_View.GetSimpleHelpTable(Me.bteNombreCli.EditValue)
        If Me.bteNombreCli.EditValue > 0 AndAlso dtAddendas IsNot Nothing Then
            ' The source is replaced only when the first cell of the first row holds a value.
            If Not IsDBNull(dtAddendas.Rows(0).Item(0)) Then
                cboTipoComprobante.Properties.DataSource = dtAddendas
                cboTipoComprobante.Properties.DisplayMember = "Num_Documento"
                cboTipoComprobante.Properties.ValueMember = "Id"
                cboTipoComprobante.Hide()
            End If
        Else
            cboTipoComprobante.Properties.DataSource = Nothing
            cboTipoComprobante.RefreshEditValue()
        End If
    End Sub

    ''' <summary>
    ''' F9 opens the stored attachment and F10 saves a copy of it. Other keys still pass through the
    ''' guard but do nothing.
    ''' </summary>
    Private Sub btnArchivoXml_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnArchivoXml.KeyDown
        If bEnableEvents = True Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If e.KeyCode = Keys.F9 Then
                    AbrirArchivoAdjunto()
                ElseIf e.KeyCode = Keys.F10 Then
                    GuardarArchivoAdjunto()
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("El archivo no pudo cerrarse. {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub txtCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.Click
        SetProgramMessage("Elija las opciones de configuración para continuar...")
    End Sub

    Private Sub txtCliente_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.Leave
        SetProgramMessage(String.Empty)
    End Sub

    ''' <summary>
    ''' The click and enter handlers show the same F9/F10 hint; the leave handler clears it.
    ''' </summary>
    Private Sub btnArchivoXml_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArchivoXml.Click
        SetProgramMessage("Presione las teclas F9 para buscar el archivo origen ó F10 para proporcionar el archivo original")
    End Sub

    Private Sub btnArchivoXml_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArchivoXml.Leave
        SetProgramMessage(String.Empty)
    End Sub

    Private Sub btnArchivoXml_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArchivoXml.Enter
        SetProgramMessage("Presione las teclas F9 para buscar el archivo origen ó F10 para proporcionar el archivo original")
    End Sub

    Private Sub txtCliente_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.Enter
        SetProgramMessage("Elija las opciones de configuración para continuar...")
    End Sub

    ''' <summary>
    ''' When focus leaves the addenda combo with text in it, the user confirms the choice, its
    ''' structure is verified, the description list is reloaded and bteNombreCli shows the name of
    ''' the book the verification returned.
    ''' </summary>
    Private Sub cboAddenda_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAddenda.Leave
        Try
            Dim sAddenda As String = cboAddenda.Text
            Dim blSalir As Boolean = False
            Dim id As Integer

            Dim oBookBal As New CLS_Book

            Dim oBookStruct As CLS_BookStructure = Nothing

            If Not String.IsNullOrEmpty(sAddenda) Then

                If (MessageBox.Show(String.Format("¿Confirma usted el uso de la addenda: {0}?", sAddenda), String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then

                    ' The combo's text selects the structure provider. Text that matches no Case
                    ' leaves oBookStruct as Nothing, and that is still passed to VerifyBookStruct.
                    Select Case sAddenda
                        Case "fec1000003"
                            oBookStruct = Facturak.BusinessLayer.Addendas.CLS_AddendaSorianaBAL.GetBookStructure(Pf.gCveModulo)
                        Case "fec1100002"
                            oBookStruct = Facturak.BusinessLayer.Addendas.CLS_AddendaAHMSABAL.GetBookStructure(Pf.gCveModulo)
                        Case "fec1000002"
                            oBookStruct = Facturak.BusinessLayer.Addendas.CLS_AddendaOxxoBAL.GetBookStructure(Pf.gCveModulo)
                        Case "fec1000001"
                            oBookStruct = Facturak.BusinessLayer.Addendas.CLS_AddendaComexBAL.GetBookStructure(Pf.gCveModulo)
                        Case "fec1100001"
                            oBookStruct = Facturak.BusinessLayer.Addendas.CLS_AddendaVolkswagenBAL.GetBookStructure(Pf.gCveModulo)
                        Case "fec300001"
                            oBookStruct = Facturak.BusinessLayer.Addendas.CLS_AddendaSupernetoBAL.GetBookStructure(Pf.gCveModulo)
                        Case "fec800001"
                            oBookStruct = Facturak.BusinessLayer.Addendas.CLS_AddendaQualitasBAL.GetBookStructure(Pf.gCveModulo)
                        Case "fec400001"
                            oBookStruct = Facturak.BusinessLayer.Addendas.CLS_AddendaArcelorMittalBAL.GetBookStructure(Pf.gCveModulo)
                        Case "fec600001"
                            oBookStruct = Facturak.BusinessLayer.Addendas.CLS_AddendaCoppelBAL.GetBookStructure(Pf.gCveModulo)
                        Case "fec700001"
                            oBookStruct = Facturak.BusinessLayer.Addendas.CLS_AddendaLiverpoolBAL.GetBookStructure(Pf.gCveModulo)
                    End Select

                    id = oBookBal.VerifyBookStruct(oBookStruct, blSalir)
                    MessageBox.Show(String.Format("Ha elegido como libro: {0}", sAddenda), "Libro: FEC700011", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' The list is reloaded before the name is set, so bteNombreCli is resolved
                    ' against a fresh list.
                    GetListDescription()

                    bteNombreCli.Text = oBookBal.GetBookName(id)

                Else
                    ' Answering No only shows this prompt; the text stays in the combo.
                    MessageBox.Show("Elija una addenda por favor")
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió una excepción al cargar las addendas. {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Wraps MostrarAyuda so that its exceptions, such as a missing help record, become a message
    ''' box. The double-click and F4 handlers call it directly.
    ''' </summary>
    Private Sub bteTipoComprobante_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles bteTipoComprobante.ButtonClick
        If bEnableEvents = True Then
            bEnableEvents = False
            Try
                MostrarAyuda(sender)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

    Private Sub bteTipoComprobante_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles bteTipoComprobante.DoubleClick
        MostrarAyuda(sender)
    End Sub

    Private Sub bteTipoComprobante_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bteTipoComprobante.Enter
        Dim sMsg As String = "Presione la tecla F4 para elegir una addenda ó Escriba el número de addenda (ejemplo: 30 dígitos)."
        SetProgramMessage(sMsg)
    End Sub

    Private Sub bteTipoComprobante_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bteTipoComprobante.KeyDown
        If e.KeyCode = Keys.F4 Then
            MostrarAyuda(sender)
        End If
    End Sub

    Private Sub bteTipoComprobante_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bteTipoComprobante.Leave
        SetProgramMessage(String.Empty)
    End Sub

    ''' <summary>
    ''' Any change to chkBorraCFD first resets the dependent fields. Checked fills the client fields
    ''' from the company data and disables the addenda-related controls. Unchecked clears the client
    ''' fields and re-enables those controls.
    ''' </summary>
    Private Sub chkAutorizarProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBorraCFD.CheckedChanged
        Try
            bteTipoComprobante.Text = String.Empty
            cboAddenda.Text = String.Empty
            bteNombreCli.Text = 0
            cboTipoComprobante.Text = String.Empty
            chkAutoCompletar.Checked = False

            If chkBorraCFD.Checked Then
                ' The company Rfc goes into txtCliente and RazonSocial into txtRFC_Cliente, the
                ' same pairing ayudaF4x uses for TAXID and CUSTNMBR.
                Dim oCompaniaInfo As CLS_CompaniaInfo = New CLS_CompaniaBAL().GetCompaniaInfo
                txtCliente.Text = oCompaniaInfo.Rfc
                txtRFC_Cliente.Text = oCompaniaInfo.RazonSocial
                btnReceptor.Enabled = False
                cboAddenda.Enabled = False
                bteNombreCli.Enabled = False
                cboTipoComprobante.Enabled = False
                chkAutoCompletar.Enabled = False

            Else
                txtCliente.Text = String.Empty
                txtRFC_Cliente.Text = String.Empty
                txtCliente.Focus()
                btnReceptor.Enabled = True
                bteTipoComprobante.Enabled = True
                cboAddenda.Enabled = True
                bteNombreCli.Enabled = True
                cboTipoComprobante.Enabled = True
                chkAutoCompletar.Enabled = True

            End If

        Catch ex As Exception
            MessageBox.Show("Ocurrió un error al intentar conectarse en el sistema." & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the control values back into the current dtEnc row before saving. DBNull edit values
    ''' are first replaced with 0 so that those columns commit as 0.
    ''' </summary>
    Private Sub TerminarEdicion()

        Try
            If IsDBNull(cboAddenda.EditValue) Then
                cboAddenda.Properties.ValueMember = 0
                cboAddenda.EditValue = 0
            End If
            If IsDBNull(bteNombreCli.EditValue) Then
                bteNombreCli.Properties.ValueMember = 0
                bteNombreCli.EditValue = 0
            End If
            If IsDBNull(cboTipoComprobante.EditValue) Then
                cboTipoComprobante.EditValue = 0
            End If

            ' EndCurrentEdit on a binding's manager commits the pending edit of the current row it
            ' manages.
            txtCliente.DataBindings("text").BindingManagerBase.EndCurrentEdit()
            txtRFC_Cliente.DataBindings("text").BindingManagerBase.EndCurrentEdit()
            bteTipoComprobante.DataBindings("Tag").BindingManagerBase.EndCurrentEdit()
            btnArchivoXml.DataBindings("text").BindingManagerBase.EndCurrentEdit()

            cboAddenda.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            bteNombreCli.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            cboTipoComprobante.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()

            chkAutoCompletar.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió el siguiente error al terminar la edición del documento.{0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Checks three fields in order. The first empty one gets a message and focus, and the function
    ''' returns False. Whitespace-only text passes. If an exception is caught, the function falls
    ''' through and returns False, the Boolean default.
    ''' </summary>
    Private Function moy() As Boolean

        Try
            If String.IsNullOrEmpty(txtCliente.Text) Then
                MessageBox.Show("Elija un Cliente por favor.")
                txtCliente.Focus()
                Return False
            End If
            If String.IsNullOrEmpty(txtRFC_Cliente.Text) Then
                MessageBox.Show("Elija el RFC del Cliente por favor.")
                txtRFC_Cliente.Focus()
                Return False
            End If
            If String.IsNullOrEmpty(btnArchivoXml.Text) Then
                MessageBox.Show("El documento no tiene el Numero de FEC por favor seleccione el Documento.")
                btnArchivoXml.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió la siguiente excepción al validar: {0}", ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' Opens the selection help over dtCatalogoCliente. A Nothing result, for example on cancel,
    ''' leaves both fields unchanged; otherwise both fields get the trimmed TAXID and CUSTNMBR of
    ''' the chosen row.
    ''' </summary>
    Private Sub ayudaF4x()
        Try
            Dim row As DataRow = LORVAVEX.PROCNASA.Funciones.ayudaF4x_(dtCatalogoCliente, String.Empty, "Elija el cliente habitual de este libro", "CoreFoundation", "Id", "TAXID", "Nombre", "CUSTNMBR", "Primaria", "CUSTNMBR", "Cliente")
            If Not IsNothing(row) Then
                txtCliente.Text = row("TAXID").ToString.Trim
                txtRFC_Cliente.Text = row("CUSTNMBR").ToString.Trim
            End If
        Catch ex As Exception
            MessageBox.Show("Ocurrió el siguiente error al intentar elegir a las clientes: " & ex.Message, "Clientes")
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the stored attachment of an existing record into the work folder under a
    ''' time-prefixed name, then starts that file as a process. Nothing happens for a new record or
    ''' when no file name is stored.
    ''' </summary>
    Private Sub AbrirArchivoAdjunto()
        Try
            SetProgramMessage("Cargando al cliente...")

            If Me.AddendaId > 0 Then
                Dim id As Integer = oBookDoc.dtEnc.Rows(0)("HDRId")

                If id > 0 Then
                    Dim filename As String
                    Dim oBookBal As New CLS_Book
                    Dim oFileFieldAttachmentBal As New CLS_FileFieldAttachmentBAL
                    Dim sBookName As String = oFileFieldAttachmentBal.GetFileName(oBookBal.GetId("FEC700011"), eConfiguracionesLibro.Folder, id, "fec700_nombre_local")

                    If Not String.IsNullOrEmpty(sBookName) Then
                        ' The parts are concatenated without separators, so eCarpetaTrabajo must
                        ' carry its own. For example, with startup path C:\App and stored name
                        ' f.xml, the result is C:\App, then eCarpetaTrabajo, then the formatted
                        ' current time, then f.xml.
                        filename = Application.StartupPath & eCarpetaTrabajo
                        Dim pOutput As New System.IO.DirectoryInfo(filename)
                        If Not pOutput.Exists Then pOutput.Create()

                        Dim sFileDate As String = Format(Now(), eFormatoFechaArchivo2)
                        Dim sPath As String = filename & sFileDate & sBookName

                        ' A failure while fetching, writing or launching is reported here with its
                        ' raw message and does not reach the outer handler.
                        Try
                            Dim fileData() As Byte = oFileFieldAttachmentBal.GetFileData(oBookBal.GetId("FEC700011"), eConfiguracionesLibro.Folder, id, "fec700_nombre_local")
                            If Not fileData Is Nothing Then
                                LORVAVEX.PROCNASA.BusinessLayer.CLS_FileAccess.WriteFile(sPath, fileData)
                                Dim info As New ProcessStartInfo(sPath)
                                ' The file is started with the work folder as its working
                                ' directory.
                                info.WorkingDirectory = filename
                                Dim p As New Process
                                p.StartInfo = info
                                p.Start()
                            End If
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Ocurrió un error al intentar visualizar el campo." & ex.Message, "Archivo adjunto", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Saves a copy of the stored attachment of an existing record to a location the user picks,
    ''' suggesting the stored file name without its folder.
    ''' </summary>
    Private Sub GuardarArchivoAdjunto()
        Try
            SetProgramMessage("Guardando el archivo...")
            If Me.AddendaId > 0 Then
                Dim id As Integer = oBookDoc.dtEnc.Rows(0)("HDRId")
                If id > 0 Then
                    Dim oBookBal As New CLS_Book
                    Dim oFileFieldAttachmentBal As New CLS_FileFieldAttachmentBAL
                    Dim sFilename As String = oFileFieldAttachmentBal.GetFileName(oBookBal.GetId("FEC700011"), eConfiguracionesLibro.Folder, id, "fec700_nombre_local")
                    If sFilename <> String.Empty Then
                        Dim sDefaultName As String = sFilename
                        ' LastIndexOf is zero-based and Mid is one-based, hence pos + 2. For
                        ' example, in C:\d\a.xml the last backslash is at 4, and Mid(s, 6) gives
                        ' a.xml. A backslash only at position 0, or none at all, keeps the whole
                        ' name.
                        Dim pos As Integer = sFilename.LastIndexOf("\")
                        If pos > 0 Then
                            sDefaultName = New String(Mid(sFilename, pos + 2).ToCharArray)
                        End If

                        Dim file As String = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_FileAccess.PerformSaveFileDialog("Guardar el contenido original como...", "XML (Archivos XML (*.XML)|*.xml|All files (*.*)|*.*", sDefaultName)
                        ' An empty result, as when the dialog is cancelled, skips the fetch and
                        ' the write.
                        If Not String.IsNullOrEmpty(file.ToString.Trim) Then
                            ' Obtener el contenido del archivo
                            Dim fileData() As Byte = oFileFieldAttachmentBal.GetFileData(oBookBal.GetId("FEC700011"), eConfiguracionesLibro.Folder, id, "fec700_nombre_local")
                            If Not fileData Is Nothing Then LORVAVEX.PROCNASA.BusinessLayer.CLS_FileAccess.WriteFile(file, fileData)
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Ocurrió un error al intentar guardar el campo." & ex.Message, "Archivo adjunto", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds bteNombreCli to a fresh copy of the same list that Form_Activated loads, with
    ''' Descripcion shown and Id stored.
    ''' </summary>
    Private Sub GetListDescription()
        Dim dtTipoComprobante As New DataTable
        dtTipoComprobante = New CLS_Book().GetBookSimpleReport
        bteNombreCli.Properties.DataSource = dtTipoComprobante
        bteNombreCli.Properties.DisplayMember = "Descripcion"
        bteNombreCli.Properties.ValueMember = "Id"
    End Sub

    ''' <summary>
    ''' Finds the help configuration by its fixed description, takes the first match and throws if
    ''' there is none. It then opens the selection and copies the chosen row's Id into the control's
    ''' Tag and the trimmed Descripcion into EditValue. The control is late-bound, so it must expose
    ''' Tag and EditValue.
    ''' </summary>
    Private Sub MostrarAyuda(ByVal control As Object)
        Dim F4Help As New CLS_HELP
        Dim HelpInfo As New CLS_TabEstInfo
        HelpInfo.Description = "KBEESTABLEBKS"

        Dim RegistroEstablecimiento As List(Of CLS_TabEstInfo) = F4Help.FindBy(HelpInfo)
        If RegistroEstablecimiento IsNot Nothing AndAlso RegistroEstablecimiento.Count > 0 Then
            HelpInfo = RegistroEstablecimiento(0)
        Else
            Throw New Exception(String.Format("No se encontraron registros para la ayuda {0}.", "KBEESTABLEBKS"))
        End If

        Dim fila As DataRowView = New CLS_PERFORMHELP(control, HelpInfo, False, String.Empty, 0).SelectFromHelp(HelpInfo, String.Empty)

        ' A cancelled selection returns Nothing and leaves the control untouched. For
        ' bteTipoComprobante the Tag is bound to txt_xml, so the chosen Id is saved there.
        If Not fila Is Nothing Then
            control.Tag = fila("Id")
            control.EditValue = fila("Descripcion").ToString.Trim
        End If
    End Sub

    ''' <summary>
    ''' Turns the stored id in the Tag into display text. The Tag must be present, not DBNull,
    ''' numeric and nonzero: a Tag of 5 is looked up, while abc or 0 are skipped. The description is
    ''' shown only when the lookup returns an info object with an Id above 0.
    ''' </summary>
    Private Sub CargarTipoComprobante()

        If bteTipoComprobante.Tag IsNot Nothing AndAlso Not IsDBNull(bteTipoComprobante.Tag) AndAlso IsNumeric(bteTipoComprobante.Tag) AndAlso CInt(bteTipoComprobante.Tag) <> 0 Then

            Dim oTipoComprobanteInfo As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante(bteTipoComprobante.Tag)
            If oTipoComprobanteInfo IsNot Nothing AndAlso oTipoComprobanteInfo.Id > 0 Then
                bteTipoComprobante.EditValue = oTipoComprobanteInfo.Descripcion
            End If
        End If
    End Sub
End Class
