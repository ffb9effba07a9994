' Adds a read-only, application-scoped Title setting to the partial settings class; its declared
' default applies when no value is configured.
Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>Título de las pantallas de captura de operaciones (xFEC500012).</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("eFacturak Enterprise")>
        Public ReadOnly Property Title() As String
            Get
                ' The settings indexer returns the configured value or, when none is configured,
                ' the declared default text, and CType turns it into a String.
                Return CType(Me("Title"), String)
            End Get
        End Property

    End Class

End Namespace
