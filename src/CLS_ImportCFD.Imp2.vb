Partial Public Class CLS_ImportCFD

    ''' <summary>
    ''' Borra la selección de comprobantes inválidos como DeleteInvalidSelection (sin avance) y
    ''' vuelve a pintar la cuadrícula que los muestra (xFEC610014).
    ''' </summary>
    Public Function DeleteInvalidSelection(ByVal TempGridCheckMarksSelection As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection,
                                           ByVal Grid As XtraImportCFDGrid) As Integer
        DeleteInvalidSelection = DeleteInvalidSelection(TempGridCheckMarksSelection, CType(Nothing, LORVAVEX.MINETRA.WinForms.XtraProgressControl))
        If Grid IsNot Nothing Then Grid.Refresh()
    End Function

End Class
