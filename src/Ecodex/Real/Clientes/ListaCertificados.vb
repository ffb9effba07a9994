' A list of CertificadoCargado items that serializes as ListaCertificados in the CFDI namespace,
' with each entry written as a CertificadoCargado element and all List(Of T) members inherited
' unchanged.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.Runtime.Serialization


Namespace Ecodex.Real.Clientes

    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ListaCertificados", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI", ItemName:="CertificadoCargado"),  _
     System.SerializableAttribute()>  _
    Public Class ListaCertificados
        Inherits System.Collections.Generic.List(Of CertificadoCargado)
    End Class

End Namespace
