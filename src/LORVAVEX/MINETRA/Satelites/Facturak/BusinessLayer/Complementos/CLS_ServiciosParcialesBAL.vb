Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Complemento de servicios parciales de construcción: el libro BookName (tabla TableName) guarda los domicilios de cada operación (columna OperationID); la pantalla los lee de la vista vFEC890010.
    ''' </summary>
    Public Class CLS_ServiciosParcialesBAL

        Public Const BookName As String = "SERVICIOSPARCIALES"
        Public Const TableName As String = "FACTURAK_SERVICIOSPARCIALES"

    End Class

End Namespace
