Namespace Controls

    ''' <summary>
    ''' Página del asistente de series (xFEC790010) con los folios de la serie que se agrega.
    ''' </summary>
    Public Class AgregarSerie_Folios
        Inherits DevExpress.XtraEditors.XtraUserControl

        Public Property SerieInfo As CLS_SerieInfo

    End Class

End Namespace
