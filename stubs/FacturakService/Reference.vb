' Stand-in for the client of the Facturak web service (the maker's server that validates CFDI
' against the SAT and keeps report templates). Neither the server nor its service description is
' here, so the client cannot reach it: every call fails with "El servicio Facturak no está
' disponible".
Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.FacturakService

    ''' <summary>
    ''' Estado de importación que el servicio filtra; los primeros valores siguen a los de
    ''' BusinessLayer.eImportStatusCFD (las pantallas convierten el mismo índice a ambas).
    ''' </summary>
    Public Enum eImportStatusCFD
        OK = 0
        Verificado = 1
        ConErrores = 2
        No_encontrado = 3
        CANC = 4
        VALIDA_COMPROBANTE = 5
        FilterExists = 6
    End Enum

    ''' <summary>
    ''' Cliente del servicio Facturak.
    ''' </summary>
    Public Class FacturakService

        Public Property Url As String = String.Empty

        ''' <summary>
        ''' Valida ante el SAT los comprobantes de la tabla y la devuelve con el resultado.
        ''' </summary>
        Public Function ValidateSATRequirements(ByVal CFDDirection As Integer, ByVal RepositoryPath As String, ByVal Status As eImportStatusCFD, ByVal ImportCFDXMLTable As DataTable) As DataTable
            Throw New System.Net.WebException("El servicio Facturak no está disponible.")
        End Function

    End Class

End Namespace
