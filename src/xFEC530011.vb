' Lists document types and their stored report layouts in a grid, and lets the user edit a layout
' for the focused row, preview or export the grid, and open related dialogs. Load shows the find
' panel and fills the grid through LoadFormData. The row button reads the focused row and sends
' credit notes to a modal dialog; every other type opens the non-modal designer form. That
' designer's SaveReportClick event runs SaveChangesToDatabase, which reads frmReportDesigner and
' intIdTipoComprobante, so OnDesignReportLayout must have set both before a save fires.
Imports System.IO
Imports CLS_Excel = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class xFEC530011

#Region "Public constructors"

    Public Sub New()
        Me.InitializeComponent()

    End Sub

#End Region


#Region "Private members"
    ''' <summary>
    ''' Designer opened by OnDesignReportLayout. SaveChangesToDatabase reads its layout and then
    ''' disposes it.
    ''' </summary>
    Private frmReportDesigner As xFERV00010
    ''' <summary>
    ''' Id of the focused row's document type, set when a layout is opened and used as the Id when
    ''' saving.
    ''' </summary>
    Private intIdTipoComprobante As Integer
    Private strNombreReporte As String
    Private strTipoReporte As String

#End Region

#Region "Private events"

    Private Sub xFEC530011_Load(ByVal sender As System.Object,
                                ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' IMPORTANTE ESTO IDENTIFICA AL NUEVO FORMA DE LA VENTANA ACTIVA 2016
            Me.FormNameBarStaticItem.Caption = Me.Name

            Me.GridView1.ShowFindPanel()

            ' LoadFormData catches its own errors, so a failed load shows its message without
            ' reaching the Catch below.
            LoadFormData()
        Catch ex As Exception


            MessageBox.Show(String.Format("Error al mostrar el formulario principal: \n{0}", ex.Message))
        End Try
    End Sub

    Private Sub BarButtonItemEditReportName_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEditReportName.ItemClick
        ' Modal and disposed on close; the grid is not reloaded afterwards.
        Using fRecord As New xFEC530120

            fRecord.ShowDialog()
        End Using
    End Sub

    Private Sub BarButtonItemDesignReportLayout_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDesignReportLayout.ItemClick
        Using dlg As New xFEC530130
            If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                LoadFormData()
            End If
            ' Reloads the grid whatever the dialog result.
            LoadFormData()
        End Using
    End Sub

    Private Sub RepositoryItemButtonEditReportType_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RepositoryItemButtonEditReportType.Click
        Try


            Dim table As GridView = Me.GridView1
            ' Relies on implicit conversion from Object; a DBNull or non-numeric cell throws and
            ' lands in the Catch.
            intIdTipoComprobante = table.GetRowCellValue(table.FocusedRowHandle, "ID_CATEGORIA")
            strTipoReporte = table.GetRowCellValue(table.FocusedRowHandle, "REPORT_LAYOUT_DES").ToString


            Dim CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL

            Dim TipoComprobanteInfo = CLS_TipoComprobanteInfo.GetTipoComprobante(intIdTipoComprobante)
            ' The grid's description overrides the type fetched from the business layer before
            ' dispatch.
            TipoComprobanteInfo.ReportType = strTipoReporte
            ' The match is exact after trimming and is case-sensitive, so " Nota de crédito "
            ' opens the dialog but "nota de crédito" goes to the invoice designer.
            If strTipoReporte IsNot Nothing AndAlso strTipoReporte.Trim = "Nota de crédito" Then
                OnDesingNotaDeCreditoReportLayout(TipoComprobanteInfo)
            Else
                OnDesignReportLayout(TipoComprobanteInfo)
            End If
        Catch ex As Exception


            MessageBox.Show(If(ex.Message, String.Empty))
        End Try
    End Sub
    Private Sub BarButtonItemPreviewReport_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPreviewReport.ItemClick
        Me.GridTipoComprobante.ShowPrintPreview()
    End Sub
    Private Sub BarButtonItemPrintReportToExcel_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrintReportToExcel.ItemClick
        CLS_Excel.ExportAndOpenExcelFile(Me.GridTipoComprobante)
    End Sub
    Private Sub BarButtonItemFindTaskByName_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFindTaskByName.ItemClick
        Me.GridView1.ShowFindPanel()
    End Sub


#End Region

#Region "Private methods"

    ''' <summary>
    ''' A new DataView is bound on each call. OnDesignReportLayout casts DataSource back to
    ''' DataView, so it must stay one.
    ''' </summary>
    Private Sub LoadFormData()
        Try
            Dim CLS_TipoComprobanteInfo As New CLS_TipoComprobanteBAL
            Dim TipoComprobante = CLS_TipoComprobanteInfo.GetTiposComprobanteWithReportTable()
            Dim TipoComprobanteDatos As DataView = New DataView(TipoComprobante)
            Me.GridTipoComprobante.DataSource = TipoComprobanteDatos

        Catch ex As Exception


            MessageBox.Show(If(ex.Message, String.Empty))
        End Try
    End Sub


    Private Sub SaveChangesToDatabase(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Takes the report currently open in the design panel of the last designer created.
            Dim dim_rep = frmReportDesigner.XrDesignPanel1.Report

            Dim memoryStream As New MemoryStream()

            dim_rep.SaveLayout(memoryStream)

            ' Rewinds after SaveLayout left the position at the end; otherwise ReadToEnd would
            ' return an empty string.
            memoryStream.Position = 0

            Using reader As StreamReader = New StreamReader(memoryStream)
                Dim content As String = reader.ReadToEnd

                ' The upper bound is 5, so the array holds six parts, one per placeholder below.
                Dim aNOsToSaveReport As String() = New String(5) {}

                aNOsToSaveReport(0) = Now.Year.ToString
                aNOsToSaveReport(1) = Now.Month.ToString
                aNOsToSaveReport(2) = Now.Day.ToString
                aNOsToSaveReport(3) = Now.Hour.ToString
                aNOsToSaveReport(4) = Now.Minute.ToString
                aNOsToSaveReport(5) = Now.Second.ToString

                Dim oTipoComprobanteBal As New CLS_TipoComprobanteBAL
                Dim oTipoComprobanteInfo As New CLS_TipoComprobanteInfo

                oTipoComprobanteInfo.Id = intIdTipoComprobante
                ' The parts are not zero-padded. For example, 3 March at 09:05:02 gives
                ' "Reporte_<year>_3_7_9_5_2.repx".
                oTipoComprobanteInfo.ReportName = String.Format("Reporte_{0}_{1}_{2}_{3}_{4}_{5}.repx", aNOsToSaveReport)
                ' The saved type is always "Factura", whatever description the row had.
                oTipoComprobanteInfo.ReportType = "Factura"
                oTipoComprobanteBal.SaveReportLayout(oTipoComprobanteInfo, content)

                ' Reloads the grid so it shows the new layout name.
                LoadFormData()

            End Using

            frmReportDesigner.Dispose()


        Catch ex As Exception
            MessageBox.Show(If(ex.Message, String.Empty))
        End Try
    End Sub

    Private Sub OnDesignReportLayout(ByVal documentType As CLS_TipoComprobanteInfo)
        Try
            Dim table As GridView = Me.GridView1
            intIdTipoComprobante = table.GetRowCellValue(table.FocusedRowHandle, "ID_CATEGORIA")
            strTipoReporte = table.GetRowCellValue(table.FocusedRowHandle, "REPORT_LAYOUT_DES").ToString

            ' IIf evaluates both branches. A DBNull name becomes an empty string.
            Dim strCustomReportName As String = IIf(
                    Not IsDBNull(table.GetRowCellValue(table.FocusedRowHandle, "REPORT_LAYOUT_NAME")),
                    table.GetRowCellValue(table.FocusedRowHandle, "REPORT_LAYOUT_NAME"), String.Empty)

            Dim strSourceFileName As String = gSystemConfig.ApplicationDirectory & "\" & "XtraReportFactura.repx"
            Dim strXmlFileName As String = gSystemConfig.TempDirectory & "\" &
                "XtraReportFactura.repx"

            ' If the template is missing from the application directory, it is recreated from the
            ' embedded resource.
            If Not File.Exists(strSourceFileName) Then
                PROCNASA.BusinessLayer.CLS_FileAccess.WriteTextFile(strSourceFileName, My.Resources.XtraReportFactura)
            End If

            ' The temp copy is made only when absent, so an existing temp file is never refreshed
            ' from the template.
            If File.Exists(strSourceFileName) Then
                If Not Directory.Exists(gSystemConfig.TempDirectory) Then
                    Directory.CreateDirectory(gSystemConfig.TempDirectory)
                    File.Copy(strSourceFileName, strXmlFileName)
                Else
                    If Not File.Exists(strXmlFileName) Then
                        File.Copy(strSourceFileName, strXmlFileName)
                    End If
                End If
            End If

            frmReportDesigner = New xFERV00010
            Dim value As String

            ' Throws if DataSource is not a DataView or the table lacks a REPORT_LAYOUT column;
            ' the Catch reports it.
            Dim column = CType(Me.GridTipoComprobante.DataSource, System.Data.DataView).Table.Columns("REPORT_LAYOUT")
            value = table.GetRowCellValue(table.FocusedRowHandle, column.ColumnName).ToString
            Dim report As DevExpress.XtraReports.UI.XtraReport
            ' The stored layout is loaded only when the row has both a layout name and non-empty
            ' layout text. Otherwise a fresh invoice report is opened.
            If strCustomReportName IsNot Nothing AndAlso strCustomReportName <> String.Empty AndAlso
                    Not String.IsNullOrEmpty(value) Then
                Using stream As New StreamWriter(New MemoryStream())
                    stream.Write(value)
                    ' Flush pushes the written text into the memory stream before FromStream reads
                    ' it. The Using then disposes writer and stream, so loading must finish inside
                    ' it.
                    stream.Flush()

                    report = XtraReportFactura.FromStream(stream.BaseStream, True)
                End Using

                ' Points the report's data at the temp copy of the template.
                report.XmlDataPath = strXmlFileName
                frmReportDesigner.XrDesignPanel1.OpenReport(report)

                ' Non-modal, so this method returns at once and saving happens later through the
                ' event.
                frmReportDesigner.Show()

                ' Each call creates a new designer and replaces frmReportDesigner, so a save works
                ' on the newest designer.
                AddHandler frmReportDesigner.SaveReportClick, AddressOf Me.SaveChangesToDatabase
            Else


                report = New XtraReportFactura
                report.XmlDataPath = strXmlFileName
                frmReportDesigner.XrDesignPanel1.OpenReport(report)
                frmReportDesigner.Show()

                AddHandler frmReportDesigner.SaveReportClick, AddressOf Me.SaveChangesToDatabase
            End If

        Catch ex As Exception
            MessageBox.Show(If(ex.Message, String.Empty))
        End Try
    End Sub

    Private Sub OnDesingNotaDeCreditoReportLayout(ByVal documentType As CLS_TipoComprobanteInfo)
        Dim _form As xFEC530110 = Nothing

        Try

            ' The dialog receives the type object already carrying the grid's report description.
            _form = New xFEC530110(documentType)

            ' The grid is reloaded only when the dialog closes with OK.
            If _form.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                LoadFormData()
            End If

        Catch ex As Exception
            MessageBox.Show(If(ex.Message, String.Empty))
        Finally
            ' Runs even if construction or ShowDialog throws; the Nothing check covers a failed
            ' constructor.
            If _form IsNot Nothing Then
                _form.Dispose()
            End If
        End Try

    End Sub

#End Region

End Class
