' Stand-in for the DevExpress WinForms suite (XtraGrid base views), written from the program's callers.
' A ColumnView keeps its rows in a BindingSource over the grid's DataSource; row handles are the row
' positions in that list (and in the DataGridView that shows it). Negative handles are not data rows.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Xml.Linq
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowForFocusedCell
        ShowOnlyInEditor
    End Enum

    Public Enum ScrollVisibility
        Never
        Always
        Auto
    End Enum

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(column As GridColumn, value As Object, displayText As String, listSourceRowIndex As Integer)
            Me.Column = column : Me.Value = value : Me.DisplayText = displayText : Me.ListSourceRowIndex = listSourceRowIndex
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
        Public ReadOnly Property ListSourceRowIndex As Integer
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle : Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _control As GridControl
        Friend Initializing As Boolean

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ViewCaption As String = ""

        Public Event DataSourceChanged As EventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler

        Public Property GridControl As GridControl
            Get
                Return _control
            End Get
            Set(value As GridControl)
                SetGridControl(value)
            End Set
        End Property

        Friend Sub SetGridControl(control As GridControl)
            If _control Is control Then Return
            _control = control
            If control IsNot Nothing AndAlso Not control.ViewCollection.Contains(Me) Then control.ViewCollection.Add(Me)
        End Sub

        Protected Sub RaiseDataSourceChanged()
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
        End Sub

        Protected Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Protected Sub RaiseDoubleClick()
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
        End Sub

        Protected Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Friend MustOverride Sub SetDataSource(dataSource As Object, dataMember As String)
        Friend MustOverride Sub AttachGrid()
        Friend MustOverride Sub DetachGrid()
        Public MustOverride Sub RefreshData()
        Public MustOverride Sub ShowPrintPreview()
        Public MustOverride Sub Print()
        Public MustOverride Sub SaveLayoutToXml(xmlFile As String)
        Public MustOverride Sub RestoreLayoutFromXml(xmlFile As String)

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
        End Sub
    End Class

    Public Class ColumnView
        Inherits BaseView

        Friend ReadOnly Binding As New BindingSource()
        ''' <summary>
        ''' Values of unbound columns, and of cells whose field matches no property, are kept only
        ''' here: one dictionary per row, keyed by its DataRow or by the list item itself, and
        ''' cleared by each SetDataSource. DevExpress gets unbound values through its
        ''' CustomUnboundColumnData event or an unbound expression instead.
        ''' </summary>
        Private ReadOnly _unbound As New Dictionary(Of Object, Dictionary(Of String, Object))
        Private _attached As DataGridView
        Private _layoutLock As Integer
        Private _lastCount As Integer
        Private _prevFocused As Integer = Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Private _activeFilter As String = ""
        Private _findText As String = ""
        ' The RowFilter of a DataView bound as the data source: the grid's filters narrow it further.
        Private _viewFilter As String = ""
        Private _sortLock As Integer

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection

        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event CustomColumnDisplayText As EventHandler(Of CustomColumnDisplayTextEventArgs)
        Public Event FocusedRowChanged As EventHandler(Of FocusedRowChangedEventArgs)
        Public Event RowCountChanged As EventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event ValidatingEditor As BaseContainerValidateEditorEventHandler
        Public Event SelectionChanged As SelectionChangedEventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            SortInfo = New GridColumnSortInfoCollection(Me)
            AddHandler Binding.PositionChanged, AddressOf OnPositionChanged
            AddHandler Binding.ListChanged, AddressOf OnListChanged
        End Sub

