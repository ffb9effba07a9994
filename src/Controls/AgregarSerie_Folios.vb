Namespace Controls

    ''' <summary>
    ''' Página del asistente de series (xFEC790010) con la serie que se agrega y su rango de folios:
    ''' la pestaña xTabSeries captura el nombre, el tipo de comprobante y los folios inicial y final
    ''' de SerieInfo, que el asistente activa como serie con sus folios.
    ''' </summary>
    Public Class AgregarSerie_Folios
        Inherits DevExpress.XtraEditors.XtraUserControl

        Private ReadOnly xTabControl As New DevExpress.XtraTab.XtraTabControl() With {.Dock = DockStyle.Fill}
        Private ReadOnly xTabSeries As New DevExpress.XtraTab.XtraTabPage() With {.Name = "xTabSeries", .Text = "Serie"}
        Friend ReadOnly txtSerie As New DevExpress.XtraEditors.TextEdit() With {.Name = "txtSerie"}
        Friend ReadOnly lueTipoComprobante As New DevExpress.XtraEditors.LookUpEdit() With {.Name = "lueTipoComprobante"}
        Friend ReadOnly spnFolioInicial As New DevExpress.XtraEditors.SpinEdit() With {.Name = "spnFolioInicial"}
        Friend ReadOnly spnFolioFinal As New DevExpress.XtraEditors.SpinEdit() With {.Name = "spnFolioFinal"}
        Private _SerieInfo As New CLS_SerieInfo

        Public Sub New()
            Dim top As Integer = 16
            For Each item In {New With {.Text = "Serie", .Edit = CType(txtSerie, Control)}, New With {.Text = "Tipo de comprobante", .Edit = CType(lueTipoComprobante, Control)},
                              New With {.Text = "Folio inicial", .Edit = CType(spnFolioInicial, Control)}, New With {.Text = "Folio final", .Edit = CType(spnFolioFinal, Control)}}
                xTabSeries.Controls.Add(New DevExpress.XtraEditors.LabelControl() With {.Text = item.Text, .Location = New Point(16, top + 3), .AutoSize = True})
                item.Edit.Location = New Point(160, top)
                item.Edit.Width = 240
                xTabSeries.Controls.Add(item.Edit)
                top += 32
            Next
            xTabControl.TabPages.Add(xTabSeries)
            Controls.Add(xTabControl)
        End Sub

        ''' <summary>La pestaña que muestra el control.</summary>
        Public ReadOnly Property SelectedPage As DevExpress.XtraTab.XtraTabPage
            Get
                Return xTabControl.SelectedTabPage
            End Get
        End Property

        ''' <summary>
        ''' La serie capturada: nombre, tipo de comprobante y rango de folios, cuyo siguiente folio es
        ''' el inicial mientras no tenga otro.
        ''' </summary>
        Public Property SerieInfo As CLS_SerieInfo
            Get
                _SerieInfo.Serie = txtSerie.Text.Trim().ToUpper()
                _SerieInfo.OperationType = If(lueTipoComprobante.EditValue Is Nothing OrElse IsDBNull(lueTipoComprobante.EditValue), 0, CInt(lueTipoComprobante.EditValue))
                _SerieInfo.FirstFolio = CLng(spnFolioInicial.Value)
                _SerieInfo.LastFolio = CLng(spnFolioFinal.Value)
                If _SerieInfo.NextFolio = 0 Then _SerieInfo.NextFolio = _SerieInfo.FirstFolio
                Return _SerieInfo
            End Get
            Set(ByVal Value As CLS_SerieInfo)
                _SerieInfo = If(Value, New CLS_SerieInfo)
                txtSerie.Text = _SerieInfo.Serie
                spnFolioInicial.Value = _SerieInfo.FirstFolio
                spnFolioFinal.Value = _SerieInfo.LastFolio
            End Set
        End Property

        Private Sub AgregarSerie_Folios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            Try
                If PROCNASA.GLOBAL.CONFIG IsNot Nothing AndAlso Not String.IsNullOrEmpty(PROCNASA.GLOBAL.CONFIG.SystemConnectionString) Then
                    lueTipoComprobante.Properties.DataSource = New BusinessLayer.CLS_TipoComprobanteBAL().GetTiposComprobanteTable()
                    lueTipoComprobante.Properties.DisplayMember = "TipoComprobante"
                    lueTipoComprobante.Properties.ValueMember = "Id"
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "eFacturas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

    End Class

End Namespace
