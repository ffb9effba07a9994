' Lets a user edit one mail template object and save it. On first activation, each input control
' is bound to a property of EmailTemplate, and an empty template is created when none was
' supplied. The document-type lookup is filled from dtOperationsType, or from
' CLS_TipoComprobanteBAL when that table is empty. Saving commits the bindings into the template,
' checks required inputs, passes the template to CLS_MailTemplateBAL.Save and closes with
' DialogResult.OK.
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Structures
Imports LORVAVEX.MINETRA
Public Class xFEC250011
    Inherits MinetraGeneralXtraForm

    ''' <summary>
    ''' Callers may set this to edit an existing template; bindings write user edits straight into
    ''' this object.
    ''' </summary>
    Public Property EmailTemplate As CLS_MailTemplateInfo
    ''' <summary>
    ''' Supplying this table skips the lookup query during activation; it needs Nombre and PKID
    ''' columns.
    ''' </summary>
    Public Property dtOperationsType() As DataTable
    ''' <summary>
    ''' Clearing bStart keeps this setup from repeating on later activations, where a second
    ''' DataBindings.Add on the same property would throw. bEnableEvents blocks re-entry and is
    ''' restored in Finally even after an error.
    ''' </summary>
    Private Sub frmEmployees_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Cursor = Cursors.WaitCursor
                Text = sCGet_TextoAyuda()
                StatusMinetraXtraStatusBar.FormName = Me.Name
                Try
                    If EmailTemplate Is Nothing Then
                        EmailTemplate = New CLS_MailTemplateInfo
                    End If
                    LookUpSerie.DataBindings.Add("EditValue", EmailTemplate, "idDocumentType")
                    txtTo.DataBindings.Add("Text", EmailTemplate, "To")
                    txtFrom.DataBindings.Add("Text", EmailTemplate, "From")
                    txtSubject.DataBindings.Add("Text", EmailTemplate, "Subject")
                    chkIsAnnulled.DataBindings.Add("Checked", EmailTemplate, "IsAnnulled")
                    chkEstado.DataBindings.Add("Checked", EmailTemplate, "Enabled")
                    txtMensaje.DataBindings.Add("BodyInnerHTML", EmailTemplate, "Body")
                    chkCorregido.DataBindings.Add("Checked", EmailTemplate, "Corrected")
                    chkDirigido.DataBindings.Add("Checked", EmailTemplate, "Directed")

                    If dtOperationsType Is Nothing Then
                        Dim oRules As New CLS_TipoComprobanteBAL
                        dtOperationsType = oRules.GetTiposComprobanteTable
                    End If
                    ' The lookup shows each row's Nombre and stores its PKID in EditValue, which
                    ' the binding above sends to idDocumentType.
                    With LookUpSerie.Properties
                        .DataSource = dtOperationsType
                        .DisplayMember = "Nombre"
                        .ValueMember = "PKID"
                    End With
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show(String.Format("Ocurrió el siguiente error: {0}", ex.Message))
                Finally
                    SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    Private Sub btnCancel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancel.ItemClick
        Me.Close()
    End Sub
    ''' <summary>
    ''' If validation fails, the form stays open with focus on the empty field; an error from Save
    ''' is shown and the form also stays open.
    ''' </summary>
    Private Sub btnAdd_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConceptosCancelar.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try
                ' Committing the bindings first makes EmailTemplate hold the current control
                ' values before it is saved, including an edit still in focus.
                BindingComplete()
                If ValidateData() Then
                    Dim oTypeOperationBAL As New CLS_MailTemplateBAL
                    oTypeOperationBAL.Save(EmailTemplate)
                    MessageBox.Show("Se guardaron los datos de la serie de forma exitosa.", "Información", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(String.Format("Ocurrió el siguiente error: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' EndCurrentEdit on each binding's manager pushes pending control values into EmailTemplate.
    ''' Any exception is reported and swallowed, so the caller still goes on to validate.
    ''' </summary>
    Private Sub BindingComplete()
        Try
            LookUpSerie.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtTo.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
            txtFrom.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
            txtSubject.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
            chkIsAnnulled.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
            chkEstado.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
            txtMensaje.DataBindings("BodyInnerHTML").BindingManagerBase.EndCurrentEdit()
            chkCorregido.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
            chkDirigido.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
            ' Reading BodyInnerHTML directly makes Body match the editor's content at save time,
            ' whatever the binding push did.
            EmailTemplate.Body = txtMensaje.BodyInnerHTML
        Catch EX As Exception
            MessageBox.Show(String.Format("Ocurrió un error satisfaciendo un requerimiento específico. {0}", EX.Message))
        End Try
    End Sub
    ''' <summary>
    ''' Checks the controls, not EmailTemplate, in this order: document type, recipient, sender,
    ''' subject. Only empty text fails, so a value of spaces passes. After an exception the function
    ''' ends without Return and yields False, so nothing is saved.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Try

            If LookUpSerie.EditValue Is Nothing Then
                MessageBox.Show("Seleccione el Tipo de Comprobante.")
                LookUpSerie.Focus()
                Return False
            End If
            If String.IsNullOrEmpty(txtTo.Text) Then
                MessageBox.Show("Ingrese el mail del destinatario.")
                txtTo.Focus()
                Return False
            End If
            If String.IsNullOrEmpty(txtFrom.Text) Then
                MessageBox.Show("Ingrese el mail del emisor.")
                txtFrom.Focus()
                Return False
            End If
            If String.IsNullOrEmpty(txtSubject.Text) Then
                MessageBox.Show("Ingrese el asunto.")
                txtSubject.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(String.Format("Ocurrió el siguiente error .:{0}", ex.Message))
        End Try
    End Function
    
    ''' <summary>
    ''' With a parent container, the new form opens modelessly as an MDI child of that parent;
    ''' otherwise it opens modally.
    ''' </summary>
    Private Sub btnPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCloseAlarm.ItemClick
        Dim frmFEC250012 As New xFEC250012()
        If Me.Parent IsNot Nothing Then
            frmFEC250012.MdiParent = Parent
            frmFEC250012.Show()
        Else
            frmFEC250012.ShowDialog()
        End If
    End Sub
   
End Class
