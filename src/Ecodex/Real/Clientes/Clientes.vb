' Declares a WCF client contract for a SOAP service with three operations: EstatusCuenta,
' Registrar and TokenCertificado. Each operation is offered as a blocking call and as a Begin/End
' pair. The pair reuses the blocking member's Action and ReplyAction strings, so both forms send
' and expect the same messages. A caller that starts with Begin must later pass the returned
' IAsyncResult to the matching End method. End yields the response or raises the fault.
Imports System
Imports System.CodeDom.Compiler
Imports System.ServiceModel

Namespace Ecodex.Real.Clientes

    ''' <summary>
    ''' ConfigurationName is the string an endpoint's contract setting must match in the application
    ''' configuration. The Test copy uses a different name, so both contracts can be configured side
    ''' by side.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://Ecodex.WS.Model/2011/CFDI", ConfigurationName:="Ecodex.Real.Clientes.Clientes")> _
    Public Interface Clientes

        ''' <summary>
        ''' Each FaultContract lets the proxy turn a fault with the matching Action into
        ''' FaultException(Of FallaServicio) or FaultException(Of FallaSesion). The request Action
        ''' uses the ServicioClientes path, while replies and faults use Clientes. Every string must
        ''' match what the service sends exactly.
        ''' </summary>
        <System.ServiceModel.FaultContractAttribute(GetType(FallaServicio), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/EstatusCuentaFallaServicioFault", Name:="FallaServicio"), _
         System.ServiceModel.FaultContractAttribute(GetType(FallaSesion), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/EstatusCuentaFallaSesionFault", Name:="FallaSesion"), _
         System.ServiceModel.OperationContractAttribute(Action:="http://Ecodex.WS.Model/2011/CFDI/ServicioClientes/EstatusCuenta", ReplyAction:="http://Ecodex.WS.Model/2011/CFDI/Clientes/EstatusCuentaResponse")> _
        Function EstatusCuenta(ByVal request As SolicitudEstatusCuenta) As RespuestaEstatusCuenta

        ''' <summary>
        ''' AsyncPattern marks this Begin member as the asynchronous form of EstatusCuenta. The
        ''' callback runs when the reply arrives, and asyncState comes back through the
        ''' IAsyncResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(AsyncPattern:=True, Action:="http://Ecodex.WS.Model/2011/CFDI/ServicioClientes/EstatusCuenta", ReplyAction:="http://Ecodex.WS.Model/2011/CFDI/Clientes/EstatusCuentaResponse")> _
        Function BeginEstatusCuenta(ByVal request As SolicitudEstatusCuenta, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult

        ''' <summary>
        ''' Takes the IAsyncResult from BeginEstatusCuenta, blocks until the reply is in, and throws
        ''' any fault the call produced.
        ''' </summary>
        Function EndEstatusCuenta(ByVal result As System.IAsyncResult) As RespuestaEstatusCuenta

        ''' <summary>
        ''' Registrar is the only operation that also declares FallaValidacion, so only its callers
        ''' can catch FaultException(Of FallaValidacion).
        ''' </summary>
        <System.ServiceModel.FaultContractAttribute(GetType(FallaServicio), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/RegistrarFallaServicioFault", Name:="FallaServicio"), _
         System.ServiceModel.FaultContractAttribute(GetType(FallaSesion), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/RegistrarFallaSesionFault", Name:="FallaSesion"), _
         System.ServiceModel.FaultContractAttribute(GetType(FallaValidacion), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/RegistrarFallaValidacionFault", Name:="FallaValidacion"), _
         System.ServiceModel.OperationContractAttribute(Action:="http://Ecodex.WS.Model/2011/CFDI/ServicioClientes/Registrar", ReplyAction:="http://Ecodex.WS.Model/2011/CFDI/Clientes/RegistrarResponse")> _
        Function Registrar(ByVal request As SolicitudRegistroCliente1) As RespuestaRegistroCliente

        <System.ServiceModel.OperationContractAttribute(AsyncPattern:=True, Action:="http://Ecodex.WS.Model/2011/CFDI/ServicioClientes/Registrar", ReplyAction:="http://Ecodex.WS.Model/2011/CFDI/Clientes/RegistrarResponse")> _
        Function BeginRegistrar(ByVal request As SolicitudRegistroCliente1, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult

        Function EndRegistrar(ByVal result As System.IAsyncResult) As RespuestaRegistroCliente

        ''' <summary>
        ''' Here the OperationContract comes before the faults; attribute order does not affect the
        ''' contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://Ecodex.WS.Model/2011/CFDI/ServicioClientes/TokenCertificado", ReplyAction:="http://Ecodex.WS.Model/2011/CFDI/Clientes/TokenCertificadoResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(FallaServicio), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/TokenCertificadoFallaServicioFault", Name:="FallaServicio"), _
         System.ServiceModel.FaultContractAttribute(GetType(FallaSesion), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/TokenCertificadoFallaSesionFault", Name:="FallaSesion")> _
        Function TokenCertificado(ByVal request As SolicitudTokenCertificado1) As RespuestaSolicitudTokenCertificado

        <System.ServiceModel.OperationContractAttribute(AsyncPattern:=True, Action:="http://Ecodex.WS.Model/2011/CFDI/ServicioClientes/TokenCertificado", ReplyAction:="http://Ecodex.WS.Model/2011/CFDI/Clientes/TokenCertificadoResponse")> _
        Function BeginTokenCertificado(ByVal request As SolicitudTokenCertificado1, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult

        Function EndTokenCertificado(ByVal result As System.IAsyncResult) As RespuestaSolicitudTokenCertificado

    End Interface

End Namespace
