' Dialog form that lets a user pick an Excel template file and store it as an attachment of a
' print template record. The constructor receives the template info. Load copies its description
' and report name into the text boxes. The location box's button opens a file picker that fills
' the path, and the load button reads that file and saves both the attachment and the template. A
' shared CanEvent flag stops either handler from starting while the other is busy, and the form
' closes with DialogResult OK once both saves succeed.
Imports System.IO
Imports System.Windows.Forms
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.ExtensibleFramework.Service
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasBusinessLogic

Public Class xFEC710111
    Private Const CargaArchivoMessage As String = "Espere mientras se carga la plantilla..."
    ''' <summary>
    ''' Area key used together with the template Id to look up the template's attachment.
    ''' </summary>
    Private Const KeyFileAttachArea As String = "CLS_PrintTemplateInfo"
    Private mFileAttachInfo As CLS_FileAttachInfo
    Private mPrintTemplateInfo As CLS_PrintTemplateInfo
    Private mPrintTemplateBal As CLS_PrintTemplateBAL
    ''' <summary>
    ''' Cleared while a handler runs and restored in each Finally, so clicks that arrive during
    ''' Application.DoEvents are ignored.
    ''' </summary>
    Private CanEvent As Boolean = True

    Public Sub New(TemplateInfo As CLS_PrintTemplateInfo)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        mPrintTemplateInfo = TemplateInfo
    End Sub

    Private Sub xFEC710111_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The boxes are filled only when a template was passed in; with Nothing they keep their
        ' designer values.
        If mPrintTemplateInfo IsNot Nothing Then
            txtDescripcion.Text = mPrintTemplateInfo.Descripcion
            TxtUbicacion.Text = mPrintTemplateInfo.ReportName
            FormNameBarStaticItem.Caption = Me.Name
        End If
    End Sub

    ''' <summary>
    ''' Opens the file picker through the parameterless btnCargar_Click overload, under the same
    ''' guard and wait cursor as the load button.
    ''' </summary>
    Private Sub ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TxtUbicacion.ButtonClick
        Dim OpenDialog As OpenFileDialog
        Dim Accion As String

        If CanEvent Then
            Try
                CanEvent = False
                Cursor = Cursors.WaitCursor
                btnCargar_Click()
            Catch ex As Exception
                MessageBox.Show("Error:" & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                Cursor = Cursors.Default
                CanEvent = True
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Saves the template, fetches its attachment, reads the selected file into memory, checks its
    ''' size, asks before overwriting, then stores the attachment and saves the template again.
    ''' </summary>
    Private Sub btnCargar_Click(sender As Object, e As EventArgs) Handles btnCargar.Click
        Dim fs As FileStream
        Dim f As FileInfo
        Dim b() As Byte
        Dim ls As String = String.Empty
        Dim ListOfUsers As List(Of CLS_UserInfo)

        If CanEvent Then
            Try
                If TxtUbicacion.Text.Trim() <> String.Empty Then
                    CanEvent = False
                    Cursor = Cursors.WaitCursor
                    LabelControl2.Text = CargaArchivoMessage
                    LabelControl2.Visible = True
                    ' DoEvents lets the label and cursor repaint before the blocking saves and
                    ' file read begin.
                    Application.DoEvents()
                    mPrintTemplateBal = New CLS_PrintTemplateBAL
                    ' The template is saved first so the returned Id can key the attachment
                    ' lookup; the Id is written back so the second save updates the same record.
                    mPrintTemplateInfo.Id = mPrintTemplateBal.Save(mPrintTemplateInfo)
                    Dim mFileAttachBal As New CLS_FileAttach
                    ' If this returns Nothing, the code shows the attachment error warning and
                    ' does nothing else.
                    mFileAttachInfo = mFileAttachBal.GetFileAttach(KeyFileAttachArea, mPrintTemplateInfo.Id, False)
                    If (mFileAttachInfo IsNot Nothing) Then

                        f = New FileInfo(TxtUbicacion.Text.Trim())
                        If f.Exists Then
                            fs = New FileStream(f.FullName, FileMode.Open, FileAccess.Read)
                            ' An upper bound of Length - 1 gives exactly Length bytes; a 10-byte
                            ' file gives indices 0 to 9.
                            ReDim b(CInt(fs.Length) - 1)

                            fs.Read(b, 0, fs.Length)
                            ' 3145728 is 3 × 1024 × 1024 bytes. A file of exactly that size is
                            ' accepted, and one byte more is rejected.
                            If fs.Length > 3145728 Then 'Maximo 3MB
                                fs.Close()
                                MessageBox.Show("El archivo adjunto debe ser menor a 3MB.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return
                            Else
                                mFileAttachInfo.FileName = f.Name
                                mFileAttachInfo.FileData = b
                                mFileAttachInfo.ContentType = f.Extension
                                fs.Close()
                                ' An Id above zero means a stored attachment already exists, so
                                ' the user must confirm the replacement. Answering No returns
                                ' before any save, and Finally still resets the label, cursor and
                                ' flag.
                                If mFileAttachInfo.Id > 0 Then
                                    If Not (MessageBox.Show("La Plantilla ya existe, desea reemplazarla?", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                                        Return
                                    End If
                                End If
                                Try
                                    mFileAttachBal.Save(mFileAttachInfo)
                                    ' Once the file is stored, the template is marked as an Excel
                                    ' template file, and both name fields take the attachment's
                                    ' file name before the template is saved again.
                                    mPrintTemplateInfo.ReportType = EnuReportType.Excel.TemplateFile
                                    mPrintTemplateInfo.ReportName = mFileAttachInfo.FileName
                                    mPrintTemplateInfo.Report = mFileAttachInfo.FileName
                                    mPrintTemplateBal.Save(mPrintTemplateInfo)
                                    MessageBox.Show("Plantilla guardada.", "Configuración", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Me.DialogResult = Windows.Forms.DialogResult.OK
                                    Me.Close()
                                Catch ex As Exception
                                    MessageBox.Show(ex.Message)
                                End Try
                            End If
                        Else
                            MessageBox.Show("No se encontró el archivo selecionado.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    Else
                        MessageBox.Show("Existe un error al crear el anexo.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Else
                    MessageBox.Show("Seleccione ubicación de la plantilla.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Catch ex As Exception
                MessageBox.Show("ERROR:" & ex.Message)
            Finally
                LabelControl2.Visible = False
                Application.DoEvents()
                Cursor = Cursors.Default
                CanEvent = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Overload with no parameters, called only from ButtonPressed. It shows the picker and copies
    ''' the chosen path into TxtUbicacion when the path is at most 99 characters long.
    ''' </summary>
    Private Sub btnCargar_Click()
        Dim Folder As String = Application.StartupPath
        Dim FileDialog As OpenFileDialog

        FileDialog = New OpenFileDialog
        Try
            FileDialog.Multiselect = False
            FileDialog.Title = "Buscar Imagen"
            FileDialog.Filter = "Plantillas (*.xls;*.xlsx)|*.xls*"
            FileDialog.ShowDialog()
            ' A cancelled dialog leaves FileName empty with length 0, which passes this check and
            ' clears the box.
            If FileDialog.FileName.Length <= 99 Then
                TxtUbicacion.Text = FileDialog.FileName
            Else
                MessageBox.Show("Nombre del archivo excede el limite de 100 caracteres.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            FileDialog.RestoreDirectory = True
        Catch ex As Exception
            MessageBox.Show("Error al buscar imagen:" & ex.Message)
        End Try
    End Sub

End Class
