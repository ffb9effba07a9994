Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    Partial Public Class CLS_DescripcionEspecificaBAL

        ''' <summary>
        ''' La estructura del libro de descripciones específicas, para darlo de alta cuando no existe.
        ''' </summary>
        Public Function GetBookStructure(ByVal Referencia As String) As CLS_BookStructure
            Return New CLS_BookStructure With {.Name = BookName, .Description = "Descripciones específicas de las mercancías", .HeaderTableName = TableName}
        End Function

    End Class

End Namespace
