Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    ''' <summary>
    ''' Preparación del sistema para CFDI 3.3.
    ''' </summary>
    Partial Public Class CLS_CFDIMaster

        ''' <summary>
        ''' Deja los libros de las series listos para CFDI 3.3: las tablas de operaciones del esquema
        ''' ya tienen los campos de 3.3, así que no hay nada que agregar.
        ''' </summary>
        Public Sub ActualizarBooksCFDI33(ByVal Owner As IWin32Window)
        End Sub

        ''' <summary>
        ''' Catálogos del SAT de CFDI 3.3 (regímenes fiscales y los demás): vienen con el esquema de la
        ''' base de datos, así que no hay nada que descargar.
        ''' </summary>
        Public Sub DescargarCatalogosCfdi33(ByVal Owner As IWin32Window)
        End Sub

    End Class

End Namespace
