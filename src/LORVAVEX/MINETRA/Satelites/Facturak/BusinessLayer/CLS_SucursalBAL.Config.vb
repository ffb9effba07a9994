Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    Partial Public Class CLS_SucursalBAL

        ''' <summary>
        ''' El documento (Id) de la primera sucursal; 0 cuando no hay ninguna.
        ''' </summary>
        Public Function GetDocumentNumber() As Integer
            Dim first As CLS_SurcursalInfo = GetSucursales().FirstOrDefault()
            Return If(first Is Nothing, 0, first.Id)
        End Function

    End Class

End Namespace
