Namespace Global.LORVAVEX.PROCNASA

    Partial Public Module Funciones

        ''' <summary>
        ''' Ayuda (F4) de un catálogo (NombreTabla): como ayudaF4x_, muestra las primeras ocho
        ''' columnas nombradas que existen en la tabla y devuelve el renglón que elige el usuario, o
        ''' Nothing. Con Multiple en False se elige un solo renglón.
        ''' </summary>
        Public Function ayudaF4x__CxC(ByVal Tabla As DataTable, ByVal Filtro As String, ByVal Titulo As String, ByVal Multiple As Boolean,
                                      ByVal NombreTabla As String, ByVal ParamArray Columnas() As String) As DataRow
            Dim existentes As String() = Columnas.Where(Function(c) Tabla IsNot Nothing AndAlso Tabla.Columns.Contains(c)).Distinct().Concat(Enumerable.Repeat(String.Empty, 8)).Take(8).ToArray()
            Return ayudaF4x_(Tabla, Filtro, Titulo, existentes(0), existentes(1), existentes(2), existentes(3), existentes(4), existentes(5), existentes(6), existentes(7))
        End Function

    End Module

End Namespace
