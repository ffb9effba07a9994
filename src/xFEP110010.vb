' A WinForms ribbon form that lists issued vouchers for a chosen year and month in a banded grid.
' The user can export the grid to Excel or send an addenda for the focused voucher. Every handler
' uses the shared bEnableEvents flag as a reentrancy guard: it exits if the flag is already False,
' clears it while working, and sets it back in Finally. Activation runs one-time setup. That setup
' styles two check columns and fills the year and month editors, which the load button later reads
' and validates before it fetches and binds data.
Imports LORVAVEX.EVRERA.BusinessLayer
Imports LORVAVEX.EVRERA.PresentationLayer
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports Evrera.Utilities

Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.PresentationLayer


Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.CHK
Imports LORVAVEX.MINETRA.CFD

Public Class xFEP110010
  Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Handles Activated, not Load, so bStart is needed to make the setup run only on the first
    ''' activation. The form is shown first so it is visible while the cursor shows waiting. Setting
    ''' the year and month only fills the editors. No data is loaded until btnCreate is clicked.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As System.EventArgs) Handles Me.Activated
        If Not bStart Then Exit Sub
        bStart = False
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False

        FormNameBarStaticItem.Caption = Me.Name
        Me.Cursor = Cursors.WaitCursor

        Me.Show()

        Try

            '1. Se asignan los repositorios de las columnas
            Me.btnCreate_ItemClick()

            '2. Se asigna el año actual
            Me.txtYear.EditValue = Now.Year
            ' MonthName follows the current culture, so the text stored here must be one that
            ' GetIntMonth recognizes. Otherwise the load button rejects the month as invalid.
            Me.cmbPeriodosMes.EditValue = MonthName(Month(Now))

        Catch ex As Exception
            CLS_EventLog.WriteToEventLog(String.Format(Lang.Instance.TextByCode("FORMLOADERROR"), ex.Message), FormName, EventLogEntryType.Error, "FORMLOADERROR")
            MessageBox.Show(ex.Message)
        Finally
            Me.SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try

    End Sub

    ''' <summary>
    ''' Reads the year and month editors, rejects a year of 2008 or earlier and an unrecognized
    ''' month, then binds the issued vouchers for that period. An Exit Sub inside the Try still runs
    ''' the Finally block, so bEnableEvents is always restored.
    ''' </summary>
    Private Sub btnCreate_ItemClick(sender As Object, e As EventArgs) Handles btnCreate.Click
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objCFDs As New CLS_ComprobanteBAL

            Dim banyo As Integer = CInt(Me.txtYear.EditValue)
            ' GetIntMonth returns 0 for any name it does not know, and the check below turns that
            ' 0 into a warning.
            Dim bmes As Integer = GetIntMonth(Me.cmbPeriodosMes.EditValue.ToString)

            If banyo <= 2008 Then
                MessageBox.Show("El año debe ser mayor a 2008.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If bmes <= 0 Then
                MessageBox.Show("Seleccione un mes válido.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim dt As DataTable = objCFDs.GetComprobantesEmitidosTable(banyo, bmes)
            Dim dv As New DataView(dt)
            ' The rows are wrapped in a DataView sorted by come_cdgo, so the grid shows them in
            ' ascending code order whatever order the query returned.
            dv.Sort = "come_cdgo ASC"

            Me.GridControl1.DataSource = dv
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al generar el reporte: {0}", ex.Message))
        Finally
            Me.SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Works only when the grid has rows and a focused row. Nothing happens when the grid is empty.
    ''' </summary>
    Private Sub btnEnviarAddenda_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEnviarAddenda.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.BandedGridView1.RowCount > 0 AndAlso Me.BandedGridView1.GetFocusedRow() IsNot Nothing Then
                Dim CFD As CLS_ComprobanteInfo
                Dim codigoAddenda As String
                ' The focused row comes from the DataView bound in btnCreate_ItemClick, so it is a
                ' DataRowView. Id, ComprobanteBookId and FolioSeries form the key used to load the
                ' full voucher.
                Dim idComprobante As Integer = CInt(TryCast(Me.BandedGridView1.GetFocusedRow(), DataRowView)("Id"))
                Dim idBook As Integer = CInt(TryCast(Me.BandedGridView1.GetFocusedRow(), DataRowView)("ComprobanteBookId"))
                Dim serieFolio As String = TryCast(Me.BandedGridView1.GetFocusedRow(), DataRowView)("FolioSeries").ToString()
                Dim objCFDs As New CLS_ComprobanteBAL

                CFD = New CLS_ComprobanteInfo
                CFD.Id = idComprobante
                CFD.ComprobanteBookId = idBook
                CFD.FolioSeries = serieFolio
                ' GetComprobante is given an object that holds only the key fields, and the
                ' returned, filled voucher replaces it.
                CFD = objCFDs.GetComprobante(CFD)

                ' The addenda type code is looked up from the voucher. When that code is empty or
                ' Nothing, no sender form opens and the user is told the receiver has no
                ' complement type.
                codigoAddenda = New CLS_AddendaTypeBAL().GetAddendaTypeCode(CFD)
                If Not String.IsNullOrEmpty(codigoAddenda) Then
                    CLS_SpecialCustomerSender.PerformSpecialCustomerAddendaSenderForm(codigoAddenda, CFD)
                Else
                    MessageBox.Show("El receptor no tiene un tipo de complemento asignado.")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al enviar el complemento: {0}", ex.Message))
        Finally
            Me.SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' EVENTO DONDE SE CACHA EL CAMBIO EN LA FORMA PARA RESALTAR LAS FILAS CANCELADAS
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub gridview2_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles BandedGridView1.RowStyle
        ' Only rows with handles of 0 or more are styled, because DevExpress uses negative handles
        ' for group and special rows, which have no wasCancelled cell to read.
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.RowHandle >= 0 Then
            Dim estaCancelada As Boolean = CBool(View.GetRowCellValue(e.RowHandle, View.Columns("wasCancelled")))
            If estaCancelada Then
                ' BackColor and BackColor2 give cancelled rows a Salmon to SeaShell gradient.
                e.Appearance.BackColor = Color.Salmon
                e.Appearance.BackColor2 = Color.SeaShell
            End If
        End If
    End Sub

    Private Sub btnExportarTabla_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarTabla.ItemClick
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Me.Cursor = Cursors.WaitCursor
        Try
            'Indica el progreso de la exportación desde AftGeneralForm, el cual está en la barra de estado
            Me.SetProgramMessage("Exportando documento...")
            CLS_Excel.ExportAndOpenExcelFile(Me.GridControl1)
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al exportar: {0}", ex.Message))
        Finally
            Me.SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Función que retorna en numero del mes dependiendo del idioma o cultura del servidor
    ''' </summary>
    ''' <param name="mes"></param>
    ''' <returns>Valor númerico del mes del año</returns>
    ''' <remarks></remarks>
    Private Function GetIntMonth(ByVal mes As String) As Integer
        ' The comparison is done in lower case against both Spanish and English names, so for
        ' example "Marzo" becomes "marzo" and returns 3. Any text not listed returns 0.
        Select Case mes.ToLower
            Case "enero".ToLower : Return 1
            Case "february", "febrero" : Return 2
            Case "march", "marzo" : Return 3
            Case "abril", "april" : Return 4
            Case "mayo", "may" : Return 5
            Case "junio", "june" : Return 6
            Case "julio", "july" : Return 7
            Case "august", "agosto" : Return 8
            Case "september", "septiembre" : Return 9
            Case "octubre", "october" : Return 10
            Case "noviembre", "november" : Return 11
            Case "dec", "diciembre" : Return 12
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>
    ''' A parameterless overload, called only from Form_Load, that sets up the grid's check columns
    ''' and does not load data. Each RepositoryItems.Add("CheckEdit") call creates a separate check
    ''' editor owned by GridControl1.
    ''' </summary>
    Private Sub btnCreate_ItemClick()
        'Seleccionar el tipo de repositorio que será 
        Dim repositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = TryCast(Me.GridControl1.RepositoryItems.Add("CheckEdit"), DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)

        'Asignar las propiedades del repositorio 
        repositoryItem.PictureChecked = My.Resources.Preview
        ' Style16 makes the check editor draw the PictureChecked image instead of the standard
        ' check box, so a checked wasCancelled cell shows the Preview image.
        repositoryItem.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16


        '## Para la columna seleccionada se le asigna el repositorio que ya tiene las propiedades asignadas 
        With Me.BandedGridView1.Columns("wasCancelled")
            .ColumnEdit = repositoryItem
            ' A Nothing caption is replaced with an empty string, while an existing caption is
            ' kept as it is.
            .Caption = If(.Caption, String.Empty)
        End With


        Dim repositoryItem2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = TryCast(Me.GridControl1.RepositoryItems.Add("CheckEdit"), DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)

        'Asignar las propiedades del repositorio 
        repositoryItem2.PictureChecked = My.Resources.check
        ' Same setup as above, but WithComplemento cells show the check image when set.
        repositoryItem2.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16


        With Me.BandedGridView1.Columns("WithComplemento")
            .ColumnEdit = repositoryItem2
            .Caption = If(.Caption, String.Empty)
        End With
    End Sub

    ''' <summary>
    ''' Returns True only when the voucher may be sent. An already-sent voucher needs a Yes from the
    ''' user, a cancelled voucher is always blocked, and any exception is shown to the user and
    ''' returns False.
    ''' </summary>
    Private Function Validate(ByVal CFD As CLS_ComprobanteInfo) As Boolean
        Try
            If CFD.IsSent Then
                If MessageBox.Show(Lang.Instance.TextByCode("DOCUMENT_ALREADY_SENT") & vbCrLf &
                                   Lang.Instance.TextByCode("SURE_CONTINUE_TO_SEND"), Lang.Instance.TextByCode("DOCUMENT_SENDING"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Return False
                End If
            End If
            If CFD.IsCancelled Then
                MessageBox.Show(Lang.Instance.TextByCode("DOCUMENT_ALREADY_CANCELLED"))
                Return False
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format(Lang.Instance.TextByCode("SENDDOCUMENTERROR"), ex.Message))
            Return False
        End Try
    End Function

End Class
