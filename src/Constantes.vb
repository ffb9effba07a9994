''' <summary>
''' Constantes de la aplicación que xFEC540011 lee por su nombre corto (Constantes.*): mensajes de avance,
''' estados de timbre, la clave del libro IMPT01 (vale su propio nombre), cultura y método de pago neutro.
''' Está en el espacio raíz, que precede a los importados (eBook.EntityObjects y WinForms tienen cada uno la suya).
''' </summary>
Public NotInheritable Class Constantes

    ''' <summary>
    ''' These are compile-time constants, so their text is copied into each caller when it compiles;
    ''' a caller built earlier keeps the old text until it is rebuilt.
    ''' </summary>
    Public Const APLICACION As String = "Facturas Electrónicas"
    ''' <summary>
    ''' A culture name in the form CultureInfo accepts, for formatting amounts and dates the same
    ''' way on any machine.
    ''' </summary>
    Public Const CULTURAL_ES_MX As String = "es-MX"
    Public Const cCRLF As String = vbCrLf
    Public Const IMPT01 As String = "IMPT01"
    Public Const NOTADECREDITO As String = "Nota de Crédito"
    ''' <summary>
    ''' The payment method value applied when a neutral one is needed; callers compare or store this
    ''' exact text.
    ''' </summary>
    Public Const MprNeutro As String = "PPD"
    ''' <summary>
    ''' A format string with three placeholders, so it needs three arguments; for example
    ''' String.Format(Refacturaciondel, a, b, c) gives "Refacturación del a: b c".
    ''' </summary>
    Public Const Refacturaciondel As String = "Refacturación del {0}: {1} {2}"
    ''' <summary>
    ''' Stamp-state texts that are compared against stored or shown states, so changing their
    ''' wording breaks those matches.
    ''' </summary>
    Public Const EstadoDeTimbre_DeRefacturacion As String = "timbrada"
    Public Const CFDISinAcuse As String = "cancelada sin acuse"
    ''' <summary>
    ''' Environment labels: the CFD or CFDI name, plus a suffix shown when working against the test
    ''' service.
    ''' </summary>
    Public Const AMBIENTE_CFD As String = "CFD"
    Public Const AMBIENTE_CFDI As String = "CFDI"
    Public Const AMBIENTE_DE_PRUEBAS As String = "(ambiente de pruebas)"
    Public Const ERROR_VERIFICA_ACUSE_DE_CANCELACION As String = "Verifique el acuse de cancelación."
    ''' <summary>
    ''' Progress messages end in an ellipsis, while the MSG_SPLASH_ texts below have none.
    ''' </summary>
    Public Const MSG_ASIGNANDO_INFORMACION As String = "Asignando información..."
    Public Const MSG_CREANDO_REFACTURACION As String = "Creando refacturación..."
    Public Const MSG_ENVIANDO_DOCUMENTOS As String = "Enviando documentos..."
    Public Const MSG_ESPERE_UN_MOMENTO As String = "Espere un momento..."
    Public Const MSG_ESPERE_UN_MOMENTO_LA_SERIE_DE_LA_FACTURA_ESTA_FALTA_DE_FOLIOS As String = "Espere un momento, la serie de la factura está falta de folios..."
    Public Const MSG_VALIDANDO_ACUSE_DE_CANCELACION As String = "Validando acuse de cancelación..."
    Public Const MSG_SPLASH_ASIGNANDO_INFORMACION As String = "Asignando información"
    Public Const MSG_SPLASH_CANCELANDO_CFDI As String = "Cancelando CFDI"
    Public Const MSG_SPLASH_CONTABILIZA_FACTURA As String = "Contabilizando factura"
    Public Const MSG_SPLASH_CREANDO_CFDI As String = "Creando CFDI"
    Public Const MSG_SPLASH_CREANDO_REFACTURACION As String = "Creando refacturación"
    Public Const MSG_SPLASH_ENVIANDO_MAIL_AL_CLIENTE As String = "Enviando correo al cliente"
    Public Const MSG_SPLASH_FINALIZANDO As String = "Finalizando"
    Public Const MSG_SPLASH_IMPRIMIENDO_Y_ENVIANDO_POR_CORREO As String = "Imprimiendo y enviando por correo"
    Public Const MSG_SPLASH_INICIANDO_PROCESO As String = "Iniciando proceso"
    Public Const MSG_SPLASH_TERMINANDO_EL_PROCESO As String = "Terminando el proceso"
    Public Const MSG_SPLASH_VALIDANDO_GENERACION_PETICION_CANCELACION_TIMBRADO As String = "Validando la petición de cancelación del timbrado"
    Public Const MSG_SPLASH_VALIDANDO_RECALCULO As String = "Validando recálculo"
    Public Const MSG_SPLASH_VALIDANDO_SERIE As String = "Validando serie"

    ''' <summary>
    ''' The private constructor blocks instances, so the constants are read only through the class
    ''' name.
    ''' </summary>
    Private Sub New()
    End Sub

End Class
