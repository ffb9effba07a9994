' Edits and saves the invoice interface configuration: one configuration object is loaded on first
' activation, bound to the text editors and filled from three enum combos, then validated and
' saved. The database connection for the interface lives in an embedded connection control, and
' further dialogs hold the Xline connection entries. Every handler uses the inherited
' bEnableEvents flag as a reentrancy gate with a wait cursor, and restores both in Finally. Saving
' must run FinalizarEdicion before DatosValidos, because validation reads the interface type that
' only FinalizarEdicion copies from the combo.
Imports LORVAVEX.MINETRA.CoreFoundation.Common.BusinessLayer.CLS_SQL
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfase
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.MINETRA.WinForms.eBook.Forms
Imports LORVAVEX.PROCNASA.DataAccess
Partial Public Class xFEC640010
    Inherits MinetraGeneralXtraForm

    Friend WithEvents btnDesconectar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Bound to TipoAmbiente in the Activated handler, like the text editors, so its value lands
    ''' directly on configuracionInfo.
    ''' </summary>
    Friend WithEvents chkTipoAmbiente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' The single object behind every binding on the form: loaded in the Activated handler, filled
    ''' by FinalizarEdicion, checked by DatosValidos and written by the save handler.
    ''' </summary>
    Private configuracionInfo As CLS_ConfiguracionInfo
    ''' <summary>
    ''' conexionInterfaseInfo feeds the embedded connection control; conexionXlineInfo is shared by
    ''' both Xline dialog methods, so it holds whichever entry was opened last.
    ''' </summary>
    Private conexionInterfaseInfo, conexionXlineInfo As CLS_DatabaseConnectionInfo

    ''' <summary>
    ''' One-time setup on first activation: loads or defaults the configuration, wires bindings,
    ''' fills the three enum combos, selects the saved values and attaches the interface connection.
    ''' </summary>
    Private Sub xFEC640010_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated

        ' bStart is cleared at once, so later activations, such as returning from a dialog, do not
        ' add duplicate bindings or combo items.
        If bStart Then
            bStart = False

            If bEnableEvents Then
                bEnableEvents = False

                ' The wait cursor and bEnableEvents are restored in Finally, so a load error still
                ' leaves the form usable.
                Cursor = Cursors.WaitCursor : Text = txtWinFormText

                StatusMinetraXtraStatusBar.FormName = MyBase.Name

                Try
                    ' Runs before the bindings are added, so every tab page has been shown when
                    ' its editors are bound.
                    InicializarControles()

                    Dim gv As New CLS_ConfiguracionBAL
                    configuracionInfo = gv.LoadConfiguracionInterfase

                    ' When nothing has been stored yet, a fresh object gives the bindings a
                    ' target, so the form opens empty instead of failing on Nothing.
                    If configuracionInfo Is Nothing Then
                        configuracionInfo = New CLS_ConfiguracionInfo
                    End If

                    txtServidorPrincipal.DataBindings.Add("EditValue", configuracionInfo, "ServidorPrincipal")
                    txtServidorRemoto.DataBindings.Add("EditValue", configuracionInfo, "ServidorRemoto")
                    txtServidorPendientes.DataBindings.Add("EditValue", configuracionInfo, "ServidorPendientes")
                    txtCarpetaRespaldo.DataBindings.Add("EditValue", configuracionInfo, "CarpetaRespaldo")
                    txtCarpetaRemoto.DataBindings.Add("EditValue", configuracionInfo, "CarpetaRemoto")
                    txtCarpetaPendientes.DataBindings.Add("EditValue", configuracionInfo, "CarpetaPendientes")
                    txtArchivoRespaldo.DataBindings.Add("EditValue", configuracionInfo, "ArchivoRespaldo")
                    txtArchivoRemoto.DataBindings.Add("EditValue", configuracionInfo, "ArchivoRemoto")
                    txtArchivoPendientes.DataBindings.Add("EditValue", configuracionInfo, "ArchivoPendientes")
                    txtRutaDB.DataBindings.Add("EditValue", configuracionInfo, "RutaBaseDeDatos")
                    txtCarpetaPrincipal.DataBindings.Add("EditValue", configuracionInfo, "CarpetaPrincipal")
                    txtArchivoPrincipal.DataBindings.Add("EditValue", configuracionInfo, "ArchivoPrincipal")
                    txtClaveInterfase.DataBindings.Add("EditValue", configuracionInfo, "ClaveInterfase")
                    chkTipoAmbiente.DataBindings.Add("EditValue", configuracionInfo, "TipoAmbiente")

                    ' These fields stay bound and show stored values, but the user cannot edit
                    ' them here.
                    txtCarpetaRespaldo.Enabled = False
                    txtCarpetaPendientes.Enabled = False
                    txtArchivoRespaldo.Enabled = False
                    txtArchivoPendientes.Enabled = False
                    txtRutaDB.Enabled = False

                    Dim ixItem As Integer
                    ' Enum.GetNames orders names by their underlying values, so combo position i
                    ' holds the enum member whose value is i only if the values run 0, 1, 2 with
                    ' no gaps; the SelectedIndex assignments below and FinalizarEdicion depend on
                    ' that.
                    Dim ixItems As String() = [Enum].GetNames(GetType(CLS_ConfiguracionInfo.eInterfaseType))
                    For ixItem = 0 To ixItems.Length - 1
                        Dim ixValue As String = ixItems(ixItem)
                        cboTipoInterface.Properties.Items.Add(ixValue)
                    Next

                    Dim ixItemValuesProceso As String() = [Enum].GetNames(GetType(CLS_ConfiguracionInfo.eImportProcess))
                    For ixItemProceso As Integer = 0 To ixItemValuesProceso.Length - 1
                        Dim ixValueProceso As String = ixItemValuesProceso(ixItemProceso)
                        cboTipoInterfaceprocesos.Properties.Items.Add(ixValueProceso)
                    Next

                    Dim ixItemsfeedback As String() = [Enum].GetNames(GetType(CLS_ConfiguracionInfo.eFeedBackProcess))
                    For ixFeedbackItem As Integer = 0 To ixItemsfeedback.Length - 1
                        Dim ixValue As String = ixItemsfeedback(ixFeedbackItem)
                        CboTipoFeedback.Properties.Items.Add(ixValue)
                    Next


                    ' Each stored enum value is used directly as a combo index, which is the
                    ' reverse of the cast done in FinalizarEdicion.
                    cboTipoInterface.SelectedIndex = CInt(configuracionInfo.InterfaseType)
                    cboTipoInterfaceprocesos.SelectedIndex = CInt(configuracionInfo.ImportProcess)
                    CboTipoFeedback.SelectedIndex = CInt(configuracionInfo.FeedBackProcess)

                    Dim ix As New CLS_DatabaseConnection
                    ' The connection entry is looked up by program name and section key; when none
                    ' exists, a new one carrying the same keys is built, so a later save of the
                    ' control stores it under those keys.
                    conexionInterfaseInfo = ix.GetEntityObject("MINETRA", "eFacturas.v3.3.0.23")

                    If conexionInterfaseInfo Is Nothing Then
                        conexionInterfaseInfo = New CLS_DatabaseConnectionInfo
                        conexionInterfaseInfo.ProgramName = "MINETRA"
                        conexionInterfaseInfo.ProgramSectionName = "eFacturas.v3.3.0.23"
                    End If

                    ctrlConfInterface.ConnectionInfo = conexionInterfaseInfo
                Catch ex As Exception
                    MessageBox.Show(String.Format("Error al cargar la informacion:{0}", ex.Message))
                Finally
                    SetProgramMessage(String.Empty)

                    bEnableEvents = True

                    Cursor = Cursors.Default
                End Try

            End If

        End If

    End Sub

    ''' <summary>
    ''' Closes without committing edits; nothing on configuracionInfo is persisted unless the save
    ''' handler ran.
    ''' </summary>
    Private Sub Cerrar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSalir.ItemClick
        Me.Close()
    End Sub


    ''' <summary>
    ''' Save flow: commit bindings and combos, validate, store the connection control for Postgres,
    ''' store the configuration, then close with OK.
    ''' </summary>
    Private Sub Guardar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGuardar.ItemClick
        If bEnableEvents Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor

            Try

                ' Must precede DatosValidos, since validation branches on
                ' configuracionInfo.InterfaseType, which this call sets from the combo.
                FinalizarEdicion()
                If DatosValidos() Then
                    ' Only the Postgres type stores the embedded connection control here; every
                    ' other type persists just the configuration object.
                    If configuracionInfo.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.Postgres Then
                        ctrlConfInterface.Save()

                    End If
                    Dim ix As New CLS_ConfiguracionBAL
                    ix.Save(configuracionInfo)
                    MessageBox.Show("Los cambios se ha guardado correctamente", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    ' Setting DialogResult lets a caller that opened this form modally see that
                    ' the changes were saved.
                    DialogResult = DialogResult.OK
                    Close()
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Error al grabar:{0}", ex.Message))
            Finally

                SetProgramMessage(String.Empty)

                bEnableEvents = True

                Cursor = Cursors.Default
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Asks the embedded connection control to test its credentials and reports the outcome; a
    ''' false result and an exception produce different messages.
    ''' </summary>
    Private Sub ValidarConexion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnValidarConexion.Click

        If bEnableEvents Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor

            Try

                If ctrlConfInterface.ValidateDatabaseConnection Then
                    MessageBox.Show("Credenciales de acceso a la base de datos correctos.", "Mensaje",
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Debe seleccionar un repositorio valido")
                End If


            Catch ex As Exception
                MessageBox.Show(String.Format("Error al validar la configuración:{0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True

                Cursor = Cursors.Default
            End Try


        End If


    End Sub
    ''' <summary>
    ''' Creates the invoice repository: makes the database if it cannot be reached, asks before
    ''' rebuilding when the marker table already exists, then creates the tables.
    ''' </summary>
    Private Sub CrearRepositorio_Click(sender As Object, e As EventArgs) Handles btnCrearRepositorio.Click
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor

            Try
                Dim ix As CTRL_SQLDatabaseConnectionXtraUserControl = ctrlConfInterface

                ' Nothing happens when the control's data is invalid; the outer Finally still
                ' resets the flag and cursor.
                If ix.DataIsValid Then
                    Try
                        ' Any exception from the connection check is treated as a missing
                        ' database, so creation is attempted with the same server, user, password
                        ' and database name.
                        SqlHelper.VerifyDatabaseConnection(ix.ServerTextEdit.Text, ix.UserNameTextEdit.Text, ix.PasswordTextEdit.Text, ix.DatabaseTextEdit.Text)
                    Catch
                        ' Exit Sub inside Try still runs the outer Finally, so bEnableEvents and
                        ' the cursor are restored even when creation fails.
                        If Not CrearBaseDeDatos(ix.ServerTextEdit.Text, ix.UserNameTextEdit.Text, ix.PasswordTextEdit.Text, ix.DatabaseTextEdit.Text) Then Exit Sub
                    End Try

                    Try
                        ' The connection string comes from the control's ConnectionInfo, not from
                        ' the text fields used above.
                        Dim ixCn As String = New CLS_DatabaseConnection().GetConnectionString(ix.ConnectionInfo)

                        ' The presence of this one table is taken to mean the schema already
                        ' exists; answering No leaves the existing tables untouched.
                        If TableExists("Satelites_Facturak_Interface_Invoices", ixCn) Then
                            If MessageBox.Show("La base de datos ya tiene las tablas requeridas para operar este módulo, ¿Estas seguro de hacer crear de nuevo las estructura del repositorio de facturas?", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                                Exit Sub
                            End If
                        End If

                        CLS_InterfaseGenericSQLBAL.CreateDatabaseTables(ixCn)

                        MessageBox.Show("La base de datos se creó satisfactoriamente.", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        MessageBox.Show(String.Format("No fue posible crear la base de datos de configuración:{0}", ex.Message))
                    End Try
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("Error al crear el repositorio de facturas:{0}", ex.Message))
            Finally

                SetProgramMessage(String.Empty)

                bEnableEvents = True

                Cursor = Cursors.Default
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Dispatches to the setup routine for the import process chosen in the combo; an index
    ''' matching none of the cases does nothing.
    ''' </summary>
    Private Sub ConfigurarProceso_Click(sender As Object, e As EventArgs) Handles btnConfigurarProceso.Click

        If bEnableEvents Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor

            Try

                ' SelectedIndex is compared directly with enum values, which holds only while
                ' combo order follows the enum values, as filled in the Activated handler.
                Select Case cboTipoInterfaceprocesos.SelectedIndex
                    Case CLS_ConfiguracionInfo.eImportProcess.SATImportLibraryXline1dot0
                        ConfeccionBaseDeDatosXLine()
                    Case CLS_ConfiguracionInfo.eImportProcess.SATImportLibraryXline1dot1
                        ParametrizaciónBaseDeDatosErecibos()
                    Case CLS_ConfiguracionInfo.eImportProcess.SATImportLibraryXline1dot2
                        ConfiguracionBaseDeDatosXline12()
                    Case CLS_ConfiguracionInfo.eImportProcess.SATImport40
                        PersistirInformacionVersion3dot3()
                    Case CLS_ConfiguracionInfo.eImportProcess.SATImportEDITeam
                        CrearBaseDeDatosSkyFact()
                    Case CLS_ConfiguracionInfo.eImportProcess.SATImportAdtVisual
                        ConeccionBaseDeDatosAdtVisual()
                End Select

            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrio el siguiente error:{0}", ex.Message))
            Finally

                SetProgramMessage(String.Empty)

                bEnableEvents = True

                Cursor = Cursors.Default
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Shared by the four folder editors; the sender tells which editor receives the chosen path.
    ''' </summary>
    Private Sub SeleccionarDirectorio_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCarpetaPrincipal.ButtonClick, txtCarpetaRemoto.ButtonClick, txtCarpetaPendientes.ButtonClick, txtCarpetaRespaldo.ButtonClick

        If bEnableEvents Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor

            Try

                ' Setting Text only changes the editor; the bound property is updated when
                ' FinalizarEdicion ends the edit.
                TryCast(sender, DevExpress.XtraEditors.ButtonEdit).Text = CLS_Directory.SelectPath

            Catch ex As Exception
                MessageBox.Show(String.Format("Error al seleccionar el directorio:{0}", ex.Message))
            Finally

                SetProgramMessage(String.Empty)

                bEnableEvents = True

                Cursor = Cursors.Default
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Pushes pending editor values into configuracionInfo and copies the three combo positions
    ''' into its enum properties.
    ''' </summary>
    Private Sub FinalizarEdicion()

        Try

            ' EndCurrentEdit commits the current edit of each binding's manager, so text still
            ' being typed reaches configuracionInfo before validation and save.
            txtServidorPrincipal.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtServidorRemoto.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtServidorPendientes.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtCarpetaRespaldo.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtCarpetaRemoto.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtCarpetaPendientes.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtArchivoRespaldo.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtArchivoRemoto.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtArchivoPendientes.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtRutaDB.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtCarpetaPrincipal.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtArchivoPrincipal.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()
            txtClaveInterfase.DataBindings("EditValue").BindingManagerBase.EndCurrentEdit()

            ' A combo with nothing selected has index -1, so the cast yields -1, which
            ' DatosValidos treats as no destination chosen.
            configuracionInfo.InterfaseType = CType(cboTipoInterface.SelectedIndex, CLS_ConfiguracionInfo.eInterfaseType)
            configuracionInfo.ImportProcess = CType(cboTipoInterfaceprocesos.SelectedIndex, CLS_ConfiguracionInfo.eImportProcess)
            configuracionInfo.FeedBackProcess = CType(CboTipoFeedback.SelectedIndex, CLS_ConfiguracionInfo.eFeedBackProcess)

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al inicializar controles:{0}", ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in order and the first failure shows a message, focuses the field and returns
    ''' False; the type-specific checks run only after the server and key are filled in.
    ''' </summary>
    Private Function DatosValidos() As Boolean

        Try

            If String.IsNullOrEmpty(txtServidorPrincipal.Text) Then
                MessageBox.Show("Indique la dirección del repositorio principal de archivos")
                txtServidorPrincipal.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(txtClaveInterfase.Text) Then
                MessageBox.Show("Indique la clave para procesar archivos en esta intefaz")
                txtClaveInterfase.Focus()
                Return False
            End If


            ' Example: type Csv, folder set, mask empty gives the mask message and False; with
            ' both filled, the check passes.
            If configuracionInfo.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.Csv Then
                If String.IsNullOrEmpty(txtCarpetaPrincipal.Text) Then
                    MessageBox.Show("Indique la carpeta de archivos del repositorio principal")
                    txtCarpetaPrincipal.Focus()
                    Return False
                Else
                    If String.IsNullOrEmpty(txtArchivoPrincipal.Text) Then
                        MessageBox.Show("Indique la mascara de archivos del repositorio principal.")
                        txtArchivoPrincipal.Focus()
                        Return False
                    End If
                End If
            ElseIf configuracionInfo.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.Postgres Or configuracionInfo.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.SQLServer Then
                ' Postgres and SQLServer both depend on the embedded connection control, although
                ' saving stores that control only for Postgres.
                If Not ctrlConfInterface.DataIsValid Then
                    MessageBox.Show("La configuración del repositorio de destino es incorrecta")
                    Return False
                End If
            ElseIf configuracionInfo.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.FoxPro Then

            Else
                MessageBox.Show("Debe indicar un repositorio de destino")
                cboTipoInterface.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al validar los datos:{0}", ex.Message))
        End Try

    End Function

    Private Sub InicializarControles()

        Try

            Dim txTabPage As DevExpress.XtraTab.XtraTabPage

            ' Calls Show on each page of the tab control named xtraTabPage.
            For Each txTabPage In xtraTabPage.TabPages
                txTabPage.Show()
            Next
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al inicializar controles:{0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when CreateDatabase completes; on any exception it shows a message and
    ''' returns the Boolean default False, which makes the caller stop.
    ''' </summary>
    Private Function CrearBaseDeDatos(ByVal servidor As String, ByVal usuario As String, ByVal contrasena As String, ByVal baseDeDatos As String) As Boolean
        Try
            CreateDatabase(servidor, usuario, contrasena, baseDeDatos)

            Return True
        Catch
            MessageBox.Show("No fue posible crear la base de datos")
        End Try

    End Function

    Private Sub ConfeccionBaseDeDatosXLine()

        Try

            Dim ix As New CLS_DatabaseConnection

            conexionXlineInfo = ix.GetEntityObject("MINETRA", "eFacturas.v3.3.0.23-Xline")

            ' A missing entry is created with the same keys and SQL Server as the database type,
            ' so the dialog opens with that type preset.
            If conexionXlineInfo Is Nothing Then
                conexionXlineInfo = New CLS_DatabaseConnectionInfo
                conexionXlineInfo.ProgramName = "MINETRA"
                conexionXlineInfo.ProgramSectionName = "eFacturas.v3.3.0.23-Xline"
                conexionXlineInfo.DatabaseType = CLS_DatabaseConnectionInfo.eDatabaseType.SQLServer
            End If

            ' The dialog edits conexionXlineInfo while it is open; Using disposes it when it
            ' closes, while the info object stays in the field.
            Using ixDCn As New xEBC740011
                ixDCn.ConnectionInfo = conexionXlineInfo
                ixDCn.ShowGeneralInfoGroup = False
                ixDCn.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("Se produjo el siguiente error al configurar la base de datos:{0}", ex.Message))
        End Try

    End Sub
    ''' <summary>
    ''' Besides the process selector, this also handles btnDesconectar.Click, so that button
    ''' opens the Xline 1.2 connection dialog. Its section name matches the Xline 1.0 entry;
    ''' only the program name "MINETRA-Xline1.2" tells the two apart.
    ''' </summary>
    Private Sub ConfiguracionBaseDeDatosXline12() Handles btnDesconectar.Click

        ' Apart from the program name, the steps match ConfeccionBaseDeDatosXLine: look up or
        ' default the SQL Server entry, then edit it in the same dialog with the general group
        ' hidden.
        Try
            Dim ix As New CLS_DatabaseConnection
            conexionXlineInfo = ix.GetEntityObject("MINETRA-Xline1.2", "eFacturas.v3.3.0.23-Xline")
            If conexionXlineInfo Is Nothing Then
                conexionXlineInfo = New CLS_DatabaseConnectionInfo
                conexionXlineInfo.ProgramName = "MINETRA-Xline1.2"
                conexionXlineInfo.ProgramSectionName = "eFacturas.v3.3.0.23-Xline"
                conexionXlineInfo.DatabaseType = CLS_DatabaseConnectionInfo.eDatabaseType.SQLServer
            End If
            Using ixDCn As New xEBC740011
                ixDCn.ConnectionInfo = conexionXlineInfo
                ixDCn.ShowGeneralInfoGroup = False
                ixDCn.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("Se produjo el siguiente error al parametrizar la base de datos:{0}", ex.Message))
        End Try

    End Sub
End Class
