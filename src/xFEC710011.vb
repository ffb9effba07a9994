' Lists the stored print templates in a grid and opens the focused row's template for editing,
' either in a modal editor or in a report designer form. The grid's button handler reads the row's
' id, description and type into shared fields and looks the template up by description. The type
' then picks the route. The designer route later saves the edited layout back through the same
' template business class, using those shared fields, and then reloads the grid. So saving depends
' on the fields set just before the designer opened.
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports MINETRA.CORE.BLL.Common
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.BLL.eFacturas
Imports MINETRA.PRES.WinForms.Common
Imports System.ComponentModel
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.INF.eFacturas

Public Class xFEC710011

#Region "CIELO DE ESTA CLASE"
    ''' <summary>
    ''' EVENTO DE INICIO DEL FORMULARIO
    ''' </summary>
    Private Sub RibbonForm_Load(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid is loaded before the status captions are set; a load failure shows a message
        ' and leaves the grid empty.
        Me.PopulateProtocolo()

        ' The status item shows the running assembly's version string.
        Me.RecordCountBarStaticItem.Caption = "Versión " & My.Application.Info.Version.ToString
        Me.FormNameBarStaticItem.Caption = Me.Name

    End Sub
#End Region

#Region "EVENTOS DE CONTROLES"
    ''' <summary>
    ''' EVENTO EN TIEMPO DE CORRIDA PARA INICIAR LA CREACIÓN DE UN NUEVO FORMATO
    ''' </summary>
    Private Sub NewBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NewBarLargeButtonItem.ItemClick, NuevoBarButtonItem.ItemClick
        Try
            ' Adds a new grid row; per dgvReportes_ShowingEditor, that new row is the only one
            ' whose Descripcion can be typed in.
            Me.dgvFormato.AddNewRow()
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al crear un nuevo registro. {0}", ex.Message))
        End Try
    End Sub
    ''' <summary>
    ''' EVENTO PARA RESTRINGIR EL EDITOR DE TEXTO DE LAS COLUMNAS
    ''' </summary>
    Private Sub dgvReportes_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dgvFormato.ShowingEditor
        ' Descripcion is the lookup key used in rFormato_ButtonClick, so existing rows keep theirs
        ' and only the new item row may edit it.
        If dgvFormato.FocusedColumn.FieldName = "Descripcion" Then
            e.Cancel = Not (Me.dgvFormato.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle)
        End If
    End Sub
    ''' <summary>
    ''' EVENTO PARA CAPTURAR LOS BOTONES EN LA GRILLA Y PODER ABRIR EL DISEÑADOR DE FORMATOS
    ''' </summary>
    Private Sub rFormato_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles rReporte.ButtonClick
        Dim camposReporte As CLS_PrintTemplateInfo

        Try
            With Me.dgvFormato
                ' IIf evaluates both arguments; a DBNull id, as on a row never saved, becomes 0.
                _IdFormato = IIf(Not IsDBNull(.GetRowCellValue(.FocusedRowHandle, "IdProtocol")), .GetRowCellValue(.FocusedRowHandle, "IdProtocol"), 0)
                _DescFormato = .GetRowCellValue(.FocusedRowHandle, "Descripcion").ToString
                _TipoReporte = .GetRowCellValue(.FocusedRowHandle, "ReportType").ToString
            End With

            ' The lookup probe carries only the description, so the match is by description alone
            ' and only the first result is used.
            camposReporte = New CLS_PrintTemplateInfo
            camposReporte.Descripcion = _DescFormato
            Dim formatos As List(Of CLS_PrintTemplateInfo) = New CLS_PrintTemplateBAL().FindBy(camposReporte)
            If Not formatos Is Nothing AndAlso formatos.Count > 0 Then
                ' A type of "Verificar" after trimming opens the modal editor; any other value,
                ' including Nothing, opens the report designer.
                If Not _TipoReporte Is Nothing AndAlso _TipoReporte.Trim() = "Verificar" Then
                    MostrarReportDesigner(formatos(0))
                Else
                    AbrirReportDesigner(formatos(0))
                End If
            Else
                ' When no stored template matches, the probe object itself is passed on, holding
                ' only the description.
                If Not _TipoReporte Is Nothing AndAlso _TipoReporte.Trim() = "Verificar" Then
                    MostrarReportDesigner(camposReporte)
                Else
                    AbrirReportDesigner(camposReporte)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & String.Empty)
        End Try
    End Sub
