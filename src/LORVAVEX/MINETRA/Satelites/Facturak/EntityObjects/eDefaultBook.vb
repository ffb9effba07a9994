Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Los libros del sistema que se buscan por nombre (CLS_Book.GetBook): Facturas, el de los comprobantes.
    ''' </summary>
    Public NotInheritable Class eDefaultBook
        Public Const Facturas As String = "FACTURAK_COMPROBANTES"
    End Class

End Namespace
