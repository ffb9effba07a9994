' Defines the types used to request a certificate token from a SOAP service and to receive its
' answer. The caller fills a SolicitudTokenCertificado with ClaveEmisor and RFC. It wraps that
' object in SolicitudTokenCertificado1, which puts it directly in the message body. When the
' asynchronous call completes, TokenCertificadoCompletedEventArgs hands back the ClaveCertificado,
' or rethrows the failure. ExtensionData keeps XML elements the contract does not know, so they
' survive a round trip.
Namespace Ecodex.Test.Clientes

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
     System.Runtime.Serialization.DataContractAttribute(Name:="SolicitudTokenCertificado", [Namespace]:="http://Ecodex.WS.Model/2011/CFDI"),
     System.SerializableAttribute()>
    Public Class SolicitudTokenCertificado
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' NonSerialized keeps this out of binary serialization under SerializableAttribute; the
        ''' data contract serializer fills it through IExtensibleDataObject instead.
        ''' </summary>
        <System.NonSerializedAttribute()>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets binary deserialization of a payload without this field succeed,
        ''' leaving it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private ClaveEmisorField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()>
        Private RFCField As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property ClaveEmisor() As String
            Get
                Return Me.ClaveEmisorField
            End Get
            Set(ByVal value As String)
                ' This is a reference comparison, not a value comparison: an equal string held in
                ' a different instance still raises PropertyChanged, while assigning the same
                ' instance (or Nothing over Nothing) does not.
                If (Object.ReferenceEquals(Me.ClaveEmisorField, value) <> True) Then
                    Me.ClaveEmisorField = value
                    Me.RaisePropertyChanged("ClaveEmisor")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property RFC() As String
            Get
                Return Me.RFCField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.RFCField, value) <> True) Then
                    Me.RFCField = value
                    Me.RaisePropertyChanged("RFC")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so the setters work without
        ''' subscribers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' IsWrapped:=False sends the body member as the body element itself, with no wrapper element
    ''' named after the operation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class SolicitudTokenCertificado1

        ''' <summary>
        ''' The namespace here matches the DataContract namespace of SolicitudTokenCertificado, so
        ''' the element name and namespace line up with the contract's XML.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://Ecodex.WS.Model/2011/CFDI", Order:=0)>
        Public SolicitudTokenCertificado As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal SolicitudTokenCertificado As LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Ecodex.Test.Clientes.SolicitudTokenCertificado)
            MyBase.New()
            Me.SolicitudTokenCertificado = SolicitudTokenCertificado
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>
    Public Class TokenCertificadoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The array is filled by the asynchronous invocation; element 0 holds the operation's
        ''' return value.
        ''' </summary>
        Private results() As Object

        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As ClaveCertificado
            Get
                ' If the call failed or was cancelled, this throws before results is read, so
                ' results is never indexed in those cases.
                MyBase.RaiseExceptionIfNecessary()
                ' If element 0 is not a ClaveCertificado, CType throws InvalidCastException.
                Return CType(Me.results(0), ClaveCertificado)
            End Get
        End Property
    End Class

End Namespace
