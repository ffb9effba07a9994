' Shows the XML text of the CLS_ComprobanteInfo passed to the constructor in a browser control,
' and lets the user save that text to disk. On load, the form sets global config paths and parses
' CFDXML. It then saves the document under a random file name in a TEMP folder beside the
' executable, navigates the browser to that file and tries to delete it. ViewXML repeats the
' parse, save and navigate steps, using the TempDirectory that load sets.
Imports DevExpress.XtraBars
Imports System.IO
Imports System.Xml
Imports System.Text
Imports LORVAVEX.PROCNASA.BusinessLayer

Public Class xFEC750010
    ''' <summary>
    ''' Every method reads its CFDXML text from here; only the constructor sets it.
    ''' </summary>
    Private ComprobanteInfo As CLS_ComprobanteInfo
    Private xmlPath As String
    Private xmlDoc As XmlDocument
    Public Sub New(ComprobanteInfo As CLS_ComprobanteInfo)
        InitializeComponent()
        Me.ComprobanteInfo = ComprobanteInfo
    End Sub
    ''' <summary>
    ''' Proceso que despliega el xml en el formulario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub xFEC750010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            gSystemConfig.ModuleName = "FacturasWinForms"

            gSystemConfig.ApplicationDirectory = String.Format("{0}", Application.StartupPath)
            ' The folder is the startup path plus "\TEMP", for example C:\App\TEMP. ViewXML saves
            ' into the same folder.
            gSystemConfig.TempDirectory = gSystemConfig.ApplicationDirectory & "\TEMP"

            xmlDoc = New XmlDocument()
            ' Parsing before any file work means malformed XML throws here and reaches the message
            ' box without a file being written.
            xmlDoc.LoadXml(ComprobanteInfo.CFDXML.Trim())

            If Not Directory.Exists(gSystemConfig.TempDirectory) Then Directory.CreateDirectory(gSystemConfig.TempDirectory)

            ' GetRandomFileName returns a bare name with no folder, so Combine places it inside
            ' the temp directory.
            xmlPath = Path.GetRandomFileName()
            xmlPath = Path.Combine(gSystemConfig.TempDirectory, xmlPath)
            xmlDoc.Save(xmlPath)

            XtraBrowserXML.Navigate(xmlPath)
            ' A failed delete is ignored, so no error is shown to the user for it.
            Try
                File.Delete(xmlPath)
            Catch
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message & String.Empty)
        End Try
    End Sub
    ''' <summary>
    ''' Proceso que vuelve a desplegar el XML en el control WebBrowser
    ''' </summary>
    ''' <param name="xmlString"></param>
    ''' <remarks></remarks>
    Public Sub ViewXML(ByVal xmlString As String)
        Try
            InitializeComponent()

            xmlDoc = New XmlDocument()
            xmlDoc.LoadXml(ComprobanteInfo.CFDXML.Trim())
            xmlPath = Path.GetRandomFileName()
            xmlPath = Path.Combine(gSystemConfig.TempDirectory, xmlPath)
            xmlDoc.Save(xmlPath)
            XtraBrowserXML.Navigate(xmlPath)
        Catch ex As Exception
            MessageBox.Show(ex.Message & String.Empty)
        End Try
    End Sub
    ''' <summary>
    ''' Proceso que guardar el archivo del xml en la ruta seleccionada da el usuario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ITM_ACC_SAVEAS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ITM_ACC_SAVEAS.ItemClick
        Try
            Dim SaveFileDialog As New SaveFileDialog
            SaveFileDialog.AddExtension = True
            SaveFileDialog.DefaultExt = "xml"
            SaveFileDialog.Filter = "Comprobantes XML (*.xml)|*.xml"
            SaveFileDialog.Title = "Guardar XML"

            If SaveFileDialog.ShowDialog() = DialogResult.OK Then
                xmlDoc = New XmlDocument()
                ' The parse only validates: a parse error goes to the catch and nothing is
                ' written.
                xmlDoc.LoadXml(ComprobanteInfo.CFDXML.Trim())

                ' The trimmed source text is written as UTF-8 bytes, not the parsed document, so
                ' the file keeps the text as received.
                CLS_FileAccess.WriteFile(SaveFileDialog.FileName, New UTF8Encoding().GetBytes(ComprobanteInfo.CFDXML.Trim()))
                MessageBox.Show("El archivo ha sido guardado exitosamente.", "Guardar XML", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            SaveFileDialog = Nothing
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió el siguiente error al tratar de guardar el archivo XML: {0}", ex.Message))
        End Try
    End Sub
    ''' <summary>
    ''' Proceso que colapsa un XML Node
    ''' </summary>
    ''' <param name="xmlString"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FormatXml(ByVal xmlString As String) As String
        ' Re-serializes the string with Formatting.None, so no indentation is added. The writer is
        ' closed in Finally to flush its output into sb before it is read.
        Dim xd = New XmlDocument()
        xd.LoadXml(xmlString)
        Dim sb = New StringBuilder()
        Dim sw = New StringWriter(sb)
        Dim xtw As XmlTextWriter = Nothing

        Try
            xtw = New XmlTextWriter(sw)
            xtw.Formatting = Formatting.None
            xd.WriteTo(xtw)
        Finally
            If xtw IsNot Nothing Then xtw.Close()
        End Try

        Return sb.ToString()
    End Function
End Class
