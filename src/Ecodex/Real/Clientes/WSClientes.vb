' Defines message and asynchronous-result types for a client of the account and registration
' service. RespuestaEstatusCuenta, RespuestaSolicitudTokenCertificado and RespuestaRegistroCliente
' map reply bodies onto public fields. The two CompletedEventArgs classes hand the results of
' asynchronous calls to event handlers through an Object array, whose fixed slot positions each
' property reads. Every result property first calls RaiseExceptionIfNecessary, so reading a result
' after an error or cancellation throws instead of returning data.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Web.Services

Namespace Ecodex.Real.Clientes
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class EstatusCuentaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The properties below read this slot layout: 0 holds ListaCertificados, 1 holds
        ''' TransaccionID and 2 holds the CuentaEstatus. Whoever builds the array must place values
        ''' in that order, which differs from the body order of RespuestaEstatusCuenta.
        ''' </summary>
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property ListaCertificados() As ListaCertificados
            Get
                ' Before any slot is touched, this throws TargetInvocationException wrapping Error
                ' when the call failed, or InvalidOperationException when it was cancelled.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ListaCertificados)
            End Get
        End Property
        
        Public ReadOnly Property TransaccionID() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' CType unboxes the stored Long, and under Option Strict Off an empty slot
                ' converts to 0.
                Return CType(Me.results(1),Long)
            End Get
        End Property
        
        Public ReadOnly Property Result() As CuentaEstatus
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),CuentaEstatus)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The message is wrapped: the three body members appear inside a RespuestaEstatusCuenta
    ''' element, in the order Estatus, ListaCertificados, TransaccionID set by their Order values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="RespuestaEstatusCuenta", WrapperNamespace:="http://Ecodex.WS.Model/2011/CFDI", IsWrapped:=true)>  _
    Public Class RespuestaEstatusCuenta
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://Ecodex.WS.Model/2011/CFDI", Order:=0)>  _
        Public Estatus As CuentaEstatus
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://Ecodex.WS.Model/2011/CFDI", Order:=1)>  _
        Public ListaCertificados As ListaCertificados
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://Ecodex.WS.Model/2011/CFDI", Order:=2)>  _
        Public TransaccionID As Long
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The constructor copies the three parts straight into the public fields without checks,
        ''' so Nothing is accepted for either reference.
        ''' </summary>
        Public Sub New(ByVal Estatus As CuentaEstatus, ByVal ListaCertificados As ListaCertificados, ByVal TransaccionID As Long)
            MyBase.New
            Me.Estatus = Estatus
            Me.ListaCertificados = ListaCertificados
            Me.TransaccionID = TransaccionID
        End Sub
    End Class
    
    ''' <summary>
    ''' IsWrapped False puts ClaveCertificado directly in the message body with no enclosing
    ''' element. RespuestaRegistroCliente uses the same layout.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RespuestaSolicitudTokenCertificado
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://Ecodex.WS.Model/2011/CFDI", Order:=0)>  _
        Public ClaveCertificado As ClaveCertificado
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ClaveCertificado As ClaveCertificado)
            MyBase.New
            Me.ClaveCertificado = ClaveCertificado
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RespuestaRegistroCliente
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://Ecodex.WS.Model/2011/CFDI", Order:=0)>  _
        Public Respuesta As ResultadoRegistroEmisor
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Respuesta As ResultadoRegistroEmisor)
            MyBase.New
            Me.Respuesta = Respuesta
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class RegistrarCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' There is a single slot: results(0) must hold the ResultadoRegistroEmisor, and an error
        ''' or cancellation throws before it is read.
        ''' </summary>
        Public ReadOnly Property Result() As ResultadoRegistroEmisor
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ResultadoRegistroEmisor)
            End Get
        End Property
    End Class
    
End Namespace
