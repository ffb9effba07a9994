' Stand-in for the client of the maker's folio licence web service (download and return of folios
' bought with the licence), which is not here. Like the licence service, it always refuses: every
' call fails with its refusal, whatever the credentials, the licence or the date.
Namespace Global.LORVAVEX.MINETRA.CoreFoundation.MinetraLicenseService

    ''' <summary>Credenciales del encabezado SOAP del servicio.</summary>
    Public Class AuthSoapHd
        Public Property UserName As String
        Public Property Password As String
    End Class

    ''' <summary>Un movimiento de folios de la licencia, o su saldo (comprados y consumidos).</summary>
    Public Class CLS_FoliosControlInfo
        Public Property FoliosComprados As Long
        Public Property FolioConsumidos As Long
        Public Property IdLicencia As Single
        Public Property DescLicencia As String
        Public Property IdProducto As Integer
        Public Property DescProducto As String
        Public Property Cargo As Decimal
        Public Property Credito As Decimal
        Public Property Referencia As String
        Public Property Origen As String
        Public Property UsrMovimiento As String
        Public Property OrderId As Single
    End Class

    ''' <summary>La licencia registrada en el servicio.</summary>
    Public Class CLS_LicenseInfo
        Public Property Id As Integer
    End Class

    ''' <summary>
    ''' Cliente del servicio de folios de la licencia: rechaza toda llamada.
    ''' </summary>
    Public Class Service
        Public Property AuthSoapHdValue As AuthSoapHd

        Public Function GetLicense(ByVal LicenseSerial As String) As CLS_LicenseInfo
            Throw New InvalidOperationException(Chk_Net.BusinessLayer.CLS_LicenseServiceProxy.RefusedMessage)
        End Function

        Public Function GetFoliosLicense(ByVal LicenseCode As String) As Decimal
            Throw New InvalidOperationException(Chk_Net.BusinessLayer.CLS_LicenseServiceProxy.RefusedMessage)
        End Function

        Public Function SetFoliosLicense(ByVal Folios As CLS_FoliosControlInfo) As String
            Throw New InvalidOperationException(Chk_Net.BusinessLayer.CLS_LicenseServiceProxy.RefusedMessage)
        End Function
    End Class

End Namespace
