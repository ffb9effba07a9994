' Declares the same three-operation SOAP contract as the Real namespace copy, with identical
' Action, ReplyAction and fault declarations, under its own namespace and configuration name. Each
' operation is offered as a blocking call and as a Begin/End pair sharing the same message
' actions. An asynchronous call is completed by passing the IAsyncResult from Begin to the
' matching End, which returns the response or throws the fault.
Imports System
Imports System.CodeDom.Compiler
Imports System.ServiceModel
Imports System.ServiceModel.Description

Namespace Ecodex.Test.Clientes

    ''' <summary>
    ''' This ConfigurationName differs from the Real copy only by namespace. The endpoint
    ''' configuration must name this exact string to bind to this contract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://Ecodex.WS.Model/2011/CFDI", ConfigurationName:="Ecodex.Test.Clientes.Clientes")> _
    Public Interface Clientes

        ''' <summary>
        ''' Faults whose Action matches one of these strings arrive as FaultException(Of
        ''' FallaServicio) or FaultException(Of FallaSesion). An Action string that no longer
        ''' matches the service leaves that fault untyped.
        ''' </summary>
        <System.ServiceModel.FaultContractAttribute(GetType(FallaServicio), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/EstatusCuentaFallaServicioFault", Name:="FallaServicio"), _
         System.ServiceModel.FaultContractAttribute(GetType(FallaSesion), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/EstatusCuentaFallaSesionFault", Name:="FallaSesion"), _
         System.ServiceModel.OperationContractAttribute(Action:="http://Ecodex.WS.Model/2011/CFDI/ServicioClientes/EstatusCuenta", ReplyAction:="http://Ecodex.WS.Model/2011/CFDI/Clientes/EstatusCuentaResponse")> _
        Function EstatusCuenta(ByVal request As SolicitudEstatusCuenta) As RespuestaEstatusCuenta

        ''' <summary>
        ''' AsyncPattern makes this the asynchronous form of EstatusCuenta. The callback fires when
        ''' the reply arrives, and asyncState is returned through the IAsyncResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(AsyncPattern:=True, Action:="http://Ecodex.WS.Model/2011/CFDI/ServicioClientes/EstatusCuenta", ReplyAction:="http://Ecodex.WS.Model/2011/CFDI/Clientes/EstatusCuentaResponse")> _
        Function BeginEstatusCuenta(ByVal request As SolicitudEstatusCuenta, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult

        ''' <summary>
        ''' Expects the IAsyncResult produced by BeginEstatusCuenta, waits for the reply, and
        ''' rethrows any fault from the call.
        ''' </summary>
        Function EndEstatusCuenta(ByVal result As System.IAsyncResult) As RespuestaEstatusCuenta

        ''' <summary>
        ''' These attributes are listed in a different order than in the Real copy. The declared
        ''' faults, FallaServicio, FallaValidacion and FallaSesion, are the same set, and order does
        ''' not change the contract.
        ''' </summary>
        <System.ServiceModel.FaultContractAttribute(GetType(FallaServicio), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/RegistrarFallaServicioFault", Name:="FallaServicio"), _
         System.ServiceModel.OperationContractAttribute(Action:="http://Ecodex.WS.Model/2011/CFDI/ServicioClientes/Registrar", ReplyAction:="http://Ecodex.WS.Model/2011/CFDI/Clientes/RegistrarResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(FallaValidacion), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/RegistrarFallaValidacionFault", Name:="FallaValidacion"), _
         System.ServiceModel.FaultContractAttribute(GetType(FallaSesion), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/RegistrarFallaSesionFault", Name:="FallaSesion")> _
        Function Registrar(ByVal request As SolicitudRegistroCliente1) As RespuestaRegistroCliente

        <System.ServiceModel.OperationContractAttribute(AsyncPattern:=True, Action:="http://Ecodex.WS.Model/2011/CFDI/ServicioClientes/Registrar", ReplyAction:="http://Ecodex.WS.Model/2011/CFDI/Clientes/RegistrarResponse")> _
        Function BeginRegistrar(ByVal request As SolicitudRegistroCliente1, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult

        Function EndRegistrar(ByVal result As System.IAsyncResult) As RespuestaRegistroCliente

        <System.ServiceModel.OperationContractAttribute(Action:="http://Ecodex.WS.Model/2011/CFDI/ServicioClientes/TokenCertificado", ReplyAction:="http://Ecodex.WS.Model/2011/CFDI/Clientes/TokenCertificadoResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(FallaServicio), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/TokenCertificadoFallaServicioFault", Name:="FallaServicio"), _
         System.ServiceModel.FaultContractAttribute(GetType(FallaSesion), Action:="http://Ecodex.WS.Model/2011/CFDI/Clientes/TokenCertificadoFallaSesionFault", Name:="FallaSesion")> _
        Function TokenCertificado(ByVal request As SolicitudTokenCertificado1) As RespuestaSolicitudTokenCertificado

        <System.ServiceModel.OperationContractAttribute(AsyncPattern:=True, Action:="http://Ecodex.WS.Model/2011/CFDI/ServicioClientes/TokenCertificado", ReplyAction:="http://Ecodex.WS.Model/2011/CFDI/Clientes/TokenCertificadoResponse")> _
        Function BeginTokenCertificado(ByVal request As SolicitudTokenCertificado1, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult

        ''' <summary>
        ''' Completes a call started by BeginTokenCertificado and returns its response or throws its
        ''' declared fault.
        ''' </summary>
        Function EndTokenCertificado(ByVal result As System.IAsyncResult) As RespuestaSolicitudTokenCertificado

    End Interface

End Namespace
