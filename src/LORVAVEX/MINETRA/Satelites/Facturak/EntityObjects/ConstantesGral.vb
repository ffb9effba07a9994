Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Nombres de columnas y de libros que la facturación de clientes lee.
    ''' </summary>
    Public NotInheritable Class ConstantesGral
        Public Const OPERACIONID As String = "OPERACIONID"
        Public Const SERIE As String = "SERIE"
        Public Const bookFacturas As String = "Facturas"
        Public Const bookPrefacturas As String = "Prefacturas"
        Public Const bookCotizaciones As String = "Cotizaciones"
    End Class

    ''' <summary>
    ''' Valores fijos del CFDI que la facturación de clientes asigna.
    ''' </summary>
    Public NotInheritable Class ConstantesCFDI
        Public NotInheritable Class MetodoPago
            Public Const NoIdentificado_D000 As String = "No Identificado"
        End Class
        Public NotInheritable Class Monedas
            Public Const MXN As String = "MXN"
        End Class
    End Class

End Namespace
