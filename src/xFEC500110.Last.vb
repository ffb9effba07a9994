' Members of xFEC500110 that its other pieces call and none defines: the form's message texts and
' column names, and the loading methods its Load handler calls.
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
    Private Const MSG_GetValidationPending_Failed_Text As String = "Ocurrió un error al cargar las operaciones pendientes: {0}"
#End Region

#Region " Columns "
    ' The pending-operations table names its id and its invoiced flag so.
    Private Const TableIDName As String = "iOperationID"
    Private Const TableFacturadoName As String = "Facturado"
#End Region

#Region " Load "
    ''' <summary>Lists the pending operations in the grid (LoadData binds them to gOperacionesPendientes).</summary>
    Private Sub LoadOperacionPartidasGridView()
        LoadData()
    End Sub
#End Region

End Class
