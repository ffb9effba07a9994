Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak

    ''' <summary>
    ''' Configuración del equipo donde corre el módulo (carpetas, nombre del documento y envío
    ''' automático de pagos), que llena el arranque desde App.config y guarda MOD_General.gSystemConfig.
    ''' </summary>
    Public Class CLS_SystemConfigInfo

        Public Property ApplicationDirectory As String = String.Empty
        ''' <summary>
        ''' Carpeta de archivos temporales, terminada en separador.
        ''' </summary>
        Public Property TempDirectory As String = String.Empty
        ''' <summary>
        ''' Carpeta de entrada de los archivos a importar.
        ''' </summary>
        Public Property InputDirectory As String = String.Empty
        ''' <summary>
        ''' Nombre del documento en los mensajes ("El {DocumentName} se canceló...").
        ''' </summary>
        Public Property DocumentName As String = String.Empty
        Public Property ModuleName As String = String.Empty
        ''' <summary>
        ''' Correo que se agrega a los destinatarios de los pagos enviados.
        ''' </summary>
        Public Property DefaultMail As String = String.Empty
        Public Property AutomaticSendToMailPagos As Boolean
        Public Property AutomaticSendToPrinterPagos As Boolean

    End Class

End Namespace
