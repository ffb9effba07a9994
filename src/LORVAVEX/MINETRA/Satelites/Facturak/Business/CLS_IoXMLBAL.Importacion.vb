Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    Partial Public Class CLS_IoXMLBAL

        Partial Public Class CLS_Interface2GuardataCore

            ''' <summary>
            ''' Pasa al archivo el comprobante con el UUID dado, con el origen dado (el paso que
            ''' hacen las pantallas de importación al guardar cada comprobante).
            ''' </summary>
            ''' <returns>Los UUID que no pudieron pasar, con su error.</returns>
            Public Function StartImportation(ByVal UUID As String, ByVal ConnectionString As String, ByVal Origen As String) As Collections.Hashtable
                Dim counter As Integer
                Return New eFacturasWinForms.CLS_Interface2Guardata().StartImportation(UUID, ConnectionString, Nothing, Origen, counter)
            End Function

        End Class

    End Class

End Namespace
