Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Plantilla de impresión de un comprobante: el reporte (formato) con que se imprime y se
    ''' envía, cuando la serie o el cliente piden uno distinto al de su tipo de comprobante.
    ''' </summary>
    Public Class CLS_PrintTemplateInfo

        ''' <summary>
        ''' Grupo con que se guardan los archivos de reporte de las plantillas.
        ''' </summary>
        Public Shared ReadOnly TypeName As String = GetType(CLS_PrintTemplateInfo).Name

        Public Property Id As Integer
        Public Property Descripcion As String = String.Empty
        ''' <summary>
        ''' Archivo del reporte.
        ''' </summary>
        Public Property Report As String = String.Empty
        Public Property ReportName As String = String.Empty
        ''' <summary>
        ''' Tipo de contenido del reporte (por ejemplo "application/x-rpt"); vacío cuando la
        ''' plantilla no fija uno.
        ''' </summary>
        Public Property ReportType As String = String.Empty

    End Class

End Namespace
