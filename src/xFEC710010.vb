''' <summary>
''' Shows the print rules in a grid and lets the user add, edit, delete, preview, export and search
''' them. Every change goes through a modal xFEC830010 dialog or a book-document delete, and is
''' always followed by InicializarControles, which reloads the grid from CLS_PrintRuleBAL. A rule is
''' identified by the integer in GridColumn1 of the focused row. The inherited bEnableEvents flag is
''' cleared while a load, new, delete or update runs and is restored in Finally, so a second event
''' arriving meanwhile does nothing.
''' </summary>
Public Class xFEC710010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Private Sub xFEC710010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' bStart and bEnableEvents are both cleared during initialization and both reset to True
        ' in Finally, so a failed load does not leave later events blocked.
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Call SetProgramMessage("Cargando lista")

                Me.FormNameBarStaticItem.Caption = "xFEC710010"
                Me.Cursor = Cursors.WaitCursor

                Call GridView1.ShowFindPanel()

                Try
                    ' InicializarControles catches its own exceptions and shows its own message,
                    ' so grid-loading errors are reported there rather than by the Catch below.
                    Call InicializarControles()

                Catch ex As Exception
                    MessageBox.Show(ex.Message, My.LORVAVEXMinetraLang.NOMBREPROGRAMA, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Finally
                    bStart = True
                    bEnableEvents = True
                    Call SetProgramMessage(String.Empty)
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    Private Sub bbiNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNew.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Call SetProgramMessage("Por favor espere")

            Try
                ' The dialog opens with no Ruler_Info assigned, which is how a new rule is
                ' started. The grid reloads after it closes whatever the dialog result, because
                ' the result is not checked.
                Dim res As New xFEC830010
                Using res
                    res.ShowDialog()
                    Call InicializarControles()

                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message, My.LORVAVEXMinetraLang.NOMBREPROGRAMA, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Finally
                bEnableEvents = True
                Call SetProgramMessage(String.Empty)
            End Try
        End If

    End Sub

    Private Sub bbiPrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPrintPreview.ItemClick
        Call GridView1.ShowPrintPreview()
    End Sub

    Private Sub ExportToExcelBarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportToExcel.ItemClick
        WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(Me.GridControl1)
    End Sub

    Private Sub bbiFindPanel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiFindPanel.ItemClick
        Me.GridView1.ShowFindPanel()
    End Sub

    Private Sub bbiDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiDelete.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Call Me.SetProgramMessage("Borando registro")

            Try

                ' With no bound source, no rows or no focused row, nothing happens and no message
                ' is shown.
                If Me.GridControl1.DataSource Is Nothing = False AndAlso Me.GridView1.RowCount > 0 AndAlso Me.GridView1.GetFocusedRow Is Nothing = False Then
                    If MessageBox.Show("¿Esta seguro que desea borrar la regla?", "Borrar regla", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' CType throws if the cell holds DBNull or a non-numeric value. The
                        ' exception is reported by the Catch below.
                        Dim RuleNumber As Integer = CType(Me.GridView1.GetFocusedRowCellValue(GridColumn1), Integer)
                        ' The delete goes through a document of the current book with NumDocto set
                        ' to the rule number, so the rule number is used as the document number in
                        ' that book.
                        Dim book As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook(Minetra.Startup.Global_Variables.CurrentBookCode)
                        Dim bookDocument As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book_Document(book)
                        bookDocument.SetNumDocto(RuleNumber)
                        bookDocument.Delete()
                        MessageBox.Show("Se borro la Regla con exito", "Borrar Regla", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' The reload runs only after a confirmed and successful delete. If Delete
                        ' throws, the Catch shows the error and the grid keeps its old rows.
                        Call Me.InicializarControles()
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, My.LORVAVEXMinetraLang.NOMBREPROGRAMA, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                Me.bEnableEvents = True
                Call Me.SetProgramMessage(String.Empty)
            End Try
        End If

    End Sub

    Private Sub bbiUpdate_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiUpdate.ItemClick
        If Me.bEnableEvents Then
            Me.bEnableEvents = False
            Call Me.SetProgramMessage("Editando registro")

            Try

                If Me.GridControl1.DataSource Is Nothing = False AndAlso Me.GridView1.RowCount > 0 AndAlso Me.GridView1.GetFocusedRow Is Nothing = False Then
                    Dim RuleNumber As Integer = CType(Me.GridView1.GetFocusedRowCellValue(GridColumn1), Integer)
                    ' The rule is read again from the business layer by number instead of from the
                    ' grid row. It is then assigned to Ruler_Info before ShowDialog, so the dialog
                    ' receives the existing rule.
                    Dim Rule As CLS_RuleInfo = New CLS_PrintRuleBAL().GetPrintRule(RuleNumber)
                    Dim xFEC As New xFEC830010
                    Using xFEC
                        xFEC.Ruler_Info = Rule
                        xFEC.ShowDialog()
                        Call InicializarControles()
                    End Using
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, My.LORVAVEXMinetraLang.NOMBREPROGRAMA, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                Me.bEnableEvents = True
                Call Me.SetProgramMessage(String.Empty)
            End Try
        End If


    End Sub

    Private Sub xFEC710010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        ' Follows the same path as bbiUpdate_ItemClick, but without the bEnableEvents check or a
        ' Try block around it.
        If Me.GridControl1.DataSource Is Nothing = False AndAlso Me.GridView1.RowCount > 0 AndAlso Me.GridView1.GetFocusedRow Is Nothing = False Then
            Dim RuleNumber As Integer = CType(Me.GridView1.GetFocusedRowCellValue(GridColumn1), Integer)
            Dim Rule As CLS_RuleInfo = New CLS_PrintRuleBAL().GetPrintRule(RuleNumber)
            Dim xFEC As New xFEC830010
            Using xFEC
                xFEC.Ruler_Info = Rule
                xFEC.ShowDialog()
                Call InicializarControles()
            End Using
        End If
    End Sub

    Private Sub InicializarControles()
        Try
            ' A new table is bound on every call, replacing the previous data source entirely.
            Me.GridControl1.DataSource = New CLS_PrintRuleBAL().GetPrintRulesTable

        Catch ex As Exception
            ' The error is only displayed. The grid keeps whatever data source it had before.
            MessageBox.Show(String.Format("Error al cargar la regla" + vbNewLine + "{0}", ex.Message))

        End Try
    End Sub

    Private Sub bbiNew_DownLevel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNew_DownLevel.ItemClick
        ' The form is shown modally without the bEnableEvents guard, and the rule list is reloaded
        ' once it closes.
        Dim frm As New xFEC101010
        frm.ShowDialog()
        Call InicializarControles()
    End Sub
End Class
