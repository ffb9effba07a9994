' Lists electronic invoices or receipts in a DevExpress grid with check-mark row selection, and
' hands printing, XML display, stored-PDF display and email re-sending of the checked rows to one
' CLS_Invoices helper. Load runs its body once: it attaches the selection, loads the general
' configuration if it is missing, fills series, status, filter and invoice data, and restores the
' saved grid layout. Closing writes that layout back. Each button handler clears bEnableEvents as
' a reentrancy guard, shows a wait cursor and a status message, and restores all three in Finally
' so a failed call does not leave the form locked. The handlers rely on check and ClsInvoices,
' which Load creates.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid

Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.WinForms.Common

Partial Public Class xFEC540011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region " Controles "

    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnGenaratePdfByStored As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCreditNote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dxGridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem

#End Region

#Region " Propiedades "

    ''' <summary>
    ''' Load reads this once to pick the window caption (receipts when True, invoices otherwise), so
    ''' it must be set before the form loads.
    ''' </summary>
    Public Property IsReciboNet As Boolean

    Public Property ViewSeries As String

    Public Property FieldOperation As String

#End Region

#Region " Construcción "

    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager

    ''' <summary>
    ''' Tracks the checked rows of gdGrid and is passed as the row selection to all four ClsInvoices
    ''' actions in this form.
    ''' </summary>
    Private check As GridCheckMarksSelection

    ''' <summary>
    ''' Created in Load after the data is loaded; FormClosing saves the layout only when Load got
    ''' far enough to assign it.
    ''' </summary>
    Private ClsInvoices As CLS_Invoices

#End Region

