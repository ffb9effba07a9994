Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

    ''' <summary>
    ''' Ventana de espera del módulo que nombran sus pantallas (GetType(WaitForm1)); es la misma del
    ''' marco, LORVAVEX.MINETRA.WinForms.WaitForm1.
    ''' </summary>
    Public Class WaitForm1
        Inherits LORVAVEX.MINETRA.WinForms.WaitForm1
    End Class

End Namespace
