''' <summary>
''' Data set tipado de las tablas predefinidas de los reportes: ValidateCFDs lleva un renglón por
''' CFD validado, con las columnas que enlaza ValidationResultsXtraReport.
''' </summary>
Partial Public Class dsPredefinedTables
    Inherits DataSet

    Public Sub New()
        MyBase.New("dsPredefinedTables")
        Me.Tables.Add(New ValidateCFDsDataTable())
    End Sub

    Public ReadOnly Property ValidateCFDs As ValidateCFDsDataTable
        Get
            Return DirectCast(Me.Tables("ValidateCFDs"), ValidateCFDsDataTable)
        End Get
    End Property

    ''' <summary>
    ''' Resultado de la validación de cada CFD.
    ''' </summary>
    Public Class ValidateCFDsDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("ValidateCFDs")
            For Each name As String In {"Folio", "CFD_Directorio", "CFD_Existe", "CFD_Abrir", "CFD_Conectar", "CFD_TieneDB", "CFD_Cerrar", "CFD_Movido", "Acta", "Mail"}
                Me.Columns.Add(name, GetType(String))
            Next
        End Sub

    End Class

End Class
