' Holds the message texts and keys used when invoices and credit notes are posted automatically.
' Several values begin or end with a space, comma or colon so they can be concatenated into one
' message. The private constructor prevents instances, so members are reached as
' ConstantesMinetra.Name.
Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

    ''' <summary>
    ''' Textos y claves de la contabilización automática de facturas y notas de crédito que leen las
    ''' pantallas de comprobantes emitidos (xFEC540011). ProceMes/ProceAnio nombran las variables de
    ''' proyecto del mes y año en proceso (EBOOK_PROJECTVARIABLES).
    ''' </summary>
    Public NotInheritable Class ConstantesMinetra

        Public Const Facturacion As String = "Facturación"
        ''' <summary>
        ''' If these are looked up through CLS_ProjectVariableBAL.GetProjectVariable, the match
        ''' ignores case, so the stored name need not have this exact casing.
        ''' </summary>
        Public Const ProceMes As String = "ProceMes"
        Public Const ProceAnio As String = "ProceAnio"
        Public Const OperacionFacturacionFiscal_Evlerio As String = "FACTURACIONFISCAL"
        ''' <summary>
        ''' Kept as text so the leading zero survives; as a number it would read 3.
        ''' </summary>
        Public Const RelacionNotasCreditoParaFacturaDevolucionSobreFacturaGlobal As String = "03"
        ''' <summary>
        ''' Starts with ", " and ends with ": " so it can sit between a reason and the name of the
        ''' document that follows it.
        ''' </summary>
        Public Const PorTanto As String = ", por tanto no se contabilizó: "
        Public Const Contabilizacionautomaticadefacturas As String = "Contabilización automática de facturas"
        Public Const Contabilizacionautomaticadenotasdecredito As String = "Contabilización automática de notas de crédito"
        Public Const ResultadodeContabilizaFactura_ As String = "Resultado de contabilizar la factura "
        Public Const ResultadodeContabilizaNC_ As String = "Resultado de contabilizar la nota de crédito "
        Public Const Conelsiguientenombredecliente As String = " con el siguiente nombre de cliente: "
        ''' <summary>
        ''' ElclienteD &amp; "N" &amp; NocuentaPcontabilizar gives "El cliente N no tiene cuenta
        ''' para contabilizar".
        ''' </summary>
        Public Const ElclienteD As String = "El cliente "
        Public Const Elproducto As String = "El producto "
        ''' <summary>
        ''' Has the same value as Elproducto, but each is a separate constant; changing one does not
        ''' change the other.
        ''' </summary>
        Public Const ElproductoD2 As String = "El producto "
        Public Const Paraeliclienteasc As String = "Para el cliente "
        Public Const NocuentaPcontabilizar As String = " no tiene cuenta para contabilizar"
        Public Const Nocuentacontabledefinidaparaeliva As String = "No hay cuenta contable definida para el IVA"
        Public Const LaCuentaContableNoExisteEnElCatalogo As String = "La cuenta contable no existe en el catálogo"
        Public Const Faltanlassiguientescuentasconfiguradadmindeclientes As String = "Faltan las siguientes cuentas configuradas en la administración de clientes: "
        Public Const NotieneconfigurationdecntasCONTblprodsinctasCONTcontLaaplicacion As String = "No tiene configuración de cuentas contables; los productos sin cuentas contables no se contabilizan. La aplicación"
        ''' <summary>
        ''' The previous value ends without a space or period and this one starts with a space, so
        ''' joined they read as one sentence.
        ''' </summary>
        Public Const ypresentaerroralitentardeclonarlacuentacontable As String = " y presenta error al intentar clonar la cuenta contable"

        Private Sub New()
        End Sub

    End Class

End Namespace
