Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.WinForms.eBook.Controls

Namespace Global.LORVAVEX.MINETRA.WinForms.eBook

    ''' <summary>
    ''' Captura de un documento de libro: muestra el encabezado del documento con los campos de la
    ''' plantilla del libro y, cuando el libro tiene detalle, sus renglones; lo guarda.
    ''' </summary>
    ''' <remarks>
    ''' Antes de mostrarla se asignan BookId y, para un documento existente, DocumentNumber (su
    ''' HDRId); con OnlyOneDocument se carga sólo ese documento, o uno nuevo cuando DocumentNumber
    ''' es 0. Los ParameterValues ("@OPERACIONID") dan el valor inicial de la columna del mismo
    ''' nombre de un documento nuevo. Guardar cierra la ventana con OK.
    ''' </remarks>
    Public Class xEBC110014
        Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

        Public Property BookId As Integer
        Public Property TemplateId As Integer
        Public Property DocumentNumber As Integer
        Public Property OnlyOneDocument As Boolean

        ''' <summary>
        ''' Valores iniciales de un documento nuevo, por nombre de columna con "@" (mayúsculas).
        ''' </summary>
        Public ReadOnly Property ParameterValues As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Property Book As CLS_BookInfo
        Public Property BookDataset As CLS_BookDataset
        Public Property objDocumentUI As CLS_DocumentUI
        ''' <summary>
        ''' El documento (encabezado y detalle) cuando se captura uno solo de un libro con detalle.
        ''' </summary>
        Public Property Document As CLS_Book_Document

        Protected DetailGrid As DataGridView

        Protected HeaderXtraUserControl As BookHeaderXtraUserControl
        Protected WithEvents SaveBarButtonItem As BarButtonItem
        Protected WithEvents CloseBarButtonItem As BarButtonItem

        Public Sub New()
            MyBase.New()
            Name = "xEBC110014"
            SaveBarButtonItem = New BarButtonItem With {.Caption = "Guardar", .Name = "SaveBarButtonItem"}
            CloseBarButtonItem = New BarButtonItem With {.Caption = "Cerrar", .Name = "CloseBarButtonItem"}
            RibbonControl.Items.AddRange(New BarItem() {SaveBarButtonItem, CloseBarButtonItem})
            Dim group As New RibbonPageGroup With {.Text = "Documento", .Name = "DocumentRibbonPageGroup"}
            group.ItemLinks.Add(SaveBarButtonItem)
            group.ItemLinks.Add(CloseBarButtonItem)
            Dim page As New RibbonPage With {.Text = "Documento", .Name = "DocumentRibbonPage"}
            page.Groups.Add(group)
            RibbonControl.Pages.Add(page)
        End Sub

        Private Sub xEBC110014_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Try
                FormNameBarStaticItem.Caption = Name
                If BookId <= 0 Then Return
                Book = New CLS_Book().GetBook(BookId)
                If Book Is Nothing Then Throw New ArgumentException(String.Format("No existe el libro {0}.", BookId))
                Text = If(String.IsNullOrEmpty(Book.Description), Book.Name, Book.Description)

                Dim filter As String = String.Empty
                If OnlyOneDocument Then filter = String.Format("{0} = {1}", CLS_Book_Document.KeyColumn, DocumentNumber)
                BookDataset = New CLS_BookDataset(Book.Name, filter)
                If BookDataset.HeaderTable.Rows.Count = 0 Then
                    Dim row As DataRow = BookDataset.HeaderTable.NewRow()
                    For Each entry As KeyValuePair(Of String, Object) In ParameterValues
                        Dim column As String = entry.Key.TrimStart("@"c)
                        If BookDataset.HeaderTable.Columns.Contains(column) Then row(column) = If(entry.Value, DBNull.Value)
                    Next
                    BookDataset.HeaderTable.Rows.Add(row)
                End If

                If OnlyOneDocument AndAlso Not String.IsNullOrEmpty(Book.DetailTableName) Then
                    Document = New CLS_Book_Document(Book)
                    Document.SetNumDocto(DocumentNumber)
                    Document.dtEnc = BookDataset.HeaderTable
                End If

                CreateControls()
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió un error al cargar el documento: {0}", ex.Message), Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        ''' <summary>
        ''' Crea el encabezado del documento en el área de la ventana. Las pantallas de cada libro
        ''' lo extienden para cambiar sus campos.
        ''' </summary>
        Protected Overridable Sub CreateControls()
            HeaderXtraUserControl = New BookHeaderXtraUserControl With {.Dock = DockStyle.Fill, .TemplateId = TemplateId}
            HeaderXtraUserControl.Book = Book
            HeaderXtraUserControl.BookDataset = BookDataset
            HeaderXtraUserControl.ProgramMessageStaticBarItem = ProgramMessageBarStaticItem
            HeaderXtraUserControl.LoadControls()
            ClientPanel.Controls.Add(HeaderXtraUserControl)
            If Document IsNot Nothing Then
                DetailGrid = New DataGridView With {.Name = "DetailGrid", .Dock = DockStyle.Bottom, .Height = ClientPanel.Height \ 2, .DataSource = Document.dtDet}
                ' El número de cada renglón y el del documento los da la base al guardar.
                AddHandler DetailGrid.DataBindingComplete, Sub() DetailGrid.Columns.Cast(Of DataGridViewColumn)().
                    Where(Function(c) Document.dtDet.Columns(c.DataPropertyName).AutoIncrement OrElse c.DataPropertyName.Equals(CLS_Book_Document.KeyColumn, StringComparison.OrdinalIgnoreCase)).
                    ToList().ForEach(Sub(c) c.Visible = False)
                ClientPanel.Controls.Add(DetailGrid)
            End If
            objDocumentUI = HeaderXtraUserControl.objDocumentUI
            objDocumentUI.SetDocumentNumber(BookDataset.HeaderTable)
        End Sub

        Private Sub SaveBarButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveBarButtonItem.ItemClick
            If HeaderXtraUserControl Is Nothing OrElse Not HeaderXtraUserControl.DataIsValid() Then Return
            Try
                If Document Is Nothing Then
                    HeaderXtraUserControl.Save()
                Else
                    HeaderXtraUserControl.BookBindingSource.EndEdit()
                    If DetailGrid IsNot Nothing Then DetailGrid.EndEdit()
                    Document.Save()
                End If
                DialogResult = DialogResult.OK
                Close()
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió un error al guardar el documento: {0}", ex.Message), Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        Private Sub CloseBarButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CloseBarButtonItem.ItemClick
            Close()
        End Sub

    End Class

End Namespace
