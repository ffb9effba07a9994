' Stand-in for the DevExpress WinForms suite (XtraGrid columns), written from the program's callers.
' A GridColumn describes one column of a view; the view turns the visible ones into DataGridView columns.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    Public Enum AutoFilterCondition
        [Default]
        [Like]
        Equals
        Contains
        BeginsWith
    End Enum

    Public Class OptionsColumn
        Friend Owner As GridColumn
        Private _allowEdit As Boolean = True
        Private _readOnly As Boolean
        Public Property AllowEdit As Boolean
            Get
                Return _allowEdit
            End Get
            Set(value As Boolean)
                _allowEdit = value : Owner?.Changed()
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : Owner?.Changed()
            End Set
        End Property
        ''' <summary>
        ''' AllowFocus, AllowGroup, AllowSort, FixedWidth and TabStop are only stored here, and the
        ''' view never reads them, unlike DevExpress. For example, a bound column with AllowSort set
        ''' to False can still be sorted by a header click whenever the BindingSource supports
        ''' sorting.
        ''' </summary>
        Public Property AllowFocus As Boolean = True
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property FixedWidth As Boolean
        Public Property TabStop As Boolean = True
    End Class

    ''' <summary>
    ''' These filter options are only stored. The stub has no auto-filter row, so neither the
    ''' condition nor ImmediateUpdateAutoFilter changes how rows are filtered.
    ''' </summary>
    Public Class OptionsColumnFilter
        Public Property AutoFilterCondition As AutoFilterCondition
        Public Property ImmediateUpdateAutoFilter As Boolean = True
    End Class

    Public Class OptionsColumnEditForm
        Public Property Visible As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridColumn
        Inherits Component

        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _columnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Friend Order As Integer
        Friend View As ColumnView

        Public Sub New()
            OptionsColumn = New OptionsColumn With {.Owner = Me}
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object

        Friend Sub Changed()
            If View IsNot Nothing Then View.LayoutChanged()
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "") : Changed()
            End Set
        End Property

        ''' <summary>Header text: the caption, or the field name when no caption is set.</summary>
        Public Function GetCaption() As String
            Return If(String.IsNullOrEmpty(_caption), _fieldName, _caption)
        End Function

        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                _visibleIndex = If(value, Integer.MaxValue \ 2, -1)
                If View IsNot Nothing Then View.PlaceColumn(Me)
                Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = If(value < 0, -1, value)
                If View IsNot Nothing Then View.PlaceColumn(Me)
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : Changed()
            End Set
        End Property

        ''' <summary>Sets the position without moving the other columns (the view renumbers them).</summary>
        Friend Sub SetVisibleIndexRaw(value As Integer)
            _visibleIndex = value
        End Sub

        ''' <summary>
        ''' MinWidth and MaxWidth are not enforced, unlike DevExpress. The view gives the
        ''' DataGridView column this column's Width with a fixed floor of 20, whatever MinWidth or
        ''' MaxWidth hold.
        ''' </summary>
        Public Property MinWidth As Integer = 20
        Public Property MaxWidth As Integer

        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As DevExpress.XtraEditors.Repository.RepositoryItem)
                _columnEdit = value : Changed()
            End Set
        End Property

        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property GroupFormat As New FormatInfo()
        Public Property GroupInterval As ColumnGroupInterval = ColumnGroupInterval.Default
        Public ReadOnly Property OptionsColumn As OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter()
        Public ReadOnly Property OptionsEditForm As New OptionsColumnEditForm()
        Public ReadOnly Property AppearanceCell As New AppearanceObject()
        ''' <summary>
        ''' AppearanceHeader is only stored. The view styles cells from AppearanceCell but leaves
        ''' headers in the DataGridView's default look, unlike DevExpress, which applies header
        ''' appearance.
        ''' </summary>
        Public ReadOnly Property AppearanceHeader As New AppearanceObject()
        Public Property ShowButtonMode As ShowButtonModeEnum = ShowButtonModeEnum.Default
        Public Property UnboundType As UnboundColumnType = UnboundColumnType.Bound
        Public ReadOnly Property Summary As New GridColumnSummaryItemCollection()

        ''' <summary>The column's first footer summary item (made on first use).</summary>
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                If Summary.Count = 0 Then Summary.Add(New GridColumnSummaryItem())
                Return Summary(0)
            End Get
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                If View Is Nothing Then Return ColumnSortOrder.None
                Return View.GetSortOrder(Me)
            End Get
            Set(value As ColumnSortOrder)
                If View IsNot Nothing Then View.SetSortOrder(Me, value)
            End Set
        End Property

        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                If View Is Nothing Then Return -1
                Return View.Columns.IndexOf(Me)
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return GetCaption()
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        Private ReadOnly _view As ColumnView
        Private _counter As Integer

        Public Sub New(view As ColumnView)
            _view = view
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            _counter += 1
            item.Order = _counter
            item.View = _view
            MyBase.InsertItem(index, item)
            _view.PlaceColumn(item)
            _view.LayoutChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me.Items(index).View = Nothing
            MyBase.RemoveItem(index)
            _view.PlaceColumn(Nothing)
            _view.LayoutChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me.Items
                c.View = Nothing
            Next
            MyBase.ClearItems()
            _view.LayoutChanged()
        End Sub

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        ''' <summary>Adds a visible column bound to the field.</summary>
        Public Overloads Function AddField(fieldName As String) As GridColumn
            Dim c As New GridColumn With {.FieldName = fieldName, .Name = "col" & fieldName}
            Add(c)
            Return c
        End Function

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            For Each c In Me.Items
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public Function ColumnByName(columnName As String) As GridColumn
            For Each c In Me.Items
                If String.Equals(c.Name, columnName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property
    End Class

    Public Class GridColumnSortInfo
        Public Sub New()
        End Sub
        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column : Me.SortOrder = sortOrder
        End Sub
        Public Property Column As GridColumn
        Public Property SortOrder As ColumnSortOrder
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSortInfo)

        Private ReadOnly _view As ColumnView

        Public Sub New(view As ColumnView)
            _view = view
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSortInfo)
            MyBase.InsertItem(index, item)
            _view.ApplySort()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _view.ApplySort()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _view.ApplySort()
        End Sub

        Public Sub AddRange(items As GridColumnSortInfo())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace
