Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    ''' <summary>
    ''' Un campo de la plantilla de un libro: su columna, su texto y si es campo base (los que
    ''' muestran las ayudas de búsqueda).
    ''' </summary>
    Public Class CLS_Template_Fields

        Public Property FieldName As String = String.Empty
        Public Property Description As String = String.Empty
        ''' <summary>
        ''' Distinto de 0 cuando el campo es base.
        ''' </summary>
        Public Property BaseField As Integer

    End Class

    ''' <summary>
    ''' Campos de una plantilla, en el orden en que se agregan.
    ''' </summary>
    Public Class CLS_Template_Field_Collection
        Inherits System.Collections.ObjectModel.Collection(Of CLS_Template_Fields)

        ''' <summary>
        ''' Los campos base (BaseField distinto de 0) de la colección, en su orden; Nothing cuando
        ''' no hay colección.
        ''' </summary>
        Public Shared Function getBaseFields(ByVal Fields As CLS_Template_Field_Collection) As CLS_Template_Field_Collection
            If Fields Is Nothing Then Return Nothing
            Dim result As New CLS_Template_Field_Collection
            For Each field As CLS_Template_Fields In Fields
                If field IsNot Nothing AndAlso field.BaseField <> 0 Then result.Add(field)
            Next
            Return result
        End Function

        ''' <summary>
        ''' Campos de la plantilla (tabla EBOOK_TEMPLATE_FIELDS, por su posición); cuando la
        ''' plantilla no tiene campos, uno por cada columna de HeaderTable.
        ''' </summary>
        Public Shared Function GetTemplateFields(ByVal TemplateId As Integer, ByVal HeaderTable As DataTable) As CLS_Template_Field_Collection
            Dim result As New CLS_Template_Field_Collection
            If TemplateId > 0 Then
                Using cn As New Npgsql.NpgsqlConnection(New CLS_Book().ConnectionString)
                    cn.Open()
                    Using cmd As New Npgsql.NpgsqlCommand("SELECT FieldName, Description, BaseField FROM EBOOK_TEMPLATE_FIELDS WHERE TemplateId = @TemplateId ORDER BY Position, Id", cn)
                        cmd.Parameters.AddWithValue("TemplateId", TemplateId)
                        Using rd As Npgsql.NpgsqlDataReader = cmd.ExecuteReader()
                            While rd.Read()
                                result.Add(New CLS_Template_Fields With {
                                    .FieldName = rd.GetString(0),
                                    .Description = If(rd.IsDBNull(1), String.Empty, rd.GetString(1)),
                                    .BaseField = If(rd.IsDBNull(2), 0, rd.GetInt32(2))})
                            End While
                        End Using
                    End Using
                End Using
            End If
            If result.Count = 0 AndAlso HeaderTable IsNot Nothing Then
                For Each column As DataColumn In HeaderTable.Columns
                    result.Add(New CLS_Template_Fields With {.FieldName = column.ColumnName, .Description = column.ColumnName})
                Next
            End If
            Return result
        End Function

    End Class

End Namespace
