Imports DevExpress.XtraGrid.Columns
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks

''' <summary>
''' Miembros que el código de la forma usa y que no estaban escritos.
''' </summary>
Partial Public Class xFEC540110

    ' Columnas de la lista de emitidos (CLS_ComprobanteBAL.GetComprobantesEmitidosTable) que
    ' leen las acciones.
    Private Const cNombreColumnaID As String = "Id"
    Private Const cNombreColumnaComprobanteBookId As String = "ComprobanteBookId"
    Private Const cNombreColumnaFolioSeries As String = "FolioSeries"
    Private Const cNombreColumnaReceptorRfc As String = "ReceptorRFC"
    Private Const cNombreColumnaFolioNumber As String = "Folio"
    ' Columna con la marca de cancelado de cada rejilla (la de comprobantes y la de pagos).
    Private Const UNBOUND_isCanceled As String = "EsCancelado"
    Private Const UNBOUND_isCanceled2 As String = "EsCancelado"
    ' Mensajes de la forma.
    Private Const gsMsgWarning_CodeErrorRespEA As String = "Se produjo el siguiente error: {0}"
    Private Const gsMsgInfo_InformationBeingProcesed As String = "Procesando información..."

    ''' <summary>
    ''' El número del mes de su nombre completo (enero = 1); 0 cuando no es un mes.
    ''' </summary>
    Private Function hnw(ByVal Mes As String) As Integer
        For i As Integer = 1 To 12
            If String.Equals(MonthName(i, False), If(Mes, String.Empty).Trim(), StringComparison.CurrentCultureIgnoreCase) Then Return i
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Pone en la rejilla de comprobantes la columna de su marca de cancelado, que pinta RowStyle.
    ''' </summary>
    Private Sub GridColumn12_CustomUnboundColumnData()
        GridColumn12 = AgregaColumnaCancelado(GridView1, UNBOUND_isCanceled)
    End Sub

    ''' <summary>
    ''' Pone en la rejilla de pagos la columna de su marca de cancelado, que pinta RowStyle.
    ''' </summary>
    Private Sub GridColumn15_CustomUnboundColumnData()
        GridColumn15 = AgregaColumnaCancelado(GridView2, UNBOUND_isCanceled2)
    End Sub

    Private Function AgregaColumnaCancelado(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView, ByVal FieldName As String) As GridColumn
        Dim columna As GridColumn = View.Columns.ColumnByFieldName(FieldName)
        If columna Is Nothing Then
            columna = New GridColumn With {.FieldName = FieldName, .Caption = "Cancelado", .Name = FieldName, .Visible = True}
            View.Columns.Add(columna)
        End If
        Return columna
    End Function

    ''' <summary>
    ''' Si está configurado el proceso de pagos de facturas emitidas.
    ''' </summary>
    Private Function HasExistingConfig() As Boolean
        Return New CLS_SubSet().GetSubSetConfiguration("Facturas Emitidas(Pagos)") IsNot Nothing
    End Function

    ''' <summary>
    ''' Ejecuta el proceso configurado de pagos de facturas emitidas.
    ''' </summary>
    Private Sub GeneratePaymentFromSelectedInvoices()
        Dim info = New CLS_SubSet().GetSubSetConfiguration("Facturas Emitidas(Pagos)")
        If info IsNot Nothing Then
            Call New LORVAVEX.MINETRA.WinForms.eBook.CLS_eBookElement().ExecuteSubSet(info.Id, 0, False)
        End If
    End Sub

    ''' <summary>
    ''' Las operaciones de las facturas seleccionadas, para su recepción de pagos.
    ''' </summary>
    Private Function GetFacturas2Payment() As List(Of CLS_OperacionInfo)
        Return GetOperacionesFromSelection()
    End Function

End Class
