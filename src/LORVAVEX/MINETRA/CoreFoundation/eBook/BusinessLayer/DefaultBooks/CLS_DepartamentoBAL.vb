Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Departamentos de la contabilidad y su cuenta (tabla EBOOK_DEPARTAMENTOS).
    ''' </summary>
    Public NotInheritable Class CLS_DepartamentoBAL

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Nombre y cuenta de cada departamento (Departamento, CveCta).
        ''' </summary>
        Public Shared Function GetSimpleHelpTable(ByVal ConnectionString As String) As DataTable
            Return PROCNASA.DataAccess.SqlHelper.ExecuteDatatable("SELECT Departamento, CveCta FROM EBOOK_DEPARTAMENTOS ORDER BY Departamento", ConnectionString)
        End Function

    End Class

End Namespace
