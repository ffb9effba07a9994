' Reports a validation failure under the CFDI contract. Besides the RFC, numeric code and
' Descripcion, it carries Nodo, Antecedente and Sugerencia texts and an Evento. Each setter keeps
' a changed value and then fires PropertyChanged through RaisePropertyChanged; string members
' compare by reference and Numero by value. RFC and Numero must appear in incoming XML. The five
' strings after them may be missing and then stay Nothing, and ExtensionData preserves any extra
' elements.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.Serialization


Namespace Ecodex.Real.Clientes

    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="FallaValidacion", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI"),  _
     System.SerializableAttribute()>  _
    Public Class FallaValidacion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The DataContractSerializer assigns this field through ExtensionData while reading and
        ''' writes its content back out when the object is serialized again. NonSerialized keeps
        ''' binary formatters from touching it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' RFCField and NumeroField carry no OptionalField, so binary streams that lack them are
        ''' not accepted.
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
        ''' Because RFC has no Order, it is written ahead of every numbered member. The sequence is
        ''' RFC, Numero (1), Descripcion (2), Nodo (3), Antecedente (4), Sugerencia (5), Evento (6).
        ''' </summary>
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
        ''' IsRequired makes deserialization fail when Numero is absent, instead of silently giving
        ''' 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
        Public Property Numero() As Integer
            Get
                Return Me.NumeroField
            End Get
            Set
                ' Equals on Integer compares values. Assigning 7 over 7 is ignored, while
                ' assigning 8 over 7 stores the value and notifies.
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
        
        ''' <summary>
        ''' Orders 3 to 6 run consecutively. Any change here must keep the element order the service
        ''' sends, because the DataContractSerializer reads members in this sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property Nodo() As String
            Get
                Return Me.NodoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NodoField, value) <> true) Then
                    Me.NodoField = value
                    Me.RaisePropertyChanged(EncodedStrings.Decode(-1451458118))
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
                    Me.RaisePropertyChanged(EncodedStrings.Decode(-1451458169))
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
                    ' As with every setter in this class, notification follows the assignment, so
                    ' handlers read the new Sugerencia.
                    Me.RaisePropertyChanged(EncodedStrings.Decode(-1451458151))
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property Evento() As String
            Get
                Return Me.EventoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EventoField, value) <> true) Then
                    Me.EventoField = value
                    Me.RaisePropertyChanged(EncodedStrings.Decode(-1451458129))
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' All seven data-member setters share this method; the ExtensionData setter does not call
        ''' it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
