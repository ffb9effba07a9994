Namespace Controls

    ''' <summary>
    ''' Página del asistente de series (xFEC790010) con los folios de la serie que se agrega.
    ''' </summary>
    Public Class AgregarSerie_Folios
        Inherits DevExpress.XtraEditors.XtraUserControl

        Public Property SerieInfo As CLS_SerieInfo

        ''' <summary>La pestaña que muestra el control (xTabSeries: la de la serie).</summary>
        Public Property SelectedPage As New DevExpress.XtraTab.XtraTabPage() With {.Name = "xTabSeries"}

    End Class

End Namespace
