Namespace Global.LORVAVEX.MINETRA.WinForms.Common

    ''' <summary>
    ''' Nombres de las propiedades de los controles que las pantallas ligan a sus datos
    ''' (Control.DataBindings.Add).
    ''' </summary>
    Public NotInheritable Class ePropertyName
        Public Const EditValue As String = "EditValue"
        Public Const Text As String = "Text"
        Public Const Checked As String = "Checked"
        Public Const Value As String = "Value"

        Private Sub New()
        End Sub
    End Class

End Namespace
