Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    Partial Public Class CLS_ImportCFDBAL

        ''' <summary>
        ''' Carpeta temporal donde se descargaron los XML que se importan (xFEC580010).
        ''' </summary>
        Public Property TempPath As String = String.Empty

    End Class

End Namespace
