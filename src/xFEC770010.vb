' Shows a voucher's XML in the wbReporte browser control by parsing it into Doc, saving it to a
' randomly named file in the temp folder and navigating to that file. On load the cancellation
' acknowledgment is shown, while ViewXML and the save button use the voucher XML. niCFD is set
' once in the constructor, and Doc and ruta are reused by every method.
Imports DevExpress.XtraBars
Imports System.Text
Imports System.IO
Imports System.Xml
Imports LORVAVEX.PROCNASA.BusinessLayer

Public Class xFEC770010
    ''' <summary>
    ''' Holds both the cancellation acknowledgment (AcuseCancelado) and the voucher XML (CFDXML)
    ''' that the methods read.
    ''' </summary>
    Dim niCFD As CLS_ComprobanteInfo
    Dim ruta As String
    Dim Doc As XmlDocument
    Sub New(ByVal ComprobanteInfo As CLS_ComprobanteInfo)
        InitializeComponent()
        niCFD = ComprobanteInfo
    End Sub
    Private Sub xFEC770010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            gSystemConfig.ModuleName = "EFacturasWinForms"
            gSystemConfig.ApplicationDirectory = String.Format("{0}", Application.StartupPath)
            gSystemConfig.TempDirectory = gSystemConfig.ApplicationDirectory & "\Temp"

            Doc = New XmlDocument()
            ' Parsing happens before any file is written, so malformed text goes straight to the
            ' Catch and no temp file is created.
            Doc.LoadXml(niCFD.AcuseCancelado.Trim())

            ' The Then branch is empty, so the directory is created only when it is missing.
            If Directory.Exists(gSystemConfig.TempDirectory) Then
            Else
                System.IO.Directory.CreateDirectory(gSystemConfig.TempDirectory)
            End If

            ' A random file name keeps repeated loads from overwriting each other's temp files.
            ruta = Path.GetRandomFileName
            ruta = Path.Combine(gSystemConfig.TempDirectory, ruta)
            Doc.Save(ruta)
            wbReporte.Navigate(ruta)
            ' Any error from this delete is ignored, so a failed delete never reaches the outer
            ' message box.
            Try : System.IO.File.Delete(ruta) : Catch : End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message & String.Empty)
        End Try
    End Sub
    Public Sub ViewXML(ByVal xmlString As String)
        Try
            InitializeComponent()

            Doc = New XmlDocument
            ' The target folder comes from gSystemConfig.TempDirectory, which Load sets, and this
            ' temp file is not deleted afterwards.
            Doc.LoadXml(niCFD.CFDXML.Trim)
            ruta = Path.GetRandomFileName
            ruta = Path.Combine(gSystemConfig.TempDirectory, ruta)
            Doc.Save(ruta)
            wbReporte.Navigate(ruta)
        Catch es As Exception
            MessageBox.Show(es.Message & String.Empty)
        End Try

    End Sub
    Private Sub btnGuardar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGuardar.ItemClick
        Try

            Dim xSaveFile As New SaveFileDialog
            With xSaveFile
                .AddExtension = True
                .DefaultExt = "*.xml"
                .Filter = "Archivos XML|*.xml"
                .Title = "Guardar CFDi"
            End With

            If xSaveFile.ShowDialog = DialogResult.OK Then
                Doc = New XmlDocument
                ' Parsing first makes malformed XML raise before anything is written; the bytes
                ' saved are the trimmed original string, not a reserialization of Doc.
                Doc.LoadXml(niCFD.CFDXML.Trim)
                CLS_FileAccess.WriteFile(xSaveFile.FileName, New System.Text.UTF8Encoding().GetBytes(niCFD.CFDXML.Trim))
                MessageBox.Show("XML guardado con éxito", "eFacturasWinForms", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            xSaveFile = Nothing
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al guardar el documento XML. " & vbCrLf & vbCrLf & "Mensaje: {0}", ex.Message))
        End Try
    End Sub
    Private Function QuitaFormatoXml(xmlString As String) As String
        ' Cargamos un objeto XmlDocument temporal
        Dim doc As New XmlDocument()
        doc.LoadXml(xmlString)

        ' Creamos un StringWriter para grabar el XmlDocument (Sin prettyprint)
        Dim text As New StringBuilder()
        Dim sw As New StringWriter(text)
        Dim xtw As XmlTextWriter = Nothing

        Try
            '
            ' Cargamos un XmlTextWriter con el StringWriter
            '
            xtw = New XmlTextWriter(sw)
            ' With default whitespace handling, "<a>\n  <b/>\n</a>" is loaded and written back as
            ' "<a><b /></a>".
            xtw.Formatting = System.Xml.Formatting.None ' no poner indent ni crlf
            '
            ' Grabamos el documento en el StringWriter
            '
            doc.WriteTo(xtw)
        Finally
            ' Closing in Finally flushes the writer even when WriteTo throws.
            If Not xtw Is Nothing Then xtw.Close()
        End Try

        Return text.ToString()
    End Function
End Class
