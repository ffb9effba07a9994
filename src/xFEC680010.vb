' Settings dialog that loads one configuration object from the business layer, binds seven editors
' to its properties, and writes it back on save. On first activation it creates the business
' object, loads the configuration (or a blank one), and adds the bindings. Save first commits
' pending editor values into the bound object, then checks that the certificate path and password
' are filled, and only then persists the object and closes with an OK result. The bStart and
' bEnableEvents flags are shared by all handlers: the first makes setup run once, and the second
' blocks re-entry while any handler is busy.
#Region "IMPORTS"
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces
#End Region

Public Class xFEC680010
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

#Region "VARIABLES GLOBALES"
    ''' <summary>
    ''' Created in the Activated handler and reused by the save handler, so saving relies on
    ''' activation having already run.
    ''' </summary>
    Private mBalConfigInterfase As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces.CLS_InterfaseBetaConfigBAL
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "EVENTO ACTIVATED"
    ''' <summary>
    ''' Activated fires every time the form regains focus. The bStart check limits setup to the
    ''' first activation, because adding the same binding a second time would throw.
    ''' </summary>
    Private Sub Activated_Event(sender As Object, e As EventArgs) Handles Me.Activated
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                Me.Text = "Parametros Varios"
                Me.StatusMinetraXtraStatusBar.FormName = Me.Name
                Try
                    'Crear objeto de AL
                    mBalConfigInterfase = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces.CLS_InterfaseBetaConfigBAL()
                    'Obtener objeto de BL (cargar configuración)
                    gInterfaseBetaConfig = mBalConfigInterfase.LoadConfiguration()
                    ' A blank configuration object is used when nothing is loaded, so the bindings
                    ' below always have an object to attach to.
                    If gInterfaseBetaConfig Is Nothing Then gInterfaseBetaConfig = New LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces.CLS_InterfaseBetaConfigInfo()

                    'data bindings formularios
                    Me.txtPathCertificadoPrivado.DataBindings.Add("Text", gInterfaseBetaConfig, CLS_InterfaseBetaConfigInfo.ColumnNames.CERTIFICATE_PRIVATE_PATH)
                    Me.txtClaveCertificado.DataBindings.Add("Text", gInterfaseBetaConfig, CLS_InterfaseBetaConfigInfo.ColumnNames.CERTIFICATE_PASSWORD)
                    ' Check boxes bind through EditValue rather than Text, so the bound property
                    ' gets the editor's value instead of a string.
                    Me.chkSegundoPAC.DataBindings.Add("EditValue", gInterfaseBetaConfig, CLS_InterfaseBetaConfigInfo.ColumnNames.SECOND_PAC)
                    Me.txtTimeOut.DataBindings.Add("Text", gInterfaseBetaConfig, CLS_InterfaseBetaConfigInfo.ColumnNames.TIMEOUT)
                    Me.chkManejoExternoPDF.DataBindings.Add("EditValue", gInterfaseBetaConfig, CLS_InterfaseBetaConfigInfo.ColumnNames.EXTERNAL_PDFHANDLER)
                    Me.chkManejoExternoTXT.DataBindings.Add("EditValue", gInterfaseBetaConfig, CLS_InterfaseBetaConfigInfo.ColumnNames.EXTERNAL_TXTHANDLER)
                    Me.chkSoloNubeFactual.DataBindings.Add("EditValue", gInterfaseBetaConfig, CLS_InterfaseBetaConfigInfo.ColumnNames.DIRECT_READ_MODE)

                Catch ex As Exception
                    ' Any load error is only reported. The form stays open, with whatever bindings
                    ' were added before the failure.
                    MessageBox.Show(String.Format("Error al Ejecutar el Formulario de Parametros Varios {0}", ex.Message))
                Finally
                    ' The finally block restores the status text, cursor and event flag whether or
                    ' not loading succeeded.
                    SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

#End Region

#Region "BOTONES"

    Private Sub barExit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barExit.ItemClick
        Me.Close()
    End Sub

    Private Sub barSave_Event(sender As Object, e As ItemClickEventArgs) Handles barSave.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Runs before validation so that a value still being typed is pushed into
                ' gInterfaseBetaConfig before it is checked and saved.
                actualizar()

                If Validar() Then
                    '** Graba datos en espera de la información
                    mBalConfigInterfase.Save(gInterfaseBetaConfig)
                    MessageBox.Show("¡Los parámetros se guardaron correctamente!",
                                      "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Setting DialogResult lets a caller that opened this form modally tell a
                    ' completed save apart from a plain close.
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Error al Guardar Parametros Varios {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default

            End Try
        End If

    End Sub

#End Region

#Region "EVENTOS EN COMPONENTES"

    ''' <summary>
    ''' The same handler serves the button of both the certificate path and the password editor.
    ''' Whichever editor raised the event receives the selected path.
    ''' </summary>
    Private Sub txtPathCertifPrivado_ButtonClick(sender As Object, e As ButtonPressedEventArgs) _
        Handles txtClaveCertificado.ButtonClick, txtPathCertificadoPrivado.ButtonClick

        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try

                SetProgramMessage("Seleccionando archivo desde directorio...")
                Dim sx As String = CLS_Directory.SelectPath()
                If Not String.IsNullOrEmpty(sx) Then
                    ' sender is typed as Object, so this assignment is resolved at run time. An
                    ' empty or null selection leaves the editor's text unchanged.
                    sender.Text = sx
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("Error al Seleccionar el Certificado Privado {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

#End Region

#Region "VALIDACIONES"

    ''' <summary>
    ''' EndCurrentEdit on each binding's manager writes the control's current value into the bound
    ''' configuration property.
    ''' </summary>
    Private Sub actualizar()
        Try
            txtPathCertificadoPrivado.DataBindings.Item("Text").BindingManagerBase().EndCurrentEdit()
            txtClaveCertificado.DataBindings.Item("Text").BindingManagerBase().EndCurrentEdit()
            chkSegundoPAC.DataBindings.Item("EditValue").BindingManagerBase().EndCurrentEdit()
            txtTimeOut.DataBindings.Item("Text").BindingManagerBase().EndCurrentEdit()
            chkManejoExternoPDF.DataBindings.Item("EditValue").BindingManagerBase().EndCurrentEdit()
            chkManejoExternoTXT.DataBindings.Item("EditValue").BindingManagerBase().EndCurrentEdit()
            chkSoloNubeFactual.DataBindings.Item("EditValue").BindingManagerBase().EndCurrentEdit()
        Catch ex As Exception
            ' Errors are shown and swallowed here, so the save handler still goes on to validation
            ' afterwards.
            MessageBox.Show(String.Format("{0}", ex.Message))
        End Try
    End Sub

    Private Function Validar() As Boolean
        Try
            ' The checks read the control text, not the bound object. With an empty path the user
            ' is warned, focus moves to that field, and the password is not checked yet.
            If String.IsNullOrEmpty(txtPathCertificadoPrivado.Text) Then
                MessageBox.Show("Por favor indique el nombre del certificado.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtPathCertificadoPrivado.Focus()
                Return False
            End If
            If String.IsNullOrEmpty(txtClaveCertificado.Text) Then
                MessageBox.Show("Por favor indique la clave para el certificado privado.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtClaveCertificado.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            ' After an exception the function reaches its end without a Return, so it yields
            ' Boolean's default of False and the save is skipped.
            MessageBox.Show(String.Format("Error al Validar Parametros de Certificado {0}", ex.Message))
        End Try

    End Function

#End Region

End Class
