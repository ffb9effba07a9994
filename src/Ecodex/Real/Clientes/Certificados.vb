Imports System.Runtime.Serialization

Namespace Ecodex.Real.Clientes

    ''' <summary>
    ''' The production service shares the test service's certificate contracts (same schema namespace).
    ''' </summary>
    <DataContract(Name:="ClaveCertificado", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI")>
    Public Class ClaveCertificado
        Inherits Ecodex.Test.Clientes.ClaveCertificado
    End Class

    <DataContract(Name:="CertificadoCargado", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI")>
    Public Class CertificadoCargado
        Inherits Ecodex.Test.Clientes.CertificadoCargado
    End Class

End Namespace