#End Region

#Region "EVENTOS DE MENÚ"

#Region "MANTENIMIENTO"
    ''' <summary>
    ''' EVENTO PARA CERRAR EL FORMULARIO
    ''' </summary>
    Private Sub CerrarBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveBarButtonItem.ItemClick, PrintBarButtonItem.ItemClick
        ' Disposing the form closes it; both handled bar items end here.
        Me.Dispose(True)
    End Sub

#End Region

#End Region

#Region "ACCIONES DE CONTROLES"
    ''' <summary>
    ''' MÉTODO PARA POBLAR LA GRILLA
    ''' </summary>
    Private Sub PopulateProtocolo()
        Try
            Dim tabla As DataTable
            Dim vista As DataView
            tabla = New CLS_PrintTemplateBAL().GetPrintTemplatesTable()
            ' The grid binds to a DataView over the table returned by the business class.
            vista = New DataView(tabla)
            Me.tProtocol.DataSource = vista
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al tratar de obtener los protocolos. {0}", ex.Message))
        End Try

    End Sub
    ''' <summary>
    ''' EVENTO PARA GUARDAR EL ARCHIVO DE CONFIGURACION DEL REPORTE
    ''' </summary>
    Private Sub frmReport_SaveReportClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            With frmReport.XrDesignPanel1.Report
                ' SaveLayout writes the designer's report definition into memory.
                Dim ms As New System.IO.MemoryStream
                .SaveLayout(ms)
                ' The stream is rewound so ReadToEnd reads the layout just written rather than
                ' starting at its end.
                ms.Position = 0
                Using reader As New StreamReader(ms)
                    Dim pr As String = reader.ReadToEnd()
                    ' Date and time parts are not zero-padded, so their widths vary; minute 5 adds
                    ' "5", not "05", to the file name.
                    Dim R1 As String = Now.Year.ToString
                    Dim R2 As String = Now.Month.ToString
                    Dim R3 As String = Now.Day.ToString
                    Dim R4 As String = Now.Hour.ToString
                    Dim R5 As String = Now.Minute.ToString
                    Dim R6 As String = Now.Second.ToString
                    Dim ar0() As String = {R1, R2, R3, R4, R5, R6}
                    Dim bal As New CLS_PrintTemplateBAL
                    Dim ent As New CLS_PrintTemplateInfo
                    With ent
                        ' Id and description come from the fields filled when the designer was
                        ' opened; an Id of 0 comes from a template that was not found.
                        .Id = _IdFormato
                        .Descripcion = _DescFormato
                        .ReportName = String.Format("FF{0}{1}{2}{3}{4}{5}.repx", ar0)
                        ' Saved templates are typed "XtraReport", so their next open takes the
                        ' designer route rather than the "Verificar" one.
                        .ReportType = "XtraReport"
                        .Report = pr
                    End With
                    bal.Save(ent)
                    ' Reloads the grid so the saved row, with its new report name, is shown.
                    PopulateProtocolo()
                End Using
                ' The designer form is disposed once the save succeeds; on an exception it stays
                ' open.
                frmReport.Dispose()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message & String.Empty)
        End Try
    End Sub
    ''' <summary>
    ''' MÉTODO PARA ABRIR EL DISEÑADOR DE FORMATOS
    ''' </summary>
    Private Sub AbrirReportDesigner(ByVal camposReporte As CLS_PrintTemplateInfo)
        Try
            With Me.dgvFormato
                ' Overwrites the shared fields with the template's values, which the save handler
                ' reads back later.
                _IdFormato = camposReporte.Id
                _TipoReporte = camposReporte.ReportType
                ' A non-empty ReportName on the focused row means a stored layout exists to load;
                ' a DBNull becomes an empty string.
                Dim NameFormat As String = IIf(Not IsDBNull(.GetRowCellValue(.FocusedRowHandle, "ReportName")), .GetRowCellValue(.FocusedRowHandle, "ReportName"), String.Empty)
                ' The template data file in the application directory is copied to the temp
                ' directory; an existing temp copy is not overwritten.
                Dim xmlTipo As String = MOD_General.gSystemConfig.ApplicationDirectory & "Factura.repx"
                Dim xmlTemp As String = MOD_General.gSystemConfig.TempDirectory & "Factura.repx"

                ' [ESTO ES PARA QUE NO NOS TOME EL REPORTE QUE NO SE GUARDÓ DE ALGUN FORMATO]

                If File.Exists(xmlTipo) Then
                    If Not Directory.Exists(MOD_General.gSystemConfig.TempDirectory) Then
                        Directory.CreateDirectory(MOD_General.gSystemConfig.TempDirectory)
                        File.Copy(xmlTipo, xmlTemp)
                    Else
                        If Not File.Exists(xmlTemp) Then
                            File.Copy(xmlTipo, xmlTemp)
                        End If
                    End If
                End If

                ' [/END ESTO ES PARA QUE NO NOS TOME EL REPORTE QUE NO SE GUARDÓ DE ALGUN FORMATO]

                frmReport = New xFERV00010()
                If NameFormat IsNot Nothing AndAlso Not NameFormat = String.Empty Then
                    ' The stored layout text is written into a memory stream, and Flush pushes it
                    ' through before XtraReport.FromStream reads it.
                    Dim xReporte As String = .GetRowCellValue(.FocusedRowHandle, "Report").ToString
                    Dim R As XtraReport
                    Dim sw As New StreamWriter(New MemoryStream)
                    Using sw
                        sw.Write(xReporte)
                        sw.Flush()
                        R = CType(XtraReport.FromStream(sw.BaseStream, True), XtraReport)
                    End Using
                    ' The report reads its data from the temp copy prepared above.
                    R.XmlDataPath = xmlTemp
                    frmReport.XrDesignPanel1.OpenReport(R)
                    frmReport.Show()
                    ' The handler is attached after Show, so saving from the designer runs
                    ' frmReport_SaveReportClick.
                    AddHandler frmReport.SaveReportClick, AddressOf frmReport_SaveReportClick
                Else
                    ' With no stored layout, the designer starts from a fresh XtraReportFactura.
                    Dim R As XtraReport = New XtraReportFactura()
                    R.XmlDataPath = xmlTemp
                    frmReport.XrDesignPanel1.OpenReport(R)
                    frmReport.Show()
                    AddHandler frmReport.SaveReportClick, AddressOf frmReport_SaveReportClick
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message & String.Empty)
        End Try
    End Sub
    ''' <summary>
    ''' MÉTODO PARA MOSTRAR EL DISEÑADOR DE FORMATOS
    ''' </summary>
    Private Sub MostrarReportDesigner(ByVal objTemplate As CLS_PrintTemplateInfo)
        Dim frmEdit As xFEC710111 = Nothing
        Try
            frmEdit = New xFEC710111(objTemplate)
            ' The grid is reloaded only when the editor closes with OK.
            If (frmEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                Me.PopulateProtocolo()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & String.Empty)
        Finally
            ' The editor is disposed whether it closed normally or an exception was shown.
            If Not frmEdit Is Nothing Then
                frmEdit.Dispose()
            End If
        End Try


    End Sub
#End Region

#Region "DECLARACION DE VARIABLES"
    ''' <summary>
    ''' Holds the currently open designer form, replaced on each open and disposed after a save.
    ''' </summary>
    Private frmReport As xFERV00010
    ''' <summary>
    ''' These three fields carry the focused template's id, description and type from the grid
    ''' handler to the designer and on to the save handler.
    ''' </summary>
    Dim _IdFormato As Integer
    Dim _DescFormato As String
    Dim _TipoReporte As String
#End Region


End Class
