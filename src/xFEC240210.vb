' Runs a three-step wizard that registers an invoice series from an XML key file. Step one reads
' the chosen file into the shared CLS_SerieInfo field and checks its serial key. If the series
' already exists, step one also locks the voucher-type choice to the stored type. Step two copies
' the chosen voucher type into that same object, and entering step three shows a summary of it.
' Leaving step three checks the folios with the SAT service and saves the series, and the wizard
' only advances to completion if the save succeeds.
Imports System.Xml
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Public Class xFEC240210

    ''' <summary>
    ''' Holds its own copy of the voucher-type table, separate from the table bound to the combo
    ''' box.
    ''' </summary>
    Dim mdt_TiposComprobante As DataTable
    ''' <summary>
    ''' Series being built across the wizard pages; the XML import writes into this instance
    ''' directly, so it must exist before the first import.
    ''' </summary>
    Dim ser_LLAVESFOLIOS As CLS_SerieInfo

#Region "LOAD"
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WizardPage3Form_LoadData()
        ' Created after the combo is filled but before any page change, because
        ' xImportaXmlSerieLlaves assigns into this field rather than making a new object.
        ser_LLAVESFOLIOS = New CLS_SerieInfo
    End Sub
#End Region

#Region "Events"
    Private Sub WizardControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraWizard.WizardPageChangedEventArgs) Handles WizardControl1.SelectedPageChanged
        If e.Page Is CompletionWizardPage1 Then
            If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                ' Once the wizard reaches completion, the series is already saved, so going back
                ' or cancelling is turned off.
                e.Page.AllowBack = False
                e.Page.AllowCancel = False
            End If
        End If
        If e.Page Is WizardPage3 Then
            If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                ' The first assignment replaces any earlier text, so the summary is rebuilt each
                ' time the page is entered going forward.
                lbl_Finish2.Text = "DATOS DEL TIPO DE SERIE A CARGAR:"
                lbl_Finish2.Text += vbCrLf & "TIPO COMPROBANTE: " + cbx_TipoComprobante.Text + vbCrLf
                lbl_Finish2.Text += vbCrLf & "SERIE A AGREGAR: " + ser_LLAVESFOLIOS.Serie + vbCrLf
                lbl_Finish2.Text += vbCrLf & "RFC EMISOR: " + ser_LLAVESFOLIOS.Rfc + vbCrLf
                lbl_Finish2.Text += vbCrLf & "NUMERO DE APROBACION: " + ser_LLAVESFOLIOS.ApprovalNumber.ToString + vbCrLf
                lbl_Finish2.Text += vbCrLf & "AÑO DE APROBACION: " + ser_LLAVESFOLIOS.ApprovalYear.ToString + vbCrLf
                lbl_Finish2.Text += vbCrLf & "FOLIO INICIAL: " + ser_LLAVESFOLIOS.FirstFolio.ToString + vbCrLf
                lbl_Finish2.Text += vbCrLf & "FOLIO FINAL: " + ser_LLAVESFOLIOS.LastFolio.ToString + vbCrLf
                lbl_Finish2.Text += vbCrLf & "LLAVE DE LA SERIE: " + ser_LLAVESFOLIOS.SerialKey + vbCrLf
                ' Mirrors WizardPage3Finish: checked means TimbraFactura "SI", shown here as
                ' invoice-only.
                If ch_SinCedulaFiscal.Checked Then
                    lbl_Finish2.Text += vbCrLf & "La serie solo 'FACTURA'." + vbCrLf
                Else
                    lbl_Finish2.Text += vbCrLf & "La serie para 'RECIBOS' y 'FACTURAS'." + vbCrLf
                End If
            End If
        End If
    End Sub

    Private Sub WizardControl1_SelectedPageChanging(sender As Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizardControl1.SelectedPageChanging
        If e.PrevPage Is WizardPage1 Then
            If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                If Not Me.WizardPage1Form_LoadData(txt_ArchivoLlaves.Text) Then
                    ' Setting e.Page to the page being left keeps the user on the file step when
                    ' reading or key validation fails.
                    e.Page = WizardPage1
                End If
                Dim cls_series As CLS_SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(ser_LLAVESFOLIOS.Serie)
                If Not IsNothing(cls_series) Then
                    ' An Id of 0 leaves the voucher type editable; a positive Id means the series
                    ' is already stored, so its type is preselected and locked. If the lookup
                    ' returns Nothing, both controls keep their current state.
                    cbx_TipoComprobante.Enabled = cls_series.Id = 0
                    ch_SinCedulaFiscal.Enabled = cbx_TipoComprobante.Enabled
                    If cls_series.Id > 0 Then
                        cbx_TipoComprobante.SelectedValue = cls_series.OperationType
                    End If
                End If
            End If
        End If
        If e.PrevPage Is WizardPage2 Then
            If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                Dim tx = cbx_TipoComprobante.SelectedText
                ' Matches the displayed text exactly and case-sensitively, and only ever sets the
                ' flag to True, never back to False.
                If String.Equals(cbx_TipoComprobante.Text, "Retenciones") Then
                    ser_LLAVESFOLIOS.IsRetencion = True
                End If

                ser_LLAVESFOLIOS.OperationType = CInt(cbx_TipoComprobante.SelectedValue)

            End If
        End If
        If e.PrevPage Is WizardPage3 Then
            If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                ' A failed or declined save keeps the wizard on the summary page.
                If Not Me.WizardPage3Finish(ser_LLAVESFOLIOS) Then
                    e.Page = WizardPage3
                End If
            End If
        End If
    End Sub

    Private Sub txt_ArchivoLlaves_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txt_ArchivoLlaves.ButtonClick
        Try
            Me.OpenFileDialog1.FileName = String.Empty
            Me.OpenFileDialog1.Filter = "Archivos Xml (*.xml)|*.xml"
            If Me.OpenFileDialog1.ShowDialog = DialogResult.OK Then
                txt_ArchivoLlaves.Text = Me.OpenFileDialog1.FileName
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message & String.Empty)
        End Try
    End Sub
