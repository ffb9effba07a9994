Namespace Global.LORVAVEX.EVRERA.Classes

    ''' <summary>
    ''' Los permisos de un usuario con el nombre EVRERA (LORVAVEX.PROCNASA.Classes.CLS_PERMISOS).
    ''' </summary>
    ''' <remarks>
    ''' Las pantallas guardan el mismo resultado de GetUserPermissionsOverFacturak en variables de
    ''' uno u otro tipo; una instancia de esta clase cabe en las dos.
    ''' </remarks>
    Public Class CLS_PERMISOS
        Inherits PROCNASA.Classes.CLS_PERMISOS

    End Class

End Namespace
