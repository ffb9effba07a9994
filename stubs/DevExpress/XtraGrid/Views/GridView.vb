' Stand-in for the DevExpress WinForms suite (XtraGrid GridView), written from the program's callers.
' GridView adds the grid's options, row and cell style events, cell clicks and footer totals to the
' ColumnView, which shows the rows in the GridControl's DataGridView.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Enum GroupFooterShowMode
        Hidden
        VisibleIfExpanded
        VisibleAlways
    End Enum

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
        Public Property HighPriority As Boolean
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object, displayText As String, appearance As AppearanceObject)
            Me.RowHandle = rowHandle : Me.Column = column : Me.CellValue = cellValue : Me.DisplayText = displayText : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property DisplayText As String
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Class RowCellClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(button As MouseButtons, clicks As Integer, x As Integer, y As Integer, rowHandle As Integer, column As GridColumn, cellValue As Object)
            MyBase.New(button, clicks, x, y, 0)
            Me.RowHandle = rowHandle : Me.Column = column : Me.CellValue = cellValue
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property Handled As Boolean
    End Class

#Region "Options"
    Public Class GridOptionsView
        Friend Owner As GridView
        Private _columnAutoWidth As Boolean = True
        Private _showFooter As Boolean
        Public Property ColumnAutoWidth As Boolean
            Get
                Return _columnAutoWidth
            End Get
            Set(value As Boolean)
                _columnAutoWidth = value : Owner?.OptionsChanged()
            End Set
        End Property
        Public Property ShowFooter As Boolean
            Get
                Return _showFooter
            End Get
            Set(value As Boolean)
                _showFooter = value : Owner?.OptionsChanged()
            End Set
        End Property
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowViewCaption As Boolean
        Public Property RowAutoHeight As Boolean
        Public Property ShowPreview As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded
    End Class

    Public Class GridOptionsBehavior
        Friend Owner As GridView
        Private _editable As Boolean = True
        Private _readOnly As Boolean
        Private _allowDeleteRows As DefaultBoolean = DefaultBoolean.Default
        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(value As Boolean)
                _editable = value : Owner?.OptionsChanged()
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : Owner?.OptionsChanged()
            End Set
        End Property
        Public Property AllowDeleteRows As DefaultBoolean
            Get
                Return _allowDeleteRows
            End Get
            Set(value As DefaultBoolean)
                _allowDeleteRows = value : Owner?.OptionsChanged()
            End Set
        End Property
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AutoExpandAllGroups As Boolean
    End Class

    Public Class GridOptionsSelection
        Friend Owner As GridView
        Private _multiSelect As Boolean
        Public Property MultiSelect As Boolean
            Get
                Return _multiSelect
            End Get
            Set(value As Boolean)
                _multiSelect = value : Owner?.OptionsChanged()
            End Set
        End Property
        Public Property MultiSelectMode As GridMultiSelectMode = GridMultiSelectMode.RowSelect
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property CheckBoxSelectorColumnWidth As Integer
        Public Property ShowCheckBoxSelectorInColumnHeader As DefaultBoolean = DefaultBoolean.Default
        Public Property ResetSelectionClickOutsideCheckboxSelector As Boolean
    End Class

    Public Class GridOptionsFind
        Friend Owner As GridView
        Private _alwaysVisible As Boolean
        Public Property AlwaysVisible As Boolean
            Get
                Return _alwaysVisible
            End Get
            Set(value As Boolean)
                _alwaysVisible = value : Owner?.OptionsChanged()
            End Set
        End Property
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowGroup As Boolean = True
    End Class

    Public Class GridOptionsMenu
        Public Property EnableFooterMenu As Boolean = True
    End Class

    Public Class GridOptionsPrint
        Public Property AutoWidth As Boolean = True
        Public Property PrintPreview As Boolean
    End Class

    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
    End Class

    Public Class GridOptionsEditForm
        Public Property EditFormColumnCount As Integer = 3
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property FooterPanel As New AppearanceObject()
    End Class
