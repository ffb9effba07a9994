Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    Partial Public Class CLS_ComercioExteriorBAL

        ''' <summary>
        ''' La estructura del libro del complemento, para darlo de alta cuando no existe.
        ''' </summary>
        Public Function GetBookStructure(ByVal Referencia As String) As CLS_BookStructure
            Return New CLS_BookStructure With {.Name = BookName, .Description = "Complemento de comercio exterior", .HeaderTableName = TableName}
        End Function

        ''' <summary>
        ''' El campo Moneda del libro toma la ayuda del catálogo de monedas.
        ''' </summary>
        Public Sub ChangeHelpMoneda()
            Call New cceUtils().VerifyHelpInField(BookName, "Moneda", New cceMoneda().GetorCreateHelp())
        End Sub

    End Class

End Namespace
