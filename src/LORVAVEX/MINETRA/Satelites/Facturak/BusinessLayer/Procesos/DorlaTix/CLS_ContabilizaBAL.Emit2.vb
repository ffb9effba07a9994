Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Procesos.DorlaTix

    ''' <summary>
    ''' La contabilización de DorlaTix es la de cuentas por cobrar (Procesos.CLS_ContabilizaBAL:
    ''' ObtenInfoFACTURA, ContabilizaFactura, ContabilizaNotaDeCredito) más sus miembros propios.
    ''' </summary>
    Partial Public Class CLS_ContabilizaBAL
        Inherits Procesos.CLS_ContabilizaBAL
    End Class

End Namespace
