Imports System.Net
Imports System.Net.NetworkInformation

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Common.BusinessLayer

    ''' <summary>
    ''' Utilerías del servidor de base de datos.
    ''' </summary>
    Partial Public Class CLS_SQL

        ''' <summary>
        ''' Si el servidor de la base de datos es esta misma máquina: su nombre es el de la máquina,
        ''' "localhost", "." o "(local)", o una de sus direcciones es de esta máquina. Lanza la
        ''' excepción de la red cuando el nombre no se puede resolver.
        ''' </summary>
        Public Shared Function MachineIsDatabaseServer(ByVal Server As String, ByVal UserName As String, ByVal Password As String, ByVal Database As String) As Boolean
            ' Un servidor con instancia o puerto ("equipo\instancia", "equipo,5432") se compara por el equipo.
            Dim host As String = If(Server, String.Empty).Split("\"c, ","c)(0).Trim()
            If host = String.Empty OrElse host = "." OrElse String.Equals(host, "(local)", StringComparison.OrdinalIgnoreCase) OrElse
               String.Equals(host, "localhost", StringComparison.OrdinalIgnoreCase) OrElse
               String.Equals(host, Environment.MachineName, StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If
            Dim local As New HashSet(Of IPAddress)
            For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                For Each unicast As UnicastIPAddressInformation In nic.GetIPProperties().UnicastAddresses
                    local.Add(unicast.Address)
                Next
            Next
            Return Dns.GetHostAddresses(host).Any(Function(address) IPAddress.IsLoopback(address) OrElse local.Contains(address))
        End Function

    End Class

End Namespace
