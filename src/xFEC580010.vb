' A Windows form for looking up a company's issued receipts. The user picks a date range, rows for
' the current company's RFC come back, and they are shown sorted by FECHATIMBRADO in a grid with
' check-mark selection. From the checked rows the user can download each XML from blob storage to
' a folder, import them into the database, or preview the first one. Each long-running handler
' shares bEnableEvents as a re-entry guard: it checks the flag, clears it, sets the wait cursor,
' and restores both in Finally. The selection helper is built in Load. Every action, including
' DescargarXMLsyAdicionarlos, reads the checked rows through it.
Imports System.IO
Imports System.Xml
Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

Public Class xFEC580010
    Implements LORVAVEX.PROCNASA.Interfaces.iDocumentable

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Protected bStart As Boolean = True
    ''' <summary>
    ''' Re-entry guard shared by the help, query, download, import and preview handlers. While it is
    ''' False, a second click on any of them returns at once. This matters most for the Async
    ''' handlers: the UI keeps pumping messages during each Await, so without the flag a second
    ''' click could start an overlapping download.
    ''' </summary>
    Protected bEnableEvents As Boolean = True
    ''' <summary>
    ''' Remains Nothing until Form1_Load creates it. Handlers that touch it depend on Load having
    ''' run. Checked rows are reached by index, from 0 to SelectedCount - 1.
    ''' </summary>
    Dim checkMarksSelection As MINETRA.WinForms.Common.GridCheckMarksSelection

    Private Sub xFEC580010_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Dim UsuariosPermisos As PROCNASA.Classes.CLS_PERMISOS

    Dim CFDs As CLS_Invoices

#Region "Implementacion de Interface iDocumentable"

    Private _urlDocumentation As String = String.Empty

    ''' <summary>
    ''' The backing field starts empty. Form1_Load reads it only once, so a caller must set it
    ''' before the form loads or the help button stays hidden.
    ''' </summary>
    Public Property UrlDocumentation As String Implements PROCNASA.Interfaces.iDocumentable.UrlDocumentation
        Get
            Return _urlDocumentation
        End Get
        Set(value As String)
            _urlDocumentation = value
        End Set
    End Property

    Public Property ProgramadorAutor As String Implements PROCNASA.Interfaces.iDocumentable.ProgramadorAutor

    Public Property FechaCreacionFormulario As Date Implements PROCNASA.Interfaces.iDocumentable.FechaCreacionFormulario

    Public Property DescripcionFormulario As String Implements PROCNASA.Interfaces.iDocumentable.DescripcionFormulario

    Public Property FechaModificacionFormulario As Date Implements PROCNASA.Interfaces.iDocumentable.FechaModificacionFormulario

    Public Property ProgramadorUltimaModificacion As String Implements PROCNASA.Interfaces.iDocumentable.ProgramadorUltimaModificacion

