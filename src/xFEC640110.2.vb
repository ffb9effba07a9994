' This partial form class configures an integration's data source and opens the dialogs for each
' integration's settings. The Click handler tests the SQL credentials held by the embedded
' connection control and can then refresh the Facturak tables. jgu commits bound editor values and
' copies the radio-group and combo selections into the configuration object jgq. mos then checks
' the required fields according to jgq.InterfaseType, so jgu must run before mos for the check to
' see the current selection. The remaining helpers either edit a stored connection record through
' the shared jgs field or open a book-entry dialog for a named book.
Imports System.Text
Imports LORVAVEX.MINETRA.DataEntity

Imports DevExpress.XtraEditors

Imports LORVAVEX.MINETRA
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.Common.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks

Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfase
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.MINETRA.WinForms.eBook.Forms
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

Partial Class xFEC640110
    Inherits eBookGeneralRibbonForm

#Region "    Variables"

    ''' <summary>
    ''' Configuration entity that jgu writes into and mos reads. It must be set before either runs;
    ''' otherwise the NullReferenceException is caught and shown as their error message.
    ''' </summary>
    Dim jgq As CLS_ConfiguracionInfo
    ''' <summary>
    ''' Connection record shared by jgw and jgx. Each call overwrites it with the stored record for
    ''' its own program and section, so its value reflects whichever dialog was opened last.
    ''' </summary>
    Dim jgs As CLS_DatabaseConnectionInfo

#End Region

