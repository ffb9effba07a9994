Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces

    ''' <summary>
    ''' Configuración de la importación de prefacturas XML (Navision): tabla FACTURAK_XMLNAVISION_CONFIG (libro "Prefacturas XML Navision").
    ''' </summary>
    Public Class CLS_XMLNavisionInfo
        Public Property HDRId As Integer
        Public Property DirectorioEntrada As String = String.Empty
    End Class

End Namespace
