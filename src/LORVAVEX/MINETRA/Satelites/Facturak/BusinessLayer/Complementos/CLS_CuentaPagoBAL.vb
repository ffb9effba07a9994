Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    ''' <summary>
    ''' Cuentas en que se reciben los pagos: las del catálogo de cuentas contables
    ''' (EBOOK_CUENTASCONTABLES).
    ''' </summary>
    Public Class CLS_CuentaPagoBAL

        ''' <summary>
        ''' Las cuentas para elegir una: Id, CveCta, Descripcion y Cuenta (la clave que se guarda).
        ''' </summary>
        Public Function GetSimpleHelpTable() As DataTable
            Return PROCNASA.DataAccess.SqlHelper.ExecuteDatatable("SELECT Id, CveCta, Descripcion, CveCta AS Cuenta FROM EBOOK_CUENTASCONTABLES ORDER BY CveCta",
                                                                  New CoreFoundation.eBook.BusinessLayer.CLS_Book().ConnectionString)
        End Function

    End Class

End Namespace
