' Collects a change-capture request on a Windows form. The issuer RFC, business name, license
' serial and project code are loaded from the company record and configuration, and the user types
' the contact, phone, email and distributor. On save, the fields are validated and the user
' confirms, then a CLS_CapturaCambioV33INFO is filled and passed to SendInfo. Capturado is cleared
' on activation and set after sending, and it decides whether closing asks before the input is
' discarded.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.PROCNASA.[GLOBAL]
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports LORVAVEX.PROCNASA.BusinessLayer
Public Class xFEC113010

    Dim msgError As String = String.Empty

    Property Capturado() As Boolean

    Property CapturaInfo() As CLS_CapturaCambioV33INFO

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, leaving its message in
    ''' msgError for the save handler. If both the name and the email are empty, only the name
    ''' message is reported. The phone is not checked.
    ''' </summary>
    Public Function ValidaCampos() As Boolean
        If String.IsNullOrEmpty(txtNombreContacto.Text) Then
            msgError = "Debe teclear el nombre de la persona que realizó la petición."
            Return False
        ElseIf String.IsNullOrEmpty(txtCorreo.Text) Then
            msgError = "Debe indicar el correo electrónico para obtener respuesta."
            Return False
        ElseIf CLS_Email.IsValidEmailAddress(txtCorreo.Text) = False Then
            msgError = "Debe indicar una dirección de correo electrónico válida."
            Return False
        ElseIf String.IsNullOrEmpty(txtDistribuidor.Text) Then
            msgError = "Debe indicar el nombre del distribuidor o área que entrega licencia."
            Return False
        Else
            Return True
        End If
    End Function

    Public Sub LoadGenerales()
        Dim cia As New CLS_CompaniaBAL
        Dim info As New CLS_CompaniaInfo
        info = cia.GetCompaniaInfo
        txt_RfcEmisor.Text = info.Rfc
        txt_RazonSocial.Text = info.RazonSocial

        txtLicenciaSerial.Text = CONFIG.LicenseSerial
        txtIdProyecto.Text = CONFIG.ProjectCode
    End Sub

    ''' <summary>
    ''' Runs on every activation, not only the first, so the loaded fields are refreshed and the
    ''' captured flag is cleared each time.
    ''' </summary>
    Private Sub xFEC113010_Activeted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        FormNameBarStaticItem.Caption = Me.Name
        Capturado = False
        LoadGenerales()
    End Sub

    Private Sub btnGuardar_ItemClick1(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGuardar.ItemClick
        ' This check must run first because only ValidaCampos sets msgError.
        If ValidaCampos() = False Then
            MessageBox.Show(String.Format("Error del Usuario [{0}]." & vbNewLine & "{1}", vbNewLine, msgError), "Manejador de Errores", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim result As DialogResult = MessageBox.Show("¿Esta usted seguro de continuar?" & vbNewLine & "Recuerde que al aceptar, se creará un registro de captura de cambios." _
                                   , "Capturador de Cambios", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = Windows.Forms.DialogResult.Yes Then

            ' Each save builds a new info object. User-typed fields go through sqlEscape, while
            ' loaded and configuration values are copied as they are.
            CapturaInfo = New CLS_CapturaCambioV33INFO
            CapturaInfo.RFC = txt_RfcEmisor.Text
            CapturaInfo.Nombre = txt_RazonSocial.Text
            CapturaInfo.NombreContacto = sqlEscape(txtNombreContacto.Text)
            CapturaInfo.Telefono = sqlEscape(txtTelefono.Text)
            CapturaInfo.Correo = sqlEscape(txtCorreo.Text)
            CapturaInfo.Distribuidor = sqlEscape(txtDistribuidor.Text)
            CapturaInfo.IdLicencia = CONFIG.LicenseCode
            CapturaInfo.Licencia = txtLicenciaSerial.Text
            CapturaInfo.IdProyecto = txtIdProyecto.Text
            CapturaInfo.Usuario = gUsuario.Iniciales
            CapturaInfo.Mensaje = "Inserción simulada para el Capturador de Cambios V3"
            Call New CoreFoundation.CHK_NET.CLS_CapturaCambioV33BAL().SendInfo(CapturaInfo)
            ' Set before Close so the closing handler skips its discard prompt.
            _Capturado = True
            Me.Close()
        End If

    End Sub

    Private Sub xFEC113010_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Any close without a completed save asks first. Answering No cancels the close and keeps
        ' the input.
        If _Capturado = False Then
            Dim result As DialogResult = MessageBox.Show(String.Format("Al salir, la información capturada se perderá." & vbNewLine & "¿Está usted seguro(a) de salir sin capturar?", vbNewLine) _
                                 , "Capturador de Cambios", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
            e.Cancel = False
        End If

    End Sub
End Class
