' Carries an issuer's RFC, RazonSocial, Nombre and CorreoElectronico as a data contract in the
' CFDI namespace. Each string setter compares the incoming reference with the stored one. Only
' when they differ does it store the value and raise PropertyChanged through RaisePropertyChanged.
' Elements read during deserialization that the contract does not name are parked in
' ExtensionData, so a read-modify-write round trip keeps them.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.Serialization


Namespace Ecodex.Real.Clientes

    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Emisor", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI"),  _
     System.SerializableAttribute()>  _
    Public Class Emisor
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept streams that lack this field, leaving
        ''' it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RFCField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RazonSocialField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CorreoElectronicoField As String
        
        ''' <summary>
        ''' Browsable(False) hides this property from property grids. Its setter raises no
        ''' PropertyChanged, unlike the data members.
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
        ''' RFC and RazonSocial both lack an Order, so they are written first and ordered by name
        ''' between themselves. Nombre at 2 and CorreoElectronico at 3 follow them. No member uses
        ''' Order 1; the numbers only fix relative position.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RazonSocial() As String
            Get
                Return Me.RazonSocialField
            End Get
            Set
                ' The comparison is by reference. Assigning Nothing to a field that is already
                ' Nothing does nothing, and a fresh but identical string still counts as a change.
                If (Object.ReferenceEquals(Me.RazonSocialField, value) <> true) Then
                    Me.RazonSocialField = value
                    Me.RaisePropertyChanged(EncodedStrings.Decode(-1451458069))
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Nombre() As String
            Get
                Return Me.NombreField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NombreField, value) <> true) Then
                    Me.NombreField = value
                    Me.RaisePropertyChanged(EncodedStrings.Decode(-1451458051))
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property CorreoElectronico() As String
            Get
                Return Me.CorreoElectronicoField
            End Get
            Set
                ' The event is raised after the store, so a handler that reads CorreoElectronico
                ' already sees the new value.
                If (Object.ReferenceEquals(Me.CorreoElectronicoField, value) <> true) Then
                    Me.CorreoElectronicoField = value
                    Me.RaisePropertyChanged(EncodedStrings.Decode(-1451458104))
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter here funnels through this method, and being Protected, a subclass can call
        ''' it to signal changes of its own.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
