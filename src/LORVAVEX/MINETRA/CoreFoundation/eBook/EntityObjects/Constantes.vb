Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

    ''' <summary>
    ''' Constantes del marco eBook que xFEC540011 lee por el alias cl: títulos, avisos, monedas y la clave
    ''' del proyecto FACT000012 (vale su propio nombre, como se guarda en EBOOK_PROJECTVARIABLES).
    ''' </summary>
    Public NotInheritable Class Constantes

#Region "Generales"
        Public Const APLICACION As String = "Facturas Electrónicas"
        Public Const APLICACION_NOMBRE As String = "Facturas Electrónicas"
        Public Const BaseDeConocimiento As String = "Base de conocimiento"
        Public Const FACT000012 As String = "FACT000012"
        Public Const PESOS As String = "MXN"
        Public Const DOLARES As String = "USD"
#End Region

#Region "Mensajes"
        Public Const ERRORLIMITES As String = "límite"
        Public Const GENPAGODOCTOS As String = "¿Desea generar el pago de los documentos?"
        Public Const NO_SELECCIONO_CLTPROPIEDAD As String = "No seleccionó el cliente de la propiedad."
#End Region

        Private Sub New()
        End Sub

    End Class

End Namespace
