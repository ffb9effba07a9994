Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak

    ''' <summary>
    ''' Configuración general de la facturación electrónica (un renglón de FACTURAK_GENERALCONFIG).
    ''' </summary>
    ''' <remarks>
    ''' Id es 0 mientras no se ha leído ni guardado; las pantallas sólo aplican la configuración
    ''' cuando Id es mayor que 0.
    ''' </remarks>
    Public Class CLS_GeneralConfigInfo

#Region "Enumeraciones"

        ''' <summary>
        ''' Versión del comprobante que emite el sistema. El código nombra cada versión de varias
        ''' formas; los nombres repetidos valen lo mismo.
        ''' </summary>
        Public Enum eCFDVersion
            v20 = 0
            v22 = 1
            v30 = 2
            v32 = 3
            v33 = 4
            v40 = 5

            eCFDVersion_2_0 = v20
            Version22 = v22
            version2_2 = v22
            CFD = v22
            Version30 = v30
            Version32 = v32
            CFDI32 = v32
            FacturaElectronica32 = v32
            Version33 = v33
            Version_3_3 = v33
            v3_3 = v33
            c33 = v33
            CFDI = v33
            CFDI33 = v33
            CFDI3_3 = v33
            CFDI_33 = v33
            CFDI_v33 = v33
            CFD_33 = v33
            FacturaElectronica33 = v33
            Version40 = v40
            ManualVersion40 = v40
            CFDI40 = v40
            V4_0 = v40
            Ver4 = v40
            ver40 = v40
            v4 = v40
            Facturak = v40
        End Enum

        ''' <summary>
        ''' Versión del comprobante como la escribe el atributo Version del XML.
        ''' </summary>
        Public NotInheritable Class eCFDVersionString
            Public Const Version40 As String = "4.0"

            Private Sub New()
            End Sub
        End Class

        ''' <summary>
        ''' Cómo se generan los pagos de los clientes: el flujo normal, o los pagos de hotel (Oasis,
        ''' hotel genérico) que llevan propina. Los nombres repetidos valen lo mismo.
        ''' </summary>
        Public Enum eTipoClientePago
            Cliente = 0
            Oasis = 1
            HotelGenerico = 2

            Ninguno = Cliente
            Precio_Final = Cliente
            Por_Lote = Cliente
            ClienteEsCXC = Cliente
            GerOpe = Cliente
            PagoLORVAVEX = Cliente
            PagosPublico = Cliente
            _3erDiaHábilAnterior = Cliente
            PagoOasis = Oasis
            PagoHotelGenerico = HotelGenerico
        End Enum

        ''' <summary>
        ''' Orden en que se procesan los archivos importados.
        ''' </summary>
        Public Enum eImportProcessSortBy
            Nombre = 0
            Fecha = 1
        End Enum

        ''' <summary>
        ''' Proveedor de certificación (PAC) con que se timbran los CFDI.
        ''' </summary>
        Public Enum ePSECFDI
            Predeterminado = 0
        End Enum

        ''' <summary>
        ''' Base de datos del sistema contable (SINF) que se busca para el proyecto.
        ''' </summary>
        ''' <summary>
        ''' Libro de prefacturas que abre la configuración general; de 0 sin huecos.
        ''' </summary>
        Public Enum eImportProcessPrefacturas
            None = 0
            Factura_Galbedex = 1
            Facturas_GRUPO_RENMELOR = 2
            Facturas_SELSALIN = 3
        End Enum

        ''' <summary>
        ''' Qué se hace con la respuesta de la validación de los comprobantes (FeedBackProcess).
        ''' </summary>
        Public Enum eFeedBackProcessValNet
            Ninguno = 0
        End Enum

        Public Enum eBaseDatosSINF
            eBaseMoneroElectronico = 0
        End Enum

#End Region

#Region "Propiedades"

        Public Property Id As Integer
        Public Property CFDVersion As eCFDVersion = eCFDVersion.v40
        Public Property CFDIEnProduccion As Boolean
        Public Property TipoPagoClientes As eTipoClientePago = eTipoClientePago.Cliente
        ''' <summary>
        ''' Proyecto del archivo (Guardata) al que se envían los comprobantes; 0 o menos, ninguno.
        ''' </summary>
        Public Property IdGuardataProject As Integer
        ''' <summary>
        ''' Proyecto del sistema contable (SINF).
        ''' </summary>
        Public Property IdSINFProject As Integer
        Public Property idCxCProcesoDeContabilizacion As Integer
        Public Property CxCContabilizaAutomatica As Boolean
        Public Property IsAutomaticSending2Guardata As Boolean
        Public Property SeEnviaAlGenerar As Boolean
        Public Property SeImprimeAlGenerar As Boolean
        Public Property IsAutoSendAcuse As Boolean
        ''' <summary>
        ''' Validación interna que se corre al importar: el número del procedimiento, o un texto
        ''' ("N", "Sin Validaciones"...) cuando no se valida.
        ''' </summary>
        Public Property ValInterna As String = String.Empty
        Public Property ValidarSoloEnSAT As Boolean
        Public Property ValidateXMLforWebService As Boolean
        Public Property ImportInputDirectory As String = String.Empty
        Public Property ImportedDirectory As String = String.Empty
        Public Property CuentaPagoDefault As String = String.Empty
        ''' <summary>
        ''' Cuentas de propinas separadas por comas.
        ''' </summary>
        Public Property CuentasPropinas As String = String.Empty
        Public Property SavePDFInDB As Boolean
        Public Property IsPDFRequired As Boolean
        Public Property FormatOutputName As String = String.Empty
        Public Property IsDigitalizadorFacturak As Boolean
        Public Property IdVistaFacturasFijas As Integer
        Public Property ImportProcessSortBy As eImportProcessSortBy
        ''' <summary>
        ''' Campos de la operación separados por '|', cada uno "alias&amp;columna".
        ''' </summary>
        Public Property FieldsOperation As String = String.Empty
        Public Property ImportSendAlertAddress As Boolean
        ''' <summary>
        ''' Proceso con que se importan las prefacturas (2 PAC, 3 cargas masivas, 4 ingenio...).
        ''' </summary>
        Public Property ImportProcessPrefacturas As Integer
        Public Property MostrarFhaGenerarCFD As Boolean
        Public Property PSECFDI As ePSECFDI
        Public Property PSECFDIconsultas As Integer
        Public Property FeedBackProcess As Integer
        Public Property RegimenFiscal As String = String.Empty
        Public Property SeEnviaCC As Boolean
        Public Property ConservaNombreOriginal As Boolean
        Public Property AppendTaxAlways As Boolean
        Public Property CierreDiarioActivo As Boolean
        Public Property IdProjectHistorial As String = String.Empty
        Public Property SeriePAGDefault As String = String.Empty
        Public Property CorreosPago As String = String.Empty

        ' Datos que el asistente de configuración (xFEC670012) liga por nombre.
        Public Property DireccionCalle As String = String.Empty
        Public Property DireccionNumeroInterior As String = String.Empty
        Public Property DireccionNumeroExterior As String = String.Empty
        Public Property DireccionCodigoPostal As String = String.Empty
        Public Property DireccionEstado As Boolean
        Public Property DireccionMunicipio As Boolean
        Public Property DireccionPais As Boolean
        Public Property DireccionLocalidad As Boolean

        ' Datos que la configuración general (xFEC670010) liga por nombre.
        Public Property FacturasSunatAgntRecInf As Boolean
        Public Property FacturasSunatCentro_Autoriza As Boolean
        Public Property Quien_Pide_Key As Boolean
        Public Property nombrepsc As String = String.Empty
        Public Property urlXMLSellos As String = String.Empty
        Public Property CFDICadOriginalNumDecimales30 As String = String.Empty
        Public Property CFDICadenasCimientoEspacio30 As String = String.Empty
        Public Property Imprime_footer_Global As Integer
        Public Property Rutavalesprepago As Boolean
        Public Property ImprimeDetalleCFDI As Boolean
        Public Property cuenta_PSC As Boolean
        Public Property FacturasSunatGeneraPre As Integer
        Public Property SegundosConsultarNavisionCFDI As String = String.Empty
        Public Property CFDICadenasCimientoBd30 As String = String.Empty

        ' Datos que la configuración de eFacturas (xFEC670011) liga por nombre.
        Public Property ModoValNet As String = String.Empty
        Public Property SerieOtrosDocDefault As String = String.Empty
        Public Property NuevoTimbField As String = String.Empty
        Public Property InputDevice As String = String.Empty
        Public Property UrlManifiesto As String = String.Empty
        Public Property RevisaRegimenAlTimbrar As Boolean
        Public Property UtilizaComplementosPago As String = String.Empty
        Public Property UtilizaIngresosComplemento1 As Boolean
        Public Property ActCatProdServ As Boolean
        Public Property DemoImport As Boolean
        Public Property DemoRemit As String = String.Empty
        Public Property DemoDest As Boolean
        Public Property DemoImpuestos As Boolean
        Public Property RegFiscalMatriz As String = String.Empty
        Public Property UtilizaImpuestoCalculado As Boolean
        Public Property LimitaDecimales As Boolean
        Public Property LimiteDecimales As String = String.Empty
        Public Property ServidorBackup As String = String.Empty
        Public Property NumeroIntentosBackUp As String = String.Empty
        Public Property UsaServicioProveedor As Boolean
        Public Property ProveedorServicio As Integer
        Public Property BookProveedorImp As Integer
        Public Property BookProveedorConcepto As Integer
        Public Property RevisayConfrimaEmisor As Boolean
        Public Property Configuracion29 As String = String.Empty
        Public Property Configuracion30 As String = String.Empty
        Public Property Configuracion31 As String = String.Empty
        Public Property DefaultTplMail As String = String.Empty
        Public Property TplMailPersona As String = String.Empty
        Public Property Subject As String = String.Empty

#End Region

    End Class

End Namespace
