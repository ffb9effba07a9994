' Stand-in for the Crystal Reports engine and viewer (see README): written from the program's
' callers. A ReportDocument keeps the loaded report's file name, its data and its parameters;
' an export writes them as plain text to the named file, and printing does nothing.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class PrintOptions
        Public Property PrinterName As String
    End Class

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly _parameters As New List(Of KeyValuePair(Of String, Object))
        Private _dataSource As Object

        Public ReadOnly Property FileName As String = String.Empty
        Public ReadOnly Property ExportOptions As New ExportOptions()
        Public ReadOnly Property PrintOptions As New PrintOptions()

        ''' <summary>Like the engine, a report that is not on disk cannot be loaded.</summary>
        Public Sub Load(ByVal filename As String)
            If String.IsNullOrEmpty(filename) OrElse Not File.Exists(filename) Then
                Throw New FileNotFoundException(String.Format("No se pudo cargar el reporte: {0}", filename), filename)
            End If
            _FileName = filename
            _dataSource = Nothing
            _parameters.Clear()
        End Sub

        Public Sub SetDataSource(ByVal dataSource As Object)
            _dataSource = dataSource
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            _parameters.RemoveAll(Function(p) String.Equals(p.Key, name, StringComparison.OrdinalIgnoreCase))
            _parameters.Add(New KeyValuePair(Of String, Object)(name, val))
        End Sub

        ''' <summary>Writes the report to the DiskFileName of ExportOptions.DestinationOptions.</summary>
        Public Sub Export()
            Dim disk = TryCast(ExportOptions.DestinationOptions, DiskFileDestinationOptions)
            If ExportOptions.ExportDestinationType <> ExportDestinationType.DiskFile OrElse disk Is Nothing OrElse String.IsNullOrEmpty(disk.DiskFileName) Then
                Throw New InvalidOperationException("Faltan las opciones de exportación a disco.")
            End If
            ExportToDisk(ExportOptions.ExportFormatType, disk.DiskFileName)
        End Sub

        Public Sub ExportToDisk(ByVal formatType As ExportFormatType, ByVal fileName As String)
            If String.IsNullOrEmpty(_FileName) Then Throw New InvalidOperationException("No hay un reporte cargado.")
            File.WriteAllText(fileName, ToText(), Encoding.UTF8)
        End Sub

        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
        End Sub

        ''' <summary>The report as text: its file name, parameters and data, as exports and the viewer show it.</summary>
        Friend Function ToText() As String
            Dim sb As New StringBuilder()
            sb.AppendLine(Path.GetFileName(_FileName))
            For Each p In _parameters
                sb.AppendLine(String.Format("{0}: {1}", p.Key, p.Value))
            Next
            Dim tables As New List(Of DataTable)
            If TypeOf _dataSource Is DataSet Then
                tables.AddRange(CType(_dataSource, DataSet).Tables.Cast(Of DataTable)())
            ElseIf TypeOf _dataSource Is DataTable Then
                tables.Add(CType(_dataSource, DataTable))
            ElseIf _dataSource IsNot Nothing Then
                sb.AppendLine(_dataSource.ToString())
            End If
            For Each table In tables
                sb.AppendLine()
                sb.AppendLine(table.TableName)
                sb.AppendLine(String.Join(vbTab, table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
                For Each row As DataRow In table.Rows
                    sb.AppendLine(String.Join(vbTab, row.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            Next
            Return sb.ToString()
        End Function

    End Class

End Namespace
