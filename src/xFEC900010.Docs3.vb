Option Strict On
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Partial Public Class xFEC900010

    ''' <summary>
    ''' El libro de la operación OperationID, o Nothing cuando la operación no existe.
    ''' </summary>
    Public ReadOnly Property OperationBook As CLS_BookInfo
        Get
            Return New CLS_Book().GetBook(New CLS_OperacionBAL().GetOperacionBookId(OperationID))
        End Get
    End Property

End Class
