Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    Partial Public Class CLS_ImportCFDBAL

        ''' <summary>
        ''' El CFDI del archivo XML dado (de la versión dada, que sus nombres de atributos siguen).
        ''' </summary>
        Public Function LoadComprobante(ByVal FileName As String, ByVal Version As String) As CLS_CFDIDocumento
            Return CLS_CFDIDocumento.Load(FileName)
        End Function

    End Class

End Namespace
