Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    Partial Public Class CLS_IoXMLBAL

        Partial Public Class CLS_Interface2GuardataCore

            ''' <summary>
            ''' Pasa al archivo el pago timbrado Num_Doc con su UUID (CLS_Interface2Guardata.Save_Pago).
            ''' </summary>
            Public Function Save_Pago(ByVal Origen As String, ByVal ConnectionString As String, ByVal Num_Doc As String, ByVal UUID As String) As Integer
                Return New eFacturasWinForms.CLS_Interface2Guardata().Save_Pago(Origen, ConnectionString, Num_Doc, UUID)
            End Function

        End Class

    End Class

End Namespace
