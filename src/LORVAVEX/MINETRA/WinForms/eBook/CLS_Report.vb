Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace Global.LORVAVEX.MINETRA.WinForms.eBook

    ''' <summary>
    ''' Carga, muestra y exporta los formatos de reporte (archivos .rpt) con sus parámetros.
    ''' </summary>
    ''' <remarks>
    ''' Los parámetros en lista (ArrayList) se dan al reporte por su posición ("0", "1", ...); los
    ''' de un Hashtable, por su nombre.
    ''' </remarks>
    Public Class CLS_Report

        ''' <summary>
        ''' El reporte del archivo con los parámetros dados (nombre, valor).
        ''' </summary>
        Public Shared Function LoadRPT(ByVal RPTFile As String, ByVal Parameters As Hashtable) As ReportDocument
            Dim report As New ReportDocument()
            report.Load(RPTFile)
            If Parameters IsNot Nothing Then
                For Each entry As DictionaryEntry In Parameters
                    report.SetParameterValue(CStr(entry.Key), entry.Value)
                Next
            End If
            Return report
        End Function

        ''' <summary>
        ''' Reporte que lee sus tablas de la base de ConnectionString. El motor de reportes del programa
        ''' (stubs/CrystalDecisions) no ejecuta las consultas del archivo, así que la conexión no se usa.
        ''' </summary>
        Public Shared Function LoadRPT(ByVal RPTFile As String, ByVal Parameters As Hashtable, ByVal ConnectionString As String) As ReportDocument
            Return LoadRPT(RPTFile, Parameters)
        End Function

        Private Shared Function LoadRPT(ByVal Info As CLS_ReportInfo, ByVal Parameters As ArrayList) As ReportDocument
            Dim report As New ReportDocument()
            report.Load(Info.FileName)
            If Parameters IsNot Nothing Then
                For index As Integer = 0 To Parameters.Count - 1
                    report.SetParameterValue(index.ToString(), Parameters(index))
                Next
            End If
            Return report
        End Function

        Private Shared Function GetReport(ByVal Info As CLS_ReportInfo, ByVal Key As Object) As CLS_ReportInfo
            If Info Is Nothing Then Throw New ArgumentException(String.Format("No existe el formato de reporte {0}.", Key))
            Return Info
        End Function

        ''' <summary>
        ''' Muestra el formato de reporte con ese Id (Destino 0) o lo manda a la impresora
        ''' (cualquier otro Destino).
        ''' </summary>
        Public Sub PerformReport(ByVal ReportId As Integer, ByVal Parameters As ArrayList, ByVal Destino As Integer)
            Dim info As CLS_ReportInfo = GetReport(New CLS_ReportBAL().GetReport(ReportId), ReportId)
            Dim report As ReportDocument = LoadRPT(info, Parameters)
            If Destino <> 0 Then
                report.PrintToPrinter(1, False, 0, 0)
                Return
            End If
            Using viewerForm As New Form With {.Text = info.Name, .Width = 900, .Height = 650, .StartPosition = FormStartPosition.CenterScreen}
                Dim viewer As New CrystalDecisions.Windows.Forms.CrystalReportViewer With {.Dock = DockStyle.Fill}
                viewerForm.Controls.Add(viewer)
                viewer.ReportSource = report
                viewerForm.ShowDialog()
            End Using
        End Sub

        ''' <summary>
        ''' Exporta a PDF el formato de reporte con ese nombre en la carpeta dada, con el nombre del
        ''' formato y sus parámetros ("Cfd_Retenciones_15.pdf").
        ''' </summary>
        Public Sub ExportReportToPDF(ByVal ReportName As String, ByVal Parameters As ArrayList, ByVal Folder As String)
            Dim info As CLS_ReportInfo = GetReport(New CLS_ReportBAL().GetReport(ReportName), ReportName)
            Dim report As ReportDocument = LoadRPT(info, Parameters)
            Dim parts As New List(Of String) From {info.Name}
            If Parameters IsNot Nothing Then parts.AddRange(Parameters.Cast(Of Object)().Select(Function(p) Convert.ToString(p)))
            report.ExportToDisk(ExportFormatType.PortableDocFormat, IO.Path.Combine(Folder, String.Join("_", parts) & ".pdf"))
        End Sub

    End Class

End Namespace
