' Moves folio counts between a remote license web service and a local folio-control store, in one
' of two modes chosen by IsDownload. On load, the form makes sure a license code exists, shows the
' available count, caps the editor at it, and shows exactly one of the two ribbon buttons. The
' download button posts a credit to the service and then adds the count locally. The upload button
' posts a charge and then subtracts the count locally. IsDownload must be set before the form
' loads, because Load reads it only once.
Imports MinetraLogic

Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports LORVAVEX.PROCNASA.BusinessLogic
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.MinetraLicenseService
Imports LORVAVEX.PROCNASA.GLOBAL
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak

Public Class xFEC270010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Each form instance decrypts this value with AES256_Decrypt and re-encrypts it with Encrypt.
    ''' The result is sent as the SOAP header user name on every service call below.
    ''' </summary>
    Dim WebSevice_User As String = PROCNASA.BusinessLayer.CLS_Encryption.Encrypt(PROCNASA.BusinessLayer.CLS_Encryption.AES256_Decrypt("ENCRYPTED_SERVICE_USER_PLACEHOLDER"))
    ''' <summary>
    ''' Built the same way as the user name, then sent as the SOAP header password.
    ''' </summary>
    Dim WebSevice_Pwd As String = PROCNASA.BusinessLayer.CLS_Encryption.Encrypt(PROCNASA.BusinessLayer.CLS_Encryption.AES256_Decrypt("ENCRYPTED_SERVICE_PASSWORD_PLACEHOLDER"))

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub

    Private Sub xFEC270010_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Obtiene el nuemro de folios adquiridos
        Dim ws As New Service With {.AuthSoapHdValue = New AuthSoapHd() With {.UserName = WebSevice_User, .Password = WebSevice_Pwd}}

        ' When no license code is stored, or the code is "0", it is fetched from the service by
        ' serial number and saved to the configuration. Later calls and the CSng conversions need
        ' a real code.
        If String.IsNullOrEmpty(PROCNASA.GLOBAL.CONFIG.LicenseCode) Or PROCNASA.GLOBAL.CONFIG.LicenseCode = "0" Then
            PROCNASA.GLOBAL.CONFIG.LicenseCode = CStr(ws.GetLicense(PROCNASA.GLOBAL.CONFIG.LicenseSerial).Id)
            PROCNASA.GLOBAL.CONFIG.Save()
        End If

        ' The service's count is shown only in download mode. It is still fetched on every load.
        Dim NumFolios = ws.GetFoliosLicense(PROCNASA.GLOBAL.CONFIG.LicenseCode)

        Me.LabelControl4.Text = PROCNASA.GLOBAL.CONFIG.LicenseSerial

        If IsDownload Then

            Me.LabelControl2.Text = "Folios contratados:"
            Me.LabelControl1.Text = "Folios por descargar:"
            Me.LabelControl8.Text = NumFolios.ToString
            Me.ButtonEdit2.Properties.MaxValue = NumFolios

            BarButtonItem1.Visibility = BarItemVisibility.Always
            BarButtonItem2.Visibility = BarItemVisibility.Never

            Me.Text = "Descarga de folios"

        Else

            ' In upload mode the limit is the local balance. For example, 500 bought minus 120
            ' consumed shows 380 and caps the editor at 380.
            Dim ffc_bal As New BusinessLayer.CLS_FoliosControlBAL
            Dim ffc_info As New CLS_FoliosControlInfo
            ffc_info = ffc_bal.GetEntityObject
            Me.LabelControl2.Text = "Folios contratados:"
            Me.LabelControl1.Text = "Folios usados:"
            Me.LabelControl8.Text = (ffc_info.FoliosComprados - ffc_info.FolioConsumidos).ToString
            Me.ButtonEdit2.Properties.MaxValue = (ffc_info.FoliosComprados - ffc_info.FolioConsumidos)

            BarButtonItem1.Visibility = BarItemVisibility.Never
            BarButtonItem2.Visibility = BarItemVisibility.Always

            Me.Text = "Carga de folios"

        End If

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick

        Dim ws As New Service With {.AuthSoapHdValue = New AuthSoapHd() With {.UserName = WebSevice_User, .Password = WebSevice_Pwd}}
        Dim NumFolios = ws.GetFoliosLicense(PROCNASA.GLOBAL.CONFIG.LicenseCode)

        ' The service count is queried again at click time, so the check uses the current value
        ' and not the one from load. For example, with 50 available, entering 60 shows the message
        ' and nothing is sent.
        If Me.ButtonEdit2.Value > NumFolios Then
            MessageBox.Show(String.Format("Folios no disponibles, Valor actual: {0}", NumFolios.ToString), "Folios", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        Else

            ' Zero or negative amounts are rejected, and the editor is focused so the user can
            ' retype.
            If Me.ButtonEdit2.Value <= 0 Then
                MessageBox.Show(String.Format("Debe ingrese un valor mayor a cero, Valor actual: {0}", NumFolios.ToString), "Folios", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.ButtonEdit2.Focus()
                Me.ButtonEdit2.SelectAll()
                Return
            End If

        End If

        Dim folios As New CoreFoundation.MinetraLicenseService.CLS_FoliosControlInfo
        ws.AuthSoapHdValue = New AuthSoapHd() With {.UserName = WebSevice_User, .Password = WebSevice_Pwd}

        ' LicenseCode and ProjectCode must be numeric text, since CSng throws on any other text.
        folios.IdLicencia = CSng(PROCNASA.GLOBAL.CONFIG.LicenseCode)
        folios.DescLicencia = PROCNASA.GLOBAL.CONFIG.LicenseSerial
        folios.IdProducto = 1
        folios.DescProducto = "Descarga de folios"
        ' A download is recorded as a credit with a zero charge. The upload handler does the
        ' reverse.
        folios.Cargo = 0
        folios.Credito = Me.ButtonEdit2.Value
        folios.Referencia = String.Format("{0} folios Descargados. (Licencia ID:{1}), (OrdenCompra:{2})", Me.ButtonEdit2.Value, PROCNASA.GLOBAL.CONFIG.LicenseCode.ToString, PROCNASA.GLOBAL.CONFIG.ProjectCode)
        folios.Origen = "SDL"
        folios.UsrMovimiento = PROCNASA.GLOBAL.gUsuario.Login
        folios.OrderId = CSng(PROCNASA.GLOBAL.CONFIG.ProjectCode)

        ' An empty or null reply means success. Any other text is shown as the error. The local
        ' store changes only after a successful reply, so a failed call leaves local counts
        ' untouched.
        Dim NumRows = ws.SetFoliosLicense(folios)
        If String.IsNullOrEmpty(NumRows) Then

            Dim ffc_bal As New BusinessLayer.CLS_FoliosControlBAL
            Dim ffc_info As New CLS_FoliosControlInfo

            ' The credited amount is added to the local folio-control store.
            ffc_bal.AddFolios(CInt(folios.Credito))

            MessageBox.Show("Folios agregados correctamente.", "Descarga de folios", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            MessageBox.Show(String.Format("Error: {0}", NumRows), "Descarga de folios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' The form closes after both success and error, so a retry means opening it again.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Read only in Load, which picks the labels, the limit source and the visible button from it.
    ''' </summary>
    Public Property IsDownload As Boolean 'false para cargo de folios, y true para descarga de folios

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick

        Dim ws As New Service With {.AuthSoapHdValue = New AuthSoapHd() With {.UserName = WebSevice_User, .Password = WebSevice_Pwd}}
        Dim bal As New BusinessLayer.CLS_FoliosControlBAL
        Dim info As New CLS_FoliosControlInfo

        info = bal.GetEntityObject

        ' The local balance is recomputed at click time, not taken from the value shown at load.
        Dim xValor As Double = info.FoliosComprados - info.FolioConsumidos

        If Me.ButtonEdit2.Value > xValor Then

            ' When the request is over the limit, the label and the editor maximum are refreshed
            ' to the current balance before the message appears.
            Me.LabelControl8.Text = xValor.ToString
            Me.ButtonEdit2.Properties.MaxValue = xValor
            MessageBox.Show(String.Format("Folios no disponibles, Valor actual: {0}", xValor.ToString), "Descargar folios", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        Else

            If Me.ButtonEdit2.Value <= 0 Then
                MessageBox.Show(String.Format("Debe ingrese un valor mayor a cero, Valor actual: {0}", xValor.ToString), "Descargar folios", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.ButtonEdit2.Focus()
                Me.ButtonEdit2.SelectAll()
                Return
            End If

        End If

        Dim folios As New CoreFoundation.MinetraLicenseService.CLS_FoliosControlInfo

        ws.AuthSoapHdValue = New AuthSoapHd() With {.UserName = WebSevice_User, .Password = WebSevice_Pwd}
        folios.IdLicencia = CSng(PROCNASA.GLOBAL.CONFIG.LicenseCode)
        folios.DescLicencia = PROCNASA.GLOBAL.CONFIG.LicenseSerial
        folios.IdProducto = 1
        folios.DescProducto = "Carga de folios"
        ' An upload is recorded as a charge with a zero credit.
        folios.Cargo = Me.ButtonEdit2.Value
        folios.Credito = 0
        folios.Referencia = String.Format("{0} folios Cargados. (Licencia ID:{1}), (OrdenCompra:{2})", Me.ButtonEdit2.Value, PROCNASA.GLOBAL.CONFIG.LicenseCode.ToString, PROCNASA.GLOBAL.CONFIG.ProjectCode)
        folios.Origen = "SDL"
        folios.UsrMovimiento = PROCNASA.GLOBAL.gUsuario.Login
        folios.OrderId = CSng(PROCNASA.GLOBAL.CONFIG.ProjectCode)

        Dim NumRows = ws.SetFoliosLicense(folios)
        If String.IsNullOrEmpty(NumRows) Then

            ' The charge is negated, so AddFolios lowers the local count. For example, a charge of
            ' 30 becomes AddFolios(-30).
            bal.AddFolios(CInt(folios.Cargo * -1))

            MessageBox.Show("Folios cargados correctamente.", "Carga de folios", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            MessageBox.Show(String.Format("Error: {0}", NumRows), "Carga de folios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Me.Close()

    End Sub

End Class
