Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.PROCNASA.DataAccess

Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Captura de una conexión a base de datos (servidor, usuario, contraseña y base) sobre un
    ''' CLS_DatabaseConnectionInfo, que se guarda con Save.
    ''' </summary>
    ''' <remarks>
    ''' Lo capturado pasa a ConnectionInfo al validar o guardar. El grupo de información general
    ''' (programa y sección) se muestra sólo con ShowGeneralInfoGroup.
    ''' </remarks>
    Public Class CTRL_SQLDatabaseConnectionXtraUserControl
        Inherits XtraUserControl

        Friend WithEvents GeneralInfoGroupControl As GroupControl
        Friend WithEvents ConnectionGroupControl As GroupControl
        Friend WithEvents ProgramNameTextEdit As TextEdit
        Friend WithEvents ProgramSectionNameTextEdit As TextEdit
        Friend WithEvents ServerTextEdit As TextEdit
        Friend WithEvents UserNameTextEdit As TextEdit
        Friend WithEvents PasswordTextEdit As TextEdit
        Friend WithEvents DatabaseTextEdit As TextEdit

        Private _connectionInfo As New CLS_DatabaseConnectionInfo

        ''' <summary>
        ''' Barra de estado donde se muestran los mensajes del control; puede faltar.
        ''' </summary>
        Public Property StatusBar As MinetraXtraStatusBar

        Public Sub New()
            GeneralInfoGroupControl = New GroupControl With {.Text = "Información general", .Dock = DockStyle.Top, .Height = 80}
            ConnectionGroupControl = New GroupControl With {.Text = "Conexión a la base de datos", .Dock = DockStyle.Top, .Height = 136}
            ProgramNameTextEdit = New TextEdit With {.Name = "ProgramNameTextEdit"}
            ProgramSectionNameTextEdit = New TextEdit With {.Name = "ProgramSectionNameTextEdit"}
            ServerTextEdit = New TextEdit With {.Name = "ServerTextEdit"}
            UserNameTextEdit = New TextEdit With {.Name = "UserNameTextEdit"}
            PasswordTextEdit = New TextEdit With {.Name = "PasswordTextEdit"}
            PasswordTextEdit.Properties.UseSystemPasswordChar = True
            DatabaseTextEdit = New TextEdit With {.Name = "DatabaseTextEdit"}

            AddField(GeneralInfoGroupControl, "Programa:", ProgramNameTextEdit, 0)
            AddField(GeneralInfoGroupControl, "Sección:", ProgramSectionNameTextEdit, 1)
            AddField(ConnectionGroupControl, "Servidor:", ServerTextEdit, 0)
            AddField(ConnectionGroupControl, "Usuario:", UserNameTextEdit, 1)
            AddField(ConnectionGroupControl, "Contraseña:", PasswordTextEdit, 2)
            AddField(ConnectionGroupControl, "Base de datos:", DatabaseTextEdit, 3)

            Controls.Add(ConnectionGroupControl)
            Controls.Add(GeneralInfoGroupControl)
            Size = New Size(420, 220)
        End Sub

        Private Shared Sub AddField(ByVal Group As GroupControl, ByVal Caption As String, ByVal Editor As TextEdit, ByVal Index As Integer)
            Dim top As Integer = 24 + Index * 27
            Group.Controls.Add(New LabelControl With {.Text = Caption, .Location = New Point(8, top + 3)})
            Editor.Location = New Point(110, top)
            Editor.Width = 280
            Editor.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            Group.Controls.Add(Editor)
        End Sub

        ''' <summary>
        ''' Muestra u oculta el grupo del programa y la sección.
        ''' </summary>
        Public Property ShowGeneralInfoGroup As Boolean
            Get
                Return GeneralInfoGroupControl.Visible
            End Get
            Set(ByVal value As Boolean)
                GeneralInfoGroupControl.Visible = value
            End Set
        End Property

        ''' <summary>
        ''' La conexión que se edita; al asignarla se muestran sus valores.
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property ConnectionInfo As CLS_DatabaseConnectionInfo
            Get
                ReadControls()
                Return _connectionInfo
            End Get
            Set(ByVal value As CLS_DatabaseConnectionInfo)
                _connectionInfo = If(value, New CLS_DatabaseConnectionInfo)
                ProgramNameTextEdit.Text = _connectionInfo.ProgramName
                ProgramSectionNameTextEdit.Text = _connectionInfo.ProgramSectionName
                ServerTextEdit.Text = _connectionInfo.Server
                UserNameTextEdit.Text = _connectionInfo.UserName
                PasswordTextEdit.Text = _connectionInfo.Password
                DatabaseTextEdit.Text = _connectionInfo.Database
            End Set
        End Property

        Private Sub ReadControls()
            _connectionInfo.ProgramName = ProgramNameTextEdit.Text.Trim()
            _connectionInfo.ProgramSectionName = ProgramSectionNameTextEdit.Text.Trim()
            _connectionInfo.Server = ServerTextEdit.Text.Trim()
            _connectionInfo.UserName = UserNameTextEdit.Text.Trim()
            _connectionInfo.Password = PasswordTextEdit.Text
            _connectionInfo.Database = DatabaseTextEdit.Text.Trim()
        End Sub

        Private Sub ShowMessage(ByVal Message As String)
            If StatusBar IsNot Nothing Then StatusBar.ProgramMessage = Message
        End Sub

        ''' <summary>
        ''' Verdadero cuando están el servidor, el usuario y la base de datos; si falta alguno lo
        ''' dice y pone el foco en él.
        ''' </summary>
        Public Function DataIsValid() As Boolean
            For Each pair As KeyValuePair(Of TextEdit, String) In {
                New KeyValuePair(Of TextEdit, String)(ServerTextEdit, "el servidor"),
                New KeyValuePair(Of TextEdit, String)(UserNameTextEdit, "el usuario"),
                New KeyValuePair(Of TextEdit, String)(DatabaseTextEdit, "la base de datos")}
                If String.IsNullOrEmpty(pair.Key.Text.Trim()) Then
                    Dim message As String = String.Format("Debe capturar {0}.", pair.Value)
                    ShowMessage(message)
                    MessageBox.Show(message, "Conexión a la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    pair.Key.Focus()
                    Return False
                End If
            Next
            Return True
        End Function

        ''' <summary>
        ''' Verdadero cuando los datos están completos y la base de datos acepta la conexión.
        ''' </summary>
        Public Function ValidateDatabaseConnection() As Boolean
            If Not DataIsValid() Then Return False
            Try
                SqlHelper.VerifyDatabaseConnection(ServerTextEdit.Text.Trim(), UserNameTextEdit.Text.Trim(), PasswordTextEdit.Text, DatabaseTextEdit.Text.Trim())
                ShowMessage(String.Empty)
                Return True
            Catch ex As Exception
                ShowMessage(ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Guarda la conexión capturada (nueva o existente).
        ''' </summary>
        Public Sub Save()
            Dim bal As New CLS_DatabaseConnection
            bal.Save(ConnectionInfo)
            ShowMessage("Conexión guardada.")
        End Sub

    End Class

End Namespace
