Imports System.Windows
Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.WinForms.Common
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Core.Common
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

Partial Public Class xFEC540110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents CachedRpt_Fctrk_CFDsListado1 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents CachedRpt_Fctrk_CFDsListado2 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents CachedRpt_Fctrk_CFDsListado3 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents CachedRpt_Fctrk_CFDsListado4 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents CachedRpt_Fctrk_CFDsListado5 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CachedRpt_Fctrk_CFDsListado6 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents CachedRpt_Fctrk_Retencion1 As CachedRpt_Fctrk_Retencion
    Friend WithEvents CachedRpt_Fctrk_Retencion2 As CachedRpt_Fctrk_Retencion
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn

#Region "Variables de alcance general"
    Private WithEvents SplashScreenManager As DevExpress.XtraSplashScreen.SplashScreenManager
    Private oGridCheckMarksSelection As GridCheckMarksSelection
    Private oCLS_Invoices As CLS_Invoices
    Private bIsReciboNet As Boolean

    Public Property IsReciboNet() As Boolean
        Get
            Return bIsReciboNet
        End Get
        Set(ByVal value As Boolean)
            bIsReciboNet = value
        End Set
    End Property

    'Modificado julio 08 2019
    Dim sViewSeries As String
    Public Property ViewSeries() As String
        Get
            Return sViewSeries
        End Get
        Set(ByVal value As String)
            sViewSeries = value
        End Set
    End Property

    Dim sFieldOperation As String
    Public Property FieldOperation() As String
        Get
            Return sFieldOperation
        End Get
        Set(ByVal value As String)
            sFieldOperation = value
        End Set
    End Property

#End Region

