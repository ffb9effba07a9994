Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer

    ''' <summary>
    ''' Lee la configuración del cliente (tabla ESTUDER_CONFIGURATION, una columna por propiedad de
    ''' CLS_EstuderConfigurationInfo) de la conexión del sistema.
    ''' </summary>
    Public Class CLS_ClientConfiguration

        Private Const TableName As String = "ESTUDER_CONFIGURATION"

        ''' <summary>
        ''' La configuración guardada; sin renglón, una vacía (sin servidor de correo).
        ''' </summary>
        Public Function GetConfig() As CLS_EstuderConfigurationInfo
            Dim info As CLS_EstuderConfigurationInfo = eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL.LoadEntity(Of CLS_EstuderConfigurationInfo)(TableName, PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
            Return If(info, New CLS_EstuderConfigurationInfo())
        End Function

    End Class

End Namespace
