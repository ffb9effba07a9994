Imports System.Xml

Namespace Global.LORVAVEX.MINETRA.WinForms.Common.Classes

    Partial Public Class CLS_Excel

        ''' <summary>
        ''' Lee cada hoja del libro como una tabla con todas sus filas como renglones (los títulos
        ''' también): las columnas se llaman F1, F2... y las celdas vacías quedan nulas. Quien lee
        ''' decide qué fila da los títulos.
        ''' </summary>
        Public Shared Function GetExcelDataSet(ByVal FileName As String) As DataSet
            Dim Document As New XmlDocument()
            Document.Load(FileName)
            Dim ns As New XmlNamespaceManager(Document.NameTable)
            ns.AddNamespace("ss", ss)
            Dim Data As New DataSet()
            For Each Sheet As XmlElement In Document.SelectNodes("/ss:Workbook/ss:Worksheet", ns)
                Dim Table As New DataTable(Sheet.GetAttribute("Name", ss))
                For Each Row As XmlElement In Sheet.SelectNodes("ss:Table/ss:Row", ns)
                    Dim Values As New List(Of String)
                    For Each Cell As XmlElement In Row.SelectNodes("ss:Cell", ns)
                        Dim Index As String = Cell.GetAttribute("Index", ss)
                        If Not String.IsNullOrEmpty(Index) Then
                            While Values.Count < CInt(Index) - 1
                                Values.Add(Nothing)
                            End While
                        End If
                        Values.Add(Cell.InnerText)
                    Next
                    While Table.Columns.Count < Values.Count
                        Table.Columns.Add("F" & (Table.Columns.Count + 1))
                    End While
                    Dim NewRow As DataRow = Table.NewRow()
                    For i As Integer = 0 To Values.Count - 1
                        If Not String.IsNullOrEmpty(Values(i)) Then NewRow(i) = Values(i)
                    Next
                    Table.Rows.Add(NewRow)
                Next
                Data.Tables.Add(Table)
            Next
            Return Data
        End Function

    End Class

End Namespace
