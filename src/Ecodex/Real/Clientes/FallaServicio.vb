' Describes a service failure under the CFDI contract: the RFC involved, a numeric code in Numero,
' a Descripcion and an Evento. Setters store a changed value and notify listeners through
' RaisePropertyChanged. String members are compared by reference and Numero by value. RFC and
' Numero are required members, the other two are optional, and elements the contract does not name
' survive in ExtensionData.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.Serialization


Namespace Ecodex.Real.Clientes

    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="FallaServicio", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI"),  _
     System.SerializableAttribute()>  _
    Public Class FallaServicio
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' This field has no OptionalField, so binary deserialization expects it in the stream. It
        ''' pairs with IsRequired on RFC, under which the DataContractSerializer rejects XML that
        ''' lacks the element.
        ''' </summary>
        Private RFCField As String
        
        ''' <summary>
        ''' Numero is an Integer, so an unset code reads 0 rather than Nothing.
        ''' </summary>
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
                    Me.RaisePropertyChanged(EncodedStrings.Decode(-1451430880))
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Numero is required and sits at Order 1, right after RFC. A message with no Numero
        ''' element fails to deserialize instead of leaving 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
        Public Property Numero() As Integer
            Get
                Return Me.NumeroField
            End Get
            Set
                ' Integer.Equals compares values. Setting 404 over 404 raises nothing, while
                ' setting 0 over 404 stores the value and notifies.
                If (Me.NumeroField.Equals(value) <> true) Then
                    Me.NumeroField = value
                    Me.RaisePropertyChanged(EncodedStrings.Decode(-1451458144))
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
                    Me.RaisePropertyChanged(EncodedStrings.Decode(-1451453411))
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
                    ' Evento passes the same decode argument as FallaValidacion.Evento, just as
                    ' Numero and Descripcion do with their namesakes.
                    Me.RaisePropertyChanged(EncodedStrings.Decode(-1451458129))
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
