Namespace Global.LORVAVEX.MINETRA.CoreFoundation.FACTURAS.BusinessLayer

    ''' <summary>
    ''' Parámetros de la empresa que factura.
    ''' </summary>
    Public Module fx3ridFA

        ''' <summary>
        ''' Los datos de la empresa que opera el sistema (EBOOK_COMPANIA).
        ''' </summary>
        Public Class CLS_ParamsCont
            ''' <summary>Razón social de la empresa.</summary>
            Public ReadOnly Property thRazonSocial As String
                Get
                    Dim compania = New eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL().GetCompaniaInfo()
                    Return If(compania Is Nothing, String.Empty, compania.RazonSocial)
                End Get
            End Property
        End Class

        Public ReadOnly gParamsCont As New CLS_ParamsCont

    End Module

End Namespace
