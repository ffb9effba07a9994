Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace Global.LORVAVEX.MINETRA.WinForms.eBook.Controls

    ''' <summary>
    ''' Encabezado de un documento de libro: un campo de captura por cada campo de la plantilla,
    ''' enlazado al primer renglón de BookDataset.HeaderTable.
    ''' </summary>
    ''' <remarks>
    ''' Se asignan BookId (o Book) y BookDataset y luego LoadControls crea los campos. Sin Fields
    ''' se toman los campos de la plantilla (TemplateId, o la del libro) y, si no tiene, todas las
    ''' columnas del encabezado. Save termina la edición y guarda el encabezado.
    ''' </remarks>
    Public Class BookHeaderXtraUserControl
        Inherits XtraUserControl

        Private _bookId As Integer
        Private ReadOnly FieldsPanel As FlowLayoutPanel

        Public Sub New()
            FieldsPanel = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
            Controls.Add(FieldsPanel)
        End Sub

        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property Book As CLS_BookInfo

        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property BookDataset As CLS_BookDataset

        ''' <summary>
        ''' Origen de datos al que se enlazan los campos (el encabezado del documento).
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property BookBindingSource As BindingSource

        ''' <summary>
        ''' Campos del encabezado, en el orden en que se muestran.
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property Fields As CLS_Template_Field_Collection

        ''' <summary>
        ''' Controles que la pantalla agrega después de los campos de la plantilla.
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property ComplementaryTemplateControls As List(Of Control)

        ''' <summary>
        ''' Páginas de la pantalla que muestran el documento.
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property Pages As List(Of Control)

        ''' <summary>
        ''' Ventana de notas del documento.
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property frmNotes As Forms.xEBN180021

        ''' <summary>
        ''' Los campos creados por LoadControls.
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property objDocumentUI As CLS_DocumentUI

        ''' <summary>
        ''' Elemento de la barra de estado donde se muestran los mensajes.
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Property ProgramMessageStaticBarItem As DevExpress.XtraBars.BarStaticItem

        Public Property PredefinedFilter As String = String.Empty

        Public Property TemplateId As Integer

        ''' <summary>
        ''' Id del libro; al asignar uno mayor que 0 se lee su definición.
        ''' </summary>
        Public Property BookId As Integer
            Get
                Return _bookId
            End Get
            Set(ByVal value As Integer)
                _bookId = value
                If value > 0 Then
                    Book = New CLS_Book().GetBook(value)
                    If Book Is Nothing Then Throw New ArgumentException(String.Format("No existe el libro {0}.", value))
                End If
            End Set
        End Property

        Private Sub ShowMessage(ByVal Message As String)
            If ProgramMessageStaticBarItem IsNot Nothing Then ProgramMessageStaticBarItem.Caption = Message
        End Sub

        ''' <summary>
        ''' Crea los campos del encabezado y los enlaza al documento. Sin BookDataset, se cargan
        ''' los documentos del libro que cumplen PredefinedFilter.
        ''' </summary>
        Public Sub LoadControls()
            If BookDataset Is Nothing Then
                If Book Is Nothing Then Throw New InvalidOperationException("No se ha indicado el libro del documento.")
                BookDataset = New CLS_BookDataset(Book.Name, PredefinedFilter)
            End If
            If Book Is Nothing Then Book = BookDataset.Book
            If TemplateId = 0 AndAlso Book IsNot Nothing Then TemplateId = Book.TemplateId
            If Fields Is Nothing OrElse Fields.Count = 0 Then
                Fields = CLS_Template_Field_Collection.GetTemplateFields(TemplateId, BookDataset.HeaderTable)
            End If

            BookBindingSource = New BindingSource With {.DataSource = BookDataset.HeaderTable}
            objDocumentUI = New CLS_DocumentUI(BookBindingSource)

            FieldsPanel.SuspendLayout()
            FieldsPanel.Controls.Clear()
            For Each field As CLS_Template_Fields In Fields
                If field Is Nothing OrElse Not BookDataset.HeaderTable.Columns.Contains(field.FieldName) Then Continue For
                Dim column As DataColumn = BookDataset.HeaderTable.Columns(field.FieldName)
                Dim caption As String = If(String.IsNullOrEmpty(field.Description), field.FieldName, field.Description)
                Dim control As CTRL_CAMPO
                If CLS_DocumentUI.IsNumeric(column.DataType) Then
                    control = New CTRL_NUMERO(column.ColumnName, caption)
                Else
                    control = New CTRL_CAMPO(column.ColumnName, caption)
                End If
                control.txtField.Properties.ReadOnly = column.AutoIncrement OrElse column.ReadOnly
                control.Bind(BookBindingSource)
                FieldsPanel.Controls.Add(control)
                objDocumentUI.HeaderControls.Add(column.ColumnName, control)
            Next
            If ComplementaryTemplateControls IsNot Nothing Then
                For Each extra As Control In ComplementaryTemplateControls
                    FieldsPanel.Controls.Add(extra)
                Next
            End If
            FieldsPanel.ResumeLayout()
            ShowMessage(String.Empty)
        End Sub

        ''' <summary>
        ''' Verdadero cuando hay encabezado que guardar; si no, lo dice.
        ''' </summary>
        Public Function DataIsValid() As Boolean
            If BookDataset Is Nothing OrElse BookDataset.HeaderTable Is Nothing OrElse BookDataset.HeaderTable.Rows.Count = 0 Then
                ShowMessage("No hay información del documento.")
                Return False
            End If
            Return True
        End Function

        ''' <summary>
        ''' Termina la captura y guarda el encabezado en la tabla del libro.
        ''' </summary>
        Public Sub Save()
            If BookDataset Is Nothing Then Return
            If BookBindingSource IsNot Nothing Then BookBindingSource.EndEdit()
            BookDataset.Update()
            ShowMessage("Documento guardado.")
        End Sub

    End Class

End Namespace