#Region "    Funciones Públicas"

    ''' <summary>
    ''' bEnableEvents blocks re-entry while the test runs. The Finally resets it together with the
    ''' cursor and the status message on every exit path, including the early Return when tables are
    ''' missing and any caught exception.
    ''' </summary>
    Private Sub jhb(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestDatabaseConnection.Click
        If bEnableEvents = True Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                Dim VCTRL_SQLDatabaseConnection As CTRL_SQLDatabaseConnectionXtraUserControl = CtrlSQLDatabaseConnectionXtraUserControl1
                If VCTRL_SQLDatabaseConnection.DataIsValid() Then
                    Dim ServerName As String = VCTRL_SQLDatabaseConnection.ServerTextEdit.Text
                    Dim Username As String = VCTRL_SQLDatabaseConnection.UserNameTextEdit.Text
                    Dim Password As String = VCTRL_SQLDatabaseConnection.PasswordTextEdit.Text
                    Dim DatabaseName As String = VCTRL_SQLDatabaseConnection.DatabaseTextEdit.Text

                    ' This call sits outside the inner Try, so a failed connection is reported by
                    ' the outer catch as a connection error and the table checks never run.
                    SqlHelper.VerifyDatabaseConnection(ServerName, Username, Password, DatabaseName)
                    Try
                        ' The connection string is built from the control's ConnectionInfo, not
                        ' from the four text values read just above.
                        Dim VConnectionString As String = (New CLS_DatabaseConnection).GetConnectionString(VCTRL_SQLDatabaseConnection.ConnectionInfo)
                        ' Both tables must exist for the database to count as usable. AndAlso
                        ' skips the second lookup when the first table is absent.
                        If CLS_SQL.TableExists("SISTEMA", VConnectionString) AndAlso CLS_SQL.TableExists("Facturak_Integracion", VConnectionString) Then
                            If MessageBox.Show("La base de datos contiene las tablas necesarias para utilizar el sistema Facturak." & vbNewLine & "Desea actualizar las tablas de datos del sistema Facturak", "Mensaje del sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                ' A confirmation appears only when the table verification returns
                                ' True; a False result ends silently.
                                If CLS_InterfaseGenericSQLBAL.VerifyDatabaseTables33(VConnectionString) Then
                                    MessageBox.Show("Tablas del sistema Facturak actualizadas satisfactoriamente", "Mensaje del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If

                            End If

                        Else
                            MessageBox.Show("La base de datos no contiene las tablas necesarias para utilizar el sistema Facturak.", "Mensaje del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Returning here still runs the outer Finally, so the event flag and
                            ' the cursor are restored.
                            Return
                        End If

                    Catch ex As Exception
                        MessageBox.Show(String.Format("Error al validar o crear las tablas: {0}", ex.Message))
                    End Try
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("Error al validar la conexion: {0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try

        End If

    End Sub


#End Region

#Region "    Funciones Privadas"


    ''' <summary>
    ''' EndCurrentEdit pushes each editor's pending value into its bound data source, so text typed
    ''' into a control that still has focus is not lost. After that, the selections are copied into
    ''' jgq.
    ''' </summary>
    Private Sub jgu()

        Try
            KryptonNumericUpDown1.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit31.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit23.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit29.DataBindings("").BindingManagerBase.EndCurrentEdit()
            SpinEdit1.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit46.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit24.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit48.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit49.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit30.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit10.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit11.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit7.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit50.DataBindings("").BindingManagerBase.EndCurrentEdit()
            TextEdit52.DataBindings("").BindingManagerBase.EndCurrentEdit()

            ' Each selected index is cast directly to the enum, so the item order in each radio
            ' group must match the enum's underlying values. For example, SelectedIndex 2 becomes
            ' the member whose value is 2. An unselected group gives -1, and the cast does not
            ' check it.
            jgq.InterfaseType = CType(rgTipoInterfaz.SelectedIndex, CLS_ConfiguracionInfo.eInterfaseType)
            jgq.ImportProcess = CType(rgProcesoImportacion.SelectedIndex, CLS_ConfiguracionInfo.eImportProcess)
            jgq.FeedBackProcess = CType(rgProcesoRetroalimentacion.SelectedIndex, CLS_ConfiguracionInfo.eFeedBackProcess)

            jgq.Encoding = CType(TextBoxEncoding.SelectedIndex, CLS_ConfiguracionInfo.eEncodingType)
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al quitar el enfoque a los controles: {0}", ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message, focuses the
    ''' offending control where one applies, and returns False. Only a full pass returns True. If an
    ''' exception is caught, execution reaches End Function and the result is the default False.
    ''' </summary>
    Private Function mos() As Boolean

        Try
            If String.IsNullOrEmpty(KryptonNumericUpDown1.Text) Then
                MessageBox.Show("")
                KryptonNumericUpDown1.Focus()
                Return False
            End If


            If String.IsNullOrEmpty(TextEdit7.Text) Then
                MessageBox.Show("")
                TextEdit7.Focus()
                Return False
            End If

            ' Required fields depend on the interface type. MDB needs TextEdit10 and TextEdit11.
            ' ODBC, SqlServerSat and StoreProcedure need a valid connection control. Txt adds no
            ' requirement. Any other value fails and focuses the interface selector.
            If jgq.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.MDB Then
                If String.IsNullOrEmpty(TextEdit10.Text) Then
                    MessageBox.Show("")
                    TextEdit10.Focus()
                    Return False
                End If

                If String.IsNullOrEmpty(TextEdit11.Text) Then
                    MessageBox.Show("")
                    TextEdit11.Focus()
                    Return False
                End If
            ElseIf jgq.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.ODBC OrElse jgq.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.SqlServerSat OrElse jgq.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.StoreProcedure Then
                If Not CtrlSQLDatabaseConnectionXtraUserControl1.DataIsValid Then
                    MessageBox.Show("")
                    Return False
                End If
            ElseIf jgq.InterfaseType = CLS_ConfiguracionInfo.eInterfaseType.Txt Then
            Else
                MessageBox.Show("")
                rgTipoInterfaz.Focus()
                Return False
            End If

            ' The encoding check applies to every type that passed the branch above.
            If String.IsNullOrEmpty(TextBoxEncoding.Text) Then
                MessageBox.Show("")
                TextBoxEncoding.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al realizar las validaciones: {0}", ex.Message))
        End Try

    End Function


    ''' <summary>
    ''' Every tab page is shown, then every page except xtrTabTime is disabled, so only the time tab
    ''' stays usable. Continue For skips the disabling step for that one page.
    ''' </summary>
    Private Sub jgv()
        Try

            For Each VDestPage As DevExpress.XtraTab.XtraTabPage In kryptonConfiguración.TabPages
                VDestPage.Show()
                If VDestPage Is xtrTabTime Then Continue For

                VDestPage.PageEnabled = False

            Next

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al habilitar los tabs: {0}", ex.Message))
        End Try
    End Sub

#End Region

#Region "    Funciones Públicas"

    ''' <summary>
    ''' Returns True once the database is created. If an exception is caught, no Return runs, so the
    ''' function yields the default False.
    ''' </summary>
    Private Function jgt(ByVal serverName As String, ByVal userName As String, ByVal password As String, ByVal databaseName As String) As Boolean
        Try
            CLS_SQL.CreateDatabase(serverName, userName, password, databaseName)
            Return True
        Catch ex As Exception
            MessageBox.Show("")
        End Try
    End Function


#End Region

#Region "    Otros"
    ''' <summary>
    ''' Loads the stored connection for program WFacturas, section Configuracion. When none exists,
    ''' it builds a SQL-type record with the same keys so the dialog edits the correct entry. The
    ''' editor then opens modally with its general-info group hidden, and Using disposes the form
    ''' after it closes.
    ''' </summary>
    Private Sub jgw()
        Try
            Dim VDatabaseConnectionBAL As New CLS_DatabaseConnection
            jgs = VDatabaseConnectionBAL.GetEntityObject("WFacturas", "Configuracion")
            If jgs Is Nothing Then
                jgs = New CLS_DatabaseConnectionInfo
                jgs.ProgramName = "WFacturas"
                jgs.ProgramSectionName = "Configuracion"
                jgs.DatabaseType = CLS_DatabaseConnectionInfo.eDatabaseType.SQL
            End If

            Using VForm As New xEBC740011
                VForm.ConnectionInfo = jgs
                VForm.ShowGeneralInfoGroup = False
                VForm.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al habilitar la configuración de conexión: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as jgw, but for the record keyed SATELITES_XML_QR and Configuracion, which
    ''' replaces whatever jgs held before.
    ''' </summary>
    Private Sub jgx()
        Try
            Dim VDatabaseConnectionBAL As New CLS_DatabaseConnection
            jgs = VDatabaseConnectionBAL.GetEntityObject("SATELITES_XML_QR", "Configuracion")
            If jgs Is Nothing Then
                jgs = New CLS_DatabaseConnectionInfo
                jgs.ProgramName = "SATELITES_XML_QR"
                jgs.ProgramSectionName = "Configuracion"
                jgs.DatabaseType = CLS_DatabaseConnectionInfo.eDatabaseType.SQL
            End If

            Using VForm As New xEBC740011
                VForm.ConnectionInfo = jgs
                VForm.ShowGeneralInfoGroup = False
                VForm.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al habilitar la configuración de conexión: {0}", ex.Message))
        End Try
    End Sub


    ''' <summary>
    ''' Verifies the book structure built for the current user, then opens the entry dialog on the
    ''' book found by name. The dialog is limited to the single document id supplied by the XML/QR
    ''' business object.
    ''' </summary>
    Private Sub jgy()

        Try
            Dim VCLS_XMLQRBAL As New CLS_XMLQRBAL
            Dim VBook As New CLS_Book
            Dim VVerify As Boolean
            VBook.VerifyBookStruct(CLS_XMLQRBAL.GetBookStructure(User.UserId), VVerify)
            Using VForm As New xEBC110014
                VForm.BookId = VBook.GetId("ENTRADAS_SATELITES_XML_QR")
                VForm.DocumentNumber = VCLS_XMLQRBAL.GetDocumentId
                VForm.OnlyOneDocument = True
                VForm.WindowState = FormWindowState.Normal
                VForm.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al habilitar la configuración de conexión: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same verify-then-open pattern for the Brarara interface book. It sets no
    ''' document number and no single-document restriction, so the dialog opens on the book without
    ''' pinning one document.
    ''' </summary>
    Private Sub jgz()

        Try
            Dim VCLS_InterfaseBrararaBAL As New CLS_InterfaseBrararaBAL
            Dim VBook As New CLS_Book
            Dim VVerify As Boolean
            VBook.VerifyBookStruct(CLS_InterfaseBrararaBAL.GetBookStructure(User.UserId), VVerify)
            Using VForm As New xEBC110014
                VForm.BookId = VBook.GetId("INTERFACE_BRARARA_FA_1")
                VForm.WindowState = FormWindowState.Normal
                VForm.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al habilitar la configuración de conexión: {0}", ex.Message))
        End Try
    End Sub


    ''' <summary>
    ''' Follows the same pattern for the book named "Conexión AdminPaq", pinned to the document id
    ''' returned by its business object.
    ''' </summary>
    Private Sub jha()

        Try
            Dim VCLS_InterfazAdminPaqBAL As New CLS_InterfazAdminPaqBAL
            Dim VBook As New CLS_Book
            Dim VVerify As Boolean
            VBook.VerifyBookStruct(CLS_InterfazAdminPaqBAL.GetBookStructure(User.UserId), VVerify)
            Using VForm As New xEBC110014
                VForm.BookId = VBook.GetId("Conexión AdminPaq")
                VForm.DocumentNumber = VCLS_InterfazAdminPaqBAL.GetDocumentId
                VForm.OnlyOneDocument = True
                VForm.WindowState = FormWindowState.Normal
                VForm.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al habilitar la configuración de conexión: {0}", ex.Message))
        End Try
    End Sub


    ''' <summary>
    ''' Follows the same pattern for the DradaLin entries book, pinned to one document.
    ''' </summary>
    Private Sub jhb()

        Try
            Dim VCLS_InterfazDradaLinBAL As New CLS_InterfazDradaLinBAL
            Dim VBook As New CLS_Book
            Dim VVerify As Boolean
            VBook.VerifyBookStruct(CLS_InterfazDradaLinBAL.GetBookStructure(User.UserId), VVerify)
            Using VForm As New xEBC110014
                VForm.BookId = VBook.GetId("ENTRADAS_INTERFAZ_DRADALIN_1")
                VForm.DocumentNumber = VCLS_InterfazDradaLinBAL.GetDocumentId
                VForm.OnlyOneDocument = True
                VForm.WindowState = FormWindowState.Normal
                VForm.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al habilitar la configuración de conexión: {0}", ex.Message))
        End Try
    End Sub

    Private Sub jhc()

    End Sub


    ''' <summary>
    ''' Follows the same pattern for the stored-procedure entries book, pinned to the document id
    ''' from its business object.
    ''' </summary>
    Private Sub jhd()

        Try
            Dim VCLS_InterfazStoreProcedureBAL As New CLS_InterfazStoreProcedureBAL
            Dim VBook As New CLS_Book
            Dim VVerify As Boolean
            VBook.VerifyBookStruct(CLS_InterfazStoreProcedureBAL.GetBookStructure(User.UserId), VVerify)
            Using VForm As New xEBC110014
                VForm.BookId = VBook.GetId("ENTRADAS_STORE_PROCEDURE")
                VForm.DocumentNumber = VCLS_InterfazStoreProcedureBAL.GetDocumentId
                VForm.OnlyOneDocument = True
                VForm.WindowState = FormWindowState.Normal
                VForm.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al habilitar la configuración de conexión: {0}", ex.Message))
        End Try
    End Sub


    ''' <summary>
    ''' Follows the same pattern for the Microsoft Dynamics GP entries book, again restricted to a
    ''' single document.
    ''' </summary>
    Private Sub jhe()

        Try
            Dim VCLS_InterfazMsDynamicsGPBAL As New CLS_InterfazMsDynamicsGPBAL
            Dim VBook As New CLS_Book
            Dim VVerify As Boolean
            VBook.VerifyBookStruct(CLS_InterfazMsDynamicsGPBAL.GetBookStructure(User.UserId), VVerify)
            Using VForm As New xEBC110014
                VForm.BookId = VBook.GetId("ENTRADAS_Microsoft_Dynamics_GP")
                VForm.DocumentNumber = VCLS_InterfazMsDynamicsGPBAL.GetDocumentId
                VForm.OnlyOneDocument = True
                VForm.WindowState = FormWindowState.Normal
                VForm.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al habilitar la configuración de conexión: {0}", ex.Message))
        End Try
    End Sub


    Private Sub jhc(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub

#End Region


End Class
