Namespace Global.CFD.IO_CLS

    ''' <summary>
    ''' La serie de facturación con el nombre que le da la biblioteca de CFD: es la misma
    ''' EntityObjects.CLS_SerieInfo, que guarda CLS_SerieBAL.
    ''' </summary>
    Public Class CLS_SerieInfo
        Inherits LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.CLS_SerieInfo

    End Class

End Namespace
