Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.Common

    ''' <summary>
    ''' Nombres de campos comunes de los registros de los libros.
    ''' </summary>
    Public Module MOD_Campos

        ''' <summary>Campo del nombre de un registro.</summary>
        Public Const CONST_FLDNOMBRE As String = "Nombre"

    End Module

End Namespace
