Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Opciones de las pantallas, guardadas por el nombre de su control (tabla
    ''' FACTURAK_CONFIGURAR_FORMULARIO).
    ''' </summary>
    Public Class CLS_Configurar_Formulario_BAL

        ''' <summary>
        ''' El método de búsqueda que tiene el control; vacío cuando no tiene ninguno.
        ''' </summary>
        Public Function MetodoBusquedaActual(ByVal Control As String) As String
            Dim valor As Object = Scalar("SELECT Valor FROM FACTURAK_CONFIGURAR_FORMULARIO WHERE Control = @Control", "Control", Control)
            Return If(valor Is Nothing OrElse IsDBNull(valor), String.Empty, valor.ToString())
        End Function

    End Class

End Namespace
