Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Nombres de las columnas de las partes del complemento por cuenta de terceros y del texto con
    ''' que se nombran sus impuestos.
    ''' </summary>
    Public NotInheritable Class eFACTURAK_NAME

        ''' <summary>
        ''' Columna con el número de la parte a la que pertenecen la información aduanera y los impuestos.
        ''' </summary>
        Public Const COL_NUMPARTE_NAME As String = "NumParte"
        Public Const COL_CODIGOIMPTER_NAME As String = "Código de Impuesto Tercero"
        Public Const COL_MONEDAEXT_NAME As String = "Moneda Extranjera"
        Public Const CFD_TAX_LOCAL_NAME As String = "Impuestos"

    End Class

End Namespace
