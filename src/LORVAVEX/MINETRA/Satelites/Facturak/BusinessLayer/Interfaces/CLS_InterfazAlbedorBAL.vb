Imports System.Globalization
Imports System.IO

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ''' <summary>
    ''' Archivo de la interfaz Albedor: la relación de comprobantes (xFEC820110) como valores
    ''' separados por comas (CSV), con un renglón de encabezados.
    ''' </summary>
    Public Class CLS_InterfazAlbedorBAL

        ''' <summary>
        ''' Escribe la tabla en el archivo: los nombres de sus columnas y un renglón por registro; las
        ''' fechas como yyyy-MM-dd HH:mm:ss y los números con punto decimal.
        ''' </summary>
        Public Sub CreateInterfazFileReport(ByVal Datos As DataTable, ByVal FileName As String)
            Dim lines As New List(Of String) From {String.Join(",", Datos.Columns.Cast(Of DataColumn)().Select(Function(c) Campo(c.ColumnName)))}
            For Each row As DataRow In Datos.Rows
                lines.Add(String.Join(",", row.ItemArray.Select(Function(v) Campo(v))))
            Next
            File.WriteAllLines(FileName, lines, Text.Encoding.UTF8)
        End Sub

        Private Shared Function Campo(ByVal Valor As Object) As String
            Dim texto As String
            If TypeOf Valor Is Date Then
                texto = CDate(Valor).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            Else
                texto = Convert.ToString(Valor, CultureInfo.InvariantCulture)
            End If
            If texto.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then texto = """" & texto.Replace("""", """""") & """"
            Return texto
        End Function

    End Class

End Namespace
