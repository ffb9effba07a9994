' Dialog that wraps the serial-key control with an instruction label and Aceptar/Cancelar buttons.
' Its proxy and key are passed straight through to that control, so a proxy the host assigns here
' is the one the validation uses. The dialog result says nothing about the key; whether it passed
' is read from the embedded control's IsValid.
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms.Chk_Net.Controls

Namespace Global.LORVAVEX.MINETRA.WinForms.Chk_Net.Forms

    ''' <summary>
    ''' Diálogo de la clave de acceso de un satélite: instrucciones, la captura y validación de la
    ''' clave, Aceptar y Cancelar.
    ''' </summary>
    Public Class xCNC250010
        Inherits DevExpress.XtraEditors.XtraForm

        ''' <summary>
        ''' These fields are public so the host can set the instruction text and read the embedded
        ''' control's results directly.
        ''' </summary>
        Public ReadOnly InstructionsLabelControl As New DevExpress.XtraEditors.LabelControl With {.Name = "InstructionsLabelControl", .Dock = DockStyle.Top, .Height = 40}
        Public ReadOnly ValidateSatelliteSerialKeyXtraUserControl1 As New ValidateSatelliteSerialKeyXtraUserControl With {.Name = "ValidateSatelliteSerialKeyXtraUserControl1", .Dock = DockStyle.Top}
        Private ReadOnly OkSimpleButton As New DevExpress.XtraEditors.SimpleButton With {.Name = "OkSimpleButton", .Text = "Aceptar", .DialogResult = DialogResult.OK, .Location = New Point(200, 80)}
        Private ReadOnly CancelSimpleButton As New DevExpress.XtraEditors.SimpleButton With {.Name = "CancelSimpleButton", .Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Location = New Point(290, 80)}

        ''' <summary>
        ''' Limita el satélite a su modo de demostración mientras no haya clave válida.
        ''' </summary>
        Public Property LimitarDemo As Boolean

        Public Sub New()
            ClientSize = New Size(380, 115)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            ' The label is added last, so it docks to the top first and the key control docks just
            ' below it.
            Controls.AddRange(New Control() {OkSimpleButton, CancelSimpleButton, ValidateSatelliteSerialKeyXtraUserControl1, InstructionsLabelControl})
            ' Enter closes the dialog with OK even while the key editor has focus; it does not run
            ' the validation.
            AcceptButton = OkSimpleButton
            CancelButton = CancelSimpleButton
        End Sub

        ''' <summary>
        ''' Assign this before the user clicks Validar, or the embedded control creates and
        ''' activates a proxy of its own.
        ''' </summary>
        Public Property LicenseServiceProxy As CLS_LicenseServiceProxy
            Get
                Return ValidateSatelliteSerialKeyXtraUserControl1.LicenseServiceProxy
            End Get
            Set(value As CLS_LicenseServiceProxy)
                ValidateSatelliteSerialKeyXtraUserControl1.LicenseServiceProxy = value
            End Set
        End Property

        ''' <summary>
        ''' This returns the raw text, untrimmed, unlike the trimmed value sent for validation.
        ''' </summary>
        Public ReadOnly Property SerialKey As String
            Get
                Return ValidateSatelliteSerialKeyXtraUserControl1.SerialKey
            End Get
        End Property

    End Class

End Namespace
