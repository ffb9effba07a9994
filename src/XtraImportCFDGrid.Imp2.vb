Partial Public Class XtraImportCFDGrid

    ''' <summary>Registros procesados en la sesión (ligado al avance de la importación).</summary>
    Public Property RecordProcesados As Integer

    ''' <summary>Registros procesados sin error.</summary>
    Public Property RecordProcesadosCorrectos As Integer

    ''' <summary>Registros procesados con error.</summary>
    Public Property ProcesadosIncorrectos As Integer

End Class
