Namespace Global.LORVAVEX.PROCNASA.Interfaces

    ''' <summary>
    ''' Datos de documentación de un formulario: autor, fechas, descripción y dónde está su manual.
    ''' </summary>
    Public Interface iDocumentable

        Property UrlDocumentation As String
        Property ProgramadorAutor As String
        Property FechaCreacionFormulario As Date
        Property DescripcionFormulario As String
        Property FechaModificacionFormulario As Date
        Property ProgramadorUltimaModificacion As String

    End Interface

End Namespace