#Region " Eventos "

    Private Sub xFEC540011_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' bStart makes the body run on the first Load event only, so a later Load does not reload
        ' data or re-wrap the grid.
        If MyBase.bStart Then
            MyBase.bStart = False

            ' bEnableEvents doubles as a busy flag shared with the button handlers, so no action
            ' can start while loading is in progress.
            If MyBase.bEnableEvents Then
                MyBase.bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                FormNameBarStaticItem.Caption = MyBase.Name
                Try
                    gdGrid.ShowFindPanel()
                    ' Must run before any handler, since every action reads its selection from
                    ' this object.
                    check = New GridCheckMarksSelection(gdGrid)

                    ' gGeneralConfig is shared state, loaded here only if nothing has loaded it
                    ' yet; the PDF button visibility below depends on it.
                    If gGeneralConfig Is Nothing Then
                        Dim objlogic As New CLS_GeneralConfigBAL
                        gGeneralConfig = objlogic.LoadGeneralConfiguracion
                        objlogic = Nothing
                    End If

                    LoadSeries()
                    LoadStatus()
                    LoadFilters()
                    LoadInvoices()

                    ' Defaults the period to today, e.g. in month 3 the month box gets
                    ' MonthName(3), the current culture's name for March.
                    yearCreated.Value = Now.Year
                    txtmonth.Text = MonthName(Now.Month)

                    ' Switches every column's auto-filter row to substring matching, so typing 12
                    ' finds a value like A-120.
                    For i As Integer = 0 To CType(gdGrid.Columns.Count, Integer) - 1
                        gdGrid.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
                    Next

                    ClsInvoices = New CLS_Invoices
                    ' The layout is restored only after the data and filter settings are in place,
                    ' so the saved layout is applied on top of them.
                    ClsInvoices.RestoreDevexpressLayout(Me, gdGrid)

                    Me.Text = IIf(IsReciboNet = True, "Recibos por Internet (Electrónicos)", "Facturas por Internet (Electrónicas)")

                    ' The credit-note button is made visible only when subset configuration "69"
                    ' returns an object; otherwise it keeps its designer visibility.
                    If Not IsNothing(New CLS_SubSet().GetSubSetConfiguration("69")) Then
                        btnCreditNote.Visibility = BarItemVisibility.Always
                    End If

                    ' The stored-PDF button is offered only when PDFs are configured to be saved
                    ' in the database.
                    btnGenaratePdfByStored.Visibility = IIf(gGeneralConfig.SavePDFInDB = True, BarItemVisibility.Always, BarItemVisibility.Never)
                Catch ex As Exception
                    ' Any failure during loading is only reported; Finally still re-enables events
                    ' so the form stays usable.
                    MessageBox.Show(String.Format("Error: {0}", ex.Message))
                Finally
                    MyBase.SetProgramMessage(String.Empty)
                    MyBase.bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    Private Sub xFEC540011_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If ClsInvoices IsNot Nothing Then
            ClsInvoices.SaveDevexpressLayout(Me, gdGrid)
        End If
    End Sub

    ''' <summary>
    ''' Negative row handles belong to non-data rows, so only real rows are coloured. A true
    ''' colchL_RepInt takes priority with a salmon gradient; otherwise a status of 6 gets an
    ''' orange-to-yellow gradient. The status is checked for DBNull before CInt, so rows with no
    ''' status keep the default look.
    ''' </summary>
    Private Sub dxGridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Dim View As GridView = CType(sender, GridView)

        If e.RowHandle >= 0 Then
            If CBool(View.GetRowCellValue(e.RowHandle, View.Columns.Item("colchL_RepInt"))) = True Then
                e.Appearance.BackColor = Color.Salmon
                e.Appearance.BackColor2 = Color.SeaShell
            Else
                If Not IsDBNull(View.GetRowCellValue(e.RowHandle, View.Columns.Item("colintL_Status"))) AndAlso CInt(View.GetRowCellValue(e.RowHandle, View.Columns.Item("colintL_Status"))) = 6 Then
                    e.Appearance.BackColor = Color.FromArgb(255, 200, 100)
                    e.Appearance.BackColor2 = Color.LightYellow
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks rows whose chL_HasPayment value is true with the same salmon gradient used for the
    ''' invoice grid.
    ''' </summary>
    Private Sub dxGridView6_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles dxGridView6.RowStyle
        Dim View As GridView = CType(sender, GridView)
        If e.RowHandle >= 0 Then
            If CBool(View.GetRowCellValue(e.RowHandle, View.Columns.Item("chL_HasPayment"))) Then
                e.Appearance.BackColor = Color.Salmon
                e.Appearance.BackColor2 = Color.SeaShell
            End If
        End If
    End Sub

    Private Sub btnPrint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        ' Same guard pattern as Load: while one action runs, clicks on other buttons are ignored
        ' rather than queued.
        If MyBase.bEnableEvents Then
            MyBase.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                MyBase.SetProgramMessage("Preparando Vista Preliminar De Impresión ...")
                ' Opens a print preview for the currently checked rows.
                ClsInvoices.PrintPreview(check)
            Catch ex As Exception
                MessageBox.Show(String.Format("Error: {0}", ex.Message))
            Finally
                MyBase.SetProgramMessage(String.Empty)
                MyBase.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnShowData_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnShowData.ItemClick
        If MyBase.bEnableEvents Then
            MyBase.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                MyBase.SetProgramMessage("Preparando Data XML ...")
                ' Passes the form itself as well as the selection, so the XML view can be shown
                ' relative to this window.
                ClsInvoices.ShowXML(check, Me)
            Catch ex As Exception
                MessageBox.Show(String.Format("Error: {0}", ex.Message))
            Finally
                MyBase.SetProgramMessage(String.Empty)
                MyBase.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGenaratePdfByStored.ItemClick
        If MyBase.bEnableEvents Then
            MyBase.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                MyBase.SetProgramMessage("Mostrando Archivos PDF ...")
                ' Only reachable when SavePDFInDB is set, because Load hides this button
                ' otherwise.
                ClsInvoices.ShowPDF(check, Me)
            Catch ex As Exception
                MessageBox.Show(String.Format("Error: {0}", ex.Message))
            Finally
                MyBase.SetProgramMessage(String.Empty)
                MyBase.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnReSendByEail_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEnviarEmail.ItemClick
        If MyBase.bEnableEvents Then
            MyBase.bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                MyBase.SetProgramMessage("Re-enviando por correo ...")
                ' Moves focus forward as a Tab press would, so an editor still holding a typed
                ' value loses focus before the email step reads the data.
                Me.ProcessTabKey(True)
                ' ProgressControl1 is handed over so progress can be reported during re-sending to
                ' the checked rows.
                ClsInvoices.ReSendByEmail(check, ProgressControl1)
            Catch ex As Exception
                MessageBox.Show(String.Format("Error: {0}", ex.Message))
            Finally
                MyBase.SetProgramMessage(String.Empty)
                MyBase.bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

#End Region

End Class
