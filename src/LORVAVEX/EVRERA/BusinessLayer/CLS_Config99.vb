Namespace Global.LORVAVEX.EVRERA.BusinessLayer

    ''' <summary>
    ''' La configuración del sistema con el nombre EVRERA (LORVAVEX.PROCNASA.BusinessLayer.CLS_Config99).
    ''' </summary>
    Public Class CLS_Config99
        Inherits PROCNASA.BusinessLayer.CLS_Config99

        Public Sub New(ByVal FileName As String)
            MyBase.New(FileName)
        End Sub

    End Class

End Namespace
