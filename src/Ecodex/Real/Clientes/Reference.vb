' A client proxy for a remote service contract named Clientes, with three operations:
' EstatusCuenta, Registrar and TokenCertificado. Each operation can be called in three ways:
' synchronously, as a Begin/End pair, or as an XxxAsync method that raises an XxxCompleted event.
' The overloads that take plain values wrap them in a request object and call the operation
' through the Clientes interface, which forwards to ClientBase's channel, then read the needed
' fields from the response object. The Async path hands three cached delegates to
' ClientBase.InvokeAsync, which runs OnBegin, then OnEnd, then OnCompleted in that order.
' CuentaEstatus is the data contract for the account status that EstatusCuenta returns.
Option Strict On
Option Explicit On


Namespace Ecodex.Real.Clientes
    
    ''' <summary>
    ''' The proxy inherits ClientBase, so the endpoint, channel creation and the InvokeAsync
    ''' machinery come from the base class. The class itself only adapts parameter shapes and raises
    ''' events. The hiding attribute on the wrapper-based members keeps them out of default
    ''' IntelliSense listings, which steers callers toward the unwrapped overloads.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ClientesClient
        Inherits System.ServiceModel.ClientBase(Of LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes)
        Implements LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes
        
        ''' <summary>
        ''' Delegates for the event-based pattern: begin, end and completion, one trio per
        ''' operation. Each field starts as Nothing and is filled on the first XxxAsync call for
        ''' that operation, then reused by later calls on the same client instance.
        ''' </summary>
        Private onBeginEstatusCuentaDelegate As BeginOperationDelegate
        
        Private onEndEstatusCuentaDelegate As EndOperationDelegate
        
        ''' <summary>
        ''' This callback receives the InvokeAsyncCompletedEventArgs that ClientBase builds when the
        ''' operation finishes or fails. ClientBase runs it through the synchronization context
        ''' captured when the call started, so in a forms app handlers run on the calling UI thread.
        ''' </summary>
        Private onEstatusCuentaCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginRegistrarDelegate As BeginOperationDelegate
        
        Private onEndRegistrarDelegate As EndOperationDelegate
        
        Private onRegistrarCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginTokenCertificadoDelegate As BeginOperationDelegate
        
        Private onEndTokenCertificadoDelegate As EndOperationDelegate
        
        Private onTokenCertificadoCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Raised only for calls made through the XxxAsync methods, never for the synchronous or
        ''' Begin/End calls. A handler must check e.Error before reading results, because a failed
        ''' call still raises the event.
        ''' </summary>
        Public Event EstatusCuentaCompleted As System.EventHandler(Of EstatusCuentaCompletedEventArgs)
        
        Public Event RegistrarCompleted As System.EventHandler(Of RegistrarCompletedEventArgs)
        
        Public Event TokenCertificadoCompleted As System.EventHandler(Of TokenCertificadoCompletedEventArgs)
        
        ''' <summary>
        ''' This is the interface implementation. It sends the full request wrapper straight through
        ''' the channel, and any communication or fault exception from the channel propagates to the
        ''' caller.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EstatusCuenta(ByVal request As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudEstatusCuenta) As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.RespuestaEstatusCuenta Implements LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes.EstatusCuenta
            Return MyBase.Channel.EstatusCuenta(request)
        End Function
        
        ''' <summary>
        ''' TransaccionID is both input and output. The caller's value goes into the request, and on
        ''' return it is overwritten with the value the service sent back. ListaCertificados is
        ''' output only, so whatever the caller passed in is replaced.
        ''' </summary>
        Public Function EstatusCuenta(ByVal RFC As String, ByRef TransaccionID As Long, <System.Runtime.InteropServices.OutAttribute()> ByRef ListaCertificados As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.ListaCertificados) As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.CuentaEstatus
            Dim inValue As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudEstatusCuenta = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudEstatusCuenta()
            inValue.RFC = RFC
            inValue.TransaccionID = TransaccionID
            ' The cast to the interface makes the call land on the Implements member above, which
            ' talks to the channel. Without the cast, overload resolution on Me would look among
            ' the class's own EstatusCuenta overloads.
            Dim retVal As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.RespuestaEstatusCuenta = CType(Me,LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes).EstatusCuenta(inValue)
            ListaCertificados = retVal.ListaCertificados
            ' This assignment runs only when the call succeeded. If the channel throws, the
            ' caller's TransaccionID and ListaCertificados keep their previous values.
            TransaccionID = retVal.TransaccionID
            Return retVal.Estatus
        End Function
        
        ''' <summary>
        ''' This is the asynchronous start of the interface contract. The IAsyncResult it returns
        ''' must later be passed to EndEstatusCuenta on this same client to collect the response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginEstatusCuenta(ByVal request As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudEstatusCuenta, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes.BeginEstatusCuenta
            Return MyBase.Channel.BeginEstatusCuenta(request, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous overload, TransaccionID is passed ByVal here, because a Begin
        ''' call cannot write back. The returned ID comes out of the matching EndEstatusCuenta
        ''' overload instead.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginEstatusCuenta(ByVal RFC As String, ByVal TransaccionID As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim inValue As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudEstatusCuenta = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudEstatusCuenta()
            inValue.RFC = RFC
            inValue.TransaccionID = TransaccionID
            Return CType(Me,LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes).BeginEstatusCuenta(inValue, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' This completes the call started by either BeginEstatusCuenta overload and returns the
        ''' whole response wrapper. Faults raised by the service surface here as exceptions, not in
        ''' Begin.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndEstatusCuenta(ByVal result As System.IAsyncResult) As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.RespuestaEstatusCuenta Implements LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes.EndEstatusCuenta
            Return MyBase.Channel.EndEstatusCuenta(result)
        End Function
        
        ''' <summary>
        ''' The out parameters come in the order ListaCertificados then TransaccionID, which is the
        ''' reverse of the synchronous overload. Callers switching between the two must watch the
        ''' argument positions.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndEstatusCuenta(ByVal result As System.IAsyncResult, <System.Runtime.InteropServices.OutAttribute()> ByRef ListaCertificados As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.ListaCertificados, <System.Runtime.InteropServices.OutAttribute()> ByRef TransaccionID As Long) As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.CuentaEstatus
            Dim retVal As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.RespuestaEstatusCuenta = CType(Me,LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes).EndEstatusCuenta(result)
            ListaCertificados = retVal.ListaCertificados
            TransaccionID = retVal.TransaccionID
            Return retVal.Estatus
        End Function
        
        ''' <summary>
        ''' InvokeAsync calls this with the array built in EstatusCuentaAsync. The indexes must
        ''' match that array: 0 is RFC and 1 is TransaccionID.
        ''' </summary>
        Private Function OnBeginEstatusCuenta(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim RFC As String = CType(inValues(0),String)
            ' The array element is a boxed Long, and CType unboxes it. A different numeric type
            ' placed at index 1 would be converted by CType rather than fail.
            Dim TransaccionID As Long = CType(inValues(1),Long)
            Return Me.BeginEstatusCuenta(RFC, TransaccionID, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' InvokeAsync calls this once the operation completes. It flattens the outputs into an
        ''' object array, which becomes e.Results in the completed callback.
        ''' </summary>
        Private Function OnEndEstatusCuenta(ByVal result As System.IAsyncResult) As Object()
            Dim ListaCertificados As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.ListaCertificados = Nothing
            ' Assigning Nothing to a Long gives 0. The value is replaced by EndEstatusCuenta
            ' before it is used.
            Dim TransaccionID As Long = Nothing
            Dim retVal As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.CuentaEstatus = Me.EndEstatusCuenta(result, ListaCertificados, TransaccionID)
            ' The positions are fixed: 0 holds the certificate list, 1 the transaction ID and 2
            ' the CuentaEstatus. Reordering this array changes what each index of e.Results holds
            ' for EstatusCuentaCompleted handlers.
            Return New Object() {ListaCertificados, TransaccionID, retVal}
        End Function
        
        ''' <summary>
        ''' ClientBase calls this through the cached SendOrPostCallback with its own completion
        ''' arguments.
        ''' </summary>
        Private Sub OnEstatusCuentaCompleted(ByVal state As Object)
            ' EstatusCuentaCompletedEvent is the backing field VB creates for the event. When
            ' nobody is subscribed, the result is dropped and no event args are built.
            If (Not (Me.EstatusCuentaCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of Clientes).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of Clientes).InvokeAsyncCompletedEventArgs)
                ' The error, cancel flag and user state are passed through unchanged. On failure
                ' e.Results may be empty, so reading results must come after the error check.
                RaiseEvent EstatusCuentaCompleted(Me, New EstatusCuentaCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A null user state means callers cannot tell concurrent EstatusCuenta calls apart in the
        ''' completed handler. They should use the three-argument overload when several calls
        ''' overlap.
        ''' </summary>
        Public Overloads Sub EstatusCuentaAsync(ByVal RFC As String, ByVal TransaccionID As Long)
            Me.EstatusCuentaAsync(RFC, TransaccionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call and returns at once. The outcome arrives only through
        ''' EstatusCuentaCompleted, and exceptions from the service are reported in e.Error rather
        ''' than thrown here.
        ''' </summary>
        Public Overloads Sub EstatusCuentaAsync(ByVal RFC As String, ByVal TransaccionID As Long, ByVal userState As Object)
            ' The first call on this instance creates and stores each delegate, and later calls
            ' skip these branches and reuse the stored ones.
            If (Me.onBeginEstatusCuentaDelegate Is Nothing) Then
                Me.onBeginEstatusCuentaDelegate = AddressOf Me.OnBeginEstatusCuenta
            End If
            If (Me.onEndEstatusCuentaDelegate Is Nothing) Then
                Me.onEndEstatusCuentaDelegate = AddressOf Me.OnEndEstatusCuenta
            End If
            If (Me.onEstatusCuentaCompletedDelegate Is Nothing) Then
                Me.onEstatusCuentaCompletedDelegate = AddressOf Me.OnEstatusCuentaCompleted
            End If
            ' The object array order, RFC then TransaccionID, is the contract that
            ' OnBeginEstatusCuenta reads by index.
            MyBase.InvokeAsync(Me.onBeginEstatusCuentaDelegate, New Object() {RFC, TransaccionID}, Me.onEndEstatusCuentaDelegate, Me.onEstatusCuentaCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Implements the interface member Registrar under a prefixed name so that the public name
        ''' Registrar is free for the unwrapped overload below. It works on the
        ''' SolicitudRegistroCliente1 wrapper, not the inner request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ecodex_Real_Clientes_Clientes_Registrar(ByVal request As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente1) As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.RespuestaRegistroCliente Implements LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes.Registrar
            Return MyBase.Channel.Registrar(request)
        End Function
        
        ''' <summary>
        ''' Wraps the caller's request in SolicitudRegistroCliente1 and sends it. From the response
        ''' it returns only the Respuesta member, so any other members of RespuestaRegistroCliente
        ''' are not exposed here.
        ''' </summary>
        Public Function Registrar(ByVal SolicitudRegistroCliente As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente) As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.ResultadoRegistroEmisor
            Dim inValue As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente1 = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente1()
            inValue.SolicitudRegistroCliente = SolicitudRegistroCliente
            ' The cast routes the call to the prefixed Implements method above, because the
            ' interface's Registrar is not reachable by that name on the class.
            Dim retVal As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.RespuestaRegistroCliente = CType(Me,LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes).Registrar(inValue)
            Return retVal.Respuesta
        End Function
        
        ''' <summary>
        ''' Starts Registrar with an already wrapped request. The result must be finished with the
        ''' prefixed EndRegistrar or with EndRegistrar.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ecodex_Real_Clientes_Clientes_BeginRegistrar(ByVal request As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente1, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes.BeginRegistrar
            Return MyBase.Channel.BeginRegistrar(request, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The unwrapped form of the begin call. It builds the wrapper the same way as the
        ''' synchronous Registrar, so both paths send an identical request shape.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginRegistrar(ByVal SolicitudRegistroCliente As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim inValue As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente1 = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente1()
            inValue.SolicitudRegistroCliente = SolicitudRegistroCliente
            Return CType(Me,LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes).BeginRegistrar(inValue, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the full RespuestaRegistroCliente, and a fault from the service is thrown here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ecodex_Real_Clientes_Clientes_EndRegistrar(ByVal result As System.IAsyncResult) As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.RespuestaRegistroCliente Implements LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes.EndRegistrar
            Return MyBase.Channel.EndRegistrar(result)
        End Function
        
        ''' <summary>
        ''' Accepts an IAsyncResult from either begin overload, since both end up on the same
        ''' channel call, and returns only Respuesta.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndRegistrar(ByVal result As System.IAsyncResult) As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.ResultadoRegistroEmisor
            Dim retVal As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.RespuestaRegistroCliente = CType(Me,LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes).EndRegistrar(result)
            Return retVal.Respuesta
        End Function
        
        ''' <summary>
        ''' Index 0 must be the SolicitudRegistroCliente put into the array by RegistrarAsync. The
        ''' cast fails if another type is there.
        ''' </summary>
        Private Function OnBeginRegistrar(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim SolicitudRegistroCliente As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente = CType(inValues(0),LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente)
            Return Me.BeginRegistrar(SolicitudRegistroCliente, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The single result ends up at e.Results(0) for RegistrarCompleted handlers.
        ''' </summary>
        Private Function OnEndRegistrar(ByVal result As System.IAsyncResult) As Object()
            Dim retVal As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.ResultadoRegistroEmisor = Me.EndRegistrar(result)
            Return New Object() {retVal}
        End Function
        
        ''' <summary>
        ''' Same shape as OnEstatusCuentaCompleted: when no handler is attached, nothing is raised.
        ''' </summary>
        Private Sub OnRegistrarCompleted(ByVal state As Object)
            If (Not (Me.RegistrarCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of Clientes).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of Clientes).InvokeAsyncCompletedEventArgs)
                RaiseEvent RegistrarCompleted(Me, New RegistrarCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes Nothing as the user state, so overlapping RegistrarAsync calls cannot be told
        ''' apart in the handler.
        ''' </summary>
        Public Overloads Sub RegistrarAsync(ByVal SolicitudRegistroCliente As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente)
            Me.RegistrarAsync(SolicitudRegistroCliente, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily caches the Registrar delegate trio, then hands it to ClientBase. The result and
        ''' any error arrive only through RegistrarCompleted.
        ''' </summary>
        Public Overloads Sub RegistrarAsync(ByVal SolicitudRegistroCliente As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudRegistroCliente, ByVal userState As Object)
            If (Me.onBeginRegistrarDelegate Is Nothing) Then
                Me.onBeginRegistrarDelegate = AddressOf Me.OnBeginRegistrar
            End If
            If (Me.onEndRegistrarDelegate Is Nothing) Then
                Me.onEndRegistrarDelegate = AddressOf Me.OnEndRegistrar
            End If
            If (Me.onRegistrarCompletedDelegate Is Nothing) Then
                Me.onRegistrarCompletedDelegate = AddressOf Me.OnRegistrarCompleted
            End If
            ' The one-element array is read back by OnBeginRegistrar at index 0.
            MyBase.InvokeAsync(Me.onBeginRegistrarDelegate, New Object() {SolicitudRegistroCliente}, Me.onEndRegistrarDelegate, Me.onRegistrarCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Implements the interface's TokenCertificado under a prefixed name, leaving
        ''' TokenCertificado free for the overload that takes the inner request type.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ecodex_Real_Clientes_Clientes_TokenCertificado(ByVal request As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado1) As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.RespuestaSolicitudTokenCertificado Implements LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes.TokenCertificado
            Return MyBase.Channel.TokenCertificado(request)
        End Function
        
        ''' <summary>
        ''' Wraps the request in SolicitudTokenCertificado1, sends it, and returns only the
        ''' ClaveCertificado member of the response.
        ''' </summary>
        Public Function TokenCertificado(ByVal SolicitudTokenCertificado As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado) As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.ClaveCertificado
            Dim inValue As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado1 = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado1()
            inValue.SolicitudTokenCertificado = SolicitudTokenCertificado
            ' The interface cast is needed to reach the prefixed implementation, which is the
            ' method that holds the channel call.
            Dim retVal As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.RespuestaSolicitudTokenCertificado = CType(Me,LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes).TokenCertificado(inValue)
            Return retVal.ClaveCertificado
        End Function
        
        ''' <summary>
        ''' Starts TokenCertificado with an already wrapped request. The matching end call returns
        ''' the full response wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ecodex_Real_Clientes_Clientes_BeginTokenCertificado(ByVal request As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado1, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes.BeginTokenCertificado
            Return MyBase.Channel.BeginTokenCertificado(request, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Builds the same wrapper as the synchronous overload, so sync and async calls send an
        ''' identical request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginTokenCertificado(ByVal SolicitudTokenCertificado As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim inValue As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado1 = New LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado1()
            inValue.SolicitudTokenCertificado = SolicitudTokenCertificado
            Return CType(Me,LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes).BeginTokenCertificado(inValue, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the call and returns RespuestaSolicitudTokenCertificado. Service faults are
        ''' thrown here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ecodex_Real_Clientes_Clientes_EndTokenCertificado(ByVal result As System.IAsyncResult) As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.RespuestaSolicitudTokenCertificado Implements LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes.EndTokenCertificado
            Return MyBase.Channel.EndTokenCertificado(result)
        End Function
        
        ''' <summary>
        ''' Unwraps ClaveCertificado from the response of a call started by either begin overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndTokenCertificado(ByVal result As System.IAsyncResult) As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.ClaveCertificado
            Dim retVal As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.RespuestaSolicitudTokenCertificado = CType(Me,LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.Clientes).EndTokenCertificado(result)
            Return retVal.ClaveCertificado
        End Function
        
        ''' <summary>
        ''' Reads index 0 from the array built in TokenCertificadoAsync. The argument must be a
        ''' SolicitudTokenCertificado.
        ''' </summary>
        Private Function OnBeginTokenCertificado(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim SolicitudTokenCertificado As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado = CType(inValues(0),LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado)
            Return Me.BeginTokenCertificado(SolicitudTokenCertificado, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Puts the ClaveCertificado at e.Results(0) for TokenCertificadoCompleted handlers.
        ''' </summary>
        Private Function OnEndTokenCertificado(ByVal result As System.IAsyncResult) As Object()
            Dim retVal As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.ClaveCertificado = Me.EndTokenCertificado(result)
            Return New Object() {retVal}
        End Function
        
        ''' <summary>
        ''' Raises TokenCertificadoCompleted only when at least one handler is attached, passing
        ''' error, cancel flag and user state through unchanged.
        ''' </summary>
        Private Sub OnTokenCertificadoCompleted(ByVal state As Object)
            If (Not (Me.TokenCertificadoCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of Clientes).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of Clientes).InvokeAsyncCompletedEventArgs)
                RaiseEvent TokenCertificadoCompleted(Me, New TokenCertificadoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Calls the two-argument overload with a null user state.
        ''' </summary>
        Public Overloads Sub TokenCertificadoAsync(ByVal SolicitudTokenCertificado As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado)
            Me.TokenCertificadoAsync(SolicitudTokenCertificado, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates each of the three TokenCertificado delegates on first use, then starts the call
        ''' through ClientBase. The method returns before the service answers.
        ''' </summary>
        Public Overloads Sub TokenCertificadoAsync(ByVal SolicitudTokenCertificado As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Real.Clientes.SolicitudTokenCertificado, ByVal userState As Object)
            If (Me.onBeginTokenCertificadoDelegate Is Nothing) Then
                Me.onBeginTokenCertificadoDelegate = AddressOf Me.OnBeginTokenCertificado
            End If
            If (Me.onEndTokenCertificadoDelegate Is Nothing) Then
                Me.onEndTokenCertificadoDelegate = AddressOf Me.OnEndTokenCertificado
            End If
            If (Me.onTokenCertificadoCompletedDelegate Is Nothing) Then
                Me.onTokenCertificadoCompletedDelegate = AddressOf Me.OnTokenCertificadoCompleted
            End If
            ' The single-element array must stay in step with OnBeginTokenCertificado, which reads
            ' it at index 0.
            MyBase.InvokeAsync(Me.onBeginTokenCertificadoDelegate, New Object() {SolicitudTokenCertificado}, Me.onEndTokenCertificadoDelegate, Me.onTokenCertificadoCompletedDelegate, userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' The data contract for the account status that EstatusCuenta returns. It carries three
    ''' strings, raises PropertyChanged when one is replaced, and keeps unknown XML members in
    ''' ExtensionData, so a received object can be sent back without losing them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CuentaEstatus", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI"),  _
     System.SerializableAttribute()>  _
    Public Class CuentaEstatus
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' ExtensionData is excluded from Serializable-based serialization. It only matters to the
        ''' data contract serializer.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets Serializable-based deserialization accept data where this member is
        ''' missing, leaving the field Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RFCField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodigoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EstatusField As String
        
        ''' <summary>
        ''' Hidden from property grids. The serializer fills it with elements this type does not
        ''' declare and writes them back out on serialization.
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
        
        ''' <summary>
        ''' RFC has no Order, so the data contract serializer writes it before Codigo (Order 1) and
        ''' Estatus (Order 2).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RFC() As String
            Get
                Return Me.RFCField
            End Get
            Set
                ' The comparison is by reference, not by value. Assigning the same string instance
                ' again raises nothing, but an equal string in a different instance still raises
                ' PropertyChanged. Nothing to Nothing raises nothing.
                If (Object.ReferenceEquals(Me.RFCField, value) <> true) Then
                    Me.RFCField = value
                    Me.RaisePropertyChanged("RFC")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 puts Codigo after RFC in the serialized XML, and a sender must keep that element
        ''' order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Codigo() As String
            Get
                Return Me.CodigoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CodigoField, value) <> true) Then
                    Me.CodigoField = value
                    Me.RaisePropertyChanged("Codigo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2 makes Estatus the last element written and expected.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Estatus() As String
            Get
                Return Me.EstatusField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EstatusField, value) <> true) Then
                    Me.EstatusField = value
                    Me.RaisePropertyChanged("Estatus")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Fires only when a setter actually replaces the field, never from the constructor or from
        ''' ExtensionData.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The handler list is copied to a local first, so a handler removed on another thread
            ' between the check and the call cannot leave a null delegate to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
