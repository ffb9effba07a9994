Namespace Global.LORVAVEX.MINETRA.WinForms.eBook

    ''' <summary>
    ''' Columnas de los encabezados de los libros que las pantallas de cada módulo tratan aparte.
    ''' </summary>
    Public NotInheritable Class FieldCodes

        Private Sub New()
        End Sub

        Public NotInheritable Class Satelites

            Private Sub New()
            End Sub

            Public NotInheritable Class Facturak

                Private Sub New()
                End Sub

                ''' <summary>
                ''' Método de pago del comprobante (1 una sola exhibición, 2 parcialidades o
                ''' diferido, 3 no identificado).
                ''' </summary>
                Public Const METODO_PAGO As String = "METODO_PAGO"

            End Class

        End Class

    End Class

End Namespace
