Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    Partial Public Class CLS_MercanciaBAL

        ''' <summary>
        ''' La estructura del libro de mercancías, para darlo de alta cuando no existe.
        ''' </summary>
        Public Function GetBookStructure(ByVal Referencia As String) As CLS_BookStructure
            Return New CLS_BookStructure With {.Name = BookName, .Description = "Mercancías de comercio exterior", .HeaderTableName = TableName}
        End Function

    End Class

End Namespace