#Region "Data source"
        ''' <summary>The list the view shows (a DataView for a DataTable source).</summary>
        Public ReadOnly Property DataSource As Object
            Get
                If Binding.DataSource Is Nothing Then Return Nothing
                Return Binding.List
            End Get
        End Property

        Friend Overrides Sub SetDataSource(dataSource As Object, dataMember As String)
            _unbound.Clear()
            _layoutLock += 1
            Try
                ' Back to the first row first: the new source may have fewer rows than the old position.
                If Binding.Count > 0 Then Binding.Position = 0
                Binding.DataMember = ""
                _viewFilter = If(TryCast(dataSource, DataView)?.RowFilter, "")
                Binding.DataSource = dataSource
                If dataSource IsNot Nothing AndAlso dataMember <> "" Then Binding.DataMember = dataMember
                If Columns.Count = 0 AndAlso dataSource IsNot Nothing Then PopulateColumns()
            Finally
                _layoutLock -= 1
            End Try
            LayoutChanged()
            ApplySort()
            ApplyFilter()
            RaiseDataSourceChanged()
            CheckRowCount()
        End Sub

        Public Overrides Sub RefreshData()
            Binding.ResetBindings(False)
            If _attached IsNot Nothing Then _attached.Invalidate()
            CheckRowCount()
        End Sub

        ''' <summary>Makes one visible column for every field of the source.</summary>
        Public Sub PopulateColumns()
            _layoutLock += 1
            Try
                Columns.Clear()
                For Each pd As PropertyDescriptor In Binding.GetItemProperties(Nothing)
                    If GetType(IList).IsAssignableFrom(pd.PropertyType) Then Continue For
                    Columns.Add(New GridColumn With {.FieldName = pd.Name, .Caption = pd.DisplayName, .Name = "col" & pd.Name, .Visible = True})
                Next
            Finally
                _layoutLock -= 1
            End Try
            LayoutChanged()
        End Sub

        Private Function FindProperty(fieldName As String) As PropertyDescriptor
            If Binding.DataSource Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Return Binding.GetItemProperties(Nothing).Find(fieldName, True)
        End Function

        Private Function IsBound(column As GridColumn) As Boolean
            Return column.UnboundType = UnboundColumnType.Bound AndAlso FindProperty(column.FieldName) IsNot Nothing
        End Function

        Private Shared Function RowKey(item As Object) As Object
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then Return drv.Row
            Return item
        End Function

        Private Sub CheckRowCount()
            If Binding.Count <> _lastCount Then
                _lastCount = Binding.Count
                RaiseEvent RowCountChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            CheckRowCount()
            OnDataChanged()
        End Sub

        Private Sub OnPositionChanged(sender As Object, e As EventArgs)
            Dim now = FocusedRowHandle
            If now = _prevFocused Then Return
            Dim prev = _prevFocused
            _prevFocused = now
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, now))
        End Sub

        ''' <summary>Called when rows change (footers recompute).</summary>
        Protected Overridable Sub OnDataChanged()
        End Sub
#End Region

#Region "Rows"
        ''' <summary>
        ''' Equal to DataRowCount here because this stub makes no group rows; in DevExpress,
        ''' RowCount also counts group rows.
        ''' </summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return Binding.Count
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return Binding.Count
            End Get
        End Property

        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < Binding.Count
        End Function

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return IsValidRowHandle(rowHandle)
        End Function

        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            Return rowHandle < 0 AndAlso rowHandle > Global.DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
        End Function

        Public Function IsNewItemRow(rowHandle As Integer) As Boolean
            Return rowHandle = Global.DevExpress.XtraGrid.GridControl.NewItemRowHandle
        End Function

        Public Property FocusedRowHandle As Integer
            Get
                If Binding.Count = 0 OrElse Binding.Position < 0 Then Return Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
                Return Binding.Position
            End Get
            Set(value As Integer)
                ' Handles outside 0..Count-1 are ignored, so setting InvalidRowHandle leaves the
                ' focus where it was, unlike DevExpress, where that removes the focus.
                If IsValidRowHandle(value) Then Binding.Position = value
            End Set
        End Property

        Public Function GetRow(rowHandle As Integer) As Object
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            Return Binding(rowHandle)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim drv = TryCast(GetRow(rowHandle), DataRowView)
            If drv Is Nothing Then Return Nothing
            Return drv.Row
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(FocusedRowHandle)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        ''' <summary>
        ''' Returns the handle unchanged, that is, the position in the sorted and filtered list,
        ''' whereas DevExpress maps a handle to the row's index in the underlying source. Example: a
        ''' DataTable holds A, B and C at 0, 1 and 2 and is sorted descending, so handle 0 shows C;
        ''' this gives 0, while DevExpress gives 2.
        ''' </summary>
        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            If Not IsValidRowHandle(rowHandle) Then Return -1
            Return rowHandle
        End Function

        Public Function GetFocusedDataSourceRowIndex() As Integer
            Return GetDataSourceRowIndex(FocusedRowHandle)
        End Function

        ''' <summary>
        ''' The same identity mapping in reverse: the index is read as a position in the sorted and
        ''' filtered list, not in the source.
        ''' </summary>
        Public Function GetRowHandle(dataSourceIndex As Integer) As Integer
            If IsValidRowHandle(dataSourceIndex) Then Return dataSourceIndex
            Return Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
        End Function

        Private Shared Function FieldOf(column As Object) As String
            Dim c = TryCast(column, GridColumn)
            If c IsNot Nothing Then Return c.FieldName
            Return Convert.ToString(column)
        End Function

        Private Function ColumnOf(column As Object) As GridColumn
            Dim c = TryCast(column, GridColumn)
            If c IsNot Nothing Then Return c
            Return Columns.ColumnByFieldName(Convert.ToString(column))
        End Function

        ''' <summary>The cell value of a row; column is a GridColumn or a field name.</summary>
        Public Function GetRowCellValue(rowHandle As Integer, column As Object) As Object
            Dim item = GetRow(rowHandle)
            If item Is Nothing Then Return Nothing
            Dim field = FieldOf(column)
            Dim c = ColumnOf(column)
            If c Is Nothing OrElse c.UnboundType = UnboundColumnType.Bound Then
                Dim pd = FindProperty(field)
                If pd IsNot Nothing Then Return pd.GetValue(item)
            End If
            Dim values As Dictionary(Of String, Object) = Nothing
            Dim v As Object = Nothing
            If _unbound.TryGetValue(RowKey(item), values) AndAlso values.TryGetValue(field, v) Then Return v
            Return Nothing
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, column As Object, value As Object)
            Dim item = GetRow(rowHandle)
            If item Is Nothing Then Return
            Dim field = FieldOf(column)
            Dim c = ColumnOf(column)
            Dim pd = If(c Is Nothing OrElse c.UnboundType = UnboundColumnType.Bound, FindProperty(field), Nothing)
            If pd IsNot Nothing Then
                If value Is Nothing Then value = DBNull.Value
                If TypeOf item Is DataRowView Then
                    DirectCast(item, DataRowView).Row(pd.Name) = value
                Else
                    pd.SetValue(item, value)
                End If
            Else
                SetUnbound(item, field, value)
            End If
            If _attached IsNot Nothing AndAlso rowHandle < _attached.RowCount Then _attached.InvalidateRow(rowHandle)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, c, value))
        End Sub

        Private Sub SetUnbound(item As Object, field As String, value As Object)
            Dim key = RowKey(item)
            Dim values As Dictionary(Of String, Object) = Nothing
            If Not _unbound.TryGetValue(key, values) Then
                values = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                _unbound(key) = values
            End If
            values(field) = value
        End Sub

        Public Function GetFocusedRowCellValue(column As Object) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Sub SetFocusedRowCellValue(column As Object, value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As Object) As String
            Dim c = ColumnOf(column)
            Dim v = GetRowCellValue(rowHandle, column)
            If c Is Nothing Then Return If(v Is Nothing OrElse v Is DBNull.Value, "", Convert.ToString(v))
            Return DisplayTextOf(c, v, rowHandle)
        End Function

        Public Function GetFocusedRowCellDisplayText(column As Object) As String
            Return GetRowCellDisplayText(FocusedRowHandle, column)
        End Function

        Public Property FocusedValue As Object
            Get
                If FocusedColumn Is Nothing Then Return Nothing
                Return GetFocusedRowCellValue(FocusedColumn)
            End Get
            Set(value As Object)
                If FocusedColumn IsNot Nothing Then SetFocusedRowCellValue(FocusedColumn, value)
            End Set
        End Property

        Public Sub MoveFirst()
            Binding.MoveFirst()
        End Sub

        Public Sub MoveNext()
            Binding.MoveNext()
        End Sub

        Public Sub MovePrev()
            Binding.MovePrevious()
        End Sub

        Public Sub MoveLast()
            Binding.MoveLast()
        End Sub

        Public Function IsFirstRow() As Boolean
            Return FocusedRowHandle = 0
        End Function

        Public Function IsLastVisibleRow() As Boolean
            Return Binding.Count = 0 OrElse FocusedRowHandle = Binding.Count - 1
        End Function

        Public Sub DeleteRow(rowHandle As Integer)
            If IsValidRowHandle(rowHandle) Then Binding.RemoveAt(rowHandle)
        End Sub

        Public Sub DeleteSelectedRows()
            For Each h In GetSelectedRows().OrderByDescending(Function(x) x)
                DeleteRow(h)
            Next
        End Sub

        Public Sub AddNewRow()
            Binding.AddNew()
        End Sub

        ''' <summary>
        ''' Always reports True, unlike DevExpress, which returns False when the row fails
        ''' validation and is not saved.
        ''' </summary>
        Public Function UpdateCurrentRow() As Boolean
            PostEditor()
            Binding.EndEdit()
            Return True
        End Function

        Public Function PostEditor() As Boolean
            If _attached IsNot Nothing AndAlso _attached.IsCurrentCellInEditMode Then Return _attached.EndEdit()
            Return True
        End Function

        Public Sub CloseEditor()
            PostEditor()
        End Sub

        Public Sub ShowEditor()
            If _attached IsNot Nothing AndAlso _attached.CurrentCell IsNot Nothing Then _attached.BeginEdit(True)
        End Sub

        Public Sub HideEditor()
            If _attached IsNot Nothing Then _attached.CancelEdit()
        End Sub
