' A client for a remote service that exposes three operations (EstatusCuenta, Registrar and
' TokenCertificado), plus the CuentaEstatus data type that the status operation returns. Each
' operation can be called in three ways: a blocking call, a Begin/End pair built on IAsyncResult,
' and an XxxAsync method that raises an XxxCompleted event. The convenience overloads wrap plain
' arguments into a request message, call the interface member that forwards to the ClientBase
' channel, and then take the useful fields out of the response message. For the event-based style,
' three delegates per operation are cached on first use and handed to ClientBase.InvokeAsync,
' which runs them in order: begin, end, then completed. CuentaEstatus carries three strings and
' raises PropertyChanged when a setter stores a different reference.
Option Strict On
Option Explicit On


Namespace Ecodex.Test.Clientes
    
    ''' <summary>
    ''' Channel creation, endpoint configuration, opening and closing come from ClientBase. The
    ''' message-level members carry Implements clauses, so casting Me to Clientes always reaches the
    ''' member that talks to the channel, whatever name that member has in this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ClientesClient
        Inherits System.ServiceModel.ClientBase(Of eFacturasWinForms.Ecodex.Test.Clientes.Clientes)
        Implements eFacturasWinForms.Ecodex.Test.Clientes.Clientes
        
        ''' <summary>
        ''' The three delegate fields per operation stay Nothing until the first XxxAsync call for
        ''' that operation, which creates and keeps them so later calls reuse the same instances.
        ''' </summary>
        Private onBeginEstatusCuentaDelegate As BeginOperationDelegate
        
        Private onEndEstatusCuentaDelegate As EndOperationDelegate
        
        Private onEstatusCuentaCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginRegistrarDelegate As BeginOperationDelegate
        
        Private onEndRegistrarDelegate As EndOperationDelegate
        
        Private onRegistrarCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginTokenCertificadoDelegate As BeginOperationDelegate
        
        Private onEndTokenCertificadoDelegate As EndOperationDelegate
        
        Private onTokenCertificadoCompletedDelegate As System.Threading.SendOrPostCallback
        
        '''<summary>
        '''Ocurre cuando se completa la operación asincrónica EstatusCuenta.
        '''</summary>
        Public Event EstatusCuentaCompleted As System.EventHandler(Of EstatusCuentaCompletedEventArgs)
        
        '''<summary>
        '''Ocurre cuando se completa la operación asincrónica Registrar.
        '''</summary>
        Public Event RegistrarCompleted As System.EventHandler(Of RegistrarCompletedEventArgs)
        
        '''<summary>
        '''Ocurre cuando se completa la operación asincrónica TokenCertificado.
        '''</summary>
        Public Event TokenCertificadoCompleted As System.EventHandler(Of TokenCertificadoCompletedEventArgs)
        
        ''' <summary>
        ''' Passes the request message to the channel unchanged. Faults and communication errors
        ''' thrown by the channel reach the caller without being caught.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EstatusCuenta(ByVal request As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudEstatusCuenta) As eFacturasWinForms.Ecodex.Test.Clientes.RespuestaEstatusCuenta Implements eFacturasWinForms.Ecodex.Test.Clientes.Clientes.EstatusCuenta
            Return MyBase.Channel.EstatusCuenta(request)
        End Function
        
        ''' <summary>
        ''' Blocking convenience form. TransaccionID works in both directions: the caller's value
        ''' goes into the request and is then overwritten with the value in the response. For
        ''' example, a caller passing 5 ends up holding whatever the service returned, such as 7.
        ''' ListaCertificados is only written, never read.
        ''' </summary>
        Public Function EstatusCuenta(ByVal RFC As String, ByRef TransaccionID As Long, <System.Runtime.InteropServices.OutAttribute()> ByRef ListaCertificados As eFacturasWinForms.Ecodex.Test.Clientes.ListaCertificados) As eFacturasWinForms.Ecodex.Test.Clientes.CuentaEstatus
            Dim inValue As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudEstatusCuenta = New eFacturasWinForms.Ecodex.Test.Clientes.SolicitudEstatusCuenta()
            inValue.RFC = RFC
            inValue.TransaccionID = TransaccionID
            ' Casting to the interface sends the call to the Implements member above rather than
            ' to an overload of this class.
            Dim retVal As eFacturasWinForms.Ecodex.Test.Clientes.RespuestaEstatusCuenta = CType(Me,eFacturasWinForms.Ecodex.Test.Clientes.Clientes).EstatusCuenta(inValue)
            ' If the channel returns Nothing, this line throws NullReferenceException before
            ' either output parameter is set.
            ListaCertificados = retVal.ListaCertificados
            TransaccionID = retVal.TransaccionID
            Return retVal.Estatus
        End Function
        
        ''' <summary>
        ''' Starts the call on the channel and returns at once. The caller must pass the returned
        ''' IAsyncResult to EndEstatusCuenta to get the response or the exception.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function BeginEstatusCuenta(ByVal request As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudEstatusCuenta, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements eFacturasWinForms.Ecodex.Test.Clientes.Clientes.BeginEstatusCuenta
            Return MyBase.Channel.BeginEstatusCuenta(request, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' TransaccionID is ByVal here, because the updated value only becomes available when
        ''' EndEstatusCuenta is called.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function BeginEstatusCuenta(ByVal RFC As String, ByVal TransaccionID As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim inValue As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudEstatusCuenta = New eFacturasWinForms.Ecodex.Test.Clientes.SolicitudEstatusCuenta()
            inValue.RFC = RFC
            inValue.TransaccionID = TransaccionID
            Return CType(Me,eFacturasWinForms.Ecodex.Test.Clientes.Clientes).BeginEstatusCuenta(inValue, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the IAsyncResult from a matching BeginEstatusCuenta call. Errors from the
        ''' remote call are rethrown here, not from Begin.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EndEstatusCuenta(ByVal result As System.IAsyncResult) As eFacturasWinForms.Ecodex.Test.Clientes.RespuestaEstatusCuenta Implements eFacturasWinForms.Ecodex.Test.Clientes.Clientes.EndEstatusCuenta
            Return MyBase.Channel.EndEstatusCuenta(result)
        End Function
        
        ''' <summary>
        ''' The output parameters are ordered ListaCertificados then TransaccionID, which is the
        ''' reverse of the blocking overload. OnEndEstatusCuenta depends on this signature.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EndEstatusCuenta(ByVal result As System.IAsyncResult, <System.Runtime.InteropServices.OutAttribute()> ByRef ListaCertificados As eFacturasWinForms.Ecodex.Test.Clientes.ListaCertificados, <System.Runtime.InteropServices.OutAttribute()> ByRef TransaccionID As Long) As eFacturasWinForms.Ecodex.Test.Clientes.CuentaEstatus
            Dim retVal As eFacturasWinForms.Ecodex.Test.Clientes.RespuestaEstatusCuenta = CType(Me,eFacturasWinForms.Ecodex.Test.Clientes.Clientes).EndEstatusCuenta(result)
            ListaCertificados = retVal.ListaCertificados
            TransaccionID = retVal.TransaccionID
            Return retVal.Estatus
        End Function
        
        ''' <summary>
        ''' Used as the begin delegate by InvokeAsync. It unpacks the array built in
        ''' EstatusCuentaAsync by position: index 0 is RFC and index 1 is the boxed TransaccionID.
        ''' Changing the array order at the InvokeAsync call means changing these indexes too.
        ''' </summary>
        Private Function OnBeginEstatusCuenta(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim RFC As String = CType(inValues(0),String)
            Dim TransaccionID As Long = CType(inValues(1),Long)
            Return Me.BeginEstatusCuenta(RFC, TransaccionID, callback, asyncState)
        End Function
        
        Private Function OnEndEstatusCuenta(ByVal result As System.IAsyncResult) As Object()
            ' GetDefaultValueForInitialization gives the default of the type (Nothing for the
            ' list, 0 for the Long) so the ByRef arguments start with a defined value.
            Dim ListaCertificados As eFacturasWinForms.Ecodex.Test.Clientes.ListaCertificados = Me.GetDefaultValueForInitialization(Of eFacturasWinForms.Ecodex.Test.Clientes.ListaCertificados)()
            Dim TransaccionID As Long = Me.GetDefaultValueForInitialization(Of Long)()
            Dim retVal As eFacturasWinForms.Ecodex.Test.Clientes.CuentaEstatus = Me.EndEstatusCuenta(result, ListaCertificados, TransaccionID)
            ' The result array is ordered {ListaCertificados, TransaccionID, status}, and this is
            ' the order in which completed-event handlers see e.Results.
            Return New Object() {ListaCertificados, TransaccionID, retVal}
        End Function
        
        ''' <summary>
        ''' ClientBase calls this through the SendOrPostCallback when the operation finishes. The
        ''' state object is the InvokeAsyncCompletedEventArgs holding the results, any error, the
        ''' cancel flag and the userState.
        ''' </summary>
        Private Sub OnEstatusCuentaCompleted(ByVal state As Object)
            ' EstatusCuentaCompletedEvent is the backing field that VB creates for the event. With
            ' no handler attached, the results and any error are dropped without notice.
            If (Not (Me.EstatusCuentaCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of eFacturasWinForms.Ecodex.Test.Clientes.Clientes).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of eFacturasWinForms.Ecodex.Test.Clientes.Clientes).InvokeAsyncCompletedEventArgs)
                RaiseEvent EstatusCuentaCompleted(Me, New EstatusCuentaCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        '''<summary>
        '''Operación asincrónica EstatusCuenta.
        '''</summary>
        Public Overloads Sub EstatusCuentaAsync(ByVal RFC As String, ByVal TransaccionID As Long)
            ' Passing Nothing as userState leaves handlers unable to tell apart several calls that
            ' run at the same time.
            Me.EstatusCuentaAsync(RFC, TransaccionID, Nothing)
        End Sub
        
        '''<summary>
        '''Operación asincrónica EstatusCuenta.
        '''</summary>
        Public Overloads Sub EstatusCuentaAsync(ByVal RFC As String, ByVal TransaccionID As Long, ByVal userState As Object)
            ' The delegates are built on the first call only, and every later EstatusCuentaAsync
            ' call reuses the cached instances.
            If (Me.onBeginEstatusCuentaDelegate Is Nothing) Then
                Me.onBeginEstatusCuentaDelegate = AddressOf Me.OnBeginEstatusCuenta
            End If
            If (Me.onEndEstatusCuentaDelegate Is Nothing) Then
                Me.onEndEstatusCuentaDelegate = AddressOf Me.OnEndEstatusCuenta
            End If
            If (Me.onEstatusCuentaCompletedDelegate Is Nothing) Then
                Me.onEstatusCuentaCompletedDelegate = AddressOf Me.OnEstatusCuentaCompleted
            End If
            ' The object array is what OnBeginEstatusCuenta receives as inValues, so its order
            ' (RFC, then TransaccionID) has to match the indexes used there. userState comes back
            ' unchanged in the completed event args.
            MyBase.InvokeAsync(Me.onBeginEstatusCuentaDelegate, New Object() {RFC, TransaccionID}, Me.onEndEstatusCuentaDelegate, Me.onEstatusCuentaCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Message-level Registrar. It can be reached by this name or through the Clientes
        ''' interface, and forwards the envelope to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function Ecodex_Test_Clientes_Clientes_Registrar(ByVal request As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente1) As eFacturasWinForms.Ecodex.Test.Clientes.RespuestaRegistroCliente Implements eFacturasWinForms.Ecodex.Test.Clientes.Clientes.Registrar
            Return MyBase.Channel.Registrar(request)
        End Function
        
        ''' <summary>
        ''' Puts the caller's SolicitudRegistroCliente inside the SolicitudRegistroCliente1 envelope
        ''' that the contract expects, and returns only the Respuesta part of the reply.
        ''' </summary>
        Public Function Registrar(ByVal SolicitudRegistroCliente As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente) As eFacturasWinForms.Ecodex.Test.Clientes.ResultadoRegistroEmisor
            Dim inValue As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente1 = New eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente1()
            inValue.SolicitudRegistroCliente = SolicitudRegistroCliente
            ' The interface cast is how this call reaches the member above, whose name in the
            ' class is not Registrar.
            Dim retVal As eFacturasWinForms.Ecodex.Test.Clientes.RespuestaRegistroCliente = CType(Me,eFacturasWinForms.Ecodex.Test.Clientes.Clientes).Registrar(inValue)
            Return retVal.Respuesta
        End Function
        
        ''' <summary>
        ''' Starts an asynchronous Registrar on the channel. It must be paired with the matching end
        ''' call using the returned IAsyncResult.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function Ecodex_Test_Clientes_Clientes_BeginRegistrar(ByVal request As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente1, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements eFacturasWinForms.Ecodex.Test.Clientes.Clientes.BeginRegistrar
            Return MyBase.Channel.BeginRegistrar(request, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Wraps the request the same way as the blocking Registrar and starts the call through the
        ''' interface member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function BeginRegistrar(ByVal SolicitudRegistroCliente As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim inValue As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente1 = New eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente1()
            inValue.SolicitudRegistroCliente = SolicitudRegistroCliente
            Return CType(Me,eFacturasWinForms.Ecodex.Test.Clientes.Clientes).BeginRegistrar(inValue, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Finishes the channel call and returns the whole response envelope. Exceptions from the
        ''' remote operation surface here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function Ecodex_Test_Clientes_Clientes_EndRegistrar(ByVal result As System.IAsyncResult) As eFacturasWinForms.Ecodex.Test.Clientes.RespuestaRegistroCliente Implements eFacturasWinForms.Ecodex.Test.Clientes.Clientes.EndRegistrar
            Return MyBase.Channel.EndRegistrar(result)
        End Function
        
        ''' <summary>
        ''' Unwraps the envelope returned by the interface end call and gives back only Respuesta.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EndRegistrar(ByVal result As System.IAsyncResult) As eFacturasWinForms.Ecodex.Test.Clientes.ResultadoRegistroEmisor
            Dim retVal As eFacturasWinForms.Ecodex.Test.Clientes.RespuestaRegistroCliente = CType(Me,eFacturasWinForms.Ecodex.Test.Clientes.Clientes).EndRegistrar(result)
            Return retVal.Respuesta
        End Function
        
        ''' <summary>
        ''' Begin delegate for InvokeAsync. Index 0 of inValues holds the request packed by
        ''' RegistrarAsync.
        ''' </summary>
        Private Function OnBeginRegistrar(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim SolicitudRegistroCliente As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente = CType(inValues(0),eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente)
            Return Me.BeginRegistrar(SolicitudRegistroCliente, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Wraps the single result in a one-element array, so handlers find it at e.Results(0).
        ''' </summary>
        Private Function OnEndRegistrar(ByVal result As System.IAsyncResult) As Object()
            Dim retVal As eFacturasWinForms.Ecodex.Test.Clientes.ResultadoRegistroEmisor = Me.EndRegistrar(result)
            Return New Object() {retVal}
        End Function
        
        ''' <summary>
        ''' Raises RegistrarCompleted only when a handler is attached, copying results, error,
        ''' cancel flag and userState from the base event args.
        ''' </summary>
        Private Sub OnRegistrarCompleted(ByVal state As Object)
            If (Not (Me.RegistrarCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of eFacturasWinForms.Ecodex.Test.Clientes.Clientes).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of eFacturasWinForms.Ecodex.Test.Clientes.Clientes).InvokeAsyncCompletedEventArgs)
                RaiseEvent RegistrarCompleted(Me, New RegistrarCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        '''<summary>
        '''Operación asincrónica Registrar.
        '''</summary>
        Public Overloads Sub RegistrarAsync(ByVal SolicitudRegistroCliente As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente)
            ' Starts the call with a Nothing userState.
            Me.RegistrarAsync(SolicitudRegistroCliente, Nothing)
        End Sub
        
        '''<summary>
        '''Operación asincrónica Registrar.
        '''</summary>
        Public Overloads Sub RegistrarAsync(ByVal SolicitudRegistroCliente As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudRegistroCliente, ByVal userState As Object)
            ' Creates and caches the Registrar delegates on first use; later calls reuse them.
            If (Me.onBeginRegistrarDelegate Is Nothing) Then
                Me.onBeginRegistrarDelegate = AddressOf Me.OnBeginRegistrar
            End If
            If (Me.onEndRegistrarDelegate Is Nothing) Then
                Me.onEndRegistrarDelegate = AddressOf Me.OnEndRegistrar
            End If
            If (Me.onRegistrarCompletedDelegate Is Nothing) Then
                Me.onRegistrarCompletedDelegate = AddressOf Me.OnRegistrarCompleted
            End If
            ' The one-element array matches the inValues(0) read in OnBeginRegistrar.
            MyBase.InvokeAsync(Me.onBeginRegistrarDelegate, New Object() {SolicitudRegistroCliente}, Me.onEndRegistrarDelegate, Me.onRegistrarCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Message-level TokenCertificado. It forwards the SolicitudTokenCertificado1 envelope to
        ''' the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function Ecodex_Test_Clientes_Clientes_TokenCertificado(ByVal request As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado1) As eFacturasWinForms.Ecodex.Test.Clientes.RespuestaSolicitudTokenCertificado Implements eFacturasWinForms.Ecodex.Test.Clientes.Clientes.TokenCertificado
            Return MyBase.Channel.TokenCertificado(request)
        End Function
        
        ''' <summary>
        ''' Wraps the request in its envelope, calls through the interface member, and returns only
        ''' ClaveCertificado from the response.
        ''' </summary>
        Public Function TokenCertificado(ByVal SolicitudTokenCertificado As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado) As eFacturasWinForms.Ecodex.Test.Clientes.ClaveCertificado
            Dim inValue As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado1 = New eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado1()
            inValue.SolicitudTokenCertificado = SolicitudTokenCertificado
            Dim retVal As eFacturasWinForms.Ecodex.Test.Clientes.RespuestaSolicitudTokenCertificado = CType(Me,eFacturasWinForms.Ecodex.Test.Clientes.Clientes).TokenCertificado(inValue)
            Return retVal.ClaveCertificado
        End Function
        
        ''' <summary>
        ''' Starts the asynchronous channel call. The IAsyncResult it returns must later go to the
        ''' matching end call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function Ecodex_Test_Clientes_Clientes_BeginTokenCertificado(ByVal request As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado1, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements eFacturasWinForms.Ecodex.Test.Clientes.Clientes.BeginTokenCertificado
            Return MyBase.Channel.BeginTokenCertificado(request, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Wraps the request like the blocking form, then starts the call through the interface
        ''' member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function BeginTokenCertificado(ByVal SolicitudTokenCertificado As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim inValue As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado1 = New eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado1()
            inValue.SolicitudTokenCertificado = SolicitudTokenCertificado
            Return CType(Me,eFacturasWinForms.Ecodex.Test.Clientes.Clientes).BeginTokenCertificado(inValue, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the channel call and returns the full response. Errors from the remote
        ''' operation are thrown here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function Ecodex_Test_Clientes_Clientes_EndTokenCertificado(ByVal result As System.IAsyncResult) As eFacturasWinForms.Ecodex.Test.Clientes.RespuestaSolicitudTokenCertificado Implements eFacturasWinForms.Ecodex.Test.Clientes.Clientes.EndTokenCertificado
            Return MyBase.Channel.EndTokenCertificado(result)
        End Function
        
        ''' <summary>
        ''' Unwraps ClaveCertificado from the response given by the interface end call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EndTokenCertificado(ByVal result As System.IAsyncResult) As eFacturasWinForms.Ecodex.Test.Clientes.ClaveCertificado
            Dim retVal As eFacturasWinForms.Ecodex.Test.Clientes.RespuestaSolicitudTokenCertificado = CType(Me,eFacturasWinForms.Ecodex.Test.Clientes.Clientes).EndTokenCertificado(result)
            Return retVal.ClaveCertificado
        End Function
        
        ''' <summary>
        ''' Begin delegate for InvokeAsync. It reads the request that TokenCertificadoAsync packed
        ''' at index 0.
        ''' </summary>
        Private Function OnBeginTokenCertificado(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim SolicitudTokenCertificado As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado = CType(inValues(0),eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado)
            Return Me.BeginTokenCertificado(SolicitudTokenCertificado, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the single ClaveCertificado at index 0, which is where handlers read it from
        ''' e.Results.
        ''' </summary>
        Private Function OnEndTokenCertificado(ByVal result As System.IAsyncResult) As Object()
            Dim retVal As eFacturasWinForms.Ecodex.Test.Clientes.ClaveCertificado = Me.EndTokenCertificado(result)
            Return New Object() {retVal}
        End Function
        
        ''' <summary>
        ''' Raises TokenCertificadoCompleted only when a handler is attached. Otherwise the outcome,
        ''' including any error, is discarded.
        ''' </summary>
        Private Sub OnTokenCertificadoCompleted(ByVal state As Object)
            If (Not (Me.TokenCertificadoCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of eFacturasWinForms.Ecodex.Test.Clientes.Clientes).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of eFacturasWinForms.Ecodex.Test.Clientes.Clientes).InvokeAsyncCompletedEventArgs)
                RaiseEvent TokenCertificadoCompleted(Me, New TokenCertificadoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        '''<summary>
        '''Operación asincrónica TokenCertificado.
        '''</summary>
        Public Overloads Sub TokenCertificadoAsync(ByVal SolicitudTokenCertificado As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado)
            ' Starts the call with a Nothing userState.
            Me.TokenCertificadoAsync(SolicitudTokenCertificado, Nothing)
        End Sub
        
        '''<summary>
        '''Operación asincrónica TokenCertificado.
        '''</summary>
        Public Overloads Sub TokenCertificadoAsync(ByVal SolicitudTokenCertificado As eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado, ByVal userState As Object)
            ' Creates and caches the TokenCertificado delegates on first use; later calls reuse
            ' them.
            If (Me.onBeginTokenCertificadoDelegate Is Nothing) Then
                Me.onBeginTokenCertificadoDelegate = AddressOf Me.OnBeginTokenCertificado
            End If
            If (Me.onEndTokenCertificadoDelegate Is Nothing) Then
                Me.onEndTokenCertificadoDelegate = AddressOf Me.OnEndTokenCertificado
            End If
            If (Me.onTokenCertificadoCompletedDelegate Is Nothing) Then
                Me.onTokenCertificadoCompletedDelegate = AddressOf Me.OnTokenCertificadoCompleted
            End If
            ' The one-element array matches the inValues(0) read in OnBeginTokenCertificado.
            MyBase.InvokeAsync(Me.onBeginTokenCertificadoDelegate, New Object() {SolicitudTokenCertificado}, Me.onEndTokenCertificadoDelegate, Me.onTokenCertificadoCompletedDelegate, userState)
        End Sub
        
    End Class
    
    ''' <summary>
    ''' Data contract for the status that EstatusCuenta returns. RFC has no Order, so the data
    ''' contract serializer writes it before Codigo (Order 1) and Estatus (Order 2). The
    ''' Serializable attribute also permits binary serialization.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CuentaEstatus", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI"),  _
     System.SerializableAttribute()>  _
    Public Class CuentaEstatus
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Keeps XML elements received from the service that this type does not declare, so they
        ''' are written back out if the object is serialized again. It is marked NonSerialized so
        ''' binary serialization skips it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization succeed when this field is absent from the
        ''' stream. The same applies to the next two fields.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RFCField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodigoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EstatusField As String
        
        ''' <summary>
        ''' Hidden from property grids. It exists for IExtensibleDataObject, which the serializer
        ''' uses to store and restore unknown data.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RFC() As String
            Get
                Return Me.RFCField
            End Get
            Set
                ' This compares references, not string contents. Storing an equal string that is a
                ' different instance still raises PropertyChanged, while storing the same
                ' instance, or Nothing over Nothing, raises nothing.
                If (Object.ReferenceEquals(Me.RFCField, value) <> true) Then
                    Me.RFCField = value
                    Me.RaisePropertyChanged("RFC")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Codigo() As String
            Get
                Return Me.CodigoField
            End Get
            Set
                ' Same reference test as RFC: a change notification is raised for every new string
                ' instance, even when its text is identical.
                If (Object.ReferenceEquals(Me.CodigoField, value) <> true) Then
                    Me.CodigoField = value
                    Me.RaisePropertyChanged("Codigo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Estatus() As String
            Get
                Return Me.EstatusField
            End Get
            Set
                ' Same reference test: PropertyChanged fires only when the stored reference
                ' changes.
                If (Object.ReferenceEquals(Me.EstatusField, value) <> true) Then
                    Me.EstatusField = value
                    Me.RaisePropertyChanged("Estatus")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Copies the event's backing field to a local variable before the check, so a handler
        ''' removed on another thread between the check and the call cannot lead to invoking
        ''' Nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
