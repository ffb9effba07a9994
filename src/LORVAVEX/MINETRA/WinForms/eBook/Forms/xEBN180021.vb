' Notes window for one document. On load it reads the rows of EBOOK_NOTES that match the header
' table name and document number, oldest first, and shows them read-only. SaveNote inserts the
' memo text as a new row stamped with the current time and the user's login. Each query opens its
' own connection using the connection string from a new CLS_Book. Accept and Cancel only close the
' window; the caller decides whether to call SaveNote.
Imports DevExpress.XtraEditors
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.WinForms.eBook.Forms

    ''' <summary>
    ''' Notas de un documento de libro (tabla EBOOK_NOTES): muestra las notas guardadas del
    ''' documento y captura una nueva, que SaveNote guarda.
    ''' </summary>
    ''' <remarks>
    ''' El documento se identifica por la tabla de encabezados de su libro y su número (Num_Doc).
    ''' Aceptar cierra la ventana con OK sin guardar; quien la abrió llama SaveNote.
    ''' </remarks>
    Public Class xEBN180021
        Inherits XtraForm

        ''' <summary>
        ''' Set once at construction; together with Num_Doc it keys every note that is read or
        ''' written. Num_Doc stays writable, so changing it before SaveNote files the note under
        ''' another document, while the grid still shows the notes loaded for the first.
        ''' </summary>
        Private ReadOnly _headerTableName As String

        Friend WithEvents NotesGridView As DataGridView
        Friend WithEvents NoteMemoEdit As MemoEdit
        Friend WithEvents AcceptSimpleButton As SimpleButton
        Friend WithEvents CancelSimpleButton As SimpleButton

        ''' <summary>
        ''' Número del documento al que se agrega la nota.
        ''' </summary>
        Public Property Num_Doc As Integer

        Public Sub New(ByVal HeaderTableName As String, ByVal NumDoc As Integer)
            _headerTableName = HeaderTableName
            Num_Doc = NumDoc
            Text = String.Format("Notas del documento {0}", NumDoc)
            Name = "xEBN180021"
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(520, 380)
            ' The grid is read-only and cannot add or delete rows, so existing notes cannot be
            ' edited here; new ones are only appended through SaveNote.
            NotesGridView = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
            NoteMemoEdit = New MemoEdit With {.Dock = DockStyle.Bottom, .Height = 100}
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
            CancelSimpleButton = New SimpleButton With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
            ' Accept closes with OK but does not save. AcceptButton also maps Enter on the form to
            ' it.
            AcceptSimpleButton = New SimpleButton With {.Text = "Aceptar", .DialogResult = DialogResult.OK}
            buttons.Controls.AddRange(New Control() {CancelSimpleButton, AcceptSimpleButton})
            Controls.Add(NotesGridView)
            Controls.Add(NoteMemoEdit)
            Controls.Add(buttons)
            AcceptButton = AcceptSimpleButton
            CancelButton = CancelSimpleButton
        End Sub

        Private Shared ReadOnly Property ConnectionString As String
            Get
                ' Each read creates a new CLS_Book just to obtain its connection string.
                Return New CoreFoundation.eBook.BusinessLayer.CLS_Book().ConnectionString
            End Get
        End Property

        Private Sub xEBN180021_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Try
                ' Fill opens and closes a closed connection by itself, so no Open call is needed
                ' for the load.
                Using cn As New NpgsqlConnection(ConnectionString)
                    ' The parameters keep the table name and number out of the SQL text. Rows come
                    ' back oldest first by Fecha.
                    Using da As New NpgsqlDataAdapter("SELECT Fecha, Usuario, Nota FROM EBOOK_NOTES WHERE HeaderTableName = @HeaderTableName AND NumDoc = @NumDoc ORDER BY Fecha", cn)
                        da.SelectCommand.Parameters.AddWithValue("HeaderTableName", _headerTableName)
                        da.SelectCommand.Parameters.AddWithValue("NumDoc", Num_Doc)
                        Dim notes As New DataTable()
                        da.Fill(notes)
                        NotesGridView.DataSource = notes
                    End Using
                End Using
            Catch ex As Exception
                ' A failed load only shows a message; the window still opens, with an empty grid.
                MessageBox.Show(String.Format("Ocurrió un error al cargar las notas: {0}", ex.Message), Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        ''' <summary>
        ''' Guarda la nota capturada para el documento Num_Doc; una nota vacía no se guarda.
        ''' </summary>
        Public Sub SaveNote()
            ' Text made only of whitespace trims to empty and is skipped, so blank notes are never
            ' stored. The text that is stored is the trimmed version.
            If String.IsNullOrEmpty(NoteMemoEdit.Text.Trim()) Then Return
            Using cn As New NpgsqlConnection(ConnectionString)
                ' ExecuteNonQuery needs an open connection, unlike the adapter in the load. Errors
                ' here are not caught and reach the caller.
                cn.Open()
                Using cmd As New NpgsqlCommand("INSERT INTO EBOOK_NOTES (HeaderTableName, NumDoc, Fecha, Usuario, Nota) VALUES (@HeaderTableName, @NumDoc, @Fecha, @Usuario, @Nota)", cn)
                    cmd.Parameters.AddWithValue("HeaderTableName", _headerTableName)
                    cmd.Parameters.AddWithValue("NumDoc", Num_Doc)
                    ' Now is this machine's local clock, not the database server's time.
                    cmd.Parameters.AddWithValue("Fecha", Now)
                    ' When no user is logged in, the note is stored with an empty user name rather
                    ' than null.
                    cmd.Parameters.AddWithValue("Usuario", If(PROCNASA.GLOBAL.gUsuario Is Nothing, String.Empty, PROCNASA.GLOBAL.gUsuario.Login))
                    cmd.Parameters.AddWithValue("Nota", NoteMemoEdit.Text.Trim())
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
