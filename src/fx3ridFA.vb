Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

''' <summary>
''' Datos de la empresa que leen las pantallas de envío (xFER120010), con el nombre con que lo llaman.
''' </summary>
Public Module fx3ridFA

    ''' <summary>Datos de la empresa que opera el sistema (EBOOK_COMPANIA).</summary>
    Public ReadOnly Property gParamsCont As ParametrosEmpresa
        Get
            Dim compania = New CLS_CompaniaBAL().GetCompaniaInfo()
            Return New ParametrosEmpresa With {.thRazonSocial = If(compania Is Nothing, String.Empty, compania.RazonSocial)}
        End Get
    End Property

    Public Class ParametrosEmpresa
        ''' <summary>Razón social de la empresa.</summary>
        Public Property thRazonSocial As String = String.Empty
    End Class

End Module
