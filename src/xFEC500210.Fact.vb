Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

Partial Public Class xFEC500210

    ''' <summary>
    ''' Inicializa los objetos de configuración que leen las piezas de la forma: la configuración
    ''' general y la de la interfaz de hotel (también la de generar comprobantes, cuando la carga no la leyó).
    ''' </summary>
    Private Sub fqz()
        If fqt Is Nothing Then fqt = fqs.LoadGeneralConfiguracion()
        Me.mSystempConfig = fqt
        Me._GeneralConfig = fqt
        Me.oInfo = fqt
        Me.mGalbedexConfig = New CLS_GalbedexOnQBAL().LoadGeneralConfiguracion()
        Me._HamptonOnQConfig = Me.mGalbedexConfig
        Me.oGalbedexOnQInfo = Me.mGalbedexConfig
        If Me.fqu Is Nothing Then Me.fqu = Me.mGalbedexConfig
    End Sub

    ''' <summary>
    ''' Agrega a la rejilla las columnas de operación configuradas.
    ''' </summary>
    Private Sub frh()
        CargarColumnasOperacion()
    End Sub

    ''' <summary>
    ''' Carga la lista de operaciones pendientes de facturar.
    ''' </summary>
    Private Sub fra()
        ConsultarOperacionesPendientes()
    End Sub

    Private Sub MostrarGrid()
        ConsultarOperacionesPendientes()
    End Sub

    ''' <summary>
    ''' Acomoda la forma: centra el panel de progreso.
    ''' </summary>
    Private Sub frc()
        xFEC500210_Resize()
    End Sub

    ''' <summary>
    ''' Imprime la factura seleccionada de un cliente sin RFC.
    ''' </summary>
    Private Sub frf()
        ImprimirFactura()
    End Sub

    ''' <summary>
    ''' Imprime la factura seleccionada.
    ''' </summary>
    Private Sub frg()
        ImprimirFactura()
    End Sub

    ''' <summary>
    ''' Importa las prefacturas OnQ: los XML de la carpeta de entrada de la interfaz de hotel (LeerArchivo).
    ''' </summary>
    Private Sub ImportarPrefacturasOnQ()
        LeerArchivo()
    End Sub

    ''' <summary>
    ''' Las selecciones de cada pieza son la que crea la carga de la forma.
    ''' </summary>
    Private Sub xFEC500210_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.GridMarks = Me.fqn
        Me.GridSelMng = Me.fqn
        Me.GridCheckMarksSelection1 = Me.fqn
        Me.selection = Me.fqn
    End Sub

End Class
