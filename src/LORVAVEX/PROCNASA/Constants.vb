Namespace Global.LORVAVEX.PROCNASA

    ''' <summary>
    ''' Nombres de programa y de sección con que se guardan las conexiones a otras bases
    ''' (CLS_DatabaseConnection).
    ''' </summary>
    Public NotInheritable Class Constants

        Private Sub New()
        End Sub

        Public NotInheritable Class ProgramNames
            Public Const eFacturas As String = "eFACTURAS"
        End Class

        Public NotInheritable Class ConnectionStringSections
            Public Const OtraRazonSocial_Xmls_Facturas As String = "OtraRazonSocial_Xmls_Facturas"
        End Class

    End Class

End Namespace
