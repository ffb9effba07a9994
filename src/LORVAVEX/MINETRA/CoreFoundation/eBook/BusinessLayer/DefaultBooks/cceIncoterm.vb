Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Catálogo de INCOTERMS del complemento de comercio exterior (AYUDA_COD_UBIGEO, DESCRIPCION): el libro m_BookName.
    ''' </summary>
    Public Class cceIncoterm
        Inherits BookDeAyudas.CLS_CatalogoCCE

        Public ReadOnly m_BookName As String = "CCEINCOTERM"

        Public Sub New()
            MyBase.New("CCEINCOTERM", "INCOTERMS", "FACTURAK_CCE_INCOTERMS", "AYUDA_COD_UBIGEO", "DESCRIPCION")
        End Sub

    End Class

End Namespace
