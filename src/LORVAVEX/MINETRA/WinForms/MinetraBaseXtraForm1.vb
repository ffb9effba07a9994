Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Forma base de los catálogos con barra de estado propia: las formas que heredan declaran y
    ''' arman en su diseñador su administrador de barras, la barra de estado inferior y sus
    ''' elementos (forma, versión, usuario, mensaje, progreso).
    ''' </summary>
    ''' <remarks>
    ''' bEnableEvents evita que un manejador se vuelva a ejecutar mientras otro trabaja y bStart
    ''' hace que la carga inicial corra una sola vez.
    ''' </remarks>
    Public Class MinetraBaseXtraForm1
        Inherits DevExpress.XtraEditors.XtraForm

        ''' <summary>Los manejadores de eventos sólo trabajan mientras vale True.</summary>
        Public bEnableEvents As Boolean = True
        ''' <summary>True hasta que la forma termina su primera carga.</summary>
        Public bStart As Boolean = True

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
