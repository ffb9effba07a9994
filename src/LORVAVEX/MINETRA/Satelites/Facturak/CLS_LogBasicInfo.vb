' Stores a user's log settings and saves them through custom serialization. GetObjectData writes
' five named values, and the protected constructor reads the same five names back, so the two must
' change together. The folder can be set only by the two-argument constructor or by
' deserialization.
Imports System.Runtime.Serialization

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak

    ''' <summary>
    ''' Histórico (bitácora) de un usuario, que se guarda serializado en su carpeta.
    ''' </summary>
    <Serializable>
    Public Class CLS_LogBasicInfo
        Implements ISerializable

        ''' <summary>
        ''' Cómo se cifra el histórico al guardarse.
        ''' </summary>
        Public Enum EncryptionModel
            ''' <summary>
            ''' The saved form keeps this as its Int32 value, so renumbering members changes what
            ''' stored logs mean when they load.
            ''' </summary>
            NoEncryption = 0
        End Enum

        ''' <summary>
        ''' ReadOnly: the constructors are the only place this can be set, and it stays empty with
        ''' the other two.
        ''' </summary>
        Private ReadOnly m_Carpeta As String = String.Empty

        ''' <summary>Propietario del histórico.</summary>
        Public Property Usuario As String = String.Empty
        Public Property Nombre As String = String.Empty
        Public Property ModeloEncriptacion As EncryptionModel = EncryptionModel.NoEncryption
        ''' <summary>Las excepciones registradas se guardan con el histórico.</summary>
        Public Property SerializeExceptions As Boolean

        ''' <summary>Carpeta del contenido.</summary>
        Public ReadOnly Property Carpeta As String
            Get
                Return m_Carpeta
            End Get
        End Property

        Public Sub New()
        End Sub

        Public Sub New(ByVal Usuario As String)
            Me.Usuario = Usuario
        End Sub

        Public Sub New(ByVal Carpeta As String, ByVal Usuario As String)
            m_Carpeta = Carpeta
            Me.Usuario = Usuario
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            m_Carpeta = info.GetString("Carpeta")
            Usuario = info.GetString("Usuario")
            Nombre = info.GetString("Nombre")
            ' The stored number is cast back without checking that it is defined, so an unknown
            ' value still loads.
            ModeloEncriptacion = CType(info.GetInt32("ModeloEncriptacion"), EncryptionModel)
            ' Each name read here must have been written by GetObjectData; a missing entry makes
            ' SerializationInfo throw a SerializationException.
            SerializeExceptions = info.GetBoolean("SerializeExceptions")
        End Sub

        ''' <summary>
        ''' Overridable, so a derived class may write extra values; the constructor above reads back
        ''' only these five names.
        ''' </summary>
        Public Overridable Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
            info.AddValue("Carpeta", m_Carpeta)
            info.AddValue("Usuario", Usuario)
            info.AddValue("Nombre", Nombre)
            info.AddValue("ModeloEncriptacion", CInt(ModeloEncriptacion))
            info.AddValue("SerializeExceptions", SerializeExceptions)
        End Sub

    End Class

End Namespace
