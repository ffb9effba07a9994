''' <summary>
''' Utilerías de las pantallas.
''' </summary>
Public Module UTI_BAL

    ''' <summary>
    ''' Descripción del programa que muestra la pantalla: su nombre de producto.
    ''' </summary>
    Public Function GetMethodDescription() As String
        Return Application.ProductName
    End Function

    ''' <summary>
    ''' Columna del Id en la tabla de plantillas de impresión (CLS_PrintTemplateBAL.GetPrintTemplatesTable).
    ''' </summary>
    Public Const dtPrintTemplateTemplateId As String = "TemplateId"

End Module
