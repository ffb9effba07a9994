Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Las líneas de licencia que cambian la pantalla de notas de cargo (CONFIG.LicenseSerial).
    ''' </summary>
    ''' <remarks>
    ''' Son nombres de línea, no claves: la licencia la valida el servicio de licencias, que aquí
    ''' siempre rechaza, y LicenseSerial queda vacío.
    ''' </remarks>
    Public NotInheritable Class CLS_LicensingBAL

        Public Const LIC_BOTICA_1 As String = "BOTICA_1"
        Public Const LIC_FARMACIA_1 As String = "FARMACIA_1"
        Public Const LIC_MEDICAL_T_1 As String = "MEDICAL_T_1"
        Public Const LIC_OPTICA_1 As String = "OPTICA_1"

    End Class

End Namespace
