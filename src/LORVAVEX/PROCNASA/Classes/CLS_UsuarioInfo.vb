Namespace Global.LORVAVEX.PROCNASA.Classes

    ''' <summary>
    ''' Usuario que inició la sesión (GLOBAL.gUsuario).
    ''' </summary>
    Public Class CLS_UsuarioInfo

        Public Property ID As Integer
        ''' <summary>El mismo ID, como lo leen las pantallas de configuración.</summary>
        Public ReadOnly Property UserId As Integer
            Get
                Return ID
            End Get
        End Property
        Public Property Login As String = String.Empty
        Public Property Password As String = String.Empty
        Public Property Nombre As String = String.Empty
        Public Property Iniciales As String = String.Empty
        ''' <summary>
        ''' Permisos del usuario por número (0 administrador del sistema).
        ''' </summary>
        Public Property Permisos As Boolean()

    End Class

End Namespace
