Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.ExtensibleFramework.Service

    ''' <summary>
    ''' Tipos de reporte que se guardan en el ReportType de un formato de impresión.
    ''' </summary>
    Public NotInheritable Class EnuReportType

        ''' <summary>
        ''' Formatos hechos con una plantilla de Excel (xFEC710111).
        ''' </summary>
        Public NotInheritable Class Excel
            ''' <summary>El formato es una plantilla de Excel anexa (EBOOK_FILEATTACH).</summary>
            Public Const TemplateFile As String = "ExcelTemplate"
        End Class

    End Class

End Namespace
