''' <summary>
''' A form for creating an invoice series. On load it fills a lookup with receipt types from the
''' business layer, hides their flag columns and selects the first type. The add button rejects a
''' series that already exists, builds a series record from the form fields and the chosen type, and
''' saves it through _Guardar. When the general configuration reports CFD 3.3, it then passes this
''' form to ActualizarBooksCFDI33 before closing. Errors are caught and shown in message boxes
''' rather than rethrown.
''' </summary>
Public Class xFEC240112

    Public Property SerieInfo As New CFD.IO_CLS.CLS_SerieInfo

#Region "CargaGeneral"
    Private Sub xFE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim _oBalTiposComprobante As New CFD.IO_BAL.CLS_TipoComprobanteBAL
            Dim _oListadoTiposComprobantes As New List(Of CFD.IO_CLS.CLS_TipoComprobanteInfo)

            _oListadoTiposComprobantes = _oBalTiposComprobante.GetTiposComprobante()

            Me.LookUpEdit1.Properties.DataSource = _oListadoTiposComprobantes
            Me.LookUpEdit1.Properties.DisplayMember = "Nombre"
            Me.LookUpEdit1.Properties.ValueMember = "Id"

            ' The columns are generated from the list items' properties, so they can only be
            ' hidden after PopulateColumns has created them.
            Me.LookUpEdit1.Properties.PopulateColumns()
            Me.LookUpEdit1.Properties.Columns("EstaCancelaFacturas").Visible = False
            Me.LookUpEdit1.Properties.Columns("EstaCancelaNominas").Visible = False
            Me.LookUpEdit1.Properties.Columns("EstaConvocatoria").Visible = False
            Me.LookUpEdit1.Properties.Columns("EstaRecibidos").Visible = False
            Me.LookUpEdit1.Properties.Columns("EstaEmitidos").Visible = False
            Me.LookUpEdit1.Properties.Columns("IsGratis").Visible = False

            ' Selecting the first row gives EditValue the Id of that type, since Id is the
            ' ValueMember, so saving works even if the user never opens the lookup.
            Me.LookUpEdit1.ItemIndex = 0

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar la forma: {0}", ex.Message))
        End Try
    End Sub
#End Region

    Private Sub btnAgregar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAgregar.ItemClick

        Try

            ' The lookup uses the trimmed text. Any non-Nothing result counts as a duplicate and
            ' ends the click without saving.
            If Not IsNothing(New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(Me.TextEdit2.Text.Trim)) Then

                MessageBox.Show("La serie que ha introducido ya existe por favor verifiquela y captúrela de nuevo.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

            Dim oBalTiposComProbante As New CFD.IO_BAL.CLS_TipoComprobanteBAL()
            Dim oTipoComprobante As New CFD.IO_CLS.CLS_TipoComprobanteInfo()
            ' EditValue holds the selected type's Id. The record fetched here supplies both
            ' IsRetencion and OperationType for the new series.
            oTipoComprobante = oBalTiposComProbante.GetTipoComprobante(Me.LookUpEdit1.EditValue)

            ' ApprovalNumber takes the current month and ApprovalYear the current year, so a
            ' series created in the third month stores 3. FirstFolio is fixed at 1, while
            ' NextFolio comes from the spin editor. TimbraFactura is stored as "S" or "N"
            ' according to CheckEdit2.
            Dim _series As CFD.IO_CLS.CLS_SerieInfo = New CFD.IO_CLS.CLS_SerieInfo With {.Active = True,
                                                                                    .ApprovalNumber = Now.Month,
                                                                                    .ApprovalYear = Now.Year,
                                                                                    .FirstFolio = 1,
                                                                                    .IsRetencion = oTipoComprobante.IsRetencion,
                                                                                    .NextFolio = Convert.ToInt64(Me.SpinEdit2.Value),
                                                                                    .OmitirFactura = Me.CheckEdit1.Checked,
                                                                                    .OperationType = oTipoComprobante.Id,
                                                                                    .Rfc = New CFD.IO_BAL.CLS_CompaniaBAL().GetCompaniaInfo().Rfc,
                                                                                    .SerialKey = String.Empty,
                                                                                    .Serie = UCase(Me.TextEdit2.Text),
                                                                                    .TimbraFactura = If(Me.CheckEdit2.Checked, "S", "N"),
                                                                                    .XmlFolios = String.Empty}

            ' The form closes only after a successful save. On failure it stays open so the user
            ' can change the data and try again.
            If _Guardar(_series) Then
                ' The configuration object is cast to the core type to load the general
                ' configuration. The 3.3 update runs only when CFDVersion equals CFD_33.
                If CType(New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL(), LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion().CFDVersion = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.CFD_33 Then
                    Call New LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_CFDIMaster().ActualizarBooksCFDI33(Me)
                End If
                MessageBox.Show("La serie fué guardada correctamente.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.Close()
            Else
                MessageBox.Show("La serie no se pudo guardar.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Se ha generado en error al intentar guardar los datos de la Serie. Por favor reporte el problema al administrador del sistema. Error: {0}", ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when Save reports a count above zero. If Save throws, the message is shown
    ''' and execution reaches End Function, so the function returns False, the Boolean default.
    ''' </summary>
    Private Function _Guardar(ByVal e_Serie As CFD.IO_CLS.CLS_SerieInfo) As Boolean

        Try

            If New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().Save(e_Serie, False) > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' If substitutes an empty string when the exception message is Nothing.
            MessageBox.Show(If(ex.Message, String.Empty), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

End Class
