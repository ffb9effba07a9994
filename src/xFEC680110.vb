' Loads an import-interface configuration and a general configuration, binds this form's editors
' to them, lets the user browse for folders, and on accept validates and saves both. Activated
' builds the business objects and bindings once. The accept handler then commits control values,
' validates, saves the interface settings and copies three of them into the general settings
' before saving those too. Every handler checks and clears the shared bEnableEvents flag, so a
' second event arriving while one is working is ignored.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces
Imports System.Windows.Forms
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.BussinessLayer
Imports DevExpress.Printing.Core
Imports LORVAVEX.MINETRA.WinForms.Common.Classes


Public Class xFEC680110

    ''' <summary>
    ''' Created in Activated and reused by the accept handler to save, so saving depends on
    ''' activation having completed.
    ''' </summary>
    Private bwsFacturak As CLS_InterfaseBetaConfigBAL
    Private bwsFacturakGeneralConfig As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL
    ''' <summary>
    ''' Receives copies of the import paths and sort order on accept before being saved. CheckEdit12
    ''' is bound directly to it.
    ''' </summary>
    Private gGeneralConfig As CLS_GeneralConfigInfo

    Private Sub xFEC680110_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Setup runs only on the first activation. Later activations skip it, so DataBindings.Add
        ' is not repeated for the same property, which WinForms rejects.
        If bStart Then
            bStart = False

            If bEnableEvents Then

                ' Cleared while this work runs and restored in Finally, even on error.
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor


                'Initialization code here

                FormNameBarStaticItem.Caption = Me.Name

                Try

                    bwsFacturak = New CLS_InterfaseBetaConfigBAL
                    gInterfaseBetaConfig = bwsFacturak.LoadConfiguration
                    bwsFacturakGeneralConfig = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL
                    gGeneralConfig = bwsFacturakGeneralConfig.LoadGeneralConfiguracion

                    ' A missing stored configuration becomes a fresh instance so the bindings
                    ' below have a target. gGeneralConfig gets no such fallback.
                    If gInterfaseBetaConfig Is Nothing Then gInterfaseBetaConfig = New CLS_InterfaseBetaConfigInfo

                    ' Items are the enum names in declaration order. The combo index therefore
                    ' stands for the enum value only while values run 0, 1, 2 and so on; for
                    ' example, the third name at index 2 means value 2.
                    For Each Data As String In System.Enum.GetNames(GetType(CLS_InterfaseBetaConfigInfo.eOrdenarProcesadosPor))
                        ComboBoxEdit1.Properties.Items.Add(Data)
                    Next

                    ButtonEdit1.DataBindings.Add("ReadOnlyText", gInterfaseBetaConfig, "ImportPath")
                    ButtonEdit3.DataBindings.Add("ReadOnlyText", gInterfaseBetaConfig, "ProcessedPath")
                    CheckEdit1.DataBindings.Add("Checked", gInterfaseBetaConfig, "DeleteProcessedFilesFromSource")
                    TextEdit11.DataBindings.Add("ReadOnlyText", gInterfaseBetaConfig, "ProccessorName")
                    CheckEdit3.DataBindings.Add("Checked", gInterfaseBetaConfig, "RecibeSATControlNotifications")
                    CheckEdit4.DataBindings.Add("Checked", gInterfaseBetaConfig, "DeleteProcessedFilesFromSource")
                    CheckEdit5.DataBindings.Add("Checked", gInterfaseBetaConfig, "DeleteProcessedFilesFromTarget")
                    CheckEdit12.DataBindings.Add("Checked", gGeneralConfig, "ImportSendAlertAddress")

                    ' The sort order is not data-bound. It is set here by index and read back in
                    ' GetTextEditFields.
                    ComboBoxEdit1.SelectedIndex = gInterfaseBetaConfig.OrdenarProcesadosPor

                    CheckEdit9.DataBindings.Add("Checked", gInterfaseBetaConfig, "ImportSendAlertEmail")

                Catch ex As Exception
                    MessageBox.Show(String.Format("Se produjo el siguiente error al cargar el formulario: {0}", ex.Message))
                Finally
                    SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    Private Sub xFEC680110_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AceptarBarButtonItem.ItemClick

        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor


            Try

                ' Pushes pending control values into the bound objects before ValidaDatos and Save
                ' see them.
                GetTextEditFields()

                If ValidaDatos() Then

                    ' The interface settings are saved first. If the general save below throws,
                    ' this save stays done and the form stays open showing the error.
                    bwsFacturak.Save(gInterfaseBetaConfig)

                    ' Keeps the general configuration's import folders and sort order in step with
                    ' the values just saved.
                    gGeneralConfig.ImportedDirectory = gInterfaseBetaConfig.ProcessedPath
                    gGeneralConfig.ImportProcessSortBy = gInterfaseBetaConfig.OrdenarProcesadosPor
                    gGeneralConfig.ImportInputDirectory = gInterfaseBetaConfig.ImportPath
                    bwsFacturakGeneralConfig.Save(gGeneralConfig)

                    MessageBox.Show("Los datos fueron guardados con éxito", "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.DialogResult = DialogResult.OK
                    Me.Close()

                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo el siguiente error al guardar los datos: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Serves both folder buttons, with sender being whichever one was pressed. The chosen path is
    ''' assigned through a late-bound property on it.
    ''' </summary>
    Private Sub navEvents_ItemClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick, _
                                                                                                                            ButtonEdit3.ButtonClick

        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try

                Dim rutaFoler1 As String = ""

                SetProgramMessage(My.Resources.frmAdminCalcReportsTitle4)

                rutaFoler1 = CLS_Directory.SelectPath

                ' An empty result, for example a cancelled selection, leaves the current value
                ' unchanged.
                If Not String.IsNullOrEmpty(rutaFoler1) Then
                    sender.ReadOnlyText = rutaFoler1
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("Se produjo el siguiente error al cerrar la ventana: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' EndCurrentEdit commits each control's pending value to its bound object. An error here is
    ''' only shown, not rethrown, so the accept handler still goes on to validation.
    ''' </summary>
    Private Sub GetTextEditFields()
        Try

            ButtonEdit1.DataBindings.Item("ReadOnlyText").BindingManagerBase.EndCurrentEdit()
            ButtonEdit3.DataBindings.Item("ReadOnlyText").BindingManagerBase.EndCurrentEdit()
            CheckEdit1.DataBindings.Item("Checked").BindingManagerBase.EndCurrentEdit()
            TextEdit11.DataBindings.Item("ReadOnlyText").BindingManagerBase.EndCurrentEdit()
            CheckEdit3.DataBindings.Item("Checked").BindingManagerBase.EndCurrentEdit()
            CheckEdit4.DataBindings.Item("Checked").BindingManagerBase.EndCurrentEdit()
            CheckEdit5.DataBindings.Item("Checked").BindingManagerBase.EndCurrentEdit()
            CheckEdit12.DataBindings.Item("Checked").BindingManagerBase.EndCurrentEdit()

            ' Stores the combo position as the enum value, the reverse of the mapping done in
            ' Activated.
            gInterfaseBetaConfig.OrdenarProcesadosPor = ComboBoxEdit1.SelectedIndex
            CheckEdit9.DataBindings.Item("Checked").BindingManagerBase.EndCurrentEdit()
        Catch ex As Exception
            MessageBox.Show(String.Format("Se produjo el siguiente error al cargar el formulario: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing the offending control. They read
    ''' the controls' Text rather than the bound objects.
    ''' </summary>
    Private Function ValidaDatos() As Boolean
        Try

            If String.IsNullOrEmpty(ButtonEdit1.Text) Then
                MessageBox.Show("La carpeta de importación de facturas es un dato obligatorio, por favor asigne un valor.", My.Resources.frmAdminCalcReportsTitle1, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ButtonEdit1.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(ButtonEdit3.Text) Then
                MessageBox.Show("La carpeta de archivos procesados es un dato obligatorio, por favor asigne un valor.", My.Resources.frmAdminCalcReportsTitle1, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ButtonEdit3.Focus()
                Return False
            End If

            ' The value bound to ProccessorName must pass the email-format check.
            If Not LORVAVEX.PROCNASA.BusinessLayer.CLS_Email.IsValidEmailAddress(TextEdit11.Text) Then
                MessageBox.Show("El usuario de correo es un dato obligatorio y debe tener un formato válido [nombredeusuario@nombrededominio.com], por favor asigne un valor correcto.", My.Resources.frmAdminCalcReportsTitle1, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TextEdit11.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show(String.Format("Se produjo el siguiente error al validar los datos: {0}", ex.Message))
        End Try

    End Function

End Class
