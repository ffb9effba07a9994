Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace Global.LORVAVEX.MINETRA.WinForms

    ''' <summary>
    ''' Captura tabular de los documentos de un libro: una tabla con los renglones del libro que
    ''' cumplen PredefinedFilter, donde se agregan, cambian y borran renglones. Update los guarda.
    ''' </summary>
    ''' <remarks>
    ''' Asignar BookId (mayor que 0) carga el libro y sus renglones; cambiar después
    ''' PredefinedFilter los vuelve a cargar con la nueva condición. Al empezar un renglón nuevo se
    ''' lanza Lorvavex_AddNewRow y, al terminarlo, Lorvavex_NewRowCommited.
    ''' </remarks>
    Public Class TabularBookXtraUserControl
        Inherits XtraUserControl

        Public Event Lorvavex_AddNewRow As EventHandler
        Public Event Lorvavex_NewRowCommited As EventHandler

        ''' <summary>
        ''' Panel de la vista de los renglones.
        ''' </summary>
        Public ReadOnly Property HeaderViewPanelControl As PanelControl
        Private WithEvents HeaderGrid As DataGridView

        Private _bookId As Integer
        Private _addingRow As Boolean

        Public Sub New()
            HeaderViewPanelControl = New PanelControl With {.Dock = DockStyle.Fill}
            HeaderGrid = New DataGridView With {
                .Dock = DockStyle.Fill,
                .AllowUserToAddRows = True,
                .AllowUserToDeleteRows = True,
                .BackgroundColor = SystemColors.Window}
            HeaderViewPanelControl.Controls.Add(HeaderGrid)
            Controls.Add(HeaderViewPanelControl)
        End Sub

        ''' <summary>
        ''' El libro que se muestra.
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property Book As CLS_BookInfo

        ''' <summary>
        ''' Los renglones del libro que se editan.
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property BookDataset As CLS_BookDataset

        ''' <summary>
        ''' Campos que se muestran, en su orden; sin campos se muestran todas las columnas.
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property HeaderFields As CLS_Template_Field_Collection

        Private _predefinedFilter As String

        ''' <summary>
        ''' Condición sobre la tabla del libro que eligen los renglones ("OperacionId = 5"); con el
        ''' libro ya cargado, asignarla vuelve a cargar los renglones.
        ''' </summary>
        Public Property PredefinedFilter As String
            Get
                Return _predefinedFilter
            End Get
            Set(ByVal value As String)
                _predefinedFilter = value
                If _bookId > 0 Then LoadBook()
            End Set
        End Property

        Public Property TemplateId As Integer

        ''' <summary>
        ''' Id del libro; al asignar uno mayor que 0 se cargan el libro y sus renglones.
        ''' </summary>
        Public Property BookId As Integer
            Get
                Return _bookId
            End Get
            Set(ByVal value As Integer)
                _bookId = value
                If value > 0 Then LoadBook()
            End Set
        End Property

        Private Sub LoadBook()
            Book = New CLS_Book().GetBook(_bookId)
            If Book Is Nothing Then Throw New ArgumentException(String.Format("No existe el libro {0}.", _bookId))
            If TemplateId = 0 Then TemplateId = Book.TemplateId
            BookDataset = New CLS_BookDataset(Book.Name, PredefinedFilter)
            HeaderGrid.DataSource = BookDataset.HeaderTable
            If HeaderFields IsNot Nothing AndAlso HeaderFields.Count > 0 Then
                For Each column As DataGridViewColumn In HeaderGrid.Columns
                    Dim field As CLS_Template_Fields = HeaderFields.FirstOrDefault(Function(f) f IsNot Nothing AndAlso String.Equals(f.FieldName, column.DataPropertyName, StringComparison.OrdinalIgnoreCase))
                    column.Visible = field IsNot Nothing
                    If field IsNot Nothing Then
                        column.HeaderText = field.Description
                        column.DisplayIndex = HeaderFields.IndexOf(field)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Termina la edición en curso y guarda los cambios en la tabla del libro.
        ''' </summary>
        Public Shadows Sub Update()
            If BookDataset Is Nothing Then Return
            HeaderGrid.EndEdit()
            If BindingContext IsNot Nothing AndAlso BookDataset.HeaderTable IsNot Nothing Then
                ' Sitting on its new row, the grid keeps an empty row of its own; it is not saved.
                Dim manager As BindingManagerBase = BindingContext(BookDataset.HeaderTable)
                Dim current As DataRowView = If(manager.Position >= 0, TryCast(manager.Current, DataRowView), Nothing)
                If current IsNot Nothing AndAlso current.IsNew AndAlso
                   BookDataset.HeaderTable.Columns.Cast(Of DataColumn)().All(Function(c) c.AutoIncrement OrElse IsDBNull(current(c.Ordinal))) Then
                    manager.CancelCurrentEdit()
                Else
                    manager.EndCurrentEdit()
                End If
            End If
            BookDataset.Update()
        End Sub

        Private Sub HeaderGrid_UserAddedRow(ByVal sender As Object, ByVal e As DataGridViewRowEventArgs) Handles HeaderGrid.UserAddedRow
            _addingRow = True
            RaiseEvent Lorvavex_AddNewRow(Me, EventArgs.Empty)
        End Sub

        Private Sub HeaderGrid_RowValidated(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles HeaderGrid.RowValidated
            If _addingRow Then
                _addingRow = False
                RaiseEvent Lorvavex_NewRowCommited(Me, EventArgs.Empty)
            End If
        End Sub

    End Class

End Namespace
