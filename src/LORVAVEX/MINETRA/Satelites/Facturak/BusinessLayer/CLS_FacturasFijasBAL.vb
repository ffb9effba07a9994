Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Facturas fijas (recurrentes): los libros de sus series (EFC840010), de su proceso
    ''' (001-FACT-FIJ-PROC) y de las notas fijas (FEC840111), de donde se copian a los libros de las
    ''' series para generarse.
    ''' </summary>
    Public Class CLS_FacturasFijasBAL

        ''' <summary>Libro de las notas de crédito y débito fijas.</summary>
        Public Const BOOK_NOTAS As String = "FEC840111"

        ''' <summary>
        ''' Verifica que existan los libros de facturas fijas; el que falte se da de alta.
        ''' </summary>
        Public Sub VerifyFacturasFijas()
            Dim book As New CLS_Book()
            Dim salir As Boolean
            For Each libro In {({"EFC840010", "FACTURAK_FACFIJAS"}), ({"001-FACT-FIJ-PROC", "FACTURAK_FACFIJAS_PROC"}), ({BOOK_NOTAS, "FACTURAK_FACFIJAS_NOTAS"})}
                book.VerifyBookStruct(New CLS_BookStructure With {.Name = libro(0), .Description = "Facturas fijas", .HeaderTableName = libro(1)}, salir)
            Next
        End Sub

        ''' <summary>
        ''' Asigna a la nota fija su folio de pedido, el siguiente de los asignados, y lo devuelve.
        ''' </summary>
        Public Function GeneratePedido(ByVal NumDocto As Integer) As Integer
            Return CInt(Scalar("UPDATE FACTURAK_FACFIJAS_NOTAS SET idPedidoAsociado = (SELECT COALESCE(MAX(idPedidoAsociado), 0) + 1 FROM FACTURAK_FACFIJAS_NOTAS) " &
                               "WHERE HDRId = @HDRId RETURNING idPedidoAsociado", "HDRId", NumDocto))
        End Function

        ''' <summary>
        ''' Las notas fijas que da la consulta dada, o todas sin ella.
        ''' </summary>
        Public Function GetFacturasFijas(ByVal SQL As String) As DataTable
            If String.IsNullOrEmpty(SQL) Then SQL = String.Format("SELECT * FROM {0} ORDER BY HDRId", New CLS_Book().GetBook(BOOK_NOTAS).HeaderTableName)
            Return Query(SQL)
        End Function

    End Class

End Namespace
