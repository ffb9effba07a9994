' Stand-in for the DevExpress WinForms suite (XtraGrid), written from the program's callers.
' GridControl is a plain Windows Forms control holding a DataGridView; its main view binds the
' DataGridView to the DataSource (DataTable, DataView, list or BindingSource) and lays out the columns.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Public Enum ColumnGroupInterval
        [Default]
        Value
        [Date]
        DateMonth
        DateYear
        DateRange
        Alphabetical
        DisplayText
    End Enum

    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1
        Public Const AutoFilterRowHandle As Integer = Integer.MinValue + 2

        Friend ReadOnly Grid As New DataGridView()
        Friend ReadOnly FindBox As New TextBox()
        Friend ReadOnly Footer As New Label()
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _mainView As BaseView
        Private _initializing As Boolean

        Public Event DataSourceChanged As EventHandler

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.AutoGenerateColumns = False
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.AllowUserToResizeRows = False
            Grid.RowHeadersWidth = 24
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grid.MultiSelect = False
            Grid.BackgroundColor = SystemColors.Window
            Grid.VirtualMode = True
            FindBox.Dock = DockStyle.Top
            FindBox.Visible = False
            Footer.Dock = DockStyle.Bottom
            Footer.Visible = False
            Footer.Height = 20
            Footer.TextAlign = ContentAlignment.MiddleRight
            Controls.Add(Grid)
            Controls.Add(FindBox)
            Controls.Add(Footer)
            AddHandler Grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Grid.Click, Sub(s, e) OnClick(e)
            AddHandler Grid.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Grid.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler Grid.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler Grid.MouseUp, Sub(s, e) OnMouseUp(e)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                BindMainView()
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                BindMainView()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                If _mainView Is value Then Return
                If _mainView IsNot Nothing Then _mainView.DetachGrid()
                _mainView = value
                If value IsNot Nothing Then
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    value.SetGridControl(Me)
                    value.AttachGrid()
                    If _dataSource IsNot Nothing Then BindMainView()
                End If
            End Set
        End Property

        Public ReadOnly Property DefaultView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        ''' <summary>
        ''' Always the main view in this stub, unlike DevExpress, where a focused detail view is
        ''' returned in master-detail layouts.
        ''' </summary>
        Public ReadOnly Property FocusedView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection()
        Public ReadOnly Property LevelTree As New GridLevelNode()
        Public ReadOnly Property RepositoryItems As New DevExpress.XtraEditors.Repository.RepositoryItemCollection()
        Public Property MenuManager As Object

        Private Sub BindMainView()
            If _initializing OrElse _mainView Is Nothing Then Return
            _mainView.SetDataSource(_dataSource, _dataMember)
        End Sub

        ''' <summary>Re-reads the bound data (rows added or changed in the source).</summary>
        Public Sub RefreshDataSource()
            If _mainView IsNot Nothing Then _mainView.RefreshData()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            If _dataSource IsNot Nothing Then BindMainView()
        End Sub

        ''' <summary>
        ''' Opens a modal window that shows the rows as monospaced text in a read-only box, unlike
        ''' DevExpress, which shows a print preview of the grid as it is drawn.
        ''' </summary>
        Public Sub ShowPrintPreview()
            If _mainView IsNot Nothing Then _mainView.ShowPrintPreview()
        End Sub

        Public Sub Print()
            If _mainView IsNot Nothing Then _mainView.Print()
        End Sub

        ''' <summary>Writes the visible rows as tab-separated text (a plain file Excel opens).</summary>
        Public Sub ExportToXls(filePath As String, Optional options As Object = Nothing)
            ' Writes UTF-8 tab-separated text, with captions first and then the display texts of
            ' the visible rows, to whatever path is given, whereas DevExpress writes a real Excel
            ' file; options is ignored, and nothing is written unless the main view is a
            ' ColumnView.
            Dim v = TryCast(_mainView, ColumnView)
            If v IsNot Nothing Then v.ExportText(filePath, False)
        End Sub

        ''' <summary>Writes the visible rows as a plain HTML table.</summary>
        Public Sub ExportToHtml(filePath As String, Optional options As Object = Nothing)
            ' options is ignored here; the result is a bare bordered table of captions and display
            ' texts, unlike DevExpress, whose HTML export carries the view's appearance.
            Dim v = TryCast(_mainView, ColumnView)
            If v IsNot Nothing Then v.ExportText(filePath, True)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _mainView IsNot Nothing Then _mainView.DetachGrid()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>The print preview window: the rows as aligned text in a read-only text box (no printer needed).</summary>
    Friend Module GridPrintPreview

        Public Function ToText(rows As List(Of String())) As String
            If rows.Count = 0 Then Return ""
            Dim n = rows.Max(Function(r) r.Length)
            Dim widths(n - 1) As Integer
            For Each r In rows
                For i = 0 To r.Length - 1
                    widths(i) = Math.Min(40, Math.Max(widths(i), If(r(i), "").Length))
                Next
            Next
            Dim sb As New System.Text.StringBuilder()
            For Each r In rows
                Dim cells = r.Select(Function(s, i) Left(If(s, "").Replace(vbCr, " ").Replace(vbLf, " "), widths(i)).PadRight(widths(i)))
                sb.AppendLine(String.Join("  ", cells).TrimEnd())
            Next
            Return sb.ToString()
        End Function

        Public Sub Show(title As String, rows As List(Of String()))
            Using f As New Form With {.Text = title, .Size = New Size(900, 600), .StartPosition = FormStartPosition.CenterParent}
                f.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False,
                                                 .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9),
                                                 .Text = ToText(rows)})
                f.ShowDialog()
            End Using
        End Sub
    End Module

    Public Class ViewRepositoryCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseView)

        Public Sub AddRange(views As BaseView())
            For Each v In views
                If Not Contains(v) Then Add(v)
            Next
        End Sub
    End Class

    Public Class GridLevelNode
        Public Property RelationName As String = ""
        Public Property LevelTemplate As BaseView
        Public ReadOnly Property Nodes As New GridLevelNodeCollection()
    End Class

    Public Class GridLevelNodeCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridLevelNode)

        Public Sub AddRange(nodes As GridLevelNode())
            For Each n In nodes
                Add(n)
            Next
        End Sub
    End Class

#Region "Summaries"
    Public Class GridSummaryItem
        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat
        End Sub

        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object

        ''' <summary>The text the footer shows for the value.</summary>
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing Then Return ""
            If String.IsNullOrEmpty(DisplayFormat) Then Return Convert.ToString(value)
            Try
                If DisplayFormat.Contains("{") Then Return String.Format(DisplayFormat, value)
                Return String.Format("{0:" & DisplayFormat & "}", value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType)
            Me.SummaryType = summaryType
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
        End Sub

        Public Property ShowInGroupColumnFooter As GridColumn
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSummaryItem)

        Public Sub AddRange(items As GridSummaryItem())
            For Each i In items
                Add(CType(i, GridColumnSummaryItem))
            Next
        End Sub

        Public Overloads Function Add(summaryType As SummaryItemType) As GridColumnSummaryItem
            Dim item As New GridColumnSummaryItem(summaryType)
            Add(item)
            Return item
        End Function
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridSummaryItem)

        Public Sub AddRange(items As GridSummaryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class
#End Region

End Namespace
