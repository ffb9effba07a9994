Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Moneda del catálogo del CFDI con los decimales que admite.
    ''' </summary>
    Public Class CLS_CFDIMonedaInfo

        Public Property Clave As String = String.Empty
        ''' <summary>
        ''' La clave con que se muestra en las listas.
        ''' </summary>
        Public ReadOnly Property CodigoCFD As String
            Get
                Return Clave
            End Get
        End Property
        Public Property Descripcion As String = String.Empty
        Public Property Decimales As Integer

    End Class

End Namespace
