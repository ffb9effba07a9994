Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    Partial Public Class CLS_TipoComprobanteInfo

        ''' <summary>Columnas (propiedades) por las que se enlaza la lista de tipos de comprobante.</summary>
        Public Const CONST_Id As String = "Id"
        Public Const CONST_Descripcion As String = "Descripcion"

        ''' <summary>Columna de la tabla de series con el tipo de comprobante (documento) de cada serie.</summary>
        Public Const CONST_IdTipoDocumento As String = "idTipoDocumento"

    End Class

End Namespace
