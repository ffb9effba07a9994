Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    ''' <summary>
    ''' Saldo de folios: autorizados, consumidos (timbrados) y la lista de los consumidos.
    ''' </summary>
    Public Class CLS_FoliosControlInfo
        Public Property FoliosComprados As Long
        Public Property Folios As DataTable

        Public ReadOnly Property FolioConsumidos As Long
            Get
                Return If(Folios Is Nothing, 0, Folios.Rows.Count)
            End Get
        End Property
    End Class

End Namespace
