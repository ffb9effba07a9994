Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Catálogo de fracciones arancelarias del complemento de comercio exterior: el libro CCEFRACCIONARANCELARIA (tabla FACTURAK_CCE_FRACCIONESARANCELARIAS: FRACCION, DESCRIPCION).
    ''' </summary>
    Public Class cceFraccionArancelaria
        Inherits BookDeAyudas.CLS_CatalogoCCE

        Public Sub New()
            MyBase.New("CCEFRACCIONARANCELARIA", "Fracciones arancelarias", "FACTURAK_CCE_FRACCIONESARANCELARIAS", "FRACCION", "DESCRIPCION")
        End Sub

    End Class

End Namespace
