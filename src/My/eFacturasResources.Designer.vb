Option Strict On
Option Explicit On

Namespace Global

    ''' <summary>
    ''' Textos del programa que las pantallas leen por nombre (eFacturasResources.resx).
    ''' </summary>
    Friend Class eFacturasResources

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Sub New()
        End Sub

        ''' <summary>Administrador de los textos de eFacturasResources.resx.</summary>
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    Dim asm As Global.System.Reflection.Assembly = GetType(eFacturasResources).Assembly
                    Dim baseName As String = asm.GetManifestResourceNames().
                        Where(Function(n) n.EndsWith(".eFacturasResources.resources", StringComparison.Ordinal)).
                        Select(Function(n) n.Substring(0, n.Length - ".resources".Length)).
                        First()
                    resourceMan = New Global.System.Resources.ResourceManager(baseName, asm)
                End If
                Return resourceMan
            End Get
        End Property

    End Class

End Namespace
