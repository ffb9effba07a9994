Partial Public Class xFEC610014

    ''' <summary>Origen con que se guarda cada comprobante importado en la sesión.</summary>
    Private Const ArchivoImportadoMsg As String = "Archivo importado"

    ''' <summary>Error del renglón cuyo PDF no está junto a su XML.</summary>
    Private Const PDFNotFoundErrorString As String = "No se encontró el archivo PDF del comprobante."

    ''' <summary>Pregunta antes de cerrar la pantalla con la sesión abierta ({0}: el botón que la finaliza).</summary>
    Private Const MensajeBarra_LimpiarArchivosYCerrar As String = "Se limpiarán los archivos de la sesión y se cerrará la ventana. Para conservarlos use '{0}'. ¿Desea continuar?"

End Class
