Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

''' <summary>
''' Miembros que el código de la pantalla de facturas concentradas usa y que no estaban escritos.
''' </summary>
Partial Public Class xFEC540011

#Region "Constantes"

    ''' <summary>Versión de los comprobantes que se refacturan.</summary>
    Private Const constVersion40 As String = "4.0"
    ''' <summary>Columna del renglón que marca lo sincronizado con Guardata.</summary>
    Private Const ESINCRONIZADO_GUARDATA As String = "Cancelado_Guardata"
    ''' <summary>Columna del encabezado del libro de importación con el método de pago.</summary>
    Private Const FACT000003 As String = "MetodoPago"

#End Region

#Region "Valores"

    ''' <summary>Tipo de comprobante que nombran los avisos de la pantalla (factura o recibo de nómina).</summary>
    Private iTipoComprobante As Integer = TipoOperacion.Ingreso

    ''' <summary>La misma selección de renglones de la lista, con el nombre que lee la refacturación.</summary>
    Private gvOperaciones As GridCheckMarksSelection

    ''' <summary>Las acciones sobre los comprobantes, con el nombre que lee la refacturación.</summary>
    Private hcCFDIs As CLS_Invoices

    ''' <summary>Usuario de la sesión, origen de los movimientos en Guardata.</summary>
    Private ReadOnly Property GG_UserName As String
        Get
            Return If(LORVAVEX.PROCNASA.GLOBAL.gUsuario Is Nothing, String.Empty, LORVAVEX.PROCNASA.GLOBAL.gUsuario.Login)
        End Get
    End Property

    ''' <summary>Tipo de póliza con que se contabiliza la cancelación.</summary>
    Private ReadOnly Property gsEmpresa_GNV As String
        Get
            Return LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.ConstantesMinetra.Contabilizacionautomaticadefacturas
        End Get
    End Property

    ''' <summary>Texto que precede al resultado de la contabilización.</summary>
    Private ReadOnly Property sMsg312 As String
        Get
            Return LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.ConstantesMinetra.ResultadodeContabilizaFactura_
        End Get
    End Property

#End Region

#Region "Carga"

    ''' <summary>
    ''' Sin libro de operaciones ni operación: la lista trae todos los comprobantes emitidos del mes.
    ''' </summary>
    Private Sub LoadSeries()
        mOperationBookId = String.Empty
        mOperationId = String.Empty
    End Sub

    ''' <summary>
    ''' El tipo de comprobante que se trata: recibos de nómina (IsReciboNet) o facturas.
    ''' </summary>
    Private Sub LoadStatus()
        iTipoComprobante = If(IsReciboNet, TipoOperacion.Nomina, TipoOperacion.Ingreso)
    End Sub

    ''' <summary>
    ''' Los meses del filtro de la lista.
    ''' </summary>
    Private Sub LoadFilters()
        txtFolio.Properties.Items.Clear()
        For Mes As Integer = 1 To 12
            txtFolio.Properties.Items.Add(MonthName(Mes))
        Next
    End Sub

    ''' <summary>
    ''' Las acciones sobre los comprobantes y la selección de renglones de la lista, con los nombres
    ''' que leen las piezas de la pantalla.
    ''' </summary>
    Private Sub LoadInvoices()
        invoices = New CLS_Invoices
        oInvoices = invoices
        mCFDLogic = invoices
        hcCFDIs = invoices
        seleccion = check
        Grid_CheckMarksSelection = check
        grvCFDEmitido = check
        objSelection = check
        hia = check
        gvOperaciones = check
    End Sub

#End Region

#Region "Periodo"

    ''' <summary>
    ''' El número del mes de su nombre (o de su número); 0 cuando no es un mes.
    ''' </summary>
    Private Function GetFolioNumber(ByVal Mes As String) As Integer
        Dim Numero As Integer
        If Integer.TryParse(If(Mes, String.Empty).Trim(), Numero) Then Return If(Numero >= 1 AndAlso Numero <= 12, Numero, 0)
        For i As Integer = 1 To 12
            If String.Equals(MonthName(i), If(Mes, String.Empty).Trim(), StringComparison.CurrentCultureIgnoreCase) Then Return i
        Next
        Return 0
    End Function

    Private Function ConvierteAEntero(ByVal Mes As String) As Integer
        Return GetFolioNumber(Mes)
    End Function

#End Region

#Region "Pagos"

    ''' <summary>
    ''' Sin comprobantes marcados no hay pago que generar.
    ''' </summary>
    Private Function ValidaSeleccion() As Boolean
        Return hia Is Nothing OrElse hia.SelectedCount = 0
    End Function

    Private Sub ProcesaSeleccion()
        MessageBox.Show("Para ejecutar esta opción de menú, debe seleccionar por lo menos un comprobante.")
    End Sub

    ''' <summary>
    ''' Las operaciones de las facturas marcadas.
    ''' </summary>
    Private Function [mod]() As List(Of CLS_OperacionInfo)
        Return ObtenerOperacionesSel()
    End Function

#End Region

End Class
