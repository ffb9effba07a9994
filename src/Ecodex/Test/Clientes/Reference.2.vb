' Declares the SOAP message shapes and XML data contracts a WCF client uses for two exchanges, an
' account-status query and a client registration, plus the argument types handed to async
' completion events. Message contract classes define the SOAP body: their public fields are
' written out or filled in the order given by each MessageBodyMember, with or without a wrapper
' element. The data contract classes are the nested payloads and detail records inside those
' bodies; each keeps unrecognized XML in ExtensionData and raises PropertyChanged only when a
' setter stores a different value. The completion event args unpack a results array by fixed index
' and rethrow any stored error or cancellation before a value is read.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace Ecodex.Test.Clientes
    
    ''' <summary>
    ''' Wrapped response: the three body members are serialized as child elements of one
    ''' RespuestaEstatusCuenta wrapper element in the given namespace, rather than as separate
    ''' top-level body parts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="RespuestaEstatusCuenta", WrapperNamespace:="http://Ecodex.WS.Model/2011/CFDI", IsWrapped:=true)>  _
    Public Class RespuestaEstatusCuenta
        
        ''' <summary>
        ''' Order fixes element sequence inside the wrapper: Estatus, then ListaCertificados, then
        ''' TransaccionID. Changing an Order value changes the XML the client expects and can make
        ''' otherwise valid responses fail to bind.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://Ecodex.WS.Model/2011/CFDI", Order:=0)>  _
        Public Estatus As CuentaEstatus
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://Ecodex.WS.Model/2011/CFDI", Order:=1)>  _
        Public ListaCertificados As ListaCertificados
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://Ecodex.WS.Model/2011/CFDI", Order:=2)>  _
        Public TransaccionID As Long
        
        ''' <summary>
        ''' Leaves every member at its default: Nothing for Estatus and ListaCertificados, 0 for
        ''' TransaccionID.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameter names shadow the public fields, so each assignment must go through Me; without
        ''' it the parameter would be assigned to itself and the field would stay at its default.
        ''' </summary>
        Public Sub New(ByVal Estatus As CuentaEstatus, ByVal ListaCertificados As ListaCertificados, ByVal TransaccionID As Long)
            MyBase.New
            Me.Estatus = Estatus
            Me.ListaCertificados = ListaCertificados
            Me.TransaccionID = TransaccionID
        End Sub
    End Class
    
    ''' <summary>
    ''' Unwrapped: the single Respuesta member becomes the body element itself, with no enclosing
    ''' element named after this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RespuestaRegistroCliente
        
        ''' <summary>
        ''' Respuesta holds a ResultadoRegistroEmisor data contract, so its inner elements follow
        ''' that class's DataMember rules, not message contract ordering.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://Ecodex.WS.Model/2011/CFDI", Order:=0)>  _
        Public Respuesta As ResultadoRegistroEmisor
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Respuesta As ResultadoRegistroEmisor)
            MyBase.New
            Me.Respuesta = Respuesta
        End Sub
    End Class
    
    ''' <summary>
    ''' Unwrapped like RespuestaRegistroCliente, so ClaveCertificado is read straight from the SOAP
    ''' body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RespuestaSolicitudTokenCertificado
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://Ecodex.WS.Model/2011/CFDI", Order:=0)>  _
        Public ClaveCertificado As ClaveCertificado
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ClaveCertificado As ClaveCertificado)
            MyBase.New
            Me.ClaveCertificado = ClaveCertificado
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped request paired with RespuestaEstatusCuenta: RFC and TransaccionID are written, in
    ''' that order, inside a SolicitudEstatusCuenta element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="SolicitudEstatusCuenta", WrapperNamespace:="http://Ecodex.WS.Model/2011/CFDI", IsWrapped:=true)>  _
    Public Class SolicitudEstatusCuenta
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://Ecodex.WS.Model/2011/CFDI", Order:=0)>  _
        Public RFC As String
        
        ''' <summary>
        ''' TransaccionID appears in both this request and RespuestaEstatusCuenta, so a caller can
        ''' match a response to the request that carried the same value.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://Ecodex.WS.Model/2011/CFDI", Order:=1)>  _
        Public TransaccionID As Long
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' As in the other message constructors, Me is required because the parameters share the
        ''' field names.
        ''' </summary>
        Public Sub New(ByVal RFC As String, ByVal TransaccionID As Long)
            MyBase.New
            Me.RFC = RFC
            Me.TransaccionID = TransaccionID
        End Sub
    End Class
    
    ''' <summary>
    ''' Message-level wrapper for the SolicitudRegistroCliente data contract. Because it is
    ''' unwrapped and the body member's field is named SolicitudRegistroCliente, the body element
    ''' keeps that name even though this class's own name differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SolicitudRegistroCliente1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://Ecodex.WS.Model/2011/CFDI", Order:=0)>  _
        Public SolicitudRegistroCliente As SolicitudRegistroCliente
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SolicitudRegistroCliente As SolicitudRegistroCliente)
            MyBase.New
            Me.SolicitudRegistroCliente = SolicitudRegistroCliente
        End Sub
    End Class
    
    ''' <summary>
    ''' Registration payload. IExtensibleDataObject lets the serializer stash elements it does not
    ''' recognize and write them back out when the object is sent again, and INotifyPropertyChanged
    ''' lets bound UI react to setter changes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SolicitudRegistroCliente", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI"),  _
     System.SerializableAttribute()>  _
    Public Class SolicitudRegistroCliente
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the extension data out of binary serialization enabled by
        ''' SerializableAttribute; it is handled only by the data contract serializer through the
        ''' ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization succeed when a stream lacks this field; the
        ''' value then stays at its default (Nothing here, 0 for the Long fields below).
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EmisorField As Emisor
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IntegradorField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TransaccionIdField As Long
        
        ''' <summary>
        ''' Browsable(false) hides this property from property grids. The data contract serializer
        ''' reads and writes it around deserialization, so replacing it discards any preserved
        ''' unknown elements.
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
        ''' No Order is given on any member of this class, so the data contract serializer emits
        ''' them alphabetically: Emisor, Integrador, TransaccionId.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Emisor() As Emisor
            Get
                Return Me.EmisorField
            End Get
            Set
                ' Change detection is by reference: assigning the same Emisor instance raises
                ' nothing, while assigning a different instance with identical contents still
                ' raises PropertyChanged.
                If (Object.ReferenceEquals(Me.EmisorField, value) <> true) Then
                    Me.EmisorField = value
                    Me.RaisePropertyChanged("Emisor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Integrador() As Long
            Get
                Return Me.IntegradorField
            End Get
            Set
                ' Value comparison for Long: setting Integrador to 5 when it already holds 5
                ' raises nothing; setting it to 6 stores and raises once.
                If (Me.IntegradorField.Equals(value) <> true) Then
                    Me.IntegradorField = value
                    Me.RaisePropertyChanged("Integrador")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TransaccionId() As Long
            Get
                Return Me.TransaccionIdField
            End Get
            Set
                ' Same value-equality guard as Integrador, so repeated assignments of an unchanged
                ' transaction number stay silent.
                If (Me.TransaccionIdField.Equals(value) <> true) Then
                    Me.TransaccionIdField = value
                    Me.RaisePropertyChanged("TransaccionId")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only from RaisePropertyChanged, after the backing field has already been updated,
        ''' so handlers that read the property see the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent in Visual Basic does nothing when no handler is attached, so no null check is
        ''' needed. Protected so a derived class can raise notifications for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Registration result carried by RespuestaRegistroCliente.Respuesta; it keeps extension data
    ''' and change notification the same way SolicitudRegistroCliente does.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResultadoRegistroEmisor", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI"),  _
     System.SerializableAttribute()>  _
    Public Class ResultadoRegistroEmisor
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EmisorField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EstatusField As Short
        
        ''' <summary>
        ''' Unlike the other fields here, this one lacks OptionalField, matching its DataMember
        ''' IsRequired setting below.
        ''' </summary>
        Private ClaveCertificadoField As ClaveCertificado
        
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
        ''' Emisor and Estatus have no Order, so they are serialized first and alphabetically;
        ''' ClaveCertificado with Order 2 always comes after them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Emisor() As Integer
            Get
                Return Me.EmisorField
            End Get
            Set
                If (Me.EmisorField.Equals(value) <> true) Then
                    Me.EmisorField = value
                    Me.RaisePropertyChanged("Emisor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Estatus() As Short
            Get
                Return Me.EstatusField
            End Get
            Set
                ' Short comparison by value: a server sending the same Estatus again causes no
                ' notification.
                If (Me.EstatusField.Equals(value) <> true) Then
                    Me.EstatusField = value
                    Me.RaisePropertyChanged("Estatus")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired makes deserialization throw when the ClaveCertificado element is missing,
        ''' instead of silently leaving it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property ClaveCertificado() As ClaveCertificado
            Get
                Return Me.ClaveCertificadoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClaveCertificadoField, value) <> true) Then
                    Me.ClaveCertificadoField = value
                    Me.RaisePropertyChanged("ClaveCertificado")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Validation detail record: RFC and Numero are required, the descriptive strings are optional.
    ''' Member order on the wire is RFC (no Order), then Numero, Descripcion, Nodo, Antecedente,
    ''' Sugerencia, Evento by Order 1 through 6.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="FallaValidacion", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI"),  _
     System.SerializableAttribute()>  _
    Public Class FallaValidacion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' No OptionalField on RFCField or NumeroField, consistent with their IsRequired DataMember
        ''' settings.
        ''' </summary>
        Private RFCField As String
        
        Private NumeroField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NodoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AntecedenteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SugerenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EventoField As String
        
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
        ''' Required and unordered, so RFC is read first; a payload without it fails to deserialize.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RFC() As String
            Get
                Return Me.RFCField
            End Get
            Set
                ' Strings are compared by reference here, so assigning an equal string held in a
                ' different instance still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.RFCField, value) <> true) Then
                    Me.RFCField = value
                    Me.RaisePropertyChanged("RFC")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required integer: a missing Numero element causes a deserialization error rather than a
        ''' silent 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
        Public Property Numero() As Integer
            Get
                Return Me.NumeroField
            End Get
            Set
                If (Me.NumeroField.Equals(value) <> true) Then
                    Me.NumeroField = value
                    Me.RaisePropertyChanged("Numero")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Optional: when absent, Descripcion stays Nothing and no PropertyChanged is raised during
        ''' deserialization, because the serializer sets the backing field directly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property Nodo() As String
            Get
                Return Me.NodoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NodoField, value) <> true) Then
                    Me.NodoField = value
                    Me.RaisePropertyChanged("Nodo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property Antecedente() As String
            Get
                Return Me.AntecedenteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AntecedenteField, value) <> true) Then
                    Me.AntecedenteField = value
                    Me.RaisePropertyChanged("Antecedente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property Sugerencia() As String
            Get
                Return Me.SugerenciaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SugerenciaField, value) <> true) Then
                    Me.SugerenciaField = value
                    Me.RaisePropertyChanged("Sugerencia")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Evento has the highest Order, so it is the last element expected in a FallaValidacion.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property Evento() As String
            Get
                Return Me.EventoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EventoField, value) <> true) Then
                    Me.EventoField = value
                    Me.RaisePropertyChanged("Evento")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Session detail record: only RFC is required; Estatus and Descripcion are optional, and when
    ''' absent they stay 0 and Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="FallaSesion", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI"),  _
     System.SerializableAttribute()>  _
    Public Class FallaSesion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private RFCField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EstatusField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RFC() As String
            Get
                Return Me.RFCField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RFCField, value) <> true) Then
                    Me.RFCField = value
                    Me.RaisePropertyChanged("RFC")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Estatus is Integer here, whereas ResultadoRegistroEmisor.Estatus is Short; the two are
        ''' separate members and are not interchangeable.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Estatus() As Integer
            Get
                Return Me.EstatusField
            End Get
            Set
                If (Me.EstatusField.Equals(value) <> true) Then
                    Me.EstatusField = value
                    Me.RaisePropertyChanged("Estatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Service detail record: the same required RFC and Numero pair as FallaValidacion, but only
    ''' Descripcion and Evento as optional extras, ordered 2 and 3.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="FallaServicio", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI"),  _
     System.SerializableAttribute()>  _
    Public Class FallaServicio
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private RFCField As String
        
        Private NumeroField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EventoField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RFC() As String
            Get
                Return Me.RFCField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RFCField, value) <> true) Then
                    Me.RFCField = value
                    Me.RaisePropertyChanged("RFC")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Numero uses Order 1 and IsRequired, so it must follow RFC directly in the XML.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
        Public Property Numero() As Integer
            Get
                Return Me.NumeroField
            End Get
            Set
                If (Me.NumeroField.Equals(value) <> true) Then
                    Me.NumeroField = value
                    Me.RaisePropertyChanged("Numero")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property Evento() As String
            Get
                Return Me.EventoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EventoField, value) <> true) Then
                    Me.EventoField = value
                    Me.RaisePropertyChanged("Evento")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A plain List(Of CertificadoCargado) serialized as a ListaCertificados element whose children
    ''' are each named CertificadoCargado; an empty list yields an element with no children. It
    ''' inherits all List behavior and adds no members.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ListaCertificados", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI", ItemName:="CertificadoCargado"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Class ListaCertificados
        Inherits System.Collections.Generic.List(Of CertificadoCargado)
    End Class
    
    ''' <summary>
    ''' Completion arguments for the asynchronous account-status call. The results array is
    ''' positional, so whoever builds it must put the certificate list at 0, the transaction number
    ''' at 1 and the status at 2.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class EstatusCuentaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stored as passed, not copied; a shorter array makes the property reads throw
        ''' IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property ListaCertificados() As ListaCertificados
            Get
                ' RaiseExceptionIfNecessary throws when the call failed or was cancelled, so
                ' reading any result after an error surfaces that error instead of returning stale
                ' or empty data.
                Me.RaiseExceptionIfNecessary
                ' Index 0 even though Estatus comes first in the response message; the array order
                ' is independent of the XML element order.
                Return CType(Me.results(0),ListaCertificados)
            End Get
        End Property
        
        Public ReadOnly Property TransaccionID() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off, a Nothing in slot 1 converts to 0 rather than throwing;
                ' a value of an incompatible type throws InvalidCastException.
                Return CType(Me.results(1),Long)
            End Get
        End Property
        
        ''' <summary>
        ''' Result exposes the status from slot 2, while the list and transaction number are exposed
        ''' through their own named properties.
        ''' </summary>
        Public ReadOnly Property Result() As CuentaEstatus
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),CuentaEstatus)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the asynchronous registration call; only one result is expected, at
    ''' index 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class RegistrarCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ResultadoRegistroEmisor
            Get
                ' Any error or cancellation recorded by the base class is thrown here before the
                ' cast, so Result can only be read after a successful call.
                Me.RaiseExceptionIfNecessary
                ' A Nothing in slot 0 comes back as Nothing, since ResultadoRegistroEmisor is a
                ' reference type.
                Return CType(Me.results(0),ResultadoRegistroEmisor)
            End Get
        End Property
    End Class
    
End Namespace
