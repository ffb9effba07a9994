Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ''' <summary>
    ''' Una ventana que el proceso de importación puede pedir que muestre u oculte su ventana de
    ''' espera (la implementa xFEC610014, que se pasa a la importación).
    ''' </summary>
    Public Interface IShowOrHideSplashScreenManager
        Sub ChangeShowOrHideSplashScreenManagerForImportProcess(Show As Boolean)
    End Interface

End Namespace
