Partial Class xFEC500013

    ''' <summary>
    ''' Texto que xFEC500012 entrega a esta forma y lee de vuelta (el nombre con que lo llama).
    ''' </summary>
    Friend WithEvents fhr As New DevExpress.XtraEditors.TextEdit

End Class
