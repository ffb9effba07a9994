Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

    Partial Public Class CLS_SerieInfo

        ''' <summary>Columna de la tabla de series con su tipo de serie (nulo: serie de ingreso).</summary>
        Public Const CONST_TIPO_SERIE As String = "TipoSerie"

        ''' <summary>Columna de la tabla de series con la descripción de su tipo de serie.</summary>
        Public Const CONST_T_DESCRIPCION_TIPO_SERIE As String = "T_DescripcionTipoSerie"

        ''' <summary>Descripción de la serie sin tipo: serie de ingreso.</summary>
        Public Const GC_TIPO_SERIE_SERIEINGRESO As String = "Serie de Ingreso"

    End Class

End Namespace
