Imports System.Xml
Imports System.ServiceModel

''' <summary>
'''     Log para ecodex
''' </summary>
''' <remarks>
'''     Log para ecodex
''' </remarks>
<Obsolete("Utilizar la libreria")>
Public Class MINETRA_DeliveryLog
    Inherits LORVAVEX.MINETRA.Satelites.Facturak.CLS_LogBasicInfo

#Region "Deserialization constructors"
    ''' <summary>
    '''     XML deserialization constructor
    ''' </summary>
    ''' <remarks>
    '''     XML deserialization constructor
    ''' </remarks>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        ' The deserialization constructor also sets Nombre; the other constructors leave Nombre to
        ' the base class.
        MyBase.New(info, context)

        ' These assignments run after the base constructor, so they replace whatever the base
        ' restored or defaulted. Every constructor applies the same two settings.
        ModeloEncriptacion = EncryptionModel.NoEncryption
        Nombre = "eFacturasCON"
        Me.SerializeExceptions = True
    End Sub
#End Region

    ''' <summary>
    '''     Constructor
    ''' </summary>
    ''' <param name="Usuario">Propietario de este historico</param>
    ''' <remarks>
    '''     Constructor.
    ''' </remarks>
    Public Sub New (ByVal Usuario As String)
        MyBase.New(Usuario)
        ModeloEncriptacion = EncryptionModel.NoEncryption
        Me.SerializeExceptions = True
    End Sub

    ''' <summary>
    '''     Constructor
    ''' </summary>
    ''' <remarks>
    '''     Constructor.
    ''' </remarks>
    Public Sub New()
        MyBase.New()
        ModeloEncriptacion = EncryptionModel.NoEncryption
        Me.SerializeExceptions = True
    End Sub

    ''' <summary>
    '''     Constructor
    ''' </summary>
    ''' <param name="Carpeta">Carpeta del contenido</param>
    ''' <param name="Usuario">Propietario de este historico</param>
    ''' <remarks>
    '''     Constructor
    ''' </remarks>
    Public Sub New (ByVal Carpeta As String, Usuario As String)
        MyBase.New(Carpeta, Usuario)
        ModeloEncriptacion = EncryptionModel.NoEncryption
        Me.SerializeExceptions = True
    End Sub

    ''' <summary>
    '''     Contents folder
    ''' </summary>
    ''' <remarks>
    '''     Contents folder
    ''' </remarks>
    Public Shadows ReadOnly Property Carpeta() As String
        Get
            ' Shadows hides the base Carpeta only when the object is typed as
            ' MINETRA_DeliveryLog. Code typed as CLS_LogBasicInfo still reads the base value.
            Return "Contents"
        End Get
    End Property
End Class
