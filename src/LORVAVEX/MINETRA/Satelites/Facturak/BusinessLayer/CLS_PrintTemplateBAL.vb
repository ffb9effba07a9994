Imports System.IO

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Plantillas de impresión: publica su reporte en la carpeta temporal del sistema, de donde lo
    ''' cargan las exportaciones.
    ''' </summary>
    Partial Public Class CLS_PrintTemplateBAL

        ''' <summary>
        ''' Publica el reporte de la plantilla y devuelve su nombre de archivo, precedido del
        ''' separador de carpetas.
        ''' </summary>
        Public Function LookForRPTPublished(ByVal PrintTemplateInfo As CLS_PrintTemplateInfo) As String
            Dim name As String = If(String.IsNullOrWhiteSpace(PrintTemplateInfo.ReportName), String.Format("{0}_{1}.rpt", CLS_PrintTemplateInfo.TypeName, PrintTemplateInfo.Id), PrintTemplateInfo.ReportName)
            Return PublishReport(name, PrintTemplateInfo.Report)
        End Function

        ''' <summary>
        ''' Escribe el reporte en la carpeta temporal del sistema con el nombre dado (sin carpeta) y
        ''' devuelve "\" y ese nombre.
        ''' </summary>
        Friend Shared Function PublishReport(ByVal FileName As String, ByVal Report As String) As String
            Dim name As String = Path.GetFileName(FileName.Replace("\"c, "/"c))
            File.WriteAllText(Path.Combine(TempFolder(), name), If(Report, String.Empty), Text.Encoding.UTF8)
            Return "\" & name
        End Function

        ''' <summary>
        ''' La carpeta temporal del sistema (gSystemConfig.TempDirectory), creada si falta; sin ella,
        ''' la del usuario.
        ''' </summary>
        Friend Shared Function TempFolder() As String
            Dim folder As String = eFacturasWinForms.MOD_General.gSystemConfig.TempDirectory
            If String.IsNullOrWhiteSpace(folder) Then folder = Path.GetTempPath()
            folder = folder.Replace("\"c, Path.DirectorySeparatorChar)
            Directory.CreateDirectory(folder)
            Return folder
        End Function

    End Class

End Namespace
