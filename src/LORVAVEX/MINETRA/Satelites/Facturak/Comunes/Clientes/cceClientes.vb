Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Comunes.Clientes

    ''' <summary>
    ''' Libros de clientes del complemento de comercio exterior.
    ''' </summary>
    Public NotInheritable Class cceClientes

        ''' <summary>Libro de las cadenas comerciales (clientes externos).</summary>
        Public Const EXTERNAL_CADENA_COMERCIAL As String = "cceCadenaComercial"

    End Class

End Namespace
