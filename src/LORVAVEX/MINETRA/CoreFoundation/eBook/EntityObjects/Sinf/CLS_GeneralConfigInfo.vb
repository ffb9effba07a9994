Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf

    ''' <summary>
    ''' Configuración general del sistema contable (SINF), un renglón de SINF_GENERALCONFIG.
    ''' </summary>
    Public Class CLS_GeneralConfigInfo

        Public Property Id As Integer
        Public Property IdGuardataProject As Integer
        Public Property IsAutomaticSending2Guardata As Boolean
        ''' <summary>
        ''' Cuentas contables de la utilidad y la pérdida cambiaria en dólares.
        ''' </summary>
        Public Property CveCtaUtilidadUSD As String = String.Empty
        Public Property CveCtaPerdidaUSD As String = String.Empty
        ''' <summary>
        ''' Cuentas de mayor de clientes y de productos.
        ''' </summary>
        Public Property CveCtaMayorClientes As String = String.Empty
        Public Property CveCtaMayorProdcts As String = String.Empty

    End Class

End Namespace
