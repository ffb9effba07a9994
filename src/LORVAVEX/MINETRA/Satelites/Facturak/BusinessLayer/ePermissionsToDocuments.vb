Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Número de los permisos sobre los documentos de Facturak en la lista de
    ''' CLS_PermissionBAL.GetUserPermissionsOverFacturak.
    ''' </summary>
    Public Enum ePermissionsToDocuments
        Imprimir = 1
        Exportar_a_Word = 2
        Enviar_Datos_al_Guardata = 3
    End Enum

End Namespace
