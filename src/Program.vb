Imports System.Configuration
Imports System.Reflection

''' <summary>
''' Arranque del módulo: hace la parte del ERP anfitrión que abría sus pantallas.
''' </summary>
''' <remarks>
''' Lee la configuración (App.config), llena los globales que leen las pantallas y abre la
''' ventana principal xFEC800010, o la pantalla cuyo nombre de clase llega como primer argumento.
''' </remarks>
Public Module Program

    Public Const PantallaPrincipal As String = "xFEC800010"

    Public Function Main(ByVal args As String()) As Integer
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        Dim strPantalla As String = If(args IsNot Nothing AndAlso args.Length > 0, args(0), PantallaPrincipal)
        ' El programa se relanza a sí mismo con "USR=usuario,PWD=clave,MDL=módulo" (xFEC540011_aux):
        ' esa sesión abre la ventana principal.
        Dim strSesion As String = String.Empty
        If strPantalla.StartsWith("USR=", StringComparison.OrdinalIgnoreCase) Then
            strSesion = strPantalla
            strPantalla = PantallaPrincipal
        End If
        Dim tipoPantalla As Type = BuscaPantalla(strPantalla)
        If tipoPantalla Is Nothing Then
            Console.Error.WriteLine("eFacturas: la pantalla '" & strPantalla & "' no existe o aún no está en el programa.")
            Return 2
        End If

        Try
            CargaConfiguracion()
            IniciaSesion(strSesion)
            Application.Run(CType(Activator.CreateInstance(tipoPantalla), Form))
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("eFacturas: " & ex.ToString())
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Busca entre los tipos del programa la pantalla (Form) con ese nombre de clase: primero por su
    ''' nombre dentro del espacio de nombres del programa (xFEC840010, Forms.xFEC840010), luego por
    ''' su nombre solo.
    ''' </summary>
    Public Function BuscaPantalla(ByVal strNombre As String) As Type
        Dim pantallas = GetType(Program).Assembly.GetTypes().Where(Function(t) GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract).ToList()
        Return If(pantallas.FirstOrDefault(Function(t) String.Equals(t.FullName, GetType(Program).Namespace & "." & strNombre, StringComparison.OrdinalIgnoreCase)),
                  pantallas.FirstOrDefault(Function(t) String.Equals(t.Name, strNombre, StringComparison.OrdinalIgnoreCase)))
    End Function

    ''' <summary>
    ''' Valor de App.config (appSettings), o el dado cuando falta.
    ''' </summary>
    Public Function Setting(ByVal strClave As String, ByVal strDefault As String) As String
        Dim strValor As String = ConfigurationManager.AppSettings(strClave)
        Return If(String.IsNullOrEmpty(strValor), strDefault, strValor)
    End Function

    ''' <summary>
    ''' Sesión del usuario, que el anfitrión iniciaba: el de "USR=" cuando el programa se relanzó,
    ''' si no el de App.config (UserLogin, UserName) o el del equipo, con los permisos por número de UserPermissions
    ''' y, cuando está en los usuarios del sistema (ABCP_USUARIOS), sus iniciales.
    ''' </summary>
    Public Sub IniciaSesion(ByVal strSesion As String)
        Dim datos As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each strParte As String In strSesion.Split(","c)
            Dim partes() As String = strParte.Split({"="c}, 2)
            If partes.Length = 2 Then datos(partes(0).Trim) = partes(1)
        Next
        Dim strLogin As String = If(datos.ContainsKey("USR"), datos("USR"), Setting("UserLogin", Environment.UserName))
        Dim strPermisos() As String = Setting("UserPermissions", String.Empty).Split(","c).Select(Function(p) p.Trim).ToArray
        LORVAVEX.PROCNASA.GLOBAL.gUsuario = New LORVAVEX.PROCNASA.Classes.CLS_UsuarioInfo With {
            .Login = strLogin,
            .Password = If(datos.ContainsKey("PWD"), datos("PWD"), String.Empty),
            .Nombre = Setting("UserName", strLogin),
            .Iniciales = If(LORVAVEX.PROCNASA.GLOBAL.CONFIG Is Nothing, String.Empty, If(New LORVAVEX.MINETRA.CoreFoundation.ABCP.BusinessLayer.CLS_User().GetUserByLogin(strLogin)?.Iniciales, String.Empty)),
            .Permisos = Enumerable.Range(0, 32).Select(Function(n) strPermisos.Contains(n.ToString)).ToArray}
    End Sub

    ''' <summary>
    ''' Llena los globales que el anfitrión entregaba a las pantallas.
    ''' </summary>
    Public Sub CargaConfiguracion()
        ' Conexión, proyecto y licencia del sistema, tal como vienen en App.config.
        Dim config As New LORVAVEX.PROCNASA.BusinessLayer.CLS_Config99("XmlConfig.xml")
        With config
            .Server = Setting("DatabaseServer", "127.0.0.1")
            .Username = Setting("DatabaseUser", "efacturas")
            .Password = Setting("DatabasePassword", "efacturas")
            .DbSystem = Setting("DatabaseName", "efacturas")
            .ProjectCode = CInt(Setting("ProjectCode", "0"))
            .ProjectName = Setting("ProjectName", String.Empty)
            .ProgramCode = Setting("ProgramCode", String.Empty)
            .LicenseCode = Setting("LicenseCode", String.Empty)
            .LicenseSerial = Setting("LicenseSerial", String.Empty)
            .SystemConnectionString = LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(.Server, .Username, .Password, .DbSystem)
            .EstuderConnectionString = .SystemConnectionString
            .PassConnectionString = .SystemConnectionString
            .CONN_STRING_SIST = .EstuderConnectionString
            .CONN_STRING_PASS = .PassConnectionString
            .CONN_STRING_BOOK = .SystemConnectionString
        End With
        LORVAVEX.PROCNASA.GLOBAL.CONFIG = config

        ' Carpetas y datos del equipo.
        With MOD_General.gSystemConfig
            .ApplicationDirectory = Application.StartupPath
            .TempDirectory = Setting("TempDirectory", IO.Path.Combine(IO.Path.GetTempPath(), "efacturas", "temp") & IO.Path.DirectorySeparatorChar)
            .InputDirectory = Setting("InputDirectory", IO.Path.Combine(IO.Path.GetTempPath(), "efacturas", "input") & IO.Path.DirectorySeparatorChar)
            .DocumentName = Setting("DocumentName", "Comprobante")
            .DefaultMail = Setting("DefaultMail", String.Empty)
            .AutomaticSendToMailPagos = CBool(Setting("AutomaticSendToMailPagos", "False"))
            .AutomaticSendToPrinterPagos = CBool(Setting("AutomaticSendToPrinterPagos", "False"))
            IO.Directory.CreateDirectory(.TempDirectory)
            IO.Directory.CreateDirectory(.InputDirectory)
        End With

        ' Configuración general de la facturación, de la base de datos.
        MOD_General.gGeneralConfig = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
    End Sub

End Module
