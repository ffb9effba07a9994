' Stand-in for the DevExpress WinForms suite (XtraVerticalGrid), written from the program's callers.
' VGridControl shows the first record of its DataSource one field per line (caption, value) in a
' DataGridView, following its EditorRow collection.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraVerticalGrid.Rows

Namespace DevExpress.XtraVerticalGrid

    Public Class VGridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _grid As New DataGridView()
        Private _dataSource As Object

        Public Sub New()
            _grid.Dock = DockStyle.Fill
            _grid.AllowUserToAddRows = False
            _grid.AllowUserToDeleteRows = False
            ' Every cell is read-only here, whereas DevExpress lets the user edit rows whose
            ' ReadOnly is False.
            _grid.ReadOnly = True
            _grid.RowHeadersVisible = False
            _grid.ColumnHeadersVisible = False
            _grid.BackgroundColor = SystemColors.Window
            _grid.Columns.Add("Caption", "")
            _grid.Columns.Add("Value", "")
            _grid.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Controls.Add(_grid)
        End Sub

        Public ReadOnly Property Rows As New VGridRows()
        Public ReadOnly Property RepositoryItems As New DevExpress.XtraEditors.Repository.RepositoryItemCollection()

        Public Property RecordWidth As Integer
            Get
                Return _grid.Columns(1).Width
            End Get
            Set(value As Integer)
                _grid.Columns(1).Width = value
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                FillRows()
            End Set
        End Property

        ''' <summary>Caption and display text of each row for the first record of the source.</summary>
        Private Function GetLines() As List(Of String())
            Dim lines As New List(Of String())
            Dim bs As New BindingSource With {.DataSource = _dataSource}
            Dim item = If(_dataSource IsNot Nothing AndAlso bs.Count > 0, bs(0), Nothing)
            Dim props = If(_dataSource IsNot Nothing, bs.GetItemProperties(Nothing), Nothing)
            ' Rows with Visible set to False are listed too, and Height and RowEdit go unused,
            ' whereas DevExpress hides such rows and sizes and edits each row by those settings.
            For Each r In Rows.OfType(Of EditorRow)()
                Dim pd = If(props IsNot Nothing, props.Find(r.Properties.FieldName, True), Nothing)
                Dim v = If(item IsNot Nothing AndAlso pd IsNot Nothing, pd.GetValue(item), Nothing)
                lines.Add(New String() {If(r.Properties.Caption <> "", r.Properties.Caption, r.Properties.FieldName), r.Properties.Format.GetDisplayText(v)})
            Next
            Return lines
        End Function

        Private Sub FillRows()
            _grid.Rows.Clear()
            For Each l In GetLines()
                _grid.Rows.Add(l(0), l(1))
            Next
        End Sub

        Public Sub ShowPrintPreview()
            Global.DevExpress.XtraGrid.GridPrintPreview.Show(Name, GetLines())
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            FillRows()
        End Sub
    End Class

    Public Class VGridRows
        Inherits System.Collections.ObjectModel.Collection(Of BaseRow)
        Public Sub AddRange(rows As BaseRow())
            For Each r In rows
                Add(r)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraVerticalGrid.Rows

    Public MustInherit Class BaseRow
        Inherits Component
        Public Property Name As String = ""
        Public Property Height As Integer
        Public Property Visible As Boolean = True
    End Class

    Public Class RowProperties
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property [ReadOnly] As Boolean
        Public Property RowEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public ReadOnly Property Format As New FormatInfo()
    End Class

    Public Class EditorRow
        Inherits BaseRow
        Public ReadOnly Property Properties As New RowProperties()
    End Class

End Namespace
