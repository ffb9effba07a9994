Imports System.IO
Imports System.Text
Imports System.Xml

Namespace Global.LORVAVEX.MINETRA.WinForms.Common.Classes

    ''' <summary>
    ''' Exportación de los datos de una rejilla a un libro de Excel.
    ''' </summary>
    ''' <remarks>
    ''' El libro se escribe en formato XML de hoja de cálculo (SpreadsheetML), que abren Excel y
    ''' LibreOffice: una hoja con los títulos de las columnas visibles y una fila por renglón.
    ''' </remarks>
    Public Class CLS_Excel

        Private Const ExcelFilter As String = "Libro de Excel 97-2003 (*.xls)|*.xls"
        Private Const ExcelFilter2 As String = "Libro de Excel (*.xlsx)|*.xlsx"

        ''' <summary>
        ''' Pide un nombre de archivo, exporta ahí la rejilla y abre el archivo.
        ''' </summary>
        Public Shared Sub ExportAndOpenExcelFile(ByVal Grid As DevExpress.XtraGrid.GridControl)
            Dim FileName As String = AskForExcelFileNameToSave()
            If String.IsNullOrEmpty(FileName) Then Exit Sub

            ExportDx2ExcelFile(Grid, FileName)
            OpenFile(FileName)
        End Sub

        ''' <summary>
        ''' Pide el nombre de un libro de Excel 97-2003 (.xls) para guardar.
        ''' </summary>
        ''' <returns>La ruta elegida, o cadena vacía si el usuario cancela.</returns>
        Public Shared Function AskForExcelFileNameToSave() As String
            Return CLS_FileAccess.PerformSaveFileDialog("Exportar a Excel", ExcelFilter, String.Empty)
        End Function

        ''' <summary>
        ''' Pide el nombre de un libro de Excel (.xlsx) para guardar; para tablas de más
        ''' renglones de los que caben en una hoja .xls.
        ''' </summary>
        ''' <returns>La ruta elegida, o cadena vacía si el usuario cancela.</returns>
        Public Shared Function AskForExcelFileNameToSave2() As String
            Return CLS_FileAccess.PerformSaveFileDialog("Exportar a Excel", ExcelFilter2, String.Empty)
        End Function

        ''' <summary>
        ''' Escribe en FileName las columnas visibles y los renglones de la vista principal de la
        ''' rejilla, en el orden en que se muestran.
        ''' </summary>
        Public Shared Sub ExportDx2ExcelFile(ByVal Grid As DevExpress.XtraGrid.GridControl, ByVal FileName As String)
            Dim View As DevExpress.XtraGrid.Views.Base.ColumnView = TryCast(Grid.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            If View Is Nothing Then
                Throw New InvalidOperationException("La rejilla no tiene una vista con columnas para exportar.")
            End If

            ' La columna de casillas de selección (GridCheckMarksSelection) no es dato: no se exporta.
            Dim Columns As List(Of DevExpress.XtraGrid.Columns.GridColumn) = View.VisibleColumns.
                Where(Function(c) Not String.Equals(c.FieldName, GridCheckMarksSelection.CheckMarkFieldName, StringComparison.OrdinalIgnoreCase)).
                OrderBy(Function(c) c.VisibleIndex).ToList()

            Dim Folder As String = Path.GetDirectoryName(Path.GetFullPath(FileName))
            If Not Directory.Exists(Folder) Then Directory.CreateDirectory(Folder)

            Dim Settings As New XmlWriterSettings With {.Indent = True, .Encoding = New UTF8Encoding(False)}
            Using Writer As XmlWriter = XmlWriter.Create(FileName, Settings)
                Const ss As String = "urn:schemas-microsoft-com:office:spreadsheet"
                Writer.WriteStartDocument()
                Writer.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                Writer.WriteStartElement(String.Empty, "Workbook", ss)
                Writer.WriteAttributeString("xmlns", "ss", Nothing, ss)

                Writer.WriteStartElement(String.Empty, "Styles", ss)
                Writer.WriteStartElement(String.Empty, "Style", ss)
                Writer.WriteAttributeString("ss", "ID", ss, "Titulo")
                Writer.WriteStartElement(String.Empty, "Font", ss)
                Writer.WriteAttributeString("ss", "Bold", ss, "1")
                Writer.WriteEndElement()
                Writer.WriteEndElement()
                Writer.WriteEndElement()

                Writer.WriteStartElement(String.Empty, "Worksheet", ss)
                Writer.WriteAttributeString("ss", "Name", ss, SheetName(View))
                Writer.WriteStartElement(String.Empty, "Table", ss)

                Writer.WriteStartElement(String.Empty, "Row", ss)
                For Each Column As DevExpress.XtraGrid.Columns.GridColumn In Columns
                    WriteCell(Writer, ss, If(String.IsNullOrEmpty(Column.Caption), Column.FieldName, Column.Caption), "Titulo")
                Next
                Writer.WriteEndElement()

                For RowHandle As Integer = 0 To View.RowCount - 1
                    Writer.WriteStartElement(String.Empty, "Row", ss)
                    For Each Column As DevExpress.XtraGrid.Columns.GridColumn In Columns
                        WriteCell(Writer, ss, View.GetRowCellValue(RowHandle, Column), Nothing)
                    Next
                    Writer.WriteEndElement()
                Next

                Writer.WriteEndElement()
                Writer.WriteEndElement()
                Writer.WriteEndElement()
                Writer.WriteEndDocument()
            End Using
        End Sub

        Private Shared Function SheetName(ByVal View As DevExpress.XtraGrid.Views.Base.ColumnView) As String
            Dim Name As String = If(String.IsNullOrEmpty(View.ViewCaption), "Hoja1", View.ViewCaption)
            For Each c As Char In "\/?*[]:"
                Name = Name.Replace(c, "_"c)
            Next
            Return If(Name.Length > 31, Name.Substring(0, 31), Name)
        End Function

        Private Shared Sub WriteCell(ByVal Writer As XmlWriter, ByVal ss As String, ByVal Value As Object, ByVal StyleId As String)
            Writer.WriteStartElement(String.Empty, "Cell", ss)
            If StyleId IsNot Nothing Then Writer.WriteAttributeString("ss", "StyleID", ss, StyleId)
            Writer.WriteStartElement(String.Empty, "Data", ss)
            If Value Is Nothing OrElse IsDBNull(Value) Then
                Writer.WriteAttributeString("ss", "Type", ss, "String")
            ElseIf TypeOf Value Is Boolean Then
                Writer.WriteAttributeString("ss", "Type", ss, "Boolean")
                Writer.WriteString(If(CBool(Value), "1", "0"))
            ElseIf TypeOf Value Is Byte OrElse TypeOf Value Is Short OrElse TypeOf Value Is Integer OrElse TypeOf Value Is Long OrElse
                   TypeOf Value Is Single OrElse TypeOf Value Is Double OrElse TypeOf Value Is Decimal Then
                Writer.WriteAttributeString("ss", "Type", ss, "Number")
                Writer.WriteString(Convert.ToString(Value, Globalization.CultureInfo.InvariantCulture))
            ElseIf TypeOf Value Is Date Then
                Writer.WriteAttributeString("ss", "Type", ss, "String")
                Writer.WriteString(CDate(Value).ToString(Globalization.CultureInfo.CurrentCulture))
            Else
                Writer.WriteAttributeString("ss", "Type", ss, "String")
                Writer.WriteString(Value.ToString())
            End If
            Writer.WriteEndElement()
            Writer.WriteEndElement()
        End Sub

        Private Shared Sub OpenFile(ByVal FileName As String)
            Try
                Process.Start(New ProcessStartInfo(FileName) With {.UseShellExecute = True})
            Catch ex As Exception
                MessageBox.Show(String.Format("El archivo se guardó en {0}, pero no se pudo abrir.{1}{2}", FileName, Environment.NewLine, ex.Message),
                                "Exportar a Excel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

    End Class

End Namespace
