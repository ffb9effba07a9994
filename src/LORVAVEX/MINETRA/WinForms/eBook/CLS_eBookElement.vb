' Opens the screen configured for a subset. It reads the subset's configuration, resolves its form
' name to a type through BuscaPantalla, creates an instance of that type and shows it either
' modally or not.
Imports System.Windows.Forms
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks

Namespace Global.LORVAVEX.MINETRA.WinForms.eBook

    ''' <summary>
    ''' Ejecuta los elementos de eBook configurados en el sistema.
    ''' </summary>
    Public Class CLS_eBookElement

        ''' <summary>
        ''' Ejecuta el subconjunto: abre la pantalla que tiene configurada (modal o no).
        ''' </summary>
        Public Sub ExecuteSubSet(ByVal SubSetId As Integer, ByVal DocumentId As Integer, ByVal Modal As Boolean)
            Dim info = New CLS_SubSet().GetSubSetConfiguration(SubSetId)
            If info Is Nothing OrElse String.IsNullOrWhiteSpace(info.FormName) Then
                Throw New Exception(String.Format("El subconjunto {0} no tiene pantalla configurada.", SubSetId))
            End If
            Dim tipo As Type = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.Program.BuscaPantalla(info.FormName)
            If tipo Is Nothing Then
                Throw New Exception(String.Format("No existe la pantalla {0} del subconjunto {1}.", info.FormName, SubSetId))
            End If
            ' Activator.CreateInstance needs a public parameterless constructor on the type. A
            ' type that does not derive from Form fails the CType cast.
            Dim pantalla As Form = CType(Activator.CreateInstance(tipo), Form)
            If Modal Then
                ' ShowDialog blocks until the form closes, while Show returns at once and leaves
                ' the form open.
                pantalla.ShowDialog()
            Else
                pantalla.Show()
            End If
        End Sub

    End Class

End Namespace
