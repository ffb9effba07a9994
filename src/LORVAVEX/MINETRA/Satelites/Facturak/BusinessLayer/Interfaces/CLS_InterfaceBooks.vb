' Describes the eBook books behind the interface and prefactura configuration screens, one small
' class per book. Each class keeps its book name in a single constant that feeds both
' GetBookStructure, which builds the book descriptor in memory, and GetDocumentId, which asks
' CLS_Book for the first document of the book with that name. Because both methods read the same
' constant, the descriptor and the lookup in each class always use the same book name.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ' Libros de configuración de las interfaces y de las prefacturas: cada uno un libro de eBook con
    ' un solo documento, que las pantallas de configuración abren después de verificar su estructura.

    Public Class CLS_XMLQRBAL

        ''' <summary>
        ''' The document lookup goes by this name, so changing it changes which stored book
        ''' GetDocumentId finds.
        ''' </summary>
        Private Const BookName As String = "ENTRADAS_SATELITES_XML_QR"

        ''' <summary>
        ''' Builds a new descriptor on each call without touching storage; only Name, Description
        ''' and HeaderTableName are set, and the header table name ties the book to its table.
        ''' </summary>
        Public Shared Function GetBookStructure(ByVal Owner As String) As CLS_BookInfo
            Return New CLS_BookInfo With {.Name = BookName, .Description = "Conexión de las entradas de XML con QR", .HeaderTableName = "INTERFAZ_XMLQR"}
        End Function

        ''' <summary>
        ''' Creates a CLS_Book on each call and returns whatever its GetFirstDocumentId gives for
        ''' this book name.
        ''' </summary>
        Public Function GetDocumentId() As Integer
            Return New CLS_Book().GetFirstDocumentId(BookName)
        End Function

    End Class

    ''' <summary>
    ''' The book name ends in _FA_1 while its header table has no such suffix; the two are separate
    ''' strings and can change independently.
    ''' </summary>
    Public Class CLS_InterfaseBrararaBAL

        Private Const BookName As String = "INTERFACE_BRARARA_FA_1"

        Public Shared Function GetBookStructure(ByVal Owner As String) As CLS_BookInfo
            Return New CLS_BookInfo With {.Name = BookName, .Description = "Interfaz Brarara", .HeaderTableName = "INTERFAZ_BRARARA"}
        End Function

        Public Function GetDocumentId() As Integer
            Return New CLS_Book().GetFirstDocumentId(BookName)
        End Function

    End Class

    Public Class CLS_InterfazAdminPaqBAL

        ''' <summary>
        ''' Like the prefactura names, this one has a space instead of underscores and also an
        ''' accented letter; it goes to the lookup as written.
        ''' </summary>
        Private Const BookName As String = "Conexión AdminPaq"

        Public Shared Function GetBookStructure(ByVal Owner As String) As CLS_BookInfo
            Return New CLS_BookInfo With {.Name = BookName, .Description = "Conexión AdminPaq", .HeaderTableName = "INTERFAZ_ADMINPAQ"}
        End Function

        Public Function GetDocumentId() As Integer
            Return New CLS_Book().GetFirstDocumentId(BookName)
        End Function

    End Class

    Public Class CLS_InterfazDradaLinBAL

        Private Const BookName As String = "ENTRADAS_INTERFAZ_DRADALIN_1"

        Public Shared Function GetBookStructure(ByVal Owner As String) As CLS_BookInfo
            Return New CLS_BookInfo With {.Name = BookName, .Description = "Interfaz DradaLin", .HeaderTableName = "INTERFAZ_DRADALIN"}
        End Function

        Public Function GetDocumentId() As Integer
            Return New CLS_Book().GetFirstDocumentId(BookName)
        End Function

    End Class

    Public Class CLS_InterfazStoreProcedureBAL

        Private Const BookName As String = "ENTRADAS_STORE_PROCEDURE"

        Public Shared Function GetBookStructure(ByVal Owner As String) As CLS_BookInfo
            Return New CLS_BookInfo With {.Name = BookName, .Description = "Interfaz por procedimiento almacenado", .HeaderTableName = "INTERFAZ_STOREPROCEDURE"}
        End Function

        Public Function GetDocumentId() As Integer
            Return New CLS_Book().GetFirstDocumentId(BookName)
        End Function

    End Class

    Public Class CLS_InterfazMsDynamicsGPBAL

        Private Const BookName As String = "ENTRADAS_Microsoft_Dynamics_GP"

        Public Shared Function GetBookStructure(ByVal Owner As String) As CLS_BookInfo
            Return New CLS_BookInfo With {.Name = BookName, .Description = "Interfaz Microsoft Dynamics GP", .HeaderTableName = "INTERFAZ_MSDYNAMICSGP"}
        End Function

        Public Function GetDocumentId() As Integer
            Return New CLS_Book().GetFirstDocumentId(BookName)
        End Function

    End Class

    ''' <summary>
    ''' The prefactura books below point at header tables with the FACTURAK_ prefix and a _CONFIG
    ''' suffix, unlike the INTERFAZ_ tables of the interface books above.
    ''' </summary>
    Public Class CLS_GalbedexOnQBAL

        Private Const BookName As String = "Prefacturas OnQ"

        Public Shared Function GetBookStructure(ByVal Owner As String) As CLS_BookInfo
            Return New CLS_BookInfo With {.Name = BookName, .Description = "Prefacturas OnQ", .HeaderTableName = "FACTURAK_HAMPTONONQ_CONFIG"}
        End Function

        Public Function GetDocumentId() As Integer
            Return New CLS_Book().GetFirstDocumentId(BookName)
        End Function

    End Class

    Public Class CLS_XMLNavisionBAL

        ''' <summary>
        ''' Name and Description are the same text in this book, as in the AdminPaq and OnQ books.
        ''' </summary>
        Private Const BookName As String = "Prefacturas XML Navision"

        Public Shared Function GetBookStructure(ByVal Owner As String) As CLS_BookInfo
            Return New CLS_BookInfo With {.Name = BookName, .Description = "Prefacturas XML Navision", .HeaderTableName = "FACTURAK_XMLNAVISION_CONFIG"}
        End Function

        Public Function GetDocumentId() As Integer
            Return New CLS_Book().GetFirstDocumentId(BookName)
        End Function

    End Class

End Namespace
