Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Descripciones específicas de las mercancías del complemento de comercio exterior: el libro BookName (tabla TableName).
    ''' </summary>
    Public Class CLS_DescripcionEspecificaBAL

        Public Const BookName As String = "DESCRIPCIONESESPECIFICAS"
        Public Const TableName As String = "FACTURAK_DESCRIPCIONESESPECIFICAS"

    End Class

End Namespace
