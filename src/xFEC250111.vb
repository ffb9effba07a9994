' Edits one mail template object and saves it through the business layer. On the form's first
' activation, each editor is bound to a property of the template, and the receipt-type lookup is
' filled from a table; the caller may supply both the template and the table beforehand. Saving
' goes through several steps: it first pushes pending edits into the template, then validates the
' controls, then saves the template and stores the returned id. After a save the form closes with
' an OK result. The inherited bEnableEvents flag blocks a second handler from running while one is
' already busy.
Option Strict On
Option Explicit On

Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports DevExpress.XtraEditors.Repository

Public Class xFEC250111

#Region "Attributes"
    ''' <summary>
    ''' Every editor binds to this object. A caller can set it to an existing template before the
    ''' form is shown; otherwise an empty one is created on first activation.
    ''' </summary>
    Private m_EmailTemplate As CLS_MailTemplateInfo
    ''' <summary>
    ''' Lookup rows for the receipt-type editor. The table is loaded from the business layer only
    ''' when the caller leaves this unset.
    ''' </summary>
    Private m_dtTipoComprobante As DataTable

    ''' <summary>
    ''' Holds the id returned by the last successful save and stays 0 until then, so a caller can
    ''' read it after an OK dialog result.
    ''' </summary>
    Public m_nIdtemplate As Integer = 0
#End Region

#Region "Public Properties"
    Public Property EmailTemplate() As CLS_MailTemplateInfo
        Get
            Return Me.m_EmailTemplate
        End Get
        Set(ByVal value As CLS_MailTemplateInfo)
            Me.m_EmailTemplate = value
        End Set
    End Property

    Public Property dtOperationsType() As DataTable
        Get
            Return Me.m_dtTipoComprobante
        End Get
        Set(ByVal value As DataTable)
            Me.m_dtTipoComprobante = value
        End Set
    End Property


#End Region

