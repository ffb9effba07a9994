' Members of xFEC500110 that its other pieces call and none defines: the form's message texts,
' captions and column names, the methods its Load handler and its generation call, and the creation
' of the postal-code help book.
Partial Public Class xFEC500110

#Region " Messages "
    Private Const TextAtencion As String = "Atención"
    Private Const TextOrdenDeCompra As String = "Orden de Compra"
    Private Const TextPartidaOC As String = "partida de la orden de compra"
    Private Const TextPediaElegirUnaPartidaOperacion As String = "Debe elegir una partida de la operación."
    Private Const TextPediaElegirSoloUnaPartidaOperacion As String = "Debe elegir sólo una {0}."
    Private Const TextPediaElegirUnaOPeracion As String = "Debe elegir una operación."
    Private Const TextPediaElegirSoloUnaOperacion As String = "Debe elegir sólo una operación para la {0}."
    Private Const TextPediaElegirUnaOperacionAddenda As String = "Debe elegir una operación para asignarle la addenda."
    Private Const TextPediaElegirSoloUnaOperacionAddenda As String = "Debe elegir sólo una operación para asignarle la addenda de la {0}."
    Private Const TextSeleccionarUnOperacionPreview As String = "Seleccione una operación para ver su vista previa."
    Private Const TextSeleccionarUnaOperacion As String = "Seleccione una operación."
    Private Const TextHizoUnError As String = "Ocurrió un error: {0}"
    Private Const TextHizoError As String = "Ocurrió un error: {0}"
    Private Const TITTLEMESSAGE As String = "Documentos Fiscales"
    Private Const MSJ_SELECCIONAREGISTROS As String = "seleccionar los registros."
    Private Const MENU_CAPTION_AGENERAR As String = "Generar Facturas"
    Private Const GenerarFacturas_Title As String = "Generar Facturas"
    Private Const GenerarCFD_NoCheck As String = "No hay operaciones seleccionadas para generar."
    Private Const GeneralMessageError As String = "Error"
    Private Const MSG_SinOperacionSeleccionada_Title As String = "Sin operación seleccionada"
    Private Const MSG_SinOperacionSeleccionada_Text As String = "No hay ninguna operación seleccionada."
    Private Const MSG_MultipleOperacionesSeleccionadas_Title As String = "Varias operaciones seleccionadas"
    Private Const MSG_MultipleOperacionesSeleccionadas_Text As String = "Sólo se puede seleccionar un {0} a la vez."
    Private Const MSG_XtraForm_ValidateForm_Failed_Title As String = "Documentos Fiscales"
    Private Const MSG_XtraForm_ValidateForm_Failed_Text As String = "Ocurrió un error al validar la información: {0}"
    Private Const MSG_SinComprobantesSeleccionadosParaPasarSAT_Text As String = "No hay comprobantes seleccionados para enviar al SAT."
    Private Const MSG_SoloUnComprobanteSePuedeSeleccionarParaPasarSAT_Text As String = "Sólo se puede seleccionar un {0} para enviar al SAT."
    Private Const MSG_OperacionTipoNoCorrecta_Text As String = "El tipo de la operación no es el correcto."
    Private Const MSG_SerieLlegoFolioFINAL_Title As String = "Folios por terminar"
    Private Const MSG_SerieLlegoFolioFINAL_Text As String = "A la serie {0} le quedan {1} folios."
    ' Type of the receivables policy of an invoice sold on credit (CLS_ContabilizaBAL.ContabilizaFactura).
    Private Const OPERACION_CREDITO As String = "CREDITO"
    Private Const MSG_GetValidationPending_Failed_Text As String = "Ocurrió un error al cargar las operaciones pendientes: {0}"
#End Region

#Region " Columns "
    ' The pending-operations table (CLS_OperacionBAL.GetOperacionesPendientesTable) names its id
    ' and its invoiced flag so.
    Private Const TableIDName As String = "iOperationID"
    Private Const TableFacturadoName As String = "FacturaTerminado"

    ''' <summary>Columns of the pending-operations table that the route handlers read.</summary>
    Private NotInheritable Class Field
        Public Const FAC_operacion_id As String = "iOperationID"
        Public Const FAC_serie As String = "Serie"
    End Class
#End Region

#Region " Captions "
    ''' <summary>The form's captions by key (BL.LC_Caption).</summary>
    Private ReadOnly BL As New Captions()

    Private NotInheritable Class Captions
        Private ReadOnly textos As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"CAPTION_COMPROBANTE", "Comprobante"}}

        ''' <summary>The caption of the key; a key with no caption is returned as it is.</summary>
        Public Function LC_Caption(ByVal Key As String) As String
            Dim texto As String = Nothing
            Return If(textos.TryGetValue(If(Key, String.Empty), texto), texto, Key)
        End Function
    End Class
#End Region

#Region " Load "
    ''' <summary>Lists the pending operations in the grid (LoadData binds them to gOperacionesPendientes).</summary>
    Private Sub LoadOperacionPartidasGridView()
        LoadData()
    End Sub

    ''' <summary>The bar's buttons follow the signed-in user's permissions over Facturak.</summary>
    Private Sub SetBarConfiguration()
        GetPermisosUsuario()
    End Sub

    ''' <summary>
    ''' The services the operations' actions use: the first open month (the SmartFolder period),
    ''' the payments helper and the invoices class.
    ''' </summary>
    Private Sub LoadOperacionPartidasServicio()
        LoadSmartFolder()
        m_ActualMes = mnProjectMonth
        m_ActualAño = mnProjectYear
        m_RecepcionBO = New CLS_RecepcionPagos
        clsOperacion = _ClsInvoices
    End Sub

    ''' <summary>Importing XML follows the user's XML import permission.</summary>
    Private Sub SetImportarXMLEnabled()
        cmdImportarXML.Enabled = btnImportarXML.Enabled
    End Sub

    ''' <summary>Repaints the marks (all or none) before a batch works through them.</summary>
    Private Sub btn_TodosNinguno_click()
        gOperacionesPendientes.Refresh()
    End Sub

    ''' <summary>After generating, the grid lists the operations still pending.</summary>
    Private Sub FecharGridView()
        LoadOperacionPartidasGridView()
    End Sub

    ''' <summary>Creates the postal-code help book of the foreign-trade complement.</summary>
    Private Sub CreateBookCodigosPostales()
        Dim codigos As New BookDeAyudas.cceCodigosPostales()
        Call New BusinessLayer.AssemblyStructures.CLS_eFacturacion().VerifyStruct(
            New List(Of CoreFoundation.eBook.EntityObjects.CLS_BookStructure) From {codigos.GetBookStructure(Library.Facturak.DEFAULT_REFERENCE_FACTURAS)}, Nothing)
        codigos.FillHelpBook()
    End Sub
#End Region

End Class
