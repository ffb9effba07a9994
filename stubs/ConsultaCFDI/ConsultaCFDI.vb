' Stand-in for the SAT's CFDI status query service (ConsultaCFDIService), which is not here.
' Written from the program's callers (the issued-invoice screens' EsVigenteAnteSAT): Consulta
' takes the query expression "?re=<Emisor RFC>&rr=<Receptor RFC>&tt=<total>&id=<UUID>" (the
' leading "?" optional) and answers with the status the PAC stand-in (stubs/PAC, folder of the
' setting PACDirectory) keeps of what it stamped: Estado "Vigente", "Cancelado" or "No Encontrado".
Imports System.Configuration
Imports System.Globalization

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.ConsultaCFDI

    ''' <summary>
    ''' Acuse de la consulta del estado de un CFDI.
    ''' </summary>
    Public Class Acuse
        Public Property Estado As String = String.Empty
    End Class

    ''' <summary>
    ''' Cliente del servicio de consulta del estado de un CFDI.
    ''' </summary>
    Public Class ConsultaCFDIServiceClient
        Implements IDisposable

        Public Function Consulta(ByVal expresionImpresa As String) As Acuse
            Dim valores As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each par As String In If(expresionImpresa, String.Empty).TrimStart("?"c).Split("&"c)
                Dim i As Integer = par.IndexOf("="c)
                If i > 0 Then valores(par.Substring(0, i).Trim()) = par.Substring(i + 1).Trim()
            Next
            Dim dato = Function(n As String) If(valores.ContainsKey(n), valores(n), String.Empty)
            Dim total As Decimal
            Decimal.TryParse(dato("tt"), NumberStyles.Number, CultureInfo.InvariantCulture, total)
            Dim pac As New Global.PAC.ServicioTimbrado(ConfigurationManager.AppSettings("PACDirectory"))
            Return New Acuse With {.Estado = pac.ConsultarEstado(dato("re").Replace("&amp;", "&"), dato("rr"), total, dato("id"))}
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
