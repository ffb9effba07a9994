Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Addendas

    ''' <summary>
    ''' Libros de captura de las addendas de cada receptor: cada uno guarda por documento la operación
    ''' (columnas ID y BOOKID, que llena la captura de la addenda) y su número de orden de compra.
    ''' </summary>
    Friend Module AddendaBooks

        Friend Function BookStructure(ByVal BookName As String, ByVal Receptor As String) As CLS_BookStructure
            Return New CLS_BookStructure With {
                .Name = BookName,
                .Description = "Addenda " & Receptor,
                .HeaderTableName = "FACTURAK_ADDENDA_" & BookName.ToUpperInvariant(),
                .Fields = New List(Of String) From {"ID", "BOOKID", "NumeroOrden"}}
        End Function

    End Module

    ''' <summary>
    ''' Addenda Soriana: su libro de captura (el libro fec1000003).
    ''' </summary>
    Public NotInheritable Class CLS_AddendaSorianaBAL

        Private Sub New()
        End Sub

        Public Const BookName As String = "fec1000003"

        Public Shared Function GetBookStructure(ByVal CveModulo As String) As CLS_BookStructure
            Return AddendaBooks.BookStructure(BookName, "Soriana")
        End Function

    End Class

    ''' <summary>
    ''' Addenda AHMSA: su libro de captura (el libro fec1100002).
    ''' </summary>
    Public NotInheritable Class CLS_AddendaAHMSABAL

        Private Sub New()
        End Sub

        Public Const BookName As String = "fec1100002"

        Public Shared Function GetBookStructure(ByVal CveModulo As String) As CLS_BookStructure
            Return AddendaBooks.BookStructure(BookName, "AHMSA")
        End Function

    End Class

    ''' <summary>
    ''' Addenda Oxxo: su libro de captura (el libro fec1000002).
    ''' </summary>
    Public NotInheritable Class CLS_AddendaOxxoBAL

        Private Sub New()
        End Sub

        Public Const BookName As String = "fec1000002"

        Public Shared Function GetBookStructure(ByVal CveModulo As String) As CLS_BookStructure
            Return AddendaBooks.BookStructure(BookName, "Oxxo")
        End Function

    End Class

    ''' <summary>
    ''' Addenda Comex: su libro de captura (el libro fec1000001).
    ''' </summary>
    Public NotInheritable Class CLS_AddendaComexBAL

        Private Sub New()
        End Sub

        Public Const BookName As String = "fec1000001"

        Public Shared Function GetBookStructure(ByVal CveModulo As String) As CLS_BookStructure
            Return AddendaBooks.BookStructure(BookName, "Comex")
        End Function

    End Class

    ''' <summary>
    ''' Addenda Volkswagen: su libro de captura (el libro fec1100001).
    ''' </summary>
    Public NotInheritable Class CLS_AddendaVolkswagenBAL

        Private Sub New()
        End Sub

        Public Const BookName As String = "fec1100001"

        Public Shared Function GetBookStructure(ByVal CveModulo As String) As CLS_BookStructure
            Return AddendaBooks.BookStructure(BookName, "Volkswagen")
        End Function

    End Class

    ''' <summary>
    ''' Addenda Superneto: su libro de captura (el libro fec300001).
    ''' </summary>
    Public NotInheritable Class CLS_AddendaSupernetoBAL

        Private Sub New()
        End Sub

        Public Const BookName As String = "fec300001"

        Public Shared Function GetBookStructure(ByVal CveModulo As String) As CLS_BookStructure
            Return AddendaBooks.BookStructure(BookName, "Superneto")
        End Function

    End Class

    ''' <summary>
    ''' Addenda Qualitas: su libro de captura (el libro fec800001).
    ''' </summary>
    Public NotInheritable Class CLS_AddendaQualitasBAL

        Private Sub New()
        End Sub

        Public Const BookName As String = "fec800001"

        Public Shared Function GetBookStructure(ByVal CveModulo As String) As CLS_BookStructure
            Return AddendaBooks.BookStructure(BookName, "Qualitas")
        End Function

    End Class

    ''' <summary>
    ''' Addenda ArcelorMittal: su libro de captura (el libro fec400001).
    ''' </summary>
    Public NotInheritable Class CLS_AddendaArcelorMittalBAL

        Private Sub New()
        End Sub

        Public Const BookName As String = "fec400001"

        Public Shared Function GetBookStructure(ByVal CveModulo As String) As CLS_BookStructure
            Return AddendaBooks.BookStructure(BookName, "ArcelorMittal")
        End Function

    End Class

    ''' <summary>
    ''' Addenda Coppel: su libro de captura (el libro fec600001).
    ''' </summary>
    Public NotInheritable Class CLS_AddendaCoppelBAL

        Private Sub New()
        End Sub

        Public Const BookName As String = "fec600001"

        Public Shared Function GetBookStructure(ByVal CveModulo As String) As CLS_BookStructure
            Return AddendaBooks.BookStructure(BookName, "Coppel")
        End Function

    End Class

    ''' <summary>
    ''' Addenda Liverpool: su libro de captura (el libro fec700001).
    ''' </summary>
    Public NotInheritable Class CLS_AddendaLiverpoolBAL

        Private Sub New()
        End Sub

        Public Const BookName As String = "fec700001"

        Public Shared Function GetBookStructure(ByVal CveModulo As String) As CLS_BookStructure
            Return AddendaBooks.BookStructure(BookName, "Liverpool")
        End Function

    End Class

End Namespace
