Partial Public Class xFEC500211_33

    ' Columnas de la tabla de conceptos (gridConceptos) y de la de cargos (m_dgd2).
    Private Const indexImporte As String = "Importe"
    Private Const indexDescripcion As String = "Descripcion"
    Private Const colCantidad As String = "Cantidad"
    Private Const colPrecio As String = "Precio"
    Private Const m_glsIDColAmount As String = "Importe"
    Private Const m_glsIDColTyperate As String = "TipoTasa"

    ''' <summary>
    ''' Recalcula los importes de los conceptos (los de la rejilla gridConceptos) y guarda el
    ''' documento con ellos: guardar y la vista previa leen después la operación guardada.
    ''' </summary>
    Private Sub Cls_Recalcula()
        gfvDocumentosAburap_CellValueChanged(Me, Nothing)
        LoadDocumento()
    End Sub

End Class
