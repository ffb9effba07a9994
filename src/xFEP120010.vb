' Shows a receipt's XML in an embedded browser and posts that XML to a receiving web service,
' keeping the service's reply on the receipt. The caller sets Comprobante before the form loads.
' Load copies its XML into strXml and its stored reply into the memo, then renders the XML. One
' toolbar item opens xFEP130010, which may replace strXml. The other sends strXml to a production
' or test proxy chosen by TipoRespuesta, parses the reply and saves the receipt through
' CLS_ComprobanteBAL, while the inherited bEnableEvents flag blocks other handlers until it
' finishes.
Imports System.IO
Imports System.ServiceModel
Imports System.Xml
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.PROCNASA.BusinessLayer

Public Class xFEP120010
    Inherits WinForms.eBookGeneralRibbonForm

#Region "Propiedades"

#Region "Propiedades Privadas"

    ''' <summary>
    ''' Working copy of the receipt XML. Rendering, editing and sending all use it, so XML changed
    ''' through xFEP130010 is what gets sent.
    ''' </summary>
    Private strXml As String

#End Region

#Region "Propiedades Públicas"

    ''' <summary>
    ''' The caller must set this before the form is shown. Load reads it once, and the send handler
    ''' updates and saves it.
    ''' </summary>
    Public Property Comprobante As CLS_ComprobanteInfo

#End Region

#End Region

