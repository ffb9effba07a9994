Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Commerce.Company

    ''' <summary>
    ''' Campos del domicilio fiscal en los libros de comercio exterior.
    ''' </summary>
    Public NotInheritable Class cceEmpresaFiscal

        Public Const FIELD_PAIS As String = "cost_Pais"
        Public Const FIELD_ESTADO As String = "cost_Estado"
        Public Const FIELD_MUNICIPIO As String = "cost_Delegacion"
        Public Const FIELD_COLONIA As String = "cost_Colonia"
        Public Const FIELD_LOCALIDAD As String = "cost_Localidad"
        Public Const FIELD_CODIGOPOSTAL As String = "cost_CodP"

    End Class

End Namespace
