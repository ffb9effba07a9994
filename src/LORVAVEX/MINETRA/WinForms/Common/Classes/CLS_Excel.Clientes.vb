' Writes a DataTable as a SpreadsheetML workbook and reads such workbooks back into a DataSet,
' both keyed on the ss namespace constant. Save2ExcelFile writes one worksheet: a header row of
' column names, then one row per DataRow, each emitted through WriteRow. GetExcelData reads every
' worksheet and turns its first row into column names and each later row into a data row,
' honouring the ss:Index gaps that Excel writes for skipped cells.
Imports System.IO
Imports System.Text
Imports System.Xml

Namespace Global.LORVAVEX.MINETRA.WinForms.Common.Classes

    Partial Public Class CLS_Excel

        ''' <summary>Espacio de nombres de SpreadsheetML; la primera fila de cada hoja lleva los nombres de las columnas.</summary>
        Private Const ss As String = "urn:schemas-microsoft-com:office:spreadsheet"

        ''' <summary>
        ''' Escribe la tabla en el libro Name.xls de la carpeta Folder (lo reemplaza si existe).
        ''' </summary>
        Public Shared Sub Save2ExcelFile(ByVal Table As DataTable, ByVal Folder As String, ByVal Name As String)
            If Table Is Nothing Then Throw New ArgumentNullException(NameOf(Table))
            If Not Directory.Exists(Folder) Then Directory.CreateDirectory(Folder)
            ' The extension is always forced to .xls, so Name should not carry one. UTF-8 is
            ' written without a byte-order mark.
            Using Writer As XmlWriter = XmlWriter.Create(Path.Combine(Folder, Name & ".xls"), New XmlWriterSettings With {.Indent = True, .Encoding = New UTF8Encoding(False)})
                Writer.WriteStartDocument()
                Writer.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                Writer.WriteStartElement(String.Empty, "Workbook", ss)
                ' Declaring the ss prefix on the root makes later attributes come out as ss:Name
                ' and ss:Type.
                Writer.WriteAttributeString("xmlns", "ss", Nothing, ss)
                Writer.WriteStartElement(String.Empty, "Worksheet", ss)
                Writer.WriteAttributeString("ss", "Name", ss, If(String.IsNullOrEmpty(Table.TableName), "Hoja1", Table.TableName))
                Writer.WriteStartElement(String.Empty, "Table", ss)
                ' The header row comes first, because GetExcelData takes the first row it finds as
                ' the column names.
                WriteRow(Writer, Table.Columns.Cast(Of DataColumn)().Select(Function(c) CObj(c.ColumnName)))
                For Each Row As DataRow In Table.Rows
                    WriteRow(Writer, Row.ItemArray)
                Next
                ' These close Table, Worksheet and Workbook, the reverse of the order they were
                ' opened.
                Writer.WriteEndElement()
                Writer.WriteEndElement()
                Writer.WriteEndElement()
                Writer.WriteEndDocument()
            End Using
        End Sub

        Private Shared Sub WriteRow(ByVal Writer As XmlWriter, ByVal Values As IEnumerable(Of Object))
            Writer.WriteStartElement(String.Empty, "Row", ss)
            For Each Value As Object In Values
                ' Strings stay String even when they look like numbers, so text codes such as
                ' "007" keep their leading zeros; null and DBNull become empty String cells.
                Dim Numeric As Boolean = Value IsNot Nothing AndAlso Not IsDBNull(Value) AndAlso TypeOf Value IsNot String AndAlso IsNumeric(Value)
                Writer.WriteStartElement(String.Empty, "Cell", ss)
                Writer.WriteStartElement(String.Empty, "Data", ss)
                Writer.WriteAttributeString("ss", "Type", ss, If(Numeric, "Number", "String"))
                ' Numbers use the invariant culture so the decimal mark is always a point: 1234.5
                ' is written as "1234.5" even under a culture that uses a comma.
                Writer.WriteString(If(Numeric, Convert.ToString(Value, Globalization.CultureInfo.InvariantCulture), Convert.ToString(Value)))
                Writer.WriteEndElement()
                Writer.WriteEndElement()
            Next
            Writer.WriteEndElement()
        End Sub

        ''' <summary>
        ''' Lee cada hoja del libro como una tabla: la primera fila da los nombres de las columnas y
        ''' cada fila siguiente un renglón (las celdas vacías quedan nulas).
        ''' </summary>
        Public Shared Function GetExcelData(ByVal FileName As String) As DataSet
            Dim Document As New XmlDocument()
            Document.Load(FileName)
            Dim ns As New XmlNamespaceManager(Document.NameTable)
            ns.AddNamespace("ss", ss)
            Dim Data As New DataSet()
            For Each Sheet As XmlElement In Document.SelectNodes("/ss:Workbook/ss:Worksheet", ns)
                ' Each worksheet becomes one table named after its ss:Name, in document order.
                Dim Table As New DataTable(Sheet.GetAttribute("Name", ss))
                For Each Row As XmlElement In Sheet.SelectNodes("ss:Table/ss:Row", ns)
                    Dim Values As New List(Of String)
                    For Each Cell As XmlElement In Row.SelectNodes("ss:Cell", ns)
                        Dim Index As String = Cell.GetAttribute("Index", ss)
                        If Not String.IsNullOrEmpty(Index) Then
                            ' ss:Index is 1-based. With one value read and Index="4", two Nothing
                            ' entries are added, so the cell lands at position 3 (the fourth
                            ' column).
                            While Values.Count < CInt(Index) - 1
                                Values.Add(Nothing)
                            End While
                        End If
                        Values.Add(Cell.InnerText)
                    Next
                    If Table.Columns.Count = 0 Then
                        ' Header texts must be distinct, since Columns.Add rejects a repeated
                        ' name.
                        Values.ForEach(Sub(v) Table.Columns.Add(v))
                    Else
                        Dim NewRow As DataRow = Table.NewRow()
                        ' Cells beyond the header width are dropped, and columns past a short row
                        ' stay null.
                        For i As Integer = 0 To Math.Min(Values.Count, Table.Columns.Count) - 1
                            If Not String.IsNullOrEmpty(Values(i)) Then NewRow(i) = Values(i)
                        Next
                        Table.Rows.Add(NewRow)
                    End If
                Next
                Data.Tables.Add(Table)
            Next
            Return Data
        End Function

    End Class

End Namespace