#End Region

#Region "Loads"
    ''' <summary>
    ''' Binds the combo to the voucher types, showing TipoComprobante and using Id as the value that
    ''' becomes OperationType. It selects the first row when any rows exist; errors are only shown
    ''' in a message box.
    ''' </summary>
    Private Sub WizardPage3Form_LoadData()
        Try
            Dim dt = (New CLS_TipoComprobanteBAL).GetTiposComprobanteTable()
            mdt_TiposComprobante = dt.Copy()
            cbx_TipoComprobante.DataSource = dt
            cbx_TipoComprobante.DisplayMember = "TipoComprobante"
            cbx_TipoComprobante.ValueMember = "Id"
            If Not dt Is Nothing Then
                If dt.Rows.Count > 0 Then
                    cbx_TipoComprobante.SelectedIndex = 0
                End If
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message & String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the file cannot be read, or when the key check fails. If an exception
    ''' occurs, it shows a message and falls through to the Boolean default, which is also False.
    ''' </summary>
    Private Function WizardPage1Form_LoadData(ByVal archivoLlaves As String) As Boolean
        Try
            Dim serBAL As New CLS_SerieBAL()
            Dim serieLeida As CLS_SerieInfo = xImportaXmlSerieLlaves(archivoLlaves)
            If serieLeida Is Nothing Then
                Return False
            End If
            Me.ser_LLAVESFOLIOS = serieLeida
            Return serBAL.IsValidSerialKey(Me.ser_LLAVESFOLIOS)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message & String.Empty, My.Resources.Str_FacturaK_MsgComputeName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Fills ser_LLAVESFOLIOS from each LlavesFolios/data node, so with several nodes the last one
    ''' wins. Children are read by position (0–4, 6 and 7; 5 is skipped), so a node with fewer than
    ''' eight children throws and is reported through the catch. If the file does not exist, the
    ''' existing object is returned unchanged. Nothing is returned only after a caught exception.
    ''' </summary>
    Private Function xImportaXmlSerieLlaves(ByVal rutaFile As String) As CLS_SerieInfo
        Dim ser_FOLIOSLLAVES As CLS_SerieInfo = Nothing
        Dim doc As XmlDocument
        Try
            If System.IO.File.Exists(rutaFile.Trim()) Then
                doc = New XmlDocument()
                ' With no resolver, the document does not fetch external DTDs or entities while
                ' loading.
                doc.XmlResolver = Nothing
                doc.Load(rutaFile)
                Dim pnl_Nodes As XmlNodeList = doc.SelectNodes("LlavesFolios/data")
                For Each vg_data As XmlNode In pnl_Nodes
                    Dim vg_RfcEmisor As String = vg_data.ChildNodes(0).InnerText
                    Dim vg_Serie As String = vg_data.ChildNodes(1).InnerText
                    ' Val reads only the leading number, so "123abc" gives 123 and "" gives 0. The
                    ' later CInt rounds to even, turning 2.5 into 2.
                    Dim vg_NumAprobacion As Double = Val(vg_data.ChildNodes(2).InnerText)
                    Dim vg_AnoAprobacion As Double = Val(vg_data.ChildNodes(3).InnerText)
                    Dim vg_FolioInicio As Double = Val(vg_data.ChildNodes(4).InnerText)
                    Dim vg_FolioFinal As Double = Val(vg_data.ChildNodes(6).InnerText)
                    Dim vg_Llave As String = vg_data.ChildNodes(7).InnerText
                    ' Every series keeps the whole file's XML, not just its own node.
                    Dim vg_Xml As String = doc.InnerXml
                    ser_LLAVESFOLIOS.Rfc = vg_RfcEmisor
                    ser_LLAVESFOLIOS.Serie = vg_Serie.Trim()
                    ser_LLAVESFOLIOS.ApprovalNumber = CInt(vg_NumAprobacion)
                    ser_LLAVESFOLIOS.ApprovalYear = CInt(vg_AnoAprobacion)
                    ser_LLAVESFOLIOS.FirstFolio = CLng(vg_FolioInicio)
                    ser_LLAVESFOLIOS.LastFolio = CLng(vg_FolioFinal)
                    ser_LLAVESFOLIOS.SerialKey = vg_Llave
                    ser_LLAVESFOLIOS.XmlFolios = vg_Xml
                    ser_LLAVESFOLIOS.Active = True
                Next
            End If
            ser_FOLIOSLLAVES = ser_LLAVESFOLIOS
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message & String.Empty)
        End Try
        Return ser_FOLIOSLLAVES
    End Function

    ''' <summary>
    ''' Returns True only when Save reports a value above zero. Any exception shows a message and
    ''' returns the Boolean default, False.
    ''' </summary>
    Private Function WizardPage3Finish(ByVal serieInfo As CLS_SerieInfo) As Boolean
        Dim c = MessageBoxIcon.Question
        Try
            Dim serieBal As New CLS_SerieBAL()
            If ch_SinCedulaFiscal.Checked Then
                serieInfo.TimbraFactura = "SI"
            Else
                serieInfo.TimbraFactura = "NO"
            End If
            Dim serieFolio As New CLS_FoliosInfo
            serieFolio.ApprovalNumber = serieInfo.ApprovalNumber
            serieFolio.ApprovalYear = serieInfo.ApprovalYear
            serieFolio.FirstFolio = serieInfo.FirstFolio
            serieFolio.LastFolio = serieInfo.LastFolio
            serieFolio.SerialKey = serieInfo.SerialKey
            serieFolio.XmlFolios = serieInfo.XmlFolios
            ' Adds one folio record copied from the series; each call appends another one to the
            ' same object's list.
            serieInfo.Folios.Add(serieFolio)
            Dim msgIsNotValid As String = String.Empty
            Try
                ' Validation reads the form field while the save uses the parameter; the
                ' page-change handler passes the same object for both. CInt of a FirstFolio above
                ' the Integer range throws, which lands in the catch below.
                msgIsNotValid = (New CLS_SerieBAL()).FoliosAreValidForSAT(Me.ser_LLAVESFOLIOS.Rfc, CStr(Me.ser_LLAVESFOLIOS.ApprovalNumber), CStr(Me.ser_LLAVESFOLIOS.ApprovalYear), Me.ser_LLAVESFOLIOS.Serie, CInt(Me.ser_LLAVESFOLIOS.FirstFolio))
            Catch
                ' Any failure of the SAT check becomes a non-empty message, so the user is asked
                ' instead of the save being blocked.
                msgIsNotValid = "Tramite LAN-7.7"
            End Try

            ' An empty result means the folios passed the check and are saved without asking.
            If String.IsNullOrEmpty(msgIsNotValid) Then
                Return serieBal.Save(serieInfo, False) > 0
            Else
                ' Saving despite the warning is left to the user; answering No returns False,
                ' which keeps the wizard on the summary page.
                If MessageBox.Show(String.Format("El/Los folios ingresados no se encuentran registrados en el SAT: {0}" & vbCrLf & "¿Desea continuar con el guardado de la serie y folios?", msgIsNotValid), "Alerta de SAT", MessageBoxButtons.YesNo, c) = DialogResult.Yes Then
                    Return serieBal.Save(serieInfo, False) > 0
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message & String.Empty, My.Resources.Str_FacturaK_MsgComputeName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
#End Region

End Class
