Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Sinf

    ''' <summary>
    ''' Lee la configuración general del sistema contable (tabla SINF_GENERALCONFIG) de la base
    ''' de datos de ConnectionString.
    ''' </summary>
    Public Class CLS_GeneralConfigBAL

        Public Property ConnectionString As String

        ''' <summary>
        ''' La configuración guardada, o Nothing cuando la tabla no tiene renglón.
        ''' </summary>
        Public Function GetEntityObject() As CLS_GeneralConfigInfo
            Return Facturak.CLS_GeneralConfigBAL.LoadEntity(Of CLS_GeneralConfigInfo)("SINF_GENERALCONFIG", ConnectionString)
        End Function

    End Class

End Namespace
