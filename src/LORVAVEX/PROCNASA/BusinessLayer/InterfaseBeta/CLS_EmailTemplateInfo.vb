Namespace Global.LORVAVEX.PROCNASA.BusinessLayer.InterfaseBeta

    ''' <summary>
    ''' Plantilla de correo de las notificaciones a proveedores; Subject y Body llevan marcas
    ''' (@Folio, @Serie, @GridResultList...) que quien envía reemplaza.
    ''' </summary>
    Public Class CLS_EmailTemplateInfo
        Public Property Id As Integer
        Public Property Name As String = String.Empty
        Public Property Subject As String = String.Empty
        Public Property Body As String = String.Empty
    End Class

End Namespace
