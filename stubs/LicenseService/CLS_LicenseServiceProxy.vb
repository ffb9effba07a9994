' Stand-in for the client of the maker's licence service, which is not here. The service always
' refuses: it knows no project, validates no serial key and registers none, whatever the key,
' the settings or the date.
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer

    ''' <summary>
    ''' Cliente del servicio de licencias.
    ''' </summary>
    Public Class CLS_LicenseServiceProxy

        Public Const RefusedMessage As String = "El servicio de licencias rechazó la clave de acceso."

        Public Enum eActiveService
            Primary = 0
            Secondary = 1
        End Enum

        Public Property ActiveService As eActiveService
        Public Property Proxy As System.Net.IWebProxy

        ''' <summary>
        ''' Elige el servicio con que trabaja el cliente.
        ''' </summary>
        Public Sub LicenseServiceActive()
            ActiveService = eActiveService.Primary
        End Sub

        ''' <summary>
        ''' El proyecto que el servicio tiene registrado: ninguno.
        ''' </summary>
        Public Function GetProject(ByVal ProjectId As Integer) As CLS_ProjectInfo
            Return Nothing
        End Function

        ''' <summary>
        ''' Valida la clave de acceso de un satélite: el servicio la rechaza.
        ''' </summary>
        Public Function ValidateSatelliteSerialKey(ByVal ProgramCode As String, ByVal SerialKey As String, ByRef ExpirationDate As Date) As Boolean
            ExpirationDate = Date.MinValue
            Return False
        End Function

        Public Sub RegisterSatelliteSerialKey(ByVal ProjectId As Integer, ByVal ProgramCode As String, ByVal SerialKey As String)
            Throw New InvalidOperationException(RefusedMessage)
        End Sub

    End Class

End Namespace
