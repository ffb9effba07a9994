Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Library

    ''' <summary>
    ''' Referencias de la biblioteca de la facturación.
    ''' </summary>
    Public NotInheritable Class Facturak

        ''' <summary>Referencia con que se piden las estructuras de los libros de las facturas.</summary>
        Public Const DEFAULT_REFERENCE_FACTURAS As String = "Facturas"

    End Class

End Namespace
