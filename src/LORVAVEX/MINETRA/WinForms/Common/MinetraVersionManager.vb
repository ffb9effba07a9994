Namespace Global.LORVAVEX.MINETRA.WinForms.Common

    ''' <summary>
    ''' Versión del producto que muestran las pantallas en su título.
    ''' </summary>
    Public NotInheritable Class MinetraVersionManager

        Private Sub New()
        End Sub

        ''' <summary>Nombre y versión del programa en curso.</summary>
        Public Shared ReadOnly Property CurrentProdVersion As String
            Get
                Return Presentation.Utils.GetProgramTitle()
            End Get
        End Property

    End Class

End Namespace
