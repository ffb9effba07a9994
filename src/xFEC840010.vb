' Shows the records returned by CLS_EmailRulerBAL.GetEntityObject in a grid, and lets the user
' print, export, search, add, edit and delete them from ribbon buttons. Each handler runs only
' while the shared bEnableEvents flag is set. Most handlers clear the flag while they work and set
' it again in Finally, so a click that arrives during that time is ignored. Add and edit open
' xFEC850010 as a modal dialog and reload the grid after it closes. Errors from any handler are
' caught and shown in a message box.
Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Public Class xFEC840010
    Inherits WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' The body runs only when both bStart and bEnableEvents are set. Both flags are cleared during
    ''' the load and set again in Finally, so the form stays usable even if RefreshData throws.
    ''' </summary>
    Private Sub xFEC840010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False

                Try
                    FormNameBarStaticItem.Caption = Me.Name
                    SetProgramMessage("Espere por favor... Se esta cargando la información.")

                    RefreshData()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Prestamitos", MessageBoxButtons.OK,
                               MessageBoxIcon.Information)
                Finally
                    bStart = True
                    bEnableEvents = True
                    ' Clearing the message in Finally removes the wait notice whether loading
                    ' succeeded or failed.
                    SetProgramMessage(String.Empty)
                End Try
            End If
        End If
    End Sub


    Private Sub btnPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrint.ItemClick
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' The preview prints the grid through GridView1, so it reflects that view's
                ' current state.
                GridView1.ShowPrintPreview()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Prestamitos", MessageBoxButtons.OK,
                               MessageBoxIcon.Information)
            Finally
                bEnableEvents = True
                SetProgramMessage(String.Empty)
            End Try
        End If
    End Sub

    Private Sub btnToExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnToExcel.ItemClick
        If bEnableEvents Then
            bEnableEvents = False

            Try
                CLS_Excel.ExportAndOpenExcelFile(GridControl)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Prestamitos", MessageBoxButtons.OK,
                               MessageBoxIcon.Information)
            Finally
                bEnableEvents = True
                SetProgramMessage(String.Empty)
            End Try
        End If
    End Sub

    Private Sub btnShowFind_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnShowFind.ItemClick
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' The same button toggles the find panel: it hides the panel when it is shown and
                ' shows it otherwise.
                If (GridView1.IsFindPanelVisible) Then
                    GridView1.HideFindPanel()
                Else
                    GridView1.ShowFindPanel()
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Prestamitos", MessageBoxButtons.OK,
                               MessageBoxIcon.Information)
            Finally
                bEnableEvents = True
                SetProgramMessage(String.Empty)
            End Try
        End If
    End Sub

    Private Sub btnNew_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnNew.ItemClick
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' RefreshData runs as soon as ShowDialog returns, however the dialog was closed.
                ' The grid is then reloaded from storage before the Using block disposes the
                ' dialog.
                Using Form = New xFEC850010
                    Form.ShowDialog()
                    RefreshData()
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Prestamitos", MessageBoxButtons.OK,
                               MessageBoxIcon.Information)
            Finally
                bEnableEvents = True
                SetProgramMessage(String.Empty)
            End Try
        End If
    End Sub

    Private Sub btnEdit_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnEdit.ItemClick
        If bEnableEvents Then
            Try
                ' With no focused row, for example on an empty grid, the handler does nothing.
                If GridView1.GetFocusedRow IsNot Nothing Then
                    Using Form = New xFEC850010
                        ' The focused row is cast to CLS_EmailRulersInfo, so the rows from
                        ' GetEntityObject must be of that type. Any other row type raises an
                        ' InvalidCastException, which the Catch below shows as a message.
                        Form.Ruler_Info = CType(GridView1.GetFocusedRow(), CLS_EmailRulersInfo)
                        Form.ShowDialog()
                        RefreshData()
                    End Using
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Prestamitos", MessageBoxButtons.OK,
                               MessageBoxIcon.Information)
            Finally
                bEnableEvents = True
                SetProgramMessage(String.Empty)
            End Try
        End If
    End Sub

    Private Sub btnDel_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnDel.ItemClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                If GridView1.GetFocusedRow IsNot Nothing Then
                    If MessageBox.Show("¿Está seguro/a de eliminar?", "Prestamitos", MessageBoxButtons.YesNo,
                               MessageBoxIcon.Information) = DialogResult.Yes Then
                        ' The key passed to Delete is read from the focused row's "ID_Ruler" cell.
                        ' If the conversion fails, the exception goes to the Catch below.
                        Dim ID_Ruler = CInt(GridView1.GetFocusedRowCellValue("ID_Ruler"))
                        Dim deleted As Integer = (New CLS_EmailRulerBAL).Delete(ID_Ruler)
                        ' A result of 0 means no row was removed. In that case no confirmation
                        ' appears and the grid is not reloaded.
                        If deleted > 0 Then
                            MessageBox.Show("Listo los datos han sido borrados")
                            RefreshData()
                        End If
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Prestamitos", MessageBoxButtons.OK,
                               MessageBoxIcon.Information)
            Finally
                bEnableEvents = True
                SetProgramMessage(String.Empty)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A new CLS_EmailRulerBAL is created on each call. The grid's DataSource is replaced with
    ''' whatever GetEntityObject returns, so the rows are rebuilt rather than merged.
    ''' </summary>
    Private Sub RefreshData()
        Dim _BAL = New CLS_EmailRulerBAL
        GridControl.DataSource = _BAL.GetEntityObject()
    End Sub
    Private Sub RefreshData(ByVal sender As Object, ByVal e As EventArgs) Handles RibbonControl.Click

    End Sub
End Class