#End Region

    Private Sub ExitBarButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExitBarButtonItem.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the status-bar captions and attaches the check-mark helper to GridView1. Later
    ''' handlers assume that helper exists.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.VersionBarStaticItem.Caption = Application.ProductVersion

        If Not PROCNASA.[GLOBAL].gUsuario Is Nothing Then
            Me.UserNameBarStaticItem.Caption = PROCNASA.[GLOBAL].gUsuario.Nombre
        End If

        'Limpiar cualquier mensaje
        Me.ProgramMessageBarStaticItem.Caption = String.Empty

        ' Without a URL the help button is hidden, so FacturakHelpBarButtonItem_ItemClick can only
        ' run when a URL was supplied.
        If String.IsNullOrEmpty(Me.UrlDocumentation) Then
            Me.FacturakHelpBarButtonItem.Visibility = BarItemVisibility.Never
        End If

        Me.FormNameBarStaticItem.Caption = Me.Name

        checkMarksSelection = New MINETRA.WinForms.Common.GridCheckMarksSelection(Me.GridView1)

    End Sub

    ''' <summary>
    ''' Passes the URL to Process.Start, which lets the shell open it. Any failure is reported in a
    ''' message box rather than propagated.
    ''' </summary>
    Private Sub FacturakHelpBarButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FacturakHelpBarButtonItem.ItemClick
        If Not bEnableEvents Then
            Return
        End If

        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor

        Try
            If Not String.IsNullOrEmpty(Me.UrlDocumentation) Then
                Process.Start(Me.UrlDocumentation)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al Buscar la Documentación. Detalle: {0}", ex.Message))
        Finally
            'Limpiar el panel inferior
            SetProgramMessage(String.Empty)

            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Queries receipts through the service proxy for the company RFC and the chosen date range,
    ''' then rebinds the grid.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        If Not bEnableEvents Then
            Return
        End If

        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor

        Dim cfds As CLS_ComprobanteBAL

        Try

            cfds = New CLS_ComprobanteBAL()

            ' A Return inside Try still runs Finally. As a result the guard flag, cursor and grid
            ' selection are restored on every validation exit.
            If dtFechaInicial.EditValue Is Nothing Then
                MessageBox.Show("Favor de seleccionar una fecha Inicial para realizar la búsqueda")
                dtFechaInicial.Focus()
                Return
            End If

            If dtFechaFinal.EditValue Is Nothing Then
                MessageBox.Show("Favor de seleccionar una fecha Final para realizar la búsqueda")
                dtFechaFinal.Focus()
                Return
            End If

            ' Only a final date strictly earlier than the initial one is rejected. Choosing the
            ' same day for both passes this check.
            If dtFechaFinal.DateTime < dtFechaInicial.DateTime Then
                MessageBox.Show("La fecha Final debe ser mayor a la fecha Inicial")
                dtFechaInicial.Focus()
                Return
            End If


            Dim companiainfo As CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo = (New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL()).GetCompaniaInfo()
            ' The company RFC comes from GetCompaniaInfo. The table is wrapped in a DataView
            ' sorted ascending by FECHATIMBRADO. If that column were absent, setting Sort would
            ' throw, and the Catch below would report it.
            Dim dtDatos As DataTable = (New CLS_FacturakServiceProxy()).GetCFDIsXFechas(companiainfo.Rfc, dtFechaInicial.DateTime, dtFechaFinal.DateTime)
            Dim dv As DataView = New DataView(dtDatos)
            dv.Sort = "FECHATIMBRADO"
            GridClientes.DataSource = dv

        Catch ex As Exception
            ' In Finally, ClearSelection always runs because the grid's rows may have been
            ' replaced. Without it, old check marks could point at different rows.
            MessageBox.Show(String.Format("Error al recuperar los comprobantes. Detalle: {0}", ex.Message))
        Finally
            'Clean the Selecction
            checkMarksSelection.ClearSelection()
            'Limpiar el panel inferior
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Performs the same validation as SimpleButton1_Click, but reads directly from the stored
    ''' procedure instead of the service proxy.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click

        If Not bEnableEvents Then
            Return
        End If

        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor

        Dim cfds As CLS_ComprobanteBAL


        Try

            cfds = New CLS_ComprobanteBAL()

            If dtFechaInicial.EditValue Is Nothing Then
                MessageBox.Show("Favor de seleccionar una fecha Inicial para realizar la búsqueda")
                dtFechaInicial.Focus()
                Return
            End If

            If dtFechaFinal.EditValue Is Nothing Then
                MessageBox.Show("Favor de seleccionar una fecha Final para realizar la búsqueda")
                dtFechaFinal.Focus()
                Return
            End If

            If dtFechaFinal.DateTime < dtFechaInicial.DateTime Then
                MessageBox.Show("La fecha Final debe ser mayor a la fecha Inicial")
                dtFechaInicial.Focus()
                Return
            End If


            Dim companiainfo As CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo = (New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL()).GetCompaniaInfo()
            ' The keys are passed to the procedure as its parameter names, so they must match its
            ' declared parameters exactly.
            Dim Parametros As New Hashtable
            Parametros.Add("@PRFCCOMPANIA", companiainfo.Rfc)
            Parametros.Add("@PFECHAINICIO", dtFechaInicial.DateTime)
            Parametros.Add("@PFECHAFINAL", dtFechaFinal.DateTime)

            ' The connection string is decrypted at run time and handed to SqlHelper along with
            ' the procedure name and parameters.
            Dim connection As Object = PROCNASA.BusinessLayer.CLS_Encryption.AES256_Decrypt("ENCRYPTED_CONNECTION_STRING_PLACEHOLDER")
            Dim dtDatos As DataTable = PROCNASA.DataAccess.SqlHelper.ExecuteDataTable("MINETRA_FA_REPORTE_DATAGRID_xRFC", Parametros, connection)

            ' When no table comes back, the grid keeps whatever data it showed before.
            If Not dtDatos Is Nothing Then
                Dim dv As DataView = New DataView(dtDatos)
                dv.Sort = "FECHATIMBRADO"
                GridClientes.DataSource = dv
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al recuperar los comprobantes. Detalle: {0}", ex.Message))
        Finally
            'Clean the Selecction
            checkMarksSelection.ClearSelection()
            'Limpiar el panel inferior
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation and a destination folder, then writes one XML file per checked row
    ''' into it.
    ''' </summary>
    Private Async Sub BuscarBarButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BuscarBarButtonItem.ItemClick

        If Not bEnableEvents Then
            Return
        End If

        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor

        Try
            If Me.checkMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Favor de seleccionar el o los Comprobantes a Visualizar")
                Exit Sub
            End If

            SetProgramMessage("Creando Vista Preliminar de Comprobantes...")

            If Me.checkMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Favor de seleccionar una o más filas para descargar los Xmls")
                Exit Sub
            End If

            If Me.checkMarksSelection.SelectedCount > 0 AndAlso MessageBox.Show("¿Desea descargar los XMLs de los comprobantes seleccionados?", String.Empty, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim folderDialog As New FolderBrowserDialog()
                folderDialog.ShowDialog()
                Dim selectedPath As String = folderDialog.SelectedPath
                ' If the dialog is cancelled before any folder was chosen, SelectedPath stays
                ' empty, and the handler stops here.
                If selectedPath = String.Empty Then
                    MessageBox.Show("Favor de seleccionar una carpeta destino")
                    Exit Sub
                End If
                selectedPath = String.Format("{0}", selectedPath)

                ' Files are written one at a time and named from each row's FOLIOCOMPROBANTE and
                ' EMISORDOMICILIO values.
                Await DescargarXMLsyAdicionarlos(selectedPath)

                MessageBox.Show(String.Format("Comprobante(s) Descargado(s) Satisfactoriamente en: {0}", selectedPath), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al Generar la Vista Previa. Detalle: {0}", ex.Message))
        Finally
            'Limpiar el panel inferior
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Downloads the checked rows' XMLs into a scratch folder under the application directory. Each
    ''' file is then imported as a received receipt, and the user is told how many succeeded.
    ''' </summary>
    Private Async Sub ImportarBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ImportarBarButtonItem.ItemClick
        If Not bEnableEvents Then
            Return
        End If

        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor

        Try

            'Recuperar todos los XMLs y añadirlos a la lista de Importacios
            Dim tempPath As String = Path.Combine(Application.StartupPath, "DownloadFiles")
            ' Wiping the scratch folder first means only this run's downloads get loaded.
            ' Otherwise files from an earlier run would be imported again, and the name-collision
            ' suffixes would keep growing.
            If (IO.Directory.Exists(tempPath)) Then
                IO.Directory.Delete(tempPath, True)
            End If

            If Not IO.Directory.Exists(tempPath) Then
                IO.Directory.CreateDirectory(tempPath)
            End If

            Await DescargarXMLsyAdicionarlos(tempPath)

            Dim gener As New BusinessLayer.CLS_GeneralConfigBAL()
            ' The global configuration is loaded lazily and then reused, so ImportedDirectory
            ' comes from the first successful load.
            If MOD_General.gGeneralConfig Is Nothing Then
                MOD_General.gGeneralConfig = gener.LoadGeneralConfiguracion()
            End If

            ' The importer is set to the received direction. It moves files into ImportedDirectory
            ' and uses the same scratch folder as its TempPath.
            Dim importAdd As New CLS_ImportCFDBAL(CLS_ComprobanteInfo.eCFDDirection.Recibido, MOD_General.gGeneralConfig.ImportedDirectory) With {
                .TempPath = tempPath
            }

            importAdd.LoadFilesFromDirectory(tempPath)
            Dim CFDsImportados As Integer = 0

            ' If the table is Nothing or empty, the loop is skipped and the summary reports zero.
            If Not importAdd.ImportCFDXMLTable Is Nothing Then
                If importAdd.ImportCFDXMLTable.Rows.Count > 0 Then

                    For Each r As DataRow In importAdd.ImportCFDXMLTable.Rows

                        'Parse XML Object
                        Dim cfdHandler As New CFDLib.Bussines.FacturaHandler()
                        Dim xCFD As New XmlDocument()
                        ' Each row's CFDXML is parsed so that its Folio attribute can be written
                        ' into CODIGO. ImportCFD receives the trimmed CODIGO and EMISORRFC as its
                        ' keys, so the assignment must come before the call.
                        xCFD.LoadXml(r("CFDXML").ToString())

                        'Recuperar el Folio del CFD y llenar el Campo Correcto en la Tabla
                        r("CODIGO") = cfdHandler.GetDocumentAttribute(xCFD, "Folio")

                        'Importar Cada CFD a la Base de Datos
                        If importAdd.ImportCFD(r("EMISORRFC").ToString().Trim(),
                                            r("CODIGO").ToString().Trim(),
                                            r,
                                            "XMLCOMPROBANTE", False, Nothing) Then
                            ' Only rows for which ImportCFD returns True are counted. An exception
                            ' on any row ends the loop, and the summary message is then skipped.
                            CFDsImportados += 1
                        End If

                    Next

                End If

            End If

            'Madar un mensaje del Resultado de la Importación
            MessageBox.Show(String.Format("Se importaron {0} comprobante(s) correctamente.", CFDsImportados), "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al Importar el Archivo Excel. Detalle: {0}", ex.Message))
        Finally
            'Limpiar el panel inferior
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try


    End Sub

    ''' <summary>
    ''' Fetches the XML of the first checked row (index 0) and opens it in the preview dialog. Any
    ''' other checked rows are ignored.
    ''' </summary>
    Private Async Sub DescargarBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DescargarBarButtonItem.ItemClick
        If Not bEnableEvents Then
            Return
        End If

        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor

        Try
            If Me.checkMarksSelection.SelectedCount = 0 Then
                MessageBox.Show("Favor de seleccionar el o los Comprobantes a Visualizar")
                Exit Sub
            End If

            SetProgramMessage("Generando PDF...")

            'Direccionar a la Impresión de la Boveda
            Dim stream As MemoryStream
            Dim comprobante As CLS_ComprobanteInfo
            Dim blob As New BlobStorage.BlobStorage

            ' The blob name joins the row's values as strings. For example, FECHAEMISION "A" and
            ' TOTAL "150.00" produce "img/A_150.00.xml".
            Dim sName As String = "img/" + TryCast(Me.checkMarksSelection.GetSelectedRow(0), DataRowView)("FECHAEMISION") + "_" + TryCast(Me.checkMarksSelection.GetSelectedRow(0), DataRowView)("TOTAL") + ".xml"

            ' GetBlob is awaited against the "comprobantes" container, using a storage credential
            ' decrypted from resources.
            stream = Await blob.GetBlob(PROCNASA.BusinessLayer.CLS_Encryption.Decrypt(My.Resources.mmh), "comprobantes", sName)
            stream.Flush()
            ' The stream is rewound to position 0 so that StreamReader reads the whole blob from
            ' the start.
            stream.Position = 0

            comprobante = New CLS_ComprobanteInfo()
            Dim reader As New StreamReader(stream)
            comprobante.CFDXML = reader.ReadToEnd()

            ' Only CFDXML is set on the receipt object before it is passed to the preview dialog,
            ' which is shown modally over the parent form.
            Dim ly As xFEC750010 = New xFEC750010(comprobante)
            ly.ShowDialog(Me.ParentForm)

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al Descargar el CFDI. Detalle: {0}", ex.Message))
        Finally
            'Limpiar el panel inferior
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Print preview, Excel export and the find panel act on the grid as it is. They are not
    ''' guarded by bEnableEvents.
    ''' </summary>
    Private Sub VistaPreliminarBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles VistaPreliminarBarButtonItem.ItemClick
        Me.GridView1.ShowPrintPreview()
    End Sub

    Private Sub ExportarExcelBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportarExcelBarButtonItem.ItemClick
        Winforms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(Me.GridClientes)
    End Sub

    Private Sub AvanzadoBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AvanzadoBarButtonItem.ItemClick
        Me.GridView1.ShowFindPanel()
    End Sub

    ''' <summary>
    ''' DoEvents makes the new caption paint during blocking work. It also processes queued input,
    ''' but the guarded handlers ignore any clicks that arrive this way because bEnableEvents is
    ''' False.
    ''' </summary>
    Protected Sub SetProgramMessage(ByVal Message As String)
        Me.ProgramMessageBarStaticItem.Caption = Message
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Processes the checked rows in order, awaiting each blob download before the next starts.
    ''' Each XML is saved under the given folder. If one row fails, the method stops, but files
    ''' already written remain.
    ''' </summary>
    Private Async Function DescargarXMLsyAdicionarlos(ByVal path As String) As Task

        'Empezar descarga de XMLs
        For i = 0 To Me.checkMarksSelection.SelectedCount - 1

            Dim blob As New BlobStorage.BlobStorage
            Dim stream As MemoryStream
            Dim comprobante As CLS_ComprobanteInfo

            Dim sName As String = "img/" + TryCast(Me.checkMarksSelection.GetSelectedRow(i), DataRowView)("FECHAEMISION") + "_" + TryCast(Me.checkMarksSelection.GetSelectedRow(i), DataRowView)("TOTAL") + ".xml"
            stream = Await blob.GetBlob(PROCNASA.BusinessLayer.CLS_Encryption.Decrypt(My.Resources.mmh), "comprobantes", sName)
            stream.Flush()
            stream.Position = 0

            comprobante = New CLS_ComprobanteInfo()
            Dim reader As New StreamReader(stream)
            Dim strdescarga As String = reader.ReadToEnd()
            ' The file name is built from FOLIOCOMPROBANTE and EMISORDOMICILIO, each trimmed.
            Dim uuid As String = TryCast(Me.checkMarksSelection.GetSelectedRow(i), DataRowView)("FOLIOCOMPROBANTE").ToString().Trim()
            Dim serie As String = TryCast(Me.checkMarksSelection.GetSelectedRow(i), DataRowView)("EMISORDOMICILIO").ToString().Trim()
            Dim doc As New XmlDocument()

            Dim FileTempPath As String = String.Empty
            Dim count As Integer = 0
            Dim subfilefix As String = String.Empty

            ' Malformed XML throws here, which ends the loop for all remaining rows.
            doc.LoadXml(strdescarga)

            ' The loop picks the first free name. With uuid U and serie S, count 0 tries
            ' "U_S.xml"; if that exists, it tries "U_S_1.xml", then "U_S_2.xml", and so on.
            Do
                If count > 0 Then
                    subfilefix = String.Format("_{0}", count)
                End If
                Dim fileName As String = String.Format("{0}_{1}{2}.xml", uuid, serie, subfilefix)
                ' The folder and name are joined with a backslash, so a path that already ends in
                ' one yields a doubled separator.
                FileTempPath = String.Format("{0}\{1}", path, fileName)
                count += 1
            Loop While File.Exists(FileTempPath)

            ' What gets saved is the parsed document re-serialized, not the downloaded bytes, so
            ' whitespace or the declaration may differ from the stored blob.
            doc.Save(FileTempPath)

        Next

    End Function

End Class
