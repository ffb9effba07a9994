Namespace Global.LORVAVEX.MINETRA.WinForms

    Partial Public Class eBookGeneralRibbonForm

        ''' <summary>
        ''' Nombre de la pantalla como lo muestra su barra de estado (el de su clase al cargarse).
        ''' </summary>
        Public ReadOnly Property FormName As String
            Get
                Return FormNameBarStaticItem.Caption
            End Get
        End Property

    End Class

End Namespace
