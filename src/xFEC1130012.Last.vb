Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

Partial Public Class xFEC1130012
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Columnas y tablas"
    ''' <summary>Columnas de la tabla de pagos (DtComplementos), en el orden en que AddFila las llena.</summary>
    Private Enum COL_Pagos
        ID
        REF
        CUENTAPAGO
        FORMADEPAGOP
        MONEDAP
        TIPOCAMBIOP
        MONTO
        NUMOPERACION
        RFCEMISORCTAORD
        NOMBANCOORDEXT
        CTAORDENANTE
        RFCEMISORCTABEN
        CTABENEFICIARIO
        TIPOCADPAGO
        CERTPAGO
        CADPAGO
        SELLOPAGO
        RFC
        FECHA
    End Enum

    ''' <summary>Columnas de los documentos relacionados (DtDocRelacionados) tras el Id del pago.</summary>
    Private Enum COL_DocRelacionados
        IDF
        SERIEDR
        FOLIODR
        MONEDADR
        TIPOCAMBIODR
        METODOPAGODR
        NUMPARCIALIDAD
        IMPSALDOANT
        IMPPAGADO
        IMPNSALDOINSOLUTO
    End Enum

    Private Enum DT_Nombre
        Complemento
    End Enum

    Private Enum BaseBlobField
        Cliente = 1
    End Enum

    Private Const DT_DOC_Relacionados As String = "DocRelacionados"
    Private Const titleOperationMessage As String = "Complemento de pago"
    ''' <summary>El libro del sistema de imágenes que consulta la ayuda de CargaBlobInfo.</summary>
    Private Const TITULO_APP_IMAGEN As String = "Guardata"
#End Region

#Region "Carga"
    ''' <summary>Los objetos de negocio que leen las piezas de la pantalla.</summary>
    Private Sub Cargar_BAL_Pagos_Vuelos()
        SuBa_SucursalBAL = New CLS_SucursalBAL
        _SucursalBAL = SuBa_SucursalBAL
        mBAL = SuBa_SucursalBAL
        _RecepcionPagosBAL = ReciboPagoBusiness
    End Sub

    ''' <summary>
    ''' Una sola lista de los pagos del recibo, que cada pieza lee con su nombre; las operaciones
    ''' ya liquidadas van a otra.
    ''' </summary>
    Private Sub Cargar_PagoList()
        Pagos_PagoList = New List(Of CLS_Pago)
        _PagosList = Pagos_PagoList
        PagoList = Pagos_PagoList
        misPagosCompletos = Pagos_PagoList
        mAutoOpList = New List(Of CLS_OperacionInfo)
        _OperacionList = mAutoOpList
        ds = DS_DocumentosADD
    End Sub

    ''' <summary>
    ''' Las tablas de pagos y documentos relacionados, ligadas a su rejilla, y el emisor y receptor
    ''' de las facturas que se pagan.
    ''' </summary>
    Private Sub Cargar_RecepcionPagos()
        If DtComplementos.Columns.Count = 0 Then dtpComplemento()
        If DtDocRelacionados.Columns.Count = 0 Then
            ConfigColumnsDocRel()
            DtDocRelacionados.Columns.Add("TipoRelacion", GetType(Integer))
            DtDocRelacionados.Columns.Add("SerieEncontrada", GetType(Integer))
            DtDocRelacionados.Columns.Add("Saldo", GetType(Decimal))
        End If
        PagoGridControl.DataSource = DtComplementos

        Dim Operaciones As List(Of CLS_OperacionInfo) = If(OperacionList IsNot Nothing AndAlso OperacionList.Count > 0, OperacionList, Auto_OperacionList)
        If Operaciones IsNot Nothing AndAlso Operaciones.Count > 0 Then
            Dim Operacion As CLS_OperacionInfo = Operaciones(0)
            If Operacion.Serie IsNot Nothing Then EmisorRFCText.Text = Operacion.Serie.Rfc
            If Operacion.Receptor IsNot Nothing Then
                ReceptorRFCText.EditValue = Operacion.Receptor.Rfc
                ReceptorRazonSocialText.EditValue = Operacion.Receptor.RazonSocial
                ReceptorNombreComercialText.EditValue = Operacion.Receptor.NombreComercial
            End If
        End If
    End Sub

    ''' <summary>
    ''' El renglón del pago (con el Id dado) y los de sus documentos relacionados (TipoRelacion 2), con
    ''' su saldo y si su serie está en este eBook (SerieEncontrada 1) o no (0).
    ''' </summary>
    Private Sub Cargar_RecepcionPagosDetalle(ByVal Pago As CLS_Pago, ByVal Id As Integer)
        AddFila()
        solPagosMulti = Id
        UpdateFilasComplemento(Pago)
        For Each Documento As CLS_DoctoRelacionado In Pago.Documentos
            ConfigColumnsDocRelac(Documento, Id)
            Dim Renglon As DataRow = DtDocRelacionados.Rows(DtDocRelacionados.Rows.Count - 1)
            Renglon("TipoRelacion") = 2
            Renglon("SerieEncontrada") = If(New CLS_SerieBAL().GetSeriesBySerie(Documento.Serie) Is Nothing, 0, 1)
            Renglon("Saldo") = CDec(Val(Documento.ImpSaldoInsoluto))
        Next
    End Sub

    ''' <summary>El total de los pagos en la moneda del pago dado, en la barra de mensajes.</summary>
    Private Sub RE_CalcularTotalPorMoneda(ByVal Pago As CLS_Pago)
        Dim Total As Decimal = 0
        For Each Item As CLS_Pago In Pagos_PagoList
            If Item.MonedaP = Pago.MonedaP Then Total += CDec(Val(Item.Monto))
        Next
        SetProgramMessage(String.Format("Total {0}: {1:N2}", Pago.MonedaP, Total))
    End Sub

    ''' <summary>Si quedan operaciones con saldo que pagar con otro pago.</summary>
    Private Function Auto_FacturacionHibrida(ByVal Operaciones As List(Of CLS_OperacionInfo)) As Boolean
        Return Operaciones IsNot Nothing AndAlso VOYVALIDAR(Operaciones)
    End Function

    ''' <summary>Un pago más para las operaciones que aún tienen saldo: su renglón y su pago.</summary>
    Private Sub Auto_LlenarDatosOperacion()
        AddFila()
        ValidarComplementoPagos()
    End Sub

    ''' <summary>El pago editado (nuevoPago) toma el lugar del anterior en la lista y en la rejilla.</summary>
    Private Sub ProgramMessageBarStaticItem_ItemClick(ByVal mPago As CLS_Pago, ByVal nuevoPago As CLS_Pago, ByVal Indice As Integer, ByVal Key As Integer)
        ActualizaPagoList(mPago, nuevoPago, Indice, Key)
    End Sub

    ''' <summary>La ayuda del libro dado para el control, con los campos dados.</summary>
    Private Sub CargaBlobInfo(ByVal sender As Object, ByVal BookName As String, ByVal Campos As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection)
        OnFilaSeleccionada(sender, BookName, Campos)
    End Sub
#End Region

End Class
