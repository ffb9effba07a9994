' Lets the user pick a date range, loads the CFDI vouchers for that range from a business object
' into a grid, and exports the grid to an Excel file. The Show button saves the range into two
' fields, and the Excel export reads those fields for its file name. The export name therefore
' follows the last range shown, not whatever the pickers hold now. The two date editors' change
' handlers keep the initial date no later than the final date.
Imports CHK_NETWinForms
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports DevExpress
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports LORVAVEX.MINETRA.Satelites.Facturak.ApplicationLayer
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.PresentationLayer
Imports LORVAVEX.MINETRA.CoreFoundation.Presentation
Imports LORVAVEX.MINETRA.CoreFoundation.WindowsFormsCF
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Clientes
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore

Public Class frmBitacoraCFDI
    ''' <summary>
    ''' Declared as Object, so calls on it such as GetComprobantesCFDI are resolved only at run
    ''' time.
    ''' </summary>
    Dim _BAL As Object = New ValroNor.CLS_Bitacora_CFDI_BAL
    Dim _DST As Object = New CLS_BookDataset("", String.Empty)
    ''' <summary>
    ''' Set only by btnShow_Click and read by btnExcel_ItemClick to name the export file.
    ''' </summary>
    Dim _DATE_INI_Local As Date
    Dim _DATE_FINAL_Local As Date

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub frmBitacoraCFDI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name

            ' Both pickers start at today, so the default query covers a single day.
            INITIAL_Date.DateTime = Now.Date
            FINAL_Date.DateTime = Now.Date

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio el siguiente error:" & ControlChars.NewLine & "{0}", ex.Message), "eFacturas.Net", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#Region "Methods"
    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        Try
            ' Taking .Date drops the time of day, so the query and the checks below compare whole
            ' calendar days.
            Me._DATE_INI_Local = INITIAL_Date.DateTime.Date
            Me._DATE_FINAL_Local = FINAL_Date.DateTime.Date

            ' The change handlers already keep the pickers ordered, but this check still stops a
            ' reversed range from reaching the query.
            If Me._DATE_FINAL_Local < Me._DATE_INI_Local Then
                MessageBox.Show("La fecha Por unto debe ser mayors o inual a la de la fecha Inicial", "eFacturas.Net", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Exit Sub
            Else
                GridControl1.DataSource = Me._BAL.GetComprobantesCFDI(Me._DATE_INI_Local, Me._DATE_FINAL_Local)

                ' RowCount is read after binding, so an empty result shows the message and the
                ' columns are still fitted.
                If GridView1.RowCount <= 0 Then
                    MessageBox.Show("No hay datos por Mostrar con los parametros Seleccionados", "eFacturas.Net", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                GridView1.BestFitColumns()
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio el siguiente error:" & ControlChars.NewLine & "{0}", ex.Message), "eFacturas.Net", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnExcel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExcel.ItemClick
        Try
            ' Before any Show, the grid has no rows, so the export only shows the no-data message.
            If GridView1.RowCount > 0 Then
                Dim saveFileDialog1 As New SaveFileDialog With {.Filter = "Documento de Excel|*.xls"}

                ' Comparing the dd-MM-yyyy texts tests for the same calendar day and picks the
                ' single-date name in that case.
                If Me._DATE_INI_Local.ToString("dd-MM-yyyy") = Me._DATE_FINAL_Local.ToString("dd-MM-yyyy") Then
                    ' Only "/" is removed from the culture's short date, so a date shown as
                    ' dd/MM/yyyy becomes eight digits.
                    saveFileDialog1.FileName = String.Format("Control de Comprobantes {0}.xls", Me._DATE_INI_Local.ToShortDateString().Replace("/", String.Empty))
                Else
                    saveFileDialog1.FileName = String.Format("Control de Comprobantes desde {0} hasta {1}.xls", Me._DATE_INI_Local.ToShortDateString().Replace("/", String.Empty), Me._DATE_FINAL_Local.ToShortDateString().Replace("/", String.Empty))
                End If

                If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                    ' Text mode writes each cell as its display text rather than as a typed Excel
                    ' value.
                    Dim XlsOptions As New XlsExportOptions With {.TextExportMode = TextExportMode.Text}
                    GridControl1.ExportToXls(saveFileDialog1.FileName, XlsOptions)
                End If
            Else
                MessageBox.Show("No hay datos para Exportar a Excel", "eFacturas.Net", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrio el siguiente error:" & ControlChars.NewLine & "{0}", ex.Message), "eFacturas.Net", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

    Private Sub INITIAL_Date_EditValueChanged(sender As Object, e As EventArgs) Handles INITIAL_Date.EditValueChanged
        Dim dtInitial As DateEdit = TryCast(sender, DateEdit)

        ' Moving the final date forward raises its own handler, which finds no conflict and stops
        ' there.
        If dtInitial IsNot Nothing AndAlso dtInitial.DateTime > FINAL_Date.DateTime Then
            FINAL_Date.DateTime = dtInitial.DateTime
        End If
    End Sub

    Private Sub FINAL_Date_EditValueChanged(sender As Object, e As EventArgs) Handles FINAL_Date.EditValueChanged
        Dim dtFinal As DateEdit = TryCast(sender, DateEdit)

        ' This mirrors the initial-date handler and pulls the start back so the start never falls
        ' after the end.
        If dtFinal IsNot Nothing AndAlso dtFinal.DateTime < INITIAL_Date.DateTime Then
            INITIAL_Date.DateTime = dtFinal.DateTime
        End If
    End Sub

End Class
