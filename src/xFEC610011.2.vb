' Gathers XML file paths from a single-file picker or a whole folder into one table, then parses
' the checked files into a second table of extracted header and tax fields, and a last step counts
' checked rows and advances a wizard. The load handler creates ImportCFD and takes the folder
' table from it, so the pickers can only add rows after load. ImportXML_Click reads the selection
' on the folder grid, and btnDocs_Click reads the selection on the second grid. Long-running
' handlers share the inherited bEnableEvents flag as a re-entrancy guard. Each handler clears the
' flag on entry and restores it, with the cursor, in a Finally block.
Imports DevExpress.XtraGrid

Partial Public Class xFEC610011
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    Friend WithEvents btnSelectAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents liSelectAll As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents emptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnDocs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents liDocs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumnEmisorId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumnEmisorNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumnEmisorRfc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumnReceptorId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumnReceptorNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumnReceptorRfc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFolioSat As DevExpress.XtraGrid.Columns.GridColumn

#Region "Varibales y Propiedades de Formulario"

    ''' <summary>
    ''' Candidate file list, deduplicated on the gridColumnArchivoFile column by both pickers so the
    ''' same path never appears twice.
    ''' </summary>
    Private dtXMLCFDTFromPathFolder As DataTable
    ''' <summary>
    ''' Gets one row per successfully parsed file; it is emptied at the start of every
    ''' ImportXML_Click run, so rows never pile up across runs.
    ''' </summary>
    Private dtXMLCFDFromTable As DataTable
    ''' <summary>
    ''' Check-mark helpers for the two grids; handlers test them for Nothing and a SelectedCount
    ''' above zero before reading rows.
    ''' </summary>
    Private _gridCheckMarksSelectionFolder As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    Private _gridCheckMarksSelectionTable As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' Count reported after a btnDocs run; it is reset to 0 at the start of each run.
    ''' </summary>
    Private _XmlProcessed As Integer

    ''' <summary>
    ''' Built once in the load handler with the Recived direction and an empty string, whatever
    ''' CFDDirection holds.
    ''' </summary>
    Private ImportCFD As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces.CLS_ImportCFDBAL

    Private _CFDDirection As CLS_ComprobanteInfo.eCFDDirection
    Public Property CFDDirection() As CLS_ComprobanteInfo.eCFDDirection
        Get
            Return _CFDDirection
        End Get
        Set(ByVal value As CLS_ComprobanteInfo.eCFDDirection)
            _CFDDirection = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' bStart makes the body run only on the first Load; clearing bEnableEvents keeps guarded
    ''' handlers inert while setup runs, and Show comes first so the wait cursor appears on a
    ''' visible form.
    ''' </summary>
    Private Sub xFEC610060_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False

                Me.Show()
                Me.Cursor = Cursors.WaitCursor

                Me.Text = MinetraVersionManager.CurrentProdVersion

                Me.StatusMinetraXtraStatusBar.FormName = Me.Name

                Try
                    Me.ImportCFD = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces.CLS_ImportCFDBAL(CLS_ComprobanteInfo.eCFDDirection.Recived, String.Empty)


                    ' The folder table's schema comes from ImportCFD, so
                    ' gridColumnArchivoFile.FieldName must name one of its columns or the pickers'
                    ' Select filters fail.
                    Me.dtXMLCFDTFromPathFolder = Me.ImportCFD.ImportCFDXMLTable

                    ' The grid is shown before the refresh calls populate it.
                    ShowGridDirFolder()
                    gridDirFolder_Refresh()
                    gridDatabaseTables_Refresh()

                Catch ex As Exception
                    MessageBox.Show(
                       String.Format("Ocurrió el siguiente error: {0}", ex.Message))
                Finally
                    ' Runs even if setup throws; without it every guarded handler would stay
                    ' disabled for the life of the form.
                    Me.SetProgramMessage(String.Empty)
                    Me.bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try

            End If
        End If
    End Sub

    Private Sub xFEC610060__Closing(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Forwards the button press to the folder picker, which has no Handles clause of its own.
    ''' </summary>
    Private Sub xFEC610060_btnCargarXMLDirFolder_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnCargarXMLDirFolder.ButtonPressed
        Try

            xFEC610060_btnCargarXMLDirFolder_ButtonClick(btnCargarXMLDirFolder, e)

        Catch ex As Exception

            MessageBox.Show("Error inesperado: ", ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Adds one chosen XML file to the folder table unless it is already listed.
    ''' </summary>
    Private Sub xFEC610060_btnCargarXMLdirectory_Click(sender As Object, e As System.EventArgs) Handles btnCargarXMLdirectory.Click
        Try
            Dim dlgFile As New OpenFileDialog
            dlgFile.Filter = "archivos XML (*.xml) | *.xml"
            If dlgFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim selectedFile As String = dlgFile.FileName

                ' Doubling apostrophes escapes them for DataTable.Select, e.g. C:\O'Hara\a.xml
                ' becomes the literal 'C:\O''Hara\a.xml'.
                Dim filter As String = String.Format("{0}='{1}'",
                                                    gridColumnArchivoFile.FieldName,
                                                    selectedFile.Replace("'", "''"))

                Dim result1 As DataRow() = Me.dtXMLCFDTFromPathFolder.Select(filter)

                ' Select yields an empty array when nothing matches, so a row is added only for a
                ' new path; choosing the same file twice leaves one row.
                If Not result1 Is Nothing AndAlso result1.Length = 0 Then

                    ' Only the file column is filled here; the other columns keep their defaults.
                    Dim newRow As DataRow = Me.dtXMLCFDTFromPathFolder.NewRow

                    newRow(gridColumnArchivoFile.FieldName) = selectedFile

                    Me.dtXMLCFDTFromPathFolder.Rows.Add(newRow)

                End If

            End If
        Catch ex As Exception

            MessageBox.Show(String.Format("Error: {0}", ex.Message))

        End Try
    End Sub

    Private Sub xFEC610060_btnCargarXMLDirFolder_ButtonClick(sender As Object, e As System.EventArgs)
        Try
            Dim folderBrowser As New FolderBrowserDialog
            folderBrowser.ShowNewFolderButton = False

            If folderBrowser.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' GetFiles without a SearchOption scans only the chosen folder, not its
                ' subfolders.
                Dim files As String() = IO.Directory.GetFiles(
                    folderBrowser.SelectedPath,
                      "*.xml")

                Dim iFileCount As Integer

                For iFileCount = 0 To files.Length - 1

                    Dim fileSelected As String = files(iFileCount)

                    ' The same duplicate check runs per file, so rescanning a folder or one
                    ' holding a file added singly adds only paths not yet listed.
                    Dim filterFile As String = String.Format("{0}='{1}'",
                                                             gridColumnArchivoFile.FieldName,
                                                             fileSelected.Replace("'", "''"))

                    Dim resultOfFilterFile As DataRow() =
                        Me.dtXMLCFDTFromPathFolder.Select(filterFile)

                    If Not resultOfFilterFile Is Nothing AndAlso resultOfFilterFile.Length = 0 Then
                        Dim newRow As DataRow = Me.dtXMLCFDTFromPathFolder.NewRow

                        newRow(gridColumnArchivoFile.FieldName) = fileSelected

                        Me.dtXMLCFDTFromPathFolder.Rows.Add(newRow)

                    End If

                Next

            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió el siguiente error: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Only switches to the database-tables grid, under the same guard and cursor handling as the
    ''' other actions.
    ''' </summary>
    Private Sub ImportarXML_Click(sender As Object, e As System.EventArgs) Handles ImportarXML.Click
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ShowGridDatabaseTables()

            Catch ex As Exception
                MessageBox.Show(String.Format("Error durante la selección de comprobantes: {0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default

            End Try
        End If
    End Sub

    Private Sub ImportXML_Click(sender As Object, e As EventArgs) Handles ImportXML.Click
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                Dim comprobante As Object


                ' Clear removes rows but keeps the columns, so NewRow below still has its schema.
                If Me.dtXMLCFDFromTable IsNot Nothing Then
                    Me.dtXMLCFDFromTable.Clear()
                End If

                ' With nothing checked, the run ends with the result table just emptied.
                If Not _gridCheckMarksSelectionFolder Is Nothing AndAlso _gridCheckMarksSelectionFolder.SelectedCount > 0 Then

                    For iFileCount As Integer = 0 To _gridCheckMarksSelectionFolder.SelectedCount - 1

                        ' GetSelectedRow returns the bound DataRowView; the path and version are
                        ' read from it and trimmed.
                        Dim fileSelected As String = TryCast(_gridCheckMarksSelectionFolder.GetSelectedRow(iFileCount), DataRowView)(gridColumnArchivoFile.FieldName).ToString().Trim

                        Dim strCFDVersion As String = TryCast(_gridCheckMarksSelectionFolder.GetSelectedRow(iFileCount), DataRowView)(gridColumnCFDTVersion.FieldName).ToString().Trim
                        ' Reset each pass so a file that fails to parse cannot add a row holding
                        ' the previous file's data.
                        comprobante = Nothing

                        Try

                            ' The version text picks the entity type to load; any other value,
                            ' e.g. "3.3", leaves comprobante Nothing and the file is skipped
                            ' without a message.
                            Select Case strCFDVersion.Trim

                                Case "2.0"

                                    comprobante = EntityObjects.cfdv2.Comprobante.LoadFromFile(fileSelected)

                                Case "2.2"

                                    comprobante = EntityObjects.cfdv2_2.Comprobante.LoadFromFile(fileSelected)

                                Case "3.0"

                                    comprobante = EntityObjects.cfdv3.Comprobante.LoadFromFile(fileSelected)

                                Case "3.2"

                                    comprobante = EntityObjects.cfdv3_2.Comprobante.LoadFromFile(fileSelected)

                            End Select

                        Catch ex As Exception
                            ' A parse error is shown and the loop moves on to the next file.
                            MessageBox.Show(ex.Message)
                        End Try


                        If Not comprobante Is Nothing Then

                            ' comprobante is typed Object, so these members resolve at run time;
                            ' each of the four types works only if it exposes emisor, receptor,
                            ' subTotal, serie, folio, fecha, total and impuestos.
                            With comprobante

                                Dim newDropRow = Me.dtXMLCFDFromTable.NewRow()

                                newDropRow(gridColumnCFDTVersion.FieldName) = strCFDVersion

                                newDropRow(gridColumEmisorRFC.FieldName) = .emisor.rfc

                                newDropRow(gridColumEmisorNombre.FieldName) = .emisor.nombre

                                newDropRow(gridColumReceptorRFC.FieldName) = .receptor.rfc

                                newDropRow(gridColumReceptorNombre.FieldName) = .receptor.nombre

                                ' This column is named by a literal string rather than by a grid
                                ' column's FieldName.
                                newDropRow("Tot_factr_sin_imptscn") = .subTotal

                                newDropRow(gridColumSerie.FieldName) = .serie

                                newDropRow(gridColumFolioCFDI.FieldName) = .folio

                                newDropRow(gridColumFecha.FieldName) = .fecha

                                newDropRow(gridColumTotalCFD.FieldName) = .total

                                ' Tax is the sum of every traslado importe, e.g. 16.00 + 8.50
                                ' gives 24.50; if impuestos or traslados is Nothing or empty, 0 is
                                ' stored.
                                Dim Total As Decimal = 0D
                                If Not .impuestos Is Nothing AndAlso Not .impuestos.traslados Is Nothing AndAlso .impuestos.traslados.Length > 0 Then
                                    Dim iCount As Integer

                                    For iCount = 0 To .impuestos.traslados.Length - 1
                                        Total += .impuestos.traslados(iCount).importe
                                    Next
                                End If

                                newDropRow(gridColumImpuesto.FieldName) = Total

                                ' The parsed object itself goes into this column, not a number.
                                newDropRow(gridColumnTotal.FieldName) = comprobante

                                ' This column receives the XML text returned by GetXMLString, not
                                ' a path; btnDocs_Click later reads it back as fileSelected.
                                newDropRow(gridColumPathFileCFDArchivo.FieldName) = PROCNASA.BusinessLayer.CLS_Xml.GetXMLString(fileSelected, String.Empty)
                                newDropRow(gridColumnArchivo.FieldName) = fileSelected

                                Me.dtXMLCFDFromTable.Rows.Add(newDropRow)

                            End With

                        End If

                    Next

                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("Error durante la importación de comprobantes: {0}", ex.Message))
            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs CheckSelectionAll under the guard, with errors shown instead of thrown.
    ''' </summary>
    Private Sub btnSelectAll_Click(sender As Object, e As System.EventArgs) Handles btnSelectAll.Click
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try


                CheckSelectionAll()

            Catch ex As Exception
                MessageBox.Show(String.Format("Error durante la selección de comprobantes: {0}", ex.Message))

            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Checks every row first, then walks the second grid's selection and reports a count.
    ''' </summary>
    Private Sub btnDocs_Click(sender As Object, e As System.EventArgs) Handles btnDocs.Click

        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try

                CheckSelectionAll()

                If Not _gridCheckMarksSelectionTable Is Nothing AndAlso _gridCheckMarksSelectionTable.SelectedCount > 0 Then

                    _XmlProcessed = 0
                    Dim bIsInvoice As Boolean
                    For iFileCount As Integer = 0 To _gridCheckMarksSelectionTable.SelectedCount - 1

                        ' Each selected row is read through its DataRowView, as in
                        ' ImportXML_Click.
                        Dim fileSelected As String = TryCast(_gridCheckMarksSelectionTable.GetSelectedRow(iFileCount), DataRowView)(gridColumPathFileCFDArchivo.FieldName).ToString().Trim
                        ' CType to Boolean throws on a DBNull cell; the outer Catch then shows the
                        ' error and ends the whole run before the count message.
                        bIsInvoice = CType(TryCast(_gridCheckMarksSelectionTable.GetSelectedRow(iFileCount), DataRowView)(gridColumnIsInvoice.FieldName), Boolean)
                        Dim strCFDVersion As String = TryCast(_gridCheckMarksSelectionTable.GetSelectedRow(iFileCount), DataRowView)(gridColumnIsInvoice.FieldName).ToString().Trim

                        Try

                        Catch ex As Exception

                        End Try

                    Next

                    MessageBox.Show(String.Format("Se procesaron {0} archivos.", _XmlProcessed), "ComprobanteFiscalV3.2", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' Appends to the finish page text each run, so repeated runs add another
                    ' result line.
                    Me.WizardPage3.FinishText &= String.Format("{0}{0}El resultado de la importacion: Se procesaron {1} XMLs.", vbNewLine, _XmlProcessed)


                    ' The wizard advances only when rows were selected; with none, a message is
                    ' shown and the page stays.
                    Me.wxImportXML.SetNextPage()

                Else
                    MessageBox.Show("Ningún archivo seleccionado.")
                End If



            Catch ex As Exception

                MessageBox.Show(String.Format("Error inesperado: {0}", ex.Message))

            Finally
                Me.SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

End Class
