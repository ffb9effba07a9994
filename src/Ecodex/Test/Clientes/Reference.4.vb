' Describes two data contracts for certificate data exchanged with a web service. One is keyed by
' a Guid and carries creation and expiry dates; the other lists a certificate's number, period and
' status as plain strings. Both store a value and raise PropertyChanged only when the setter's
' equality test sees a change. Both keep unknown XML elements in ExtensionData.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Ecodex.Test.Clientes
    
    ''' <summary>
    ''' UUID is required and has no Order, so it is written first and deserialization fails without
    ''' it. FechaCreacion and FechaExpiracion follow by Order 1 and 2 and may be absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ClaveCertificado", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI")>  _
    Public Class ClaveCertificado
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The one field here without OptionalField, so binary data lacking it fails to deserialize
        ''' instead of defaulting.
        ''' </summary>
        Private UUIDField As System.Guid
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaCreacionField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaExpiracionField As Date
        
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
        Public Property UUID() As System.Guid
            Get
                Return Me.UUIDField
            End Get
            Set
                ' Guid compares by value, so assigning a new Guid with the same bytes raises
                ' nothing.
                If (Me.UUIDField.Equals(value) <> true) Then
                    Me.UUIDField = value
                    Me.RaisePropertyChanged("UUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property FechaCreacion() As Date
            Get
                Return Me.FechaCreacionField
            End Get
            Set
                ' Date.Equals compares ticks only, so the same clock value tagged Utc instead of
                ' Local counts as unchanged and raises no event.
                If (Me.FechaCreacionField.Equals(value) <> true) Then
                    Me.FechaCreacionField = value
                    Me.RaisePropertyChanged("FechaCreacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property FechaExpiracion() As Date
            Get
                Return Me.FechaExpiracionField
            End Get
            Set
                If (Me.FechaExpiracionField.Equals(value) <> true) Then
                    Me.FechaExpiracionField = value
                    Me.RaisePropertyChanged("FechaExpiracion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Dates and status are held as strings, so nothing is parsed or validated here. NoCertificado
    ''' is written first because it has no Order, then FechaInicial, FechaFinal and Estatus by Order
    ''' 1 to 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CertificadoCargado", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI")>  _
    Public Class CertificadoCargado
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized leaves unknown elements out of binary serialization; they are kept only on
        ''' data contract round trips.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NoCertificadoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaInicialField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaFinalField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EstatusField As String
        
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
        Public Property NoCertificado() As String
            Get
                Return Me.NoCertificadoField
            End Get
            Set
                ' Reference comparison: a new string instance with the same text, such as one
                ' built at run time, still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.NoCertificadoField, value) <> true) Then
                    Me.NoCertificadoField = value
                    Me.RaisePropertyChanged("NoCertificado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property FechaInicial() As String
            Get
                Return Me.FechaInicialField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FechaInicialField, value) <> true) Then
                    Me.FechaInicialField = value
                    Me.RaisePropertyChanged("FechaInicial")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property FechaFinal() As String
            Get
                Return Me.FechaFinalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FechaFinalField, value) <> true) Then
                    Me.FechaFinalField = value
                    Me.RaisePropertyChanged("FechaFinal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called by every setter after it stores the value. With no subscribers, RaiseEvent does
        ''' nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
