Imports System.Runtime.Serialization

Namespace Ecodex.Test.Clientes

    ''' <summary>
    ''' The test service shares the production service's issuer contract (same schema namespace).
    ''' </summary>
    <DataContract(Name:="Emisor", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI")>
    Public Class Emisor
        Inherits Ecodex.Real.Clientes.Emisor
    End Class

End Namespace