#End Region

#Region "Selection"
        Public Function GetSelectedRows() As Integer()
            If _attached IsNot Nothing AndAlso _attached.RowCount > 0 Then
                Dim rows = _attached.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index).
                    Union(_attached.SelectedCells.Cast(Of DataGridViewCell)().Select(Function(c) c.RowIndex)).
                    Where(Function(i) i >= 0).Distinct().OrderBy(Function(i) i).ToArray()
                If rows.Length > 0 OrElse MultiSelectOn() Then Return rows
            End If
            If IsValidRowHandle(FocusedRowHandle) Then Return New Integer() {FocusedRowHandle}
            Return New Integer() {}
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Sub SelectRow(rowHandle As Integer)
            If _attached IsNot Nothing AndAlso rowHandle >= 0 AndAlso rowHandle < _attached.RowCount Then _attached.Rows(rowHandle).Selected = True
        End Sub

        Public Sub UnselectRow(rowHandle As Integer)
            If _attached IsNot Nothing AndAlso rowHandle >= 0 AndAlso rowHandle < _attached.RowCount Then _attached.Rows(rowHandle).Selected = False
        End Sub

        Public Sub ClearSelection()
            If _attached IsNot Nothing Then _attached.ClearSelection()
        End Sub

        Public Sub SelectAll()
            If _attached IsNot Nothing Then _attached.SelectAll()
        End Sub

        Protected Overridable Function MultiSelectOn() As Boolean
            Return False
        End Function
