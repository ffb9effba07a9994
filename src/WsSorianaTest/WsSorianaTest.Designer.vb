Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WsSorianaTest

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3062.0")>  _
    Public Delegate Sub RecibeCFDCompletedEventHandler(ByVal sender As Object, ByVal e As RecibeCFDCompletedEventArgs)
    
End Namespace