#End Region

    Public Class GridView
        Inherits ColumnView

        Public Sub New()
            OptionsView = New GridOptionsView With {.Owner = Me}
            OptionsBehavior = New GridOptionsBehavior With {.Owner = Me}
            OptionsSelection = New GridOptionsSelection With {.Owner = Me}
            OptionsFind = New GridOptionsFind With {.Owner = Me}
        End Sub

        Public Sub New(gridControl As GridControl)
            Me.New()
            Me.GridControl = gridControl
        End Sub

        Public ReadOnly Property OptionsView As GridOptionsView
        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As GridOptionsSelection
        Public ReadOnly Property OptionsFind As GridOptionsFind
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization()
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu()
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint()
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter()
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation()
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm()
        Public ReadOnly Property Appearance As New GridViewAppearances()
        Public ReadOnly Property GroupSummary As New GridGroupSummaryItemCollection()
        Public Property GroupPanelText As String = ""
        Public Property NewItemRowText As String = ""
        Public Property PreviewFieldName As String = ""
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property HorzScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Public Property ShowButtonMode As ShowButtonModeEnum = ShowButtonModeEnum.Default
        Public Property CustomizationFormBounds As Rectangle

        Public Event RowStyle As EventHandler(Of RowStyleEventArgs)
        Public Event RowCellStyle As EventHandler(Of RowCellStyleEventArgs)
        Public Event RowCellClick As EventHandler(Of RowCellClickEventArgs)

        Friend Sub OptionsChanged()
            LayoutChanged()
        End Sub

        ''' <summary>
        ''' Empty in this stub, so no group row changes state; in DevExpress this expands every
        ''' group row of the view.
        ''' </summary>
        Public Sub ExpandAllGroups()
        End Sub

        ''' <summary>
        ''' Empty in this stub, so no group row changes state; in DevExpress this collapses every
        ''' group row of the view.
        ''' </summary>
        Public Sub CollapseAllGroups()
        End Sub

        Protected Overrides Function ColumnAutoWidth() As Boolean
            Return OptionsView.ColumnAutoWidth
        End Function

        Protected Overrides Function ViewEditable() As Boolean
            Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly
        End Function

        Protected Overrides Function MultiSelectOn() As Boolean
            Return OptionsSelection.MultiSelect
        End Function

        Protected Overrides Sub ApplyOptions(grid As DataGridView)
            grid.MultiSelect = OptionsSelection.MultiSelect
            grid.AllowUserToDeleteRows = ViewEditable() AndAlso OptionsBehavior.AllowDeleteRows = DefaultBoolean.True
            If OptionsFind.AlwaysVisible Then GridControl.FindBox.Visible = True
            GridControl.Footer.Visible = OptionsView.ShowFooter
        End Sub

        Protected Overrides Sub ApplyCellStyle(rowHandle As Integer, column As GridColumn, value As Object, style As DataGridViewCellStyle)
            MyBase.ApplyCellStyle(rowHandle, column, value, style)
            ' RowStyle is raised again for every cell here, not once per row as in DevExpress, and
            ' HighPriority is never read, so the cell appearance from RowCellStyle is always
            ' applied after the row's.
            Dim rowArgs As New RowStyleEventArgs(rowHandle, New AppearanceObject())
            RaiseEvent RowStyle(Me, rowArgs)
            ApplyAppearance(rowArgs.Appearance, style)
            Dim cellArgs As New RowCellStyleEventArgs(rowHandle, column, value, Convert.ToString(value), New AppearanceObject())
            RaiseEvent RowCellStyle(Me, cellArgs)
            ApplyAppearance(cellArgs.Appearance, style)
        End Sub

        Protected Overrides Sub OnRowCellClick(e As DataGridViewCellMouseEventArgs, column As GridColumn)
            RaiseEvent RowCellClick(Me, New RowCellClickEventArgs(e.Button, e.Clicks, e.X, e.Y, e.RowIndex, column, GetRowCellValue(e.RowIndex, column)))
        End Sub

        ''' <summary>Footer totals of the columns' summary items, shown under the rows.</summary>
        Protected Overrides Sub OnDataChanged()
            If GridControl Is Nothing OrElse Not OptionsView.ShowFooter OrElse GridControl.MainView IsNot Me Then Return
            Dim parts As New List(Of String)
            For Each c In VisibleColumns
                For Each s In c.Summary
                    ' Custom summaries are skipped here and get no value, whereas DevExpress
                    ' computes them through the view's CustomSummaryCalculate event.
                    If s.SummaryType = SummaryItemType.None OrElse s.SummaryType = SummaryItemType.Custom Then Continue For
                    Dim field = If(String.IsNullOrEmpty(s.FieldName), c.FieldName, s.FieldName)
                    Dim value = ComputeSummary(s.SummaryType, field)
                    Dim text = s.GetDisplayText(value)
                    If String.IsNullOrEmpty(s.DisplayFormat) Then text = c.GetCaption() & ": " & text
                    parts.Add(text)
                Next
            Next
            ' All totals go into one footer text, separated by five spaces, rather than each under
            ' its own column as DevExpress draws them.
            GridControl.Footer.Text = String.Join("     ", parts)
        End Sub

        Private Function ComputeSummary(type As SummaryItemType, field As String) As Object
            If type = SummaryItemType.Count Then Return RowCount
            Dim values As New List(Of Decimal)
            For r = 0 To RowCount - 1
                Dim v = GetRowCellValue(r, field)
                ' Only numeric cells count here, so Min and Max over dates or text give Nothing,
                ' while DevExpress compares such values too.
                If v Is Nothing OrElse v Is DBNull.Value OrElse Not IsNumeric(v) Then Continue For
                values.Add(Convert.ToDecimal(v))
            Next
            Select Case type
                Case SummaryItemType.Sum : Return values.Sum()
                Case SummaryItemType.Average : Return If(values.Count = 0, 0D, values.Average())
                Case SummaryItemType.Min : Return If(values.Count = 0, CObj(Nothing), values.Min())
                Case SummaryItemType.Max : Return If(values.Count = 0, CObj(Nothing), values.Max())
            End Select
            Return Nothing
        End Function
    End Class

End Namespace