#End Region

#Region "Columns and layout"
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ThenBy(Function(c) c.Order).ToList()
            End Get
        End Property

        Public Property FocusedColumn As GridColumn
            Get
                If _attached Is Nothing OrElse _attached.CurrentCell Is Nothing Then
                    Return VisibleColumns.FirstOrDefault()
                End If
                Return TryCast(_attached.Columns(_attached.CurrentCell.ColumnIndex).Tag, GridColumn)
            End Get
            Set(value As GridColumn)
                If _attached Is Nothing OrElse value Is Nothing Then Return
                Dim r = FocusedRowHandle
                If r < 0 OrElse r >= _attached.RowCount Then Return
                For Each dc As DataGridViewColumn In _attached.Columns
                    If dc.Tag Is value Then _attached.CurrentCell = _attached.Rows(r).Cells(dc.Index) : Exit For
                Next
            End Set
        End Property

        Public Sub BeginUpdate()
            _layoutLock += 1
        End Sub

        Public Sub EndUpdate()
            _layoutLock -= 1
            LayoutChanged()
        End Sub

        Public Sub BeginSort()
            _sortLock += 1
        End Sub

        Public Sub EndSort()
            _sortLock -= 1
            ApplySort()
        End Sub

        Public Sub BestFitColumns()
            If _attached IsNot Nothing Then _attached.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        Public Sub SetColumnError(column As GridColumn, errorText As String)
            If _attached Is Nothing OrElse column Is Nothing Then Return
            Dim r = FocusedRowHandle
            If r < 0 OrElse r >= _attached.RowCount Then Return
            For Each dc As DataGridViewColumn In _attached.Columns
                If dc.Tag Is column Then _attached.Rows(r).Cells(dc.Index).ErrorText = If(errorText, "")
            Next
        End Sub

        ''' <summary>
        ''' Keeps the visible columns numbered 0..n-1: the placed column takes its VisibleIndex and
        ''' the columns from there on move one place right. Nothing just renumbers.
        ''' </summary>
        Friend Sub PlaceColumn(placed As GridColumn)
            If Initializing Then Return
            Dim ordered = Columns.Where(Function(c) c.Visible AndAlso c IsNot placed).
                OrderBy(Function(c) c.VisibleIndex).ThenBy(Function(c) c.Order).ToList()
            If placed IsNot Nothing AndAlso placed.Visible Then ordered.Insert(Math.Min(placed.VisibleIndex, ordered.Count), placed)
            For i = 0 To ordered.Count - 1
                ordered(i).SetVisibleIndexRaw(i)
            Next
        End Sub

        Protected Overridable Function ColumnAutoWidth() As Boolean
            Return False
        End Function

        Protected Overridable Function ViewEditable() As Boolean
            Return True
        End Function

        Protected Overridable Sub ApplyOptions(grid As DataGridView)
        End Sub

        Private Function IsColumnEditable(c As GridColumn) As Boolean
            Return ViewEditable() AndAlso c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly
        End Function

        Private Function IsCheckColumn(c As GridColumn, pd As PropertyDescriptor) As Boolean
            If c.ColumnEdit IsNot Nothing AndAlso c.ColumnEdit.GetType().Name.Contains("CheckEdit") Then Return True
            If c.UnboundType = UnboundColumnType.Boolean Then Return True
            Return pd IsNot Nothing AndAlso (pd.PropertyType Is GetType(Boolean) OrElse pd.PropertyType Is GetType(Boolean?))
        End Function

        ''' <summary>Lays the DataGridView columns out again from the GridColumn collection.</summary>
        Friend Sub LayoutChanged()
            If _layoutLock > 0 OrElse Initializing OrElse _attached Is Nothing Then Return
            Dim g = _attached
            _layoutLock += 1
            Try
                ApplyOptions(g)
                g.Columns.Clear()
                For Each c In VisibleColumns
                    Dim pd = If(c.UnboundType = UnboundColumnType.Bound, FindProperty(c.FieldName), Nothing)
                    Dim dc As DataGridViewColumn
                    If IsCheckColumn(c, pd) Then
                        dc = New DataGridViewCheckBoxColumn()
                    Else
                        dc = New DataGridViewTextBoxColumn()
                    End If
                    dc.Name = If(c.Name <> "", c.Name, c.FieldName)
                    dc.HeaderText = c.GetCaption()
                    dc.Width = Math.Max(c.Width, 20)
                    dc.FillWeight = Math.Max(c.Width, 20) / 10.0F
                    If pd IsNot Nothing Then dc.DataPropertyName = pd.Name
                    dc.SortMode = If(pd IsNot Nothing AndAlso Binding.SupportsSorting, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
                    dc.Tag = c
                    g.Columns.Add(dc)
                    Try
                        dc.ReadOnly = Not IsColumnEditable(c) OrElse (pd IsNot Nothing AndAlso pd.IsReadOnly)
                    Catch ex As InvalidOperationException
                    End Try
                Next
                g.AutoSizeColumnsMode = If(ColumnAutoWidth(), DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            Finally
                _layoutLock -= 1
            End Try
            OnDataChanged()
        End Sub

        ''' <summary>
        ''' Sorts only through the list's own sorting, as with a DataView; for a list without it,
        ''' SortInfo is kept but the rows stay in source order, unlike DevExpress, which sorts any
        ''' list itself.
        ''' </summary>
        Friend Sub ApplySort()
            If _sortLock > 0 OrElse Not Binding.SupportsSorting OrElse Binding.DataSource Is Nothing Then Return
            Dim parts As New List(Of String)
            For Each si In SortInfo
                If si.Column Is Nothing OrElse si.SortOrder = ColumnSortOrder.None Then Continue For
                Dim pd = FindProperty(si.Column.FieldName)
                If pd Is Nothing Then Continue For
                parts.Add("[" & pd.Name & "]" & If(si.SortOrder = ColumnSortOrder.Descending, " DESC", " ASC"))
            Next
            Try
                If parts.Count > 0 Then Binding.Sort = String.Join(", ", parts)
            Catch ex As ArgumentException
            End Try
        End Sub

        Friend Function GetSortOrder(column As GridColumn) As ColumnSortOrder
            For Each si In SortInfo
                If si.Column Is column Then Return si.SortOrder
            Next
            Return ColumnSortOrder.None
        End Function

        Friend Sub SetSortOrder(column As GridColumn, order As ColumnSortOrder)
            _sortLock += 1
            For i = SortInfo.Count - 1 To 0 Step -1
                If SortInfo(i).Column Is column Then SortInfo.RemoveAt(i)
            Next
            If order <> ColumnSortOrder.None Then SortInfo.Add(New GridColumnSortInfo(column, order))
            _sortLock -= 1
            ApplySort()
        End Sub

        ''' <summary>
        ''' Writes only each column's Name, FieldName, VisibleIndex and Width in this stub's own
        ''' small schema; DevExpress saves the whole view layout in another format, so layout files
        ''' do not carry over between the two.
        ''' </summary>
        Public Overrides Sub SaveLayoutToXml(xmlFile As String)
            Dim doc As New XElement("Layout",
                Columns.Select(Function(c) New XElement("Column",
                    New XAttribute("Name", c.Name), New XAttribute("FieldName", c.FieldName),
                    New XAttribute("VisibleIndex", c.VisibleIndex), New XAttribute("Width", c.Width))))
            doc.Save(xmlFile)
        End Sub

        Public Overrides Sub RestoreLayoutFromXml(xmlFile As String)
            Dim doc = XElement.Load(xmlFile)
            BeginUpdate()
            Try
                For Each e In doc.Elements("Column")
                    Dim name = CStr(e.Attribute("Name"))
                    Dim c = If(String.IsNullOrEmpty(name), Nothing, Columns.ColumnByName(name))
                    If c Is Nothing Then c = Columns.ColumnByFieldName(CStr(e.Attribute("FieldName")))
                    If c Is Nothing Then Continue For
                    c.VisibleIndex = CInt(e.Attribute("VisibleIndex"))
                    c.Width = CInt(e.Attribute("Width"))
                Next
            Finally
                EndUpdate()
            End Try
        End Sub
#End Region

#Region "Filter and find panel"
        ''' <summary>
        ''' The text goes straight into the list's filter as a DataColumn expression, unlike
        ''' DevExpress, which parses its own criteria language; a string written for one may fail or
        ''' mean something else in the other.
        ''' </summary>
        Public Property ActiveFilterString As String
            Get
                Return _activeFilter
            End Get
            Set(value As String)
                _activeFilter = If(value, "")
                ApplyFilter()
            End Set
        End Property

        Public Sub ShowFindPanel()
            If GridControl Is Nothing Then Return
            GridControl.FindBox.Visible = True
            GridControl.FindBox.Focus()
        End Sub

        Public Sub HideFindPanel()
            If GridControl Is Nothing Then Return
            GridControl.FindBox.Visible = False
            GridControl.FindBox.Text = ""
        End Sub

        Public ReadOnly Property IsFindPanelVisible As Boolean
            Get
                Return GridControl IsNot Nothing AndAlso GridControl.FindBox.Visible
            End Get
        End Property

        Private Sub OnFindTextChanged(sender As Object, e As EventArgs)
            _findText = DirectCast(sender, TextBox).Text.Trim()
            ApplyFilter()
        End Sub

        ''' <summary>
        ''' Filters only lists that support filtering, such as a DataView; for other lists, the
        ''' active filter and the find text are ignored, while DevExpress filters any list itself.
        ''' </summary>
        Private Sub ApplyFilter()
            If Binding.DataSource Is Nothing OrElse Not Binding.SupportsFiltering Then Return
            Dim parts As New List(Of String)
            If _viewFilter <> "" Then parts.Add("(" & _viewFilter & ")")
            If _activeFilter <> "" Then parts.Add("(" & _activeFilter & ")")
            If _findText <> "" Then
                Dim esc = _findText.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]")
                Dim ors = VisibleColumns.Where(Function(c) IsBound(c)).
                    Select(Function(c) "CONVERT([" & c.FieldName & "], 'System.String') LIKE '%" & esc & "%'").ToList()
                If ors.Count > 0 Then parts.Add("(" & String.Join(" OR ", ors) & ")")
            End If
            Try
                Binding.Filter = If(parts.Count = 0, Nothing, String.Join(" AND ", parts))
            Catch ex As Exception
                Binding.RemoveFilter()
            End Try
            CheckRowCount()
        End Sub
#End Region

#Region "Display text and styles"
        ''' <summary>A value as the column shows it (DisplayFormat, then CustomColumnDisplayText).</summary>
        Private Function DisplayTextOf(c As GridColumn, value As Object, rowHandle As Integer) As String
            ' A lookup column shows the display member of its value.
            Dim text = If(TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase, c.ColumnEdit.GetDisplayText(value), FormatValue(c.DisplayFormat, value))
            ' ListSourceRowIndex here is the row's position in the sorted, filtered list, not its
            ' index in the source as in DevExpress (see GetDataSourceRowIndex).
            Dim args As New CustomColumnDisplayTextEventArgs(c, value, text, GetDataSourceRowIndex(rowHandle))
            RaiseEvent CustomColumnDisplayText(Me, args)
            Return If(args.DisplayText, "")
        End Function

        Friend Shared Function FormatValue(format As FormatInfo, value As Object) As String
            Return format.GetDisplayText(value)
        End Function

        ''' <summary>Gives the cell its colours; GridView adds its RowStyle and RowCellStyle events.</summary>
        Protected Overridable Sub ApplyCellStyle(rowHandle As Integer, column As GridColumn, value As Object, style As DataGridViewCellStyle)
            ApplyAppearance(column.AppearanceCell, style)
        End Sub

        Protected Shared Sub ApplyAppearance(appearance As AppearanceObject, style As DataGridViewCellStyle)
            If appearance Is Nothing Then Return
            If Not appearance.BackColor.IsEmpty Then style.BackColor = appearance.BackColor
            If Not appearance.ForeColor.IsEmpty Then style.ForeColor = appearance.ForeColor
            If appearance.Options.UseFont AndAlso appearance.Font IsNot Nothing Then style.Font = appearance.Font
        End Sub

        Protected Overridable Sub OnRowCellClick(e As DataGridViewCellMouseEventArgs, column As GridColumn)
        End Sub
