Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.LORVAVEX.MINETRA.WinForms.Common

    ''' <summary>
    ''' Selección de renglones de una rejilla con casillas: agrega a la vista la columna
    ''' "CheckMarkSelection" (título "Seleccionar"); al pulsar la casilla de un renglón éste entra o
    ''' sale de la selección.
    ''' </summary>
    ''' <remarks>
    ''' La selección guarda los renglones (GetRow) en el orden en que se marcaron; GetSelectedRow(i)
    ''' entrega el i-ésimo. Al cambiar el origen de datos de la vista la selección se vacía.
    ''' </remarks>
    Public Class GridCheckMarksSelection

        Public Const CheckMarkFieldName As String = "CheckMarkSelection"

        Protected WithEvents _view As GridView
        Protected ReadOnly selection As New ArrayList()
        Private _column As GridColumn
        Private updating As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal view As GridView)
            Me.New()
            Me.View = view
        End Sub

#Region "Propiedades"
        ''' <summary>Vista en la que se marcan los renglones.</summary>
        Public Property View As GridView
            Get
                Return _view
            End Get
            Set(ByVal value As GridView)
                If value Is _view Then Exit Property
                Detach()
                _view = value
                Attach()
            End Set
        End Property

        ''' <summary>Columna de las casillas.</summary>
        Public ReadOnly Property CheckMarkColumn As GridColumn
            Get
                Return _column
            End Get
        End Property

        ''' <summary>Número de renglones marcados.</summary>
        Public ReadOnly Property SelectedCount As Integer
            Get
                Return selection.Count
            End Get
        End Property

        ''' <summary>True cuando todos los renglones de la vista están marcados.</summary>
        Public ReadOnly Property IsSelectedAll As Boolean
            Get
                Return _view IsNot Nothing AndAlso _view.DataRowCount > 0 AndAlso selection.Count = _view.DataRowCount
            End Get
        End Property
#End Region

#Region "Selección"
        ''' <summary>El renglón marcado número Index (en el orden en que se marcaron).</summary>
        Public Function GetSelectedRow(ByVal Index As Integer) As Object
            Return selection(Index)
        End Function

        ''' <summary>Posición del renglón en la selección, o -1.</summary>
        Public Function GetSelectedIndex(ByVal Row As Object) As Integer
            Return selection.IndexOf(Row)
        End Function

        ''' <summary>True si el renglón de la vista está marcado.</summary>
        Public Function IsRowSelected(ByVal RowHandle As Integer) As Boolean
            If _view Is Nothing Then Return False
            Dim row As Object = _view.GetRow(RowHandle)
            Return row IsNot Nothing AndAlso selection.Contains(row)
        End Function

        ''' <summary>Marca o desmarca un renglón de la vista.</summary>
        Public Sub SelectRow(ByVal RowHandle As Integer, ByVal [Select] As Boolean)
            If _view Is Nothing OrElse Not _view.IsDataRow(RowHandle) Then Exit Sub
            Dim row As Object = _view.GetRow(RowHandle)
            If row Is Nothing Then Exit Sub
            If [Select] Then
                If Not selection.Contains(row) Then selection.Add(row)
            Else
                selection.Remove(row)
            End If
            ShowMark(RowHandle, [Select])
        End Sub

        ''' <summary>Marca todos los renglones de la vista.</summary>
        Public Sub SelectAll()
            If _view Is Nothing Then Exit Sub
            For RowHandle As Integer = 0 To _view.DataRowCount - 1
                SelectRow(RowHandle, True)
            Next
        End Sub

        ''' <summary>Desmarca todos los renglones.</summary>
        Public Sub ClearSelection()
            selection.Clear()
            If _view Is Nothing Then Exit Sub
            For RowHandle As Integer = 0 To _view.DataRowCount - 1
                ShowMark(RowHandle, False)
            Next
        End Sub
#End Region

#Region "Vista"
        ''' <summary>Crea la columna de las casillas.</summary>
        Protected Overridable Function CreateCheckMarkColumn() As GridColumn
            Return New GridColumn()
        End Function

        Private Sub Attach()
            If _view Is Nothing Then Exit Sub
            selection.Clear()
            _column = _view.Columns.ColumnByFieldName(CheckMarkFieldName)
            If _column Is Nothing Then
                _column = CreateCheckMarkColumn()
                _column.FieldName = CheckMarkFieldName
                _column.Name = "col" & CheckMarkFieldName
                _column.Caption = "Seleccionar"
                _column.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
                _column.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
                _column.OptionsColumn.AllowEdit = False
                _column.Width = 60
                _column.VisibleIndex = 0
                _column.Visible = True
                _view.Columns.Add(_column)
                AddedColumn(_column)
            End If
        End Sub

        ''' <summary>Para las vistas que además acomodan la columna (bandas).</summary>
        Protected Overridable Sub AddedColumn(ByVal Column As GridColumn)
        End Sub

        Private Sub Detach()
            If _view Is Nothing Then Exit Sub
            selection.Clear()
            If _column IsNot Nothing Then _view.Columns.Remove(_column)
            _column = Nothing
        End Sub

        Private Sub ShowMark(ByVal RowHandle As Integer, ByVal Value As Boolean)
            updating = True
            Try
                _view.SetRowCellValue(RowHandle, _column, Value)
            Finally
                updating = False
            End Try
        End Sub

        Private Sub View_RowCellClick(ByVal sender As Object, ByVal e As RowCellClickEventArgs) Handles _view.RowCellClick
            If e.Column Is _column AndAlso e.RowHandle >= 0 Then
                SelectRow(e.RowHandle, Not IsRowSelected(e.RowHandle))
            End If
        End Sub

        Private Sub View_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles _view.CellValueChanged
            ' Un cambio de la casilla que no vino de esta clase (por ejemplo SetRowCellValue de la
            ' pantalla) también cambia la selección.
            If updating OrElse e.Column IsNot _column Then Exit Sub
            Dim Marked As Boolean = e.Value IsNot Nothing AndAlso Not IsDBNull(e.Value) AndAlso CBool(e.Value)
            If Marked <> IsRowSelected(e.RowHandle) Then SelectRow(e.RowHandle, Marked)
        End Sub

        Private Sub View_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _view.DataSourceChanged
            selection.Clear()
        End Sub
#End Region

    End Class

End Namespace
