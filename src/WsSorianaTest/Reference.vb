' SOAP client for a receiving service's RecibeCFD operation. The constructor takes the endpoint
' from application settings, and RecibeCFD sends the XML text in one blocking call, returning the
' service's string reply. The event-args class holds the results of an asynchronous call and
' releases the string only after an error or cancellation check.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace WsSorianaTest

    ''' <summary>
    ''' Cliente del servicio de recepción de CFD del receptor (ambiente de pruebas). La dirección
    ''' viene de la configuración (eFacturasWinForms_WsSorianaTest_wseDocRecibo).
    ''' </summary>
    <WebServiceBinding(Name:="wseDocReciboSoap", [Namespace]:="http://tempuri.org/")>
    Public Class wseDocRecibo
        Inherits SoapHttpClientProtocol

        Public Sub New()
            ' The production subclass replaces this Url in its own constructor, which runs after
            ' this one.
            Me.Url = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.MySettings.Default().eFacturasWinForms_WsSorianaTest_wseDocRecibo
        End Sub

        <SoapDocumentMethod("http://tempuri.org/RecibeCFD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function RecibeCFD(ByVal XMLCFD As String) As String
            ' Invoke returns the response parts as an array, and the wrapped reply's string is
            ' element 0.
            Return CType(Me.Invoke("RecibeCFD", New Object() {XMLCFD})(0), String)
        End Function

    End Class

    Public Class RecibeCFDCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Private ReadOnly results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws first if the call failed or was cancelled, so results are never read in
                ' those cases.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property

    End Class

End Namespace
