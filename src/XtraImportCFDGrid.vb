''' <summary>
''' Wraps a grid of validated files and passes its data-source and row-count changes to listeners
''' through one DataSourceChanged event. It shows or hides a set of validation columns together, and
''' prints the focused row alone through a separate vertical grid.
''' </summary>
Public Class XtraImportCFDGrid

#Region "Eventos"
    Public Event DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs)
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' The getter reads only FamadGridColumn, so it matches the other columns only while they are
    ''' changed through this setter.
    ''' </summary>
    Public Property ShowValidationColums() As Boolean
        Get
            Return FamadGridColumn.Visible
        End Get
        Set(ByVal value As Boolean)
            FamadGridColumn.Visible = value
            UseNewVersionGridColumn.Visible = value
            ExistGridColumn.Visible = value
            IsValidGridColumn.Visible = value
            UseNewVersionGridColumnEx.Visible = value
            IsUsedGridColumn.Visible = value
            EmisorGridColumnEx.Visible = value
        End Set
    End Property
#End Region

#Region "Métodos Públicos"
    Public Sub ValidatedFilesGridControl_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ValidateFilesGridView.DataSourceChanged
        RaiseEvent DataSourceChanged(sender, e)
    End Sub

    ''' <summary>
    ''' A change in row count raises the same event as a new data source, so listeners also refresh
    ''' when rows are added or removed.
    ''' </summary>
    Public Sub ValidateFilesGridView_RowCountChanged( _
                ByVal sender As Object, ByVal e As EventArgs) Handles ValidateFilesGridView.RowCountChanged

        RaiseEvent DataSourceChanged(sender, e)
    End Sub

    Public Sub PrintRowValidation()
        If Not ValidatedFilesGridControl.DataSource Is Nothing Then
            Dim lDataTable As DataTable = DirectCast(ValidatedFilesGridControl.DataSource, DataTable)
            If Not lDataTable Is Nothing Then
                If lDataTable.Rows.Count > 0 Then
                    If Not ValidateFilesGridView.GetFocusedRow Is Nothing Then
                        ' Clone copies the columns but no rows, so after ImportRow the vertical
                        ' grid gets a one-row table with the same schema.
                        Dim lClone As DataTable = lDataTable.Clone
                        lClone.ImportRow(ValidateFilesGridView.GetFocusedDataRow)
                        Me.AccountingDataVGridControl.DataSource = lClone
                        Me.AccountingDataVGridControl.ShowPrintPreview()
                    End If
                End If
            End If
        End If
    End Sub
#End Region
End Class
