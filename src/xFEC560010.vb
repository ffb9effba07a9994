' Loads a month's invoice records into a grid and exports them as a monthly SAT text report, an
' Excel file or a print preview. On load, the year spinner and month combo are set to today, and
' the cancelled-invoice column gets an image check editor. SimpleButton1 validates the year and
' month and binds a date-sorted DataView to the grid. The export buttons read that bound view, so
' records must be loaded first; otherwise the SAT export shows a "no data" message. mintEJERCICIO
' and mintMES are re-read from the controls on every click rather than kept between actions.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports DevExpress.XtraEditors.Repository
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports System.Drawing.Printing
Imports LORVAVEX.MINETRA.CoreFoundation.eBook

Public Class xFEC560010

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " MANEJO DE VARIABLES PRIVADAS "

    ''' <summary>
    ''' Month number from 1 to 12, or 0 when the combo text is not a recognised Spanish month name.
    ''' </summary>
    Private mintMES As Integer
    Private mintEJERCICIO As Integer
    Private mobjComprobantesEntidadesNegocio As CLS_Invoices

#End Region

#Region " CONTROLES PARA EL USUARIO "

#Region " EVENTOS "

    Private Sub FEC56FRMDISEÑO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ''Valores por default
        FormNameBarStaticItem.Caption = Me.Name
        Llenar_CBMes()
        SpinEdit1.EditValue = Now.Year
        ' MonthName follows the current culture, so a non-Spanish culture gives a name the month
        ' mapping turns into 0.
        RibbonComboBox.EditValue = MonthName(Now.Month)
        mobjComprobantesEntidadesNegocio = New CLS_Invoices()

    End Sub

    Private Sub BtnCalc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CalculateMonthlyBillingButton.ItemClick

        Dim strFileName As String
        Dim objComprobantes As CLS_ComprobanteBAL
        Dim objDataTableComprobantes As DataTable

        Try

            mintEJERCICIO = CInt(SpinEdit1.EditValue)
            mintMES = Llenar_CBMesImportar(RibbonComboBox.EditValue.ToString)

            ' The grid's DataSource is only set by the load button, so Nothing here means no
            ' period has been loaded yet.
            If Not CType(GridControl1.DataSource, DataView) Is Nothing Then
                Dim compInf As CLS_CompaniaInfo
                Dim compBal As New CLS_CompaniaBAL()
                compInf = compBal.GetCompaniaInfo()

                ' The name joins the trimmed company RFC, a two-digit month and a four-digit year;
                ' for example, month 3 of 2015 ends in "032015.TXT".
                strFileName = "REPORTE MENSUAL SAT " & compInf.Rfc.Trim() & mintMES.ToString.PadLeft(2, "0"c) & mintEJERCICIO.ToString.PadLeft(4, "0"c) & ".TXT"

                SaveFileDialog.FileName = strFileName
                SaveFileDialog.Filter = "Reporte SAT (*.txt)|*.txt"
                ' Any result other than Cancel counts as confirmation.
                If SaveFileDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then

                    strFileName = SaveFileDialog.FileName
                    ' The export uses the underlying table, not the view, so the view's sort order
                    ' is not what is passed on.
                    objDataTableComprobantes = CType(GridControl1.DataSource, DataView).Table

                    'Conecta los objetos de negocio con presentación y genera los documentos
                    objComprobantes = New CLS_ComprobanteBAL
                    objComprobantes.CreateMonthlySatReport(objDataTableComprobantes, strFileName, mintEJERCICIO, mintMES)

                    ' Process.Start on the file path opens it with the shell's default program for
                    ' .txt, and only if the report was actually written.
                    If File.Exists(strFileName) Then
                        Process.Start(strFileName)
                    End If

                End If

            Else

                MessageBox.Show("No hay datos para exportar.")

            End If

        Catch ex As Exception
            MessageBox.Show(If(ex.Message, String.Empty))

        End Try

    End Sub

    Private Sub BtnPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshDocumentsButton.ItemClick

        ' bEnableEvents blocks a second export from starting while one is running; the Finally
        ' block always turns it back on.
        If bEnableEvents Then
            bEnableEvents = False

            Cursor = Cursors.WaitCursor
            Try
                Call CLS_Excel.ExportAndOpenExcelFile(GridControl1)

            Catch ex As Exception
                MessageBox.Show(String.Format("No se pudo exportar el documento actual, debido a:{0}", ex.Message))

            Finally
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If

    End Sub


    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        Dim objLogica As CLS_ComprobanteBAL
        Dim objDataTableComprobantes As DataTable
        Dim dtvFolios As DataView

        Try

            objLogica = New CLS_ComprobanteBAL
            mintEJERCICIO = CInt(SpinEdit1.EditValue)
            mintMES = Llenar_CBMesImportar(RibbonComboBox.EditValue.ToString)

            ' The window title shows the month exactly as written in the combo, before it is
            ' validated.
            Text = String.Format("FEC.56.0001 - Comprobantes {0}", RibbonComboBox.EditValue.ToString())

            ' Years up to 2008 are rejected, so the earliest year allowed is 2009.
            If mintEJERCICIO <= 2008 Then
                System.Windows.Forms.MessageBox.Show("El ejercicio debe ser mayor o igual a 2009.", "Validación", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' A 0 from Llenar_CBMesImportar means the combo text matched no month, so loading is
            ' stopped.
            If mintMES <= 0 Then
                System.Windows.Forms.MessageBox.Show("Debe indicar un mes.", "Validación", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            objDataTableComprobantes = objLogica.GetComprobantesToReportTable(mintEJERCICIO, mintMES)
            dtvFolios = New DataView(objDataTableComprobantes)
            ' Records are shown in ascending issue-date order; this sorts only the view, not the
            ' table.
            dtvFolios.Sort = "FechaExpedicion ASC"
            GridControl1.DataSource = dtvFolios

        Catch ex As Exception
            MessageBox.Show(If(ex.Message, String.Empty))

        End Try

    End Sub


    Private Sub RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' Negative row handles, such as group rows or the new-item row, have no data row, so they
        ' are skipped.
        If e.RowHandle >= 0 Then
            ' Rows whose cancelled flag is true are drawn with a salmon-to-seashell background.
            If CBool(view.GetRowCellValue(e.RowHandle, view.Columns("ComprobanteCancelado"))) Then

                e.Appearance.BackColor = Color.Salmon
                e.Appearance.BackColor2 = Color.SeaShell

            End If

        End If

    End Sub

    Private Sub BtnPrint_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportRibbonButton.ItemClick

        GridView1.ShowPrintPreview()

    End Sub

    Private Sub BtnSearchText_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SearchButton.ItemClick

        GridView1.ShowFindPanel()

    End Sub

#End Region

#Region " METODOS PRIVADOS "

    Private Function Llenar_CBMesImportar(ByVal strMesIn As String) As Integer

        ' Matching is case-insensitive because of ToLower; any other text, including English
        ' names, returns 0.
        Select Case strMesIn.ToLower
            Case "enero" : Return 1
            Case "febrero" : Return 2
            Case "marzo" : Return 3
            Case "abril" : Return 4
            Case "mayo" : Return 5
            Case "junio" : Return 6
            Case "julio" : Return 7
            Case "agosto" : Return 8
            Case "septiembre" : Return 9
            Case "octubre" : Return 10
            Case "noviembre" : Return 11
            Case "diciembre" : Return 12
            Case Else : Return 0
        End Select

    End Function

    Private Sub Llenar_CBMes()

        ' Adds an image check editor to the grid's repository so the cancelled flag shows the red
        ' picture when checked.
        Dim objLookUpEdit As RepositoryItemCheckEdit = TryCast(GridControl1.RepositoryItems.Add("CheckEdit"), RepositoryItemCheckEdit)
        objLookUpEdit.PictureChecked = My.Resources.rojo
        objLookUpEdit.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16

        With GridView1.Columns("ComprobanteCancelado")
            .ColumnEdit = objLookUpEdit
            ' Makes sure the column caption is never Nothing; an existing caption is left as it
            ' is.
            .Caption = If(.Caption, String.Empty)
        End With

    End Sub

#End Region

#End Region
End Class