#Region "Eventos de Formulario"

    Private Sub xFEC540110_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load work runs only once per form instance: bStart is cleared before anything else.
        If Not bStart Then Exit Sub

        bStart = False
        If Not bEnableEvents Then Exit Sub

        ' bEnableEvents doubles as a reentrancy guard. The Finally block sets it back to True on
        ' every path, so a failed load leaves the toolbar actions usable.
        bEnableEvents = False

        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        FormNameBarStaticItem.Caption = Me.Name

        Try
            GridView1.ShowFindPanel()
            '-Create an object to enbale SelectedRows feature
            oGridCheckMarksSelection = New GridCheckMarksSelection(GridView1)
            hnj = oGridCheckMarksSelection
            mfrmGridCheckMarksSellection = oGridCheckMarksSelection

            ' The shared configuration is loaded only if nothing has loaded it yet. SavePDFInDB is
            ' read from it further down.
            If gGeneralConfig Is Nothing Then
                gGeneralConfig = New CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL().LoadGeneralConfiguracion()
            End If

            AddHandler GridView1.RowStyle, AddressOf GridView1_RowStyle
            GridColumn12_CustomUnboundColumnData()
            GridColumn15_CustomUnboundColumnData()

            ' The period editors default to the current year and the full, non-abbreviated name of
            ' the current month.
            EditorYear.Value = Now.Year
            EditorMonth.Text = MonthName(Now.Month, False)

            ' Every column filters by substring, so typing part of a value in the auto-filter row
            ' finds matching rows.
            For l = 0 To CInt(GridView1.Columns.Count) - 1
                GridView1.Columns.Item(l).OptionsFilter.AutoFilterCondition = AutoFilterCondition.Contains
            Next

            ' Once this object exists, FormClosing saves the grid layout. If load stops before
            ' this line, it stays Nothing and no layout is saved.
            oCLS_Invoices = New CLS_Invoices
            hnl = oCLS_Invoices
            mblnGetPermissions = oCLS_Invoices
            oCLS_Invoices.RestoreDevexpressLayout(Me, GridView1)
            'Identificar si el menu es julio 08 del 2019
            Me.Text = IIf(bIsReciboNet, "Reporte de Recibos de Nómina Electrónicos", "Reporte de Facturas Electrónicas")

            ' The XML and PDF export button is made visible only when that subset configuration
            ' exists. Otherwise it keeps its designer visibility.
            If Not IsNothing(New InternalBooks.CLS_SubSet().GetSubSetConfiguration(SubSetType.XmlAndPdf)) Then
                BarButtonItem3.Visibility = BarItemVisibility.Always
            End If

            'bSavePDFInDB
            BarButtonItem2.Visibility = IIf(gGeneralConfig.SavePDFInDB, BarItemVisibility.Always, BarItemVisibility.Never)

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format(gsMsgWarning_CodeErrorRespEA, ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub xFEC540110_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Skipped when load exited early or failed before the invoices object was created.
        If oCLS_Invoices IsNot Nothing Then
            oCLS_Invoices.SaveDevexpressLayout(Me, GridView1)
        End If
    End Sub

    'Implementacion E069TS. Enero 12 2018
    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Dim View As GridView = CType(sender, GridView)
        ' Negative row handles are group rows and other non-data rows, which have no cancel flag
        ' to read. Cancelled rows are painted as a salmon-to-seashell gradient.
        If e.RowHandle >= 0 AndAlso CType(View.GetRowCellValue(e.RowHandle, View.Columns(UNBOUND_isCanceled)), Boolean) = True Then
            e.Appearance.BackColor = Color.Salmon
            e.Appearance.BackColor2 = Color.SeaShell
        End If
    End Sub

    Private Sub GridView2_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView2.RowStyle
        Dim View As GridView = CType(sender, GridView)
        ' Same rule as the main grid, but it reads the second view's cancel column.
        If e.RowHandle >= 0 AndAlso CType(View.GetRowCellValue(e.RowHandle, View.Columns(UNBOUND_isCanceled2)), Boolean) = True Then
            e.Appearance.BackColor = Color.Salmon
            e.Appearance.BackColor2 = Color.SeaShell
        End If
    End Sub

    Private Sub BarButtonItem_PrintPreview_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' All toolbar actions follow one pattern. Clicks are ignored while another action or the
        ' load is running, and the Finally block restores the guard and cursor even after an
        ' error.
        If Not bEnableEvents Then Exit Sub

        bEnableEvents = False

        Me.Cursor = Windows.Forms.Cursors.WaitCursor


        Try
            SetProgramMessage(gsMsgInfo_InformationBeingProcesed)
            oCLS_Invoices.PrintPreview(oGridCheckMarksSelection)

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Se produjo el siguiente error al mostrar información del reporte:" & vbCrLf & vbCrLf & "Descripción:{0}" & vbCrLf & vbCrLf & "Notifique al administrador del sitio.", ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub BarButtonItem_ExportXMLAndPDF_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not bEnableEvents Then Exit Sub

        bEnableEvents = False

        Me.Cursor = Windows.Forms.Cursors.WaitCursor


        Try
            SetProgramMessage("Obteniendo XML...")
            oCLS_Invoices.ShowXML(oGridCheckMarksSelection, Me)
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Se produjo un error al obtener XML. Descripción:{0}.", ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub


    Private Sub BarButtonItem_ShowPDF_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        If Not bEnableEvents Then Exit Sub

        bEnableEvents = False

        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        Try
            SetProgramMessage("Obteniendo PDFs...")
            oCLS_Invoices.ShowPDF(oGridCheckMarksSelection, Me)
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Se produjo un error al obtener PDFs. Descripción:{0}.", ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub BarButtonItem_ReSendEmail_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not bEnableEvents Then Exit Sub

        bEnableEvents = False

        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        Try
            SetProgramMessage("Reenviando correos...")
            ' Moving focus to the next control makes an editor that still holds an uncommitted
            ' value post it before the selected rows are read.
            Me.ProcessTabKey(True)
            oCLS_Invoices.ReSendByEmail(oGridCheckMarksSelection, WaitingControl, False)

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(String.Format("Se produjo un error al reenviar el correo. Descripción:{0}.", ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub

#End Region
End Class
