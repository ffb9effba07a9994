Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    ''' <summary>
    ''' Interfaz de importación de prefacturas de hotel (Hampton OnQ): su configuración se guarda en
    ''' la tabla FACTURAK_HAMPTONONQ_CONFIG.
    ''' </summary>
    Public Class CLS_HamptonOnQBAL

        ''' <summary>
        ''' La configuración de la interfaz (el renglón de menor HDRId: el documento que editan las opciones de xFEC670010); sin renglón, una con tasas 0.
        ''' </summary>
        Public Function LoadGeneralConfiguracion() As CLS_HamptonOnQInfo
            Return If(ToList(Of CLS_HamptonOnQInfo)(Query("SELECT * FROM FACTURAK_HAMPTONONQ_CONFIG ORDER BY HDRId LIMIT 1")).FirstOrDefault(), New CLS_HamptonOnQInfo())
        End Function

        ''' <summary>
        ''' El libro "Facturas" en que se captura el comprobante: un campo por cada dato del
        ''' comprobante (texto, número, importe o fecha).
        ''' </summary>
        Public Shared Function GetBookStructure(ByVal Comprobante As CLS_ComprobanteInfo) As CoreFoundation.eBook.EntityObjects.CLS_BookStructure
            Dim tipos As Type() = {GetType(String), GetType(Integer), GetType(Decimal), GetType(Date)}
            Dim book As New CoreFoundation.eBook.EntityObjects.CLS_BookStructure With {.Name = "Facturas", .Description = "Facturas", .HeaderTableName = "EBOOK_FACTURAS"}
            book.Fields.AddRange(GetType(CLS_ComprobanteInfo).GetProperties().Where(Function(p) p.CanWrite AndAlso p.Name <> "Id" AndAlso tipos.Contains(p.PropertyType)).Select(Function(p) p.Name))
            Return book
        End Function

        ''' <summary>
        ''' El documento del libro "Facturas" que se abre: el primero; 0 cuando no hay.
        ''' </summary>
        Public Function GetDocumentId() As Integer
            Return New CoreFoundation.eBook.BusinessLayer.CLS_Book().GetFirstDocumentId("Facturas")
        End Function

    End Class

End Namespace
