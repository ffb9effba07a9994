Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Partes del complemento por cuenta de terceros: el libro BookName (tabla TableName), una parte
    ''' por renglón de terceros, que la numera (columna ColHeadID).
    ''' </summary>
    Public Class CLS_PartesTercerosBAL

        Public Const BookName As String = "PARTESTERCEROS"
        Public Const TableName As String = "FACTURAK_TERCEROS_PARTES"

        ''' <summary>
        ''' Columna con el renglón de terceros de la parte, que es también su número.
        ''' </summary>
        Public Const ColHeadID As String = "IdPagoTercero"
        ''' <summary>
        ''' Condición que elige las partes de un renglón de terceros ({0}).
        ''' </summary>
        Public Const WhereHead As String = "IdPagoTercero = {0}"
        ''' <summary>
        ''' Condición que elige en HeaderTable la parte con ese número ({0}).
        ''' </summary>
        Public Const WhereByID As String = "IdPagoTercero = {0}"

    End Class

End Namespace