#End Region

#Region "DataGridView wiring"
        Friend Overrides Sub AttachGrid()
            Dim g = GridControl.Grid
            If _attached Is g Then Return
            _attached = g
            AddHandler g.CellFormatting, AddressOf OnGridCellFormatting
            AddHandler g.CellValueNeeded, AddressOf OnGridCellValueNeeded
            AddHandler g.CellValuePushed, AddressOf OnGridCellValuePushed
            AddHandler g.CellValueChanged, AddressOf OnGridCellValueChanged
            AddHandler g.CurrentCellDirtyStateChanged, AddressOf OnGridDirtyStateChanged
            AddHandler g.CellBeginEdit, AddressOf OnGridCellBeginEdit
            AddHandler g.CellValidating, AddressOf OnGridCellValidating
            AddHandler g.CellMouseClick, AddressOf OnGridCellMouseClick
            AddHandler g.CellPainting, AddressOf OnGridCellPainting
            AddHandler g.SelectionChanged, AddressOf OnGridSelectionChanged
            AddHandler g.DataError, AddressOf OnGridDataError
            AddHandler g.DoubleClick, AddressOf OnGridDoubleClick
            AddHandler g.Click, AddressOf OnGridClick
            AddHandler g.KeyDown, AddressOf OnGridKeyDown
            AddHandler GridControl.FindBox.TextChanged, AddressOf OnFindTextChanged
            g.DataSource = Binding
            LayoutChanged()
        End Sub

        Friend Overrides Sub DetachGrid()
            Dim g = _attached
            If g Is Nothing Then Return
            RemoveHandler g.CellFormatting, AddressOf OnGridCellFormatting
            RemoveHandler g.CellValueNeeded, AddressOf OnGridCellValueNeeded
            RemoveHandler g.CellValuePushed, AddressOf OnGridCellValuePushed
            RemoveHandler g.CellValueChanged, AddressOf OnGridCellValueChanged
            RemoveHandler g.CurrentCellDirtyStateChanged, AddressOf OnGridDirtyStateChanged
            RemoveHandler g.CellBeginEdit, AddressOf OnGridCellBeginEdit
            RemoveHandler g.CellValidating, AddressOf OnGridCellValidating
            RemoveHandler g.CellMouseClick, AddressOf OnGridCellMouseClick
            RemoveHandler g.CellPainting, AddressOf OnGridCellPainting
            RemoveHandler g.SelectionChanged, AddressOf OnGridSelectionChanged
            RemoveHandler g.DataError, AddressOf OnGridDataError
            RemoveHandler g.DoubleClick, AddressOf OnGridDoubleClick
            RemoveHandler g.Click, AddressOf OnGridClick
            RemoveHandler g.KeyDown, AddressOf OnGridKeyDown
            If GridControl IsNot Nothing Then RemoveHandler GridControl.FindBox.TextChanged, AddressOf OnFindTextChanged
            _attached = Nothing
        End Sub

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            PlaceColumn(Nothing)
            LayoutChanged()
        End Sub

        Private Function GridColumnAt(columnIndex As Integer) As GridColumn
            If _attached Is Nothing OrElse columnIndex < 0 OrElse columnIndex >= _attached.Columns.Count Then Return Nothing
            Return TryCast(_attached.Columns(columnIndex).Tag, GridColumn)
        End Function

        Private Sub OnGridCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 Then Return
            Dim c = GridColumnAt(e.ColumnIndex)
            If c Is Nothing Then Return
            Dim value = e.Value
            If TypeOf _attached.Columns(e.ColumnIndex) IsNot DataGridViewCheckBoxColumn Then
                Dim text = DisplayTextOf(c, value, e.RowIndex)
                If text <> If(value Is Nothing OrElse value Is DBNull.Value, "", Convert.ToString(value)) Then
                    e.Value = text
                    e.FormattingApplied = True
                End If
            End If
            ApplyCellStyle(e.RowIndex, c, value, e.CellStyle)
        End Sub

        Private Sub OnGridCellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim c = GridColumnAt(e.ColumnIndex)
            If c IsNot Nothing Then e.Value = GetRowCellValue(e.RowIndex, c)
        End Sub

        Private Sub OnGridCellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim c = GridColumnAt(e.ColumnIndex)
            Dim item = GetRow(e.RowIndex)
            If c IsNot Nothing AndAlso item IsNot Nothing Then SetUnbound(item, c.FieldName, e.Value)
        End Sub

        Private Sub OnGridCellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            Dim c = GridColumnAt(e.ColumnIndex)
            If c Is Nothing Then Return
            Dim drv = TryCast(GetRow(e.RowIndex), DataRowView)
            If drv IsNot Nothing AndAlso drv.IsEdit Then drv.EndEdit()
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(e.RowIndex, c, GetRowCellValue(e.RowIndex, c)))
        End Sub

        Private Sub OnGridDirtyStateChanged(sender As Object, e As EventArgs)
            If _attached.IsCurrentCellDirty AndAlso TypeOf _attached.CurrentCell Is DataGridViewCheckBoxCell Then
                _attached.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End Sub

        Private Sub OnGridCellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim args As New CancelEventArgs()
            RaiseEvent ShowingEditor(Me, args)
            If args.Cancel Then e.Cancel = True
        End Sub

        Private Sub OnGridCellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs)
            If Not _attached.IsCurrentCellInEditMode Then Return
            Dim args As New DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs(e.FormattedValue)
            RaiseEvent ValidatingEditor(Me, args)
            If Not args.Valid Then
                e.Cancel = True
                _attached.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = If(args.ErrorText, "")
            Else
                _attached.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ""
            End If
        End Sub

        Private Sub OnGridCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 Then Return
            Dim c = GridColumnAt(e.ColumnIndex)
            If c Is Nothing Then Return
            OnRowCellClick(e, c)
            If c.ColumnEdit Is Nothing Then Return
            c.ColumnEdit.RaiseClick(Me, EventArgs.Empty)
            Dim be = EllipsisEdit(c)
            ' A ButtonClick is raised when the click lands in the rightmost 18 pixels where the
            ' button is drawn, or anywhere in the cell when the text editor is hidden. It always
            ' reports the editor's first button, unlike DevExpress, which reports the button
            ' actually pressed.
            If be IsNot Nothing AndAlso (be.TextEditStyle = TextEditStyles.HideTextEditor OrElse e.X >= _attached.Columns(e.ColumnIndex).Width - EllipsisWidth) Then
                be.RaiseButtonClick(Me, New ButtonPressedEventArgs(If(be.Buttons.Count > 0, be.Buttons(0), Nothing)))
            End If
        End Sub

        Private Const EllipsisWidth As Integer = 18

        ''' <summary>The column's button editor, when it is a plain ButtonEdit (its cells show a "..." button).</summary>
        Private Shared Function EllipsisEdit(c As GridColumn) As RepositoryItemButtonEdit
            If c.ColumnEdit Is Nothing OrElse c.ColumnEdit.GetType() IsNot GetType(RepositoryItemButtonEdit) Then Return Nothing
            Return DirectCast(c.ColumnEdit, RepositoryItemButtonEdit)
        End Function

        Private Sub OnGridCellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim c = GridColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse EllipsisEdit(c) Is Nothing Then Return
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            Dim r As New Rectangle(e.CellBounds.Right - EllipsisWidth - 1, e.CellBounds.Top + 1, EllipsisWidth, e.CellBounds.Height - 3)
            ControlPaint.DrawButton(e.Graphics, r, ButtonState.Normal)
            TextRenderer.DrawText(e.Graphics, "...", _attached.Font, r, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            e.Handled = True
        End Sub

        Private Sub OnGridSelectionChanged(sender As Object, e As EventArgs)
            ' Every change is reported as Refresh with InvalidRowHandle, unlike DevExpress, which
            ' reports Add or Remove and the row concerned when one row's selection changes.
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs())
        End Sub

        Private Sub OnGridDataError(sender As Object, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        Private Sub OnGridDoubleClick(sender As Object, e As EventArgs)
            RaiseDoubleClick()
        End Sub

        Private Sub OnGridClick(sender As Object, e As EventArgs)
            RaiseClick()
        End Sub

        Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
            RaiseKeyDown(e)
        End Sub
#End Region

#Region "Print and export"
        ''' <summary>Captions and display texts of the visible columns, row by row.</summary>
        Friend Function GetTextRows() As List(Of String())
            Dim cols = VisibleColumns
            Dim rows As New List(Of String()) From {cols.Select(Function(c) c.GetCaption()).ToArray()}
            For r = 0 To RowCount - 1
                Dim h = r
                rows.Add(cols.Select(Function(c) GetRowCellDisplayText(h, c)).ToArray())
            Next
            Return rows
        End Function

        Friend Sub ExportText(filePath As String, html As Boolean)
            Dim sb As New StringBuilder()
            Dim rows = GetTextRows()
            If html Then
                sb.AppendLine("<html><body><table border=""1"">")
                For Each r In rows
                    sb.Append("<tr>")
                    For Each cell In r
                        sb.Append("<td>").Append(System.Net.WebUtility.HtmlEncode(cell)).Append("</td>")
                    Next
                    sb.AppendLine("</tr>")
                Next
                sb.AppendLine("</table></body></html>")
            Else
                For Each r In rows
                    sb.AppendLine(String.Join(vbTab, r.Select(Function(s) s.Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " "))))
                Next
            End If
            File.WriteAllText(filePath, sb.ToString(), Encoding.UTF8)
        End Sub

        ''' <summary>
        ''' Prints the caption row and the display-text rows in Arial 8. The columns are equal in
        ''' width, each a share of the margin width (650 split over 4 columns gives 162 each), and
        ''' pages break by height only. DevExpress instead prints the view as drawn through its
        ''' printing system.
        ''' </summary>
        Private Function MakePrintDocument() As System.Drawing.Printing.PrintDocument
            Dim rows = GetTextRows()
            Dim doc As New System.Drawing.Printing.PrintDocument()
            Dim nextRow = 0
            AddHandler doc.BeginPrint, Sub(s, e) nextRow = 0
            AddHandler doc.PrintPage,
                Sub(s, e)
                    Using f As New Font("Arial", 8)
                        Dim y = e.MarginBounds.Top
                        Dim colWidth = e.MarginBounds.Width \ Math.Max(1, rows(0).Length)
                        While nextRow < rows.Count AndAlso y + f.Height <= e.MarginBounds.Bottom
                            For i = 0 To rows(nextRow).Length - 1
                                e.Graphics.DrawString(rows(nextRow)(i), f, Brushes.Black, New RectangleF(e.MarginBounds.Left + i * colWidth, y, colWidth, f.Height))
                            Next
                            y += f.Height + 2
                            nextRow += 1
                        End While
                        e.HasMorePages = nextRow < rows.Count
                    End Using
                End Sub
            Return doc
        End Function

        Public Overrides Sub ShowPrintPreview()
            GridPrintPreview.Show(If(ViewCaption <> "", ViewCaption, Name), GetTextRows())
        End Sub

        Public Overrides Sub Print()
            MakePrintDocument().Print()
        End Sub
#End Region

    End Class

End Namespace
