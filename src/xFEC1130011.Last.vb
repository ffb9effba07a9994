Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

Partial Public Class xFEC1130011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Columnas"
    ' Columnas de los documentos relacionados (DtDocRelacionados, AddCamposDocComp).
    Private Const NOMBRE_CAMPO_MODELO_RENGLON_BASS_ROW_ID As String = "Id"
    Private Const NOMBRE_CAMPO_MODELO_RENGLON_BASS_UUID As String = "IdDocumento"
    Private Const NOMBRE_CAMPO_MODELO_RENGLON_BASS_PARCIALIDAD As String = "NumParcialidad"
    Private Const NOMBRE_CAMPO_MODELO_RENGLON_BASS_SALDOANTERIOR As String = "ImpSaldoAnt"
    Private Const NOMBRE_CAMPO_MODELO_RENGLON_BASS_IMPORTEPAGO As String = "ImpPagado"
    Private Const NOMBRE_CAMPO_MODELO_RENGLON_BASS_SALDOINSOLUTO As String = "ImpSaldoInsoluto"
    ''' <summary>El folio de póliza de una factura cuya cuenta por cobrar no se contabilizó.</summary>
    Private Const NO_TIENE_POLIZA As String = "Sin Póliza Generada"
    ''' <summary>El índice de documento con que BTN_Modificar_Pagos recorre los pagos siguientes.</summary>
    Private id As Integer

    ''' <summary>La moneda cuyos importes se convierten con la paridad de la operación.</summary>
    Private NotInheritable Class CLS_Comprobante
        Public Const CURRENCY_CODE_3 As String = "USD"
    End Class
#End Region

#Region "Carga"
    ''' <summary>
    ''' Los objetos de negocio y las listas que leen las piezas (una sola lista de pagos) y la tabla
    ''' de pagos, con el número de pago también bajo los nombres rowid y PagoID.
    ''' </summary>
    Private Sub CargaDatosComplementos()
        _rpBAL = RecepcionPagosBAL
        _sucursalesBAL = OSucursalBAL
        dsz = OSucursalBAL
        _pagosList = CLS_InitialPagList
        dsx = _pagosList
        dtf = New List(Of CLS_OperacionInfo)
        tmp_OperacionList = dtf
        dtd = New DataSet("Pagos")
        If DtComplementos.Columns.Count = 0 Then
            AddCamposComp()
            DtComplementos.Columns.Add("rowid", GetType(String), "Id")
            DtComplementos.Columns.Add("PagoID", GetType(String), "Id")
            For Each Columna As String In {"CuentaPago", "NumOperacion", "RFC", "FechaPago"}
                DtComplementos.Columns.Add(Columna)
            Next
        End If
    End Sub

    ''' <summary>La tabla de documentos relacionados, con el número de pago también como PagoID.</summary>
    Private Sub CargaDoctosRelacionados()
        If DtDocRelacionados.Columns.Count = 0 Then
            AddCamposDocComp()
            DtDocRelacionados.Columns.Add("PagoID", GetType(String), "Id")
        End If
    End Sub

    Private Sub RefrescaGridComplementos()
        PagoGridControl.DataSource = DtComplementos
        PagoGridControl.RefreshDataSource()
    End Sub

    ''' <summary>El renglón del pago con el número dado (se agrega si falta) con los datos del pago.</summary>
    Private Sub AfterCreatePago(ByVal Pago As CLS_Pago, ByVal Id As Integer)
        If DtComplementos.Select(String.Format("Id = '{0}'", Id)).Length = 0 Then AddRegistroComplemento()
        usar_tmp = Id
        AddImporteAPago(Pago)
    End Sub

    ''' <summary>El pago regenerado toma el lugar del anterior.</summary>
    Private Sub AfterCreatePago(ByVal PagoAnterior As CLS_Pago, ByVal Pago As CLS_Pago, ByVal Renglon As Integer, ByVal Id As Integer)
        Auto_OperacionInfo(PagoAnterior, Pago, Renglon, Id)
    End Sub

    Private Sub dti(ByVal PagoAnterior As CLS_Pago, ByVal Pago As CLS_Pago, ByVal Renglon As Integer, ByVal Id As Integer)
        Auto_OperacionInfo(PagoAnterior, Pago, Renglon, Id)
    End Sub

    ''' <summary>Los documentos relacionados del pago, bajo su número (su lugar en la lista de pagos).</summary>
    Private Sub CargaComplementos(ByVal Pago As CLS_Pago)
        AddComplemento(Pago, CStr(_pagosList.IndexOf(Pago) + 1))
    End Sub

    Private Sub AddComplemento(ByVal Documento As CLS_DoctoRelacionado, ByVal IdentiPago As String)
        AddDoctoRelacionado(Documento, IdentiPago)
    End Sub

    Private Sub AddDoctoRelacionado(ByVal Pago As CLS_Pago, ByVal IdentiPago As String)
        AddComplemento(Pago, IdentiPago)
    End Sub

    Private Function ExistenPagosAutomatizables(ByVal Operaciones As List(Of CLS_OperacionInfo)) As Boolean
        Return ExisteDocConSaldo(Operaciones)
    End Function

    Private Sub SeleccionaSucursal(ByVal sender As Object)
        SucursalNoEditable(sender)
    End Sub

    ''' <summary>
    ''' Agregar pago: el renglón del pago nuevo y su pago (GuardarBASSEButton_Click lo quita si el pago
    ''' no se genera).
    ''' </summary>
    Private Sub AgregaPagoBASSEButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        AddRegistroComplemento()
        GuardarBASSEButton_Click(sender, e)
    End Sub

    ''' <summary>La descarga automática pasa a la generación del complemento.</summary>
    Private Sub AutoDescargarXML()
        ImportarFacturasPPDButton_Click(Me, Nothing)
    End Sub
#End Region

End Class