#Region "Formularios"

    Private Sub xFEP120010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' bStart makes the load logic run only once per form instance.
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Me.Text = GetApplicationName()
                FormNameBarStaticItem.Caption = Me.Name
                Me.Cursor = Cursors.WaitCursor
                Try
                    If Comprobante IsNot Nothing Then
                        Me.strXml = Comprobante.CFDXML
                        Me.Memo_RespuestaReceptor.Text = Comprobante.ReceptorResponse
                        DisplayInBrowser()
                    Else
                        MessageBox.Show("Can")
                    End If
                Catch ex As Exception
                    CLS_EventLog.WriteToEventLog(String.Format("Exc: {0}", ex.Message), GetApplicationName(), EventLogEntryType.Error, "10006")
                    MessageBox.Show(ex.Message)
                Finally
                    ' The Finally block resets the cursor and re-enables events even when loading
                    ' throws, so later handlers are not locked out.
                    SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default
                    bEnableEvents = True
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' The memo is cleared first, so a failed call never leaves an earlier reply on screen.
    ''' </summary>
    Private Sub BarMgr_Actualizar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarMgr_Actualizar.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                If IsReadyForAction() Then
                    Me.Memo_RespuestaReceptor.Text = String.Empty
                    SetProgramMessage("Enviar respuesta al Proveedor...")
                    ' Only the text "PRODUCCIÓN" selects the production proxy, ignoring case and
                    ' surrounding spaces. A null value or any other text goes to the test proxy.
                    If TipoRespuesta.EditValue IsNot Nothing AndAlso TipoRespuesta.EditValue.ToString.Trim.ToUpper = "PRODUCCIÓN" Then
                        Dim wseMe As New WsSorianaProduccion.wseDocRecibo
                        SetProgramMessage("Enviando información al proveedor...")
                        Me.Memo_RespuestaReceptor.Text = wseMe.RecibeCFD(Me.strXml)
                    Else
                        Dim wseMe As New WsSorianaTest.wseDocRecibo
                        SetProgramMessage("Enviando información al proveedor...")
                        Me.Memo_RespuestaReceptor.Text = wseMe.RecibeCFD(Me.strXml)
                    End If
                    Dim strErrorCode As String = String.Empty

                    SetProgramMessage("Buscando errores...")
                    ' With an empty reply the receipt is not saved and the user is only warned.
                    If String.IsNullOrEmpty(Me.Memo_RespuestaReceptor.Text) = False Then
                        Dim xRespuesta As New XmlDocument
                        xRespuesta.LoadXml(Me.Memo_RespuestaReceptor.Text.Trim)
                        ' Each reply overwrites order.xml in the application's startup folder.
                        xRespuesta.Save(Path.Combine(Application.StartupPath, "order.xml"))
                        ' The root element's codigo attribute decides the branch. If the attribute
                        ' is absent, GetNamedItem returns Nothing, and the resulting exception is
                        ' reported by the Catch below.
                        If xRespuesta.DocumentElement.Attributes.GetNamedItem("codigo").InnerText.Trim.ToUpper = "".Trim.ToUpper Then
                            ' In this branch IsSent is set and the receipt saved. The form then
                            ' closes with OK so the caller can tell the send went through.
                            Me.Comprobante.IsSent = True
                            Me.Comprobante.ReceptorResponse = Me.Memo_RespuestaReceptor.Text.Trim
                            Dim BalCfd As New CLS_ComprobanteBAL
                            BalCfd.Save(Me.Comprobante, DateTime.MinValue)
                            MessageBox.Show("El mensaje fue recepcionado satisfactoriamente", "Satisfactorio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        Else
                            ' In this branch the reply is still stored and saved, but IsSent is
                            ' left as it was.
                            Me.Comprobante.ReceptorResponse = Me.Memo_RespuestaReceptor.Text.Trim
                            Dim BalCfd As New CLS_ComprobanteBAL
                            BalCfd.Save(Me.Comprobante, DateTime.MinValue)
                            ' The path is relative to the root element. A missing node leaves
                            ' strErrorCode empty in the message.
                            Dim node As XmlNode = xRespuesta.DocumentElement.SelectSingleNode("datEnviaJsonCfd/descripcionErrorD")
                            If node IsNot Nothing AndAlso String.IsNullOrEmpty(node.InnerText) = False Then
                                strErrorCode = node.InnerText
                            End If
                            MessageBox.Show(String.Format("Error: {0}." & vbCrLf & "Folio de Error: {1}", "CodigoError", strErrorCode), "Envío de Mensajes a Proveedor", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    Else
                        MessageBox.Show("El mensaje enviado al Proveedor no fue recepcionado, favor de verificar.")
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("Al enviar el Comprobante al Proveedor. Detalles: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    Private Sub BarMgr_Enviar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarMgr_Enviar.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Using disposes the dialog. strXml is replaced and re-rendered only when the
                ' dialog returns OK.
                Using fep12001 As New xFEP130010
                    With fep12001
                        .XMLData = Me.strXml
                        If .ShowDialog = DialogResult.OK Then
                            Me.strXml = .XMLData
                            DisplayInBrowser()
                        End If
                    End With
                End Using
            Catch ex As Exception
                MessageBox.Show(String.Format("Al actualizar la representación impresa del comprobante desde la fuente XML original. Detalles: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

#End Region

#Region "Núcleo Funcional"

    Private Function IsReadyForAction() As Boolean
        Try
            ' The only readiness check is that some XML text exists.
            If String.IsNullOrEmpty(Me.strXml) Then
                MessageBox.Show("No existe contenido XML en bruto.")
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("Al validar sí es posible realizar la acción. Detalles: {0}", ex.Message))
        End Try
    End Function

    Private Sub DisplayInBrowser()
        Try
            Dim xmlDoc As New XmlDocument
            ' Parsing first means malformed XML is reported before any file is written. The
            ' browser shows the saved copy.
            xmlDoc.LoadXml(Me.strXml.Trim)
            ' The temp folder is created on demand so Save does not fail on a fresh install.
            If Directory.Exists(gSystemConfig.TempDirectory) = False Then
                Directory.CreateDirectory(gSystemConfig.TempDirectory)
            End If
            ' A random file name gives each render a new file rather than overwriting one the
            ' browser may still have open.
            Dim docSpec As String = Path.GetRandomFileName
            docSpec = Path.Combine(gSystemConfig.TempDirectory, docSpec)
            xmlDoc.Save(docSpec)
            Me.WebBrowser_Main.Navigate(docSpec)
        Catch Ex As Exception
            MessageBox.Show(String.Format("Al desplegar el comprobante. Detalles: {0}", Ex.Message))
        End Try
    End Sub

#End Region

End Class
