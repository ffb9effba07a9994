' Stand-in for the Crystal Reports engine and viewer (see README): written from the program's
' callers. Export options only carry what the callers set; ReportDocument.Export reads them.
Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        NoFormat = 0
        WordForWindows = 3
        PortableDocFormat = 5
    End Enum

    Public Enum ExportDestinationType
        NoDestination = 0
        DiskFile = 1
    End Enum

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    Public Class PdfRtfWordFormatOptions
    End Class

    Public Class ExportOptions
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportFormatType As ExportFormatType
        Public Property ExportFormatOptions As Object
        Public Property FormatOptions As Object
        Public Property DestinationOptions As Object
    End Class

End Namespace
