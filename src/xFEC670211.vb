' A WinForms dialog that registers the stored company as an issuer with the ECODEX web services
' and requests a certification token that it opens in the browser. On load it fills the RFC and
' company-name boxes from CLS_CompaniaBAL and locks them. The register and token buttons then read
' IsProductivo at click time to pick between two parallel method pairs. Each pair is built on
' either the Test or the Real generated service proxies. Within a pair, the methods differ only in
' proxy namespace, integrator value and base address. IsProductivo should therefore be set before
' the user clicks.
Imports System.ServiceModel
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation

''' <summary>
''' Controla el acceso a los servicios web de ECODEX.
''' </summary>
''' <remarks>
''' Controla el acceso a los servicios web ECODEX.
''' </remarks>
Public Class xFEC670211
    ''' <summary>
    ''' Si el ambiente es productivo o de pruebas.
    ''' </summary>
    ''' <value>Si el ambiente es productivo o de pruebas</value>
    ''' <returns>Si el ambiente es productivo o de pruebas</returns>
    ''' <remarks>
    ''' Si el ambiente es productivo o de pruebas.
    ''' </remarks>
    Public Property IsProductivo As Boolean
    
    ''' <summary>
    ''' Runs before the user can act, so the RFC and name boxes are filled before any register or
    ''' token call reads them.
    ''' </summary>
    Private Sub xFEC670211_Load(sender As Object, e As EventArgs) Handles Me.Load
            LoadCompania()
    End Sub

    Private Sub CmdRegistro_Click(sender As Object, e As EventArgs) Handles CmdRegistro.Click

        ' The flag is read on every click, so changing IsProductivo while the form is open
        ' switches the environment for the next request.
        If IsProductivo Then

            RegistrarProductivo()

        Else
            RegistrarPruebas()

        End If

    End Sub

    ''' <summary>
    ''' Wired to CmdAPI's Click despite the handler name; it only closes the dialog.
    ''' </summary>
    Private Sub CmdCerrar_Click(sender As Object, e As EventArgs) Handles CmdAPI.Click
        Me.Close()
    End Sub

    Private Sub LoadCompania()

        Try
            ' Disabled so the RFC and name sent to ECODEX come from the company record, not from
            ' user typing.
            TXT_Rfc.Enabled = False
            TXT_RazonSocial.Enabled = False

            Dim eConsulta As CLS_CompaniaInfo
            Dim iInfo As New CLS_CompaniaBAL

            eConsulta = iInfo.GetCompaniaInfo

            ' Both values must be non-empty; for example an RFC with an empty RazonSocial falls to
            ' the Else branch and closes the form. The And is evaluated only after AndAlso has
            ' ruled out Nothing, so it cannot dereference a null record.
            If Not eConsulta Is Nothing AndAlso (eConsulta.Rfc <> String.Empty And eConsulta.RazonSocial <> String.Empty) Then

                TXT_Rfc.Text = eConsulta.Rfc
                TXT_RazonSocial.Text = eConsulta.RazonSocial

            Else
                MessageBox.Show("No se encontró información para la compañía, no es posible completar la operación", "Importante", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Closing here ends the dialog before the user can reach registration without
                ' company data.
                Me.Close()
            End If


        Catch ex As Exception

            ' On an exception the form stays open, with the disabled boxes left empty.
            MessageBox.Show("Ocurrió un error al obtener la información de la compañía: " & ex.Message)

        End Try

    End Sub

    Private Sub RegistrarPruebas()


        Dim eSolicitudRegistro As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente
        Dim eResultado As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Test.Clientes.ResultadoRegistroEmisor
        Dim cliente As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Test.Clientes.ClientesClient
        Dim iContainer As New CLS_ConfiguracionPacBAL

        Try
            eSolicitudRegistro = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente
            ' The test path sends integrator value 1, while RegistrarProductivo sends 3; keep each
            ' value with its own proxy.
            eSolicitudRegistro.Integrador = 1
            eSolicitudRegistro.Emisor = New Ecodex.Test.Clientes.Emisor
            eSolicitudRegistro.Emisor.RFC = Me.TXT_Rfc.Text
            eSolicitudRegistro.Emisor.RazonSocial = Me.TXT_RazonSocial.Text
            eSolicitudRegistro.Emisor.CorreoElectronico = Me.TXT_CorreoEmisor.Text

            ' A WCF call. Typed service faults arrive as FaultException(Of T) and are handled by
            ' the first two Catch blocks. Those blocks must stay ahead of Catch ex As Exception,
            ' which would otherwise take them all.
            eResultado = cliente.Registrar(eSolicitudRegistro)

            Dim eInfo As New CLS_ConfiguracionPacInfo

            eInfo.EmisorRfc = Me.TXT_Rfc.Text
            eInfo.EmisorNombre = Me.TXT_RazonSocial.Text
            eInfo.EmisorEmail = Me.TXT_CorreoEmisor.Text
            eInfo.IsRegistered = False

            If Not eResultado Is Nothing Then
                ' Only Estatus 0 is reported to the user; any other status, or a Nothing result,
                ' ends silently.
                If eResultado.Estatus = 0 Then
                    MessageBox.Show("Registro exitoso", "Importante", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch fault As FaultException(Of Ecodex.Test.Clientes.FallaValidacion)
            ' The validation fault's Detail carries the RFC, an error number and a description
            ' returned by the service.
            MessageBox.Show(String.Format("Error de validación.\nRFC: {0}\nNumero: {1}\nDescripcion: {2}", fault.Detail.RFC, fault.Detail.Numero, fault.Detail.Descripcion), "Error de registro")
        Catch fault As FaultException(Of Ecodex.Test.Clientes.FallaServicio)
            ' FallaServicio is shown using the fault's Code and Message rather than its Detail.
            MessageBox.Show(String.Format("Falla de servicio: codigo {0}, texto: {1}", fault.Code, fault.Message), "Error de registro")
        Catch ex As Exception
            MessageBox.Show("Error de conexión de servicio: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors RegistrarPruebas using the Real proxies, with integrator 3 and IsRegistered set to
    ''' True on eInfo.
    ''' </summary>
    Private Sub RegistrarProductivo()
        Dim eSolicitudRegistro As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente
        Dim eResultado As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.ResultadoRegistroEmisor
        Dim cliente As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.ClientesClient
        Dim iContainer As New CLS_ConfiguracionPacBAL
        Try
            eSolicitudRegistro = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente
            eSolicitudRegistro.Integrador = 3
            eSolicitudRegistro.Emisor = New Ecodex.Real.Clientes.Emisor
            eSolicitudRegistro.Emisor.RFC = Me.TXT_Rfc.Text
            eSolicitudRegistro.Emisor.RazonSocial = Me.TXT_RazonSocial.Text
            eSolicitudRegistro.Emisor.CorreoElectronico = Me.TXT_CorreoEmisor.Text

            eResultado = cliente.Registrar(eSolicitudRegistro)

            Dim eInfo As New CLS_ConfiguracionPacInfo

            eInfo.EmisorRfc = Me.TXT_Rfc.Text
            eInfo.EmisorNombre = Me.TXT_RazonSocial.Text
            eInfo.EmisorEmail = Me.TXT_CorreoEmisor.Text
            eInfo.IsRegistered = True

            If Not eResultado Is Nothing Then
                If eResultado.Estatus = 0 Then
                    MessageBox.Show("Registro exitoso", "Importante", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch fault As FaultException(Of Ecodex.Real.Clientes.FallaValidacion)
            MessageBox.Show(String.Format("Error de validación.\nRFC: {0}\nNumero: {1}\nDescripcion: {2}", fault.Detail.RFC, fault.Detail.Numero, fault.Detail.Descripcion), "Error de registro")
        Catch fault As FaultException(Of Ecodex.Real.Clientes.FallaServicio)
            MessageBox.Show(String.Format("Falla de servicio: codigo {0}, texto: {1}", fault.Code, fault.Message), "Error de registro")
        Catch ex As Exception
            MessageBox.Show("Error de conexión de servicio: " & ex.Message)
        End Try
    End Sub

    Private Sub GetTokenPruebas()

        Dim sURI As String = "https://s-cfdi1.ecodex.com.mx/certificaciones/"
        Dim serviceCliente As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Test.Clientes.ClientesClient
        Try
            Dim solicitud As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado
            solicitud.RFC = Me.TXT_Rfc.Text
            ' ClaveEmisor is the Base64 form of the RFC text's ASCII bytes, produced by
            ' EncodeTo64.
            solicitud.ClaveEmisor = EncodeTo64(Me.TXT_Rfc.Text)

            Dim resultado = serviceCliente.TokenCertificado(solicitud)

            ' The returned UUID becomes the t query parameter, giving base address + "?t=" + UUID.
            sURI = String.Format("{0}?t={1}", sURI, resultado.UUID)

            ' Passing a URL to Process.Start hands it to the shell, which opens it in the default
            ' browser.
            System.Diagnostics.Process.Start(sURI)

        Catch ex As Exception
            ' Covers service errors and also a Nothing result, whose UUID access throws before the
            ' browser is started.
            MessageBox.Show("Error al generar el registro para ECODEX: " & ex.Message)
        End Try

    End Sub

    Private Sub GetTokenProductivo()

        ' Differs from GetTokenPruebas only in this base address and in using the Real proxy
        ' types.
        Dim sURI As String = "https://cfdi.ecodex.com.mx/certificaciones/"
        Dim serviceCliente As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.ClientesClient
        Try
            Dim solicitud As New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado
            solicitud.RFC = Me.TXT_Rfc.Text
            solicitud.ClaveEmisor = EncodeTo64(Me.TXT_Rfc.Text)

            Dim resultado = serviceCliente.TokenCertificado(solicitud)

            sURI = String.Format("{0}?t={1}", sURI, resultado.UUID)

            System.Diagnostics.Process.Start(sURI)

        Catch ex As Exception
            MessageBox.Show("Error al generar el registro para ECODEX: " & ex.Message)
        End Try

    End Sub

    Private Sub CmdToken_Click(sender As Object, e As EventArgs) Handles CmdToken.Click

        If Me.IsProductivo Then
            GetTokenProductivo()
        Else
            GetTokenPruebas()
        End If

    End Sub

    ''' <summary>
    ''' Under ASCII encoding, non-ASCII characters become '?' before encoding. Worked example: "AB"
    ''' gives bytes 65 and 66, which encode to "QUI=".
    ''' </summary>
    Private Function EncodeTo64(toEncode As String) As String
        Dim encoding As System.Text.Encoding = System.Text.Encoding.ASCII
        Dim returnValue As String = Convert.ToBase64String(encoding.GetBytes(toEncode))
        Return returnValue

    End Function
End Class