#Region "Event Handlers"
    Private Sub xFEC250111_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so bStart limits setup to the first
        ' time. Adding a second binding to the same control property would throw.
        If bStart Then
            bStart = False

            If bEnableEvents Then
                bEnableEvents = False
                Cursor = Cursors.WaitCursor
                Me.FormNameBarStaticItem.Caption = Me.Name
                Try
                    'datasource para componentes BaseEdit
                    If Me.EmailTemplate Is Nothing Then
                        Me.EmailTemplate = New CLS_MailTemplateInfo()
                    End If
                    ' The data member "ReceiptType.Code" is a nested path, so the value selected
                    ' in the lookup is written to the Code property of the template's ReceiptType.
                    Me.leReceiveType.DataBindings.Add("EditValue",
                                         EmailTemplate,
                                         "ReceiptType.Code")
                    Me.teEmailTemplateName.DataBindings.Add("Text",
                                        EmailTemplate,
                                        "TemplateName")
                    Me.teReference.DataBindings.Add("Text",
                                        EmailTemplate,
                                        "Reference")
                    Me.teSecurityKey.DataBindings.Add("Text",
                                          EmailTemplate,
                                          "SecurityKey")
                    Me.ceIvaTasa16.DataBindings.Add("Checked",
                            Me.EmailTemplate,
                            "RequiredAdvanceMoney")
                    Me.ceIvaTasaCero.DataBindings.Add("Checked",
                        Me.EmailTemplate,
                        "AdvanceMoneyOn")
                    ' The HTML editor binds through its BodyInnerHTML property; SaveChanges also
                    ' copies this value by hand.
                    Me.heBodyMessage.DataBindings.Add("BodyInnerHTML",
                        Me.EmailTemplate,
                        "Body")
                    Me.ceSavedCardPayment.DataBindings.Add("Checked",
                        Me.EmailTemplate,
                        "SavedCardPayment")
                    Me.cedPermitOnlyPrepayment.DataBindings.Add("Checked",
                        Me.EmailTemplate,
                        "PermitOnlyPrepayment")

                    If Me.dtOperationsType Is Nothing Then
                        Dim oCLS_TipoComprobanteBAL As New CLS_TipoComprobanteBAL()
                        Me.dtOperationsType = oCLS_TipoComprobanteBAL.GetTiposComprobanteTable()
                    End If

                    ' The lookup shows the txtDescripcion column and uses dtoIdTipoComprobante as
                    ' its EditValue, which the binding above then carries into ReceiptType.Code.
                    With Me.leReceiveType.Properties
                        .DataSource = Me.dtOperationsType
                        .DisplayMember = "txtDescripcion"
                        .ValueMember = "dtoIdTipoComprobante"
                    End With

                Catch ex As Exception
                    ' If setup fails, only an error is shown, and the form stays open with
                    ' whatever bindings were added before the failure.
                    MessageBox.Show(String.Format("Error al consultar los datos del Receipt Type: {0}", ex.Message))
                Finally
                    ' The finally block restores the flag and the cursor even on error; otherwise
                    ' later handlers would stay blocked.
                    SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    Private Sub bbiSave_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSave.ItemClick
        If bEnableEvents Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor
            Try
                ' This runs before validation so that pending control edits reach the template.
                ' Validation itself reads the controls, not the template.
                Me.SaveChanges()
                If CheckControlsForSave() Then
                    Dim BAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_MailTemplateBAL

                    m_nIdtemplate = BAL.Save(Me.EmailTemplate)
                    MessageBox.Show("Se ha guardado el Canal de Pago", "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' The OK result tells a modal caller that the save succeeded and that
                    ' m_nIdtemplate holds the new id.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()

                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Error al guardar el Método de Pago: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub bbiCancel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCancel.ItemClick
        ' Cancel opens the other form but leaves this one open. With no parent it runs modally;
        ' otherwise it becomes an MDI child of the parent.
        Dim oForm = New xFEC250012()
        If Me.Parent Is Nothing Then
            oForm.ShowDialog()
        Else
            oForm.MdiParent = CType(Me.Parent, Form)
            oForm.Show()
        End If
    End Sub
#End Region

#Region "Methods"
    Private Sub SaveChanges()
        Try
            ' Each EndCurrentEdit commits that control's pending value into the bound template. A
            ' value still being typed would otherwise be missed by the save.
            Me.leReceiveType.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            Me.teEmailTemplateName.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
            Me.teReference.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
            Me.teSecurityKey.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
            Me.ceIvaTasa16.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
            Me.ceIvaTasaCero.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
            Me.heBodyMessage.DataBindings("BodyInnerHTML").BindingManagerBase.EndCurrentEdit()
            Me.ceSavedCardPayment.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
            Me.cedPermitOnlyPrepayment.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()

            ' Copies the body directly as well, so the saved HTML matches the editor even if the
            ' binding did not push it.
            Me.EmailTemplate.Body = Me.heBodyMessage.BodyInnerHTML

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al asignar los datos desde Pantalla al Objeto a guardar: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure, which shows a message,
    ''' focuses that control and returns False. For example, if both the name and the reference are
    ''' empty, only the name message appears.
    ''' </summary>
    Private Function CheckControlsForSave() As Boolean
        Try
            If Me.leReceiveType.EditValue Is Nothing Then
                MessageBox.Show("Debe de seleccionar un comprobante valido")
                Me.leReceiveType.Focus()
                Return False
            End If
            If String.IsNullOrEmpty(Me.teEmailTemplateName.Text) Then
                MessageBox.Show("Debe de Ingresar el nombre de la plantilla de correo")
                Me.teEmailTemplateName.Focus()
                Return False
            End If
            If String.IsNullOrEmpty(Me.teReference.Text) Then
                MessageBox.Show("Debe de ingresar la clave de seguridad")
                Me.teReference.Focus()
                Return False
            End If
            ' Beyond being non-empty, the reference must also pass this email-format check.
            If Not LORVAVEX.PROCNASA.BusinessLayer.CLS_Email.IsValidEmailAddress(Me.teReference.Text) Then
                MessageBox.Show("El formato del correo electrónico no es válido")
                Me.teReference.Focus()
                Return False
            End If
            If String.IsNullOrEmpty(Me.teSecurityKey.Text) Then
                MessageBox.Show("Debe de ingresar la referencia del correo electrónico ")
                Me.teSecurityKey.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al validar los datos: {0}", ex.Message))
            Return False
        End Try
    End Function

#End Region
End Class
