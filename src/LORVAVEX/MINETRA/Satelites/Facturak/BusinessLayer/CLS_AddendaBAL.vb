Imports System.Xml.Linq
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Plantillas de addenda (libro FEC700011, tabla FACTURAK_ADDENDAS) y las addendas que se
    ''' capturan con ellas para las operaciones.
    ''' </summary>
    ''' <remarks>
    ''' Una plantilla guarda el RFC del receptor (TAXID), el tipo de comprobante (txt_xml), si es
    ''' general de la empresa (fec700_borraCFD), el libro donde se capturan los datos de la addenda
    ''' (fec700_tiposCFD) y la vista con que se editan (fec700_conTraslado). En el libro de la addenda
    ''' cada documento lleva la operación en sus columnas ID y BOOKID.
    ''' </remarks>
    Public Class CLS_AddendaBAL

        Public Const BookName As String = "FEC700011"
        Private Const TableName As String = "FACTURAK_ADDENDAS"
        Private Const Columns As String = "HDRId, TAXID, txt_xml, fec700_borraCFD, fec700_tiposCFD, fec700_conTraslado"

        Private _connectionString As String

        Public Property ConnectionString As String
            Get
                If String.IsNullOrEmpty(_connectionString) AndAlso PROCNASA.GLOBAL.CONFIG IsNot Nothing Then
                    Return PROCNASA.GLOBAL.CONFIG.SystemConnectionString
                End If
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

        ''' <summary>
        ''' Todas las plantillas, por Id.
        ''' </summary>
        Public Function GetAddendaTemplates() As List(Of CLS_AddendaInfo)
            Return Read(String.Empty, Nothing)
        End Function

        ''' <summary>
        ''' Las plantillas del RFC y tipo de comprobante del ejemplo, generales de la empresa o no
        ''' según su IsAddendaGeneral.
        ''' </summary>
        Public Function FindBy(ByVal Example As CLS_AddendaInfo) As List(Of CLS_AddendaInfo)
            If Example Is Nothing Then Throw New ArgumentNullException(NameOf(Example))
            Return Read("WHERE TAXID = @Rfc AND txt_xml = @TipoComprobante AND COALESCE(fec700_borraCFD, false) = @General",
                        Sub(cmd)
                            cmd.Parameters.AddWithValue("Rfc", If(Example.Rfc, String.Empty))
                            cmd.Parameters.AddWithValue("TipoComprobante", If(Example.TipoComprobante, String.Empty))
                            cmd.Parameters.AddWithValue("General", Example.IsAddendaGeneral)
                        End Sub)
        End Function

        ''' <summary>
        ''' Guarda los datos de la plantilla que se editan en la lista: una de Id negativo se borra
        ''' (la de Id -Id); devuelve los renglones afectados.
        ''' </summary>
        Public Function Save(ByVal Addenda As CLS_AddendaInfo) As Integer
            If Addenda Is Nothing Then Throw New ArgumentNullException(NameOf(Addenda))
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand() With {.Connection = cn}
                    If Addenda.Id < 0 Then
                        cmd.CommandText = "DELETE FROM " & TableName & " WHERE HDRId = @Id"
                        cmd.Parameters.AddWithValue("Id", -Addenda.Id)
                    Else
                        cmd.CommandText = "UPDATE " & TableName & " SET TAXID = @Rfc, txt_xml = @TipoComprobante, fec700_borraCFD = @General, fec700_tiposCFD = @BookId, fec700_conTraslado = @ViewId WHERE HDRId = @Id"
                        cmd.Parameters.AddWithValue("Id", Addenda.Id)
                        cmd.Parameters.AddWithValue("Rfc", If(Addenda.Rfc, String.Empty))
                        cmd.Parameters.AddWithValue("TipoComprobante", If(Addenda.TipoComprobante, String.Empty))
                        cmd.Parameters.AddWithValue("General", Addenda.IsAddendaGeneral)
                        cmd.Parameters.AddWithValue("BookId", Addenda.AddendaBookId)
                        cmd.Parameters.AddWithValue("ViewId", Addenda.AdddendaViewId)
                    End If
                    Return cmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Número (HDRId) del documento del libro de la addenda que lleva la operación; 0 cuando no
        ''' tiene.
        ''' </summary>
        Public Function GetAddendaDocumentId(ByVal AddendaBookId As Integer, ByVal OperationId As Integer, ByVal OperationBookId As Integer) As Integer
            Dim documents As DataTable = GetAddendaDocumentIdTable(AddendaBookId, OperationId, OperationBookId)
            If documents.Rows.Count = 0 Then Return 0
            Return CInt(documents.Rows(0)(CLS_Book_Document.KeyColumn))
        End Function

        ''' <summary>
        ''' Los documentos del libro de la addenda que llevan la operación, con todas sus columnas.
        ''' </summary>
        Public Function GetAddendaDocumentIdTable(ByVal AddendaBookId As Integer, ByVal OperationId As Integer, ByVal OperationBookId As Integer) As DataTable
            Dim book As CLS_BookInfo = New CLS_Book() With {.ConnectionString = ConnectionString}.GetBook(AddendaBookId)
            If book Is Nothing Then Throw New ArgumentException(String.Format("No existe el libro {0}.", AddendaBookId))
            Dim table As New DataTable(book.HeaderTableName)
            Using cn As New NpgsqlConnection(ConnectionString)
                Using da As New NpgsqlDataAdapter(String.Format("SELECT * FROM {0} WHERE ID::text = @Id AND BOOKID::text = @BookId ORDER BY {1}", book.HeaderTableName, CLS_Book_Document.KeyColumn), cn)
                    da.SelectCommand.Parameters.AddWithValue("Id", OperationId.ToString())
                    da.SelectCommand.Parameters.AddWithValue("BookId", OperationBookId.ToString())
                    da.Fill(table)
                End Using
            End Using
            Return table
        End Function

        ''' <summary>
        ''' Si el XML del comprobante ya lleva una addenda (nodo Addenda del comprobante).
        ''' </summary>
        Public Function CFDXMLAlreadyHasAddenda(ByVal CFDXML As String) As Boolean
            If String.IsNullOrWhiteSpace(CFDXML) Then Return False
            Return AddendaNodes(XDocument.Parse(CFDXML)).Any()
        End Function

        ''' <summary>
        ''' Quita del XML del comprobante su nodo Addenda.
        ''' </summary>
        Public Sub RemoveAddendaNode(ByVal Comprobante As CLS_ComprobanteInfo)
            If Comprobante Is Nothing OrElse String.IsNullOrWhiteSpace(Comprobante.CFDXML) Then Return
            Dim doc As XDocument = XDocument.Parse(Comprobante.CFDXML)
            Dim nodes As List(Of XElement) = AddendaNodes(doc).ToList()
            If nodes.Count = 0 Then Return
            nodes.ForEach(Sub(n) n.Remove())
            Comprobante.CFDXML = doc.Declaration?.ToString() & doc.ToString(SaveOptions.DisableFormatting)
        End Sub

        Private Shared Function AddendaNodes(ByVal Doc As XDocument) As IEnumerable(Of XElement)
            Return Doc.Root.Elements().Where(Function(e) e.Name.LocalName = "Addenda")
        End Function

        Private Function Read(ByVal Where As String, ByVal AddParameters As Action(Of NpgsqlCommand)) As List(Of CLS_AddendaInfo)
            Dim list As New List(Of CLS_AddendaInfo)
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("SELECT {0} FROM {1} {2} ORDER BY HDRId", Columns, TableName, Where), cn)
                    If AddParameters IsNot Nothing Then AddParameters(cmd)
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        While rd.Read()
                            list.Add(New CLS_AddendaInfo With {
                                .Id = rd.GetInt32(0),
                                .Rfc = If(rd.IsDBNull(1), String.Empty, rd.GetString(1)),
                                .TipoComprobante = If(rd.IsDBNull(2), String.Empty, rd.GetString(2)),
                                .IsAddendaGeneral = Not rd.IsDBNull(3) AndAlso rd.GetBoolean(3),
                                .AddendaBookId = If(rd.IsDBNull(4), 0, rd.GetInt32(4)),
                                .AdddendaViewId = If(rd.IsDBNull(5), 0, rd.GetInt32(5))})
                        End While
                    End Using
                End Using
            End Using
            Return list
        End Function

    End Class

End Namespace
