' Edits an email rule made of a name, a description, a mail template and a list of
' field-name/value filters, and saves it through CLS_EmailRulerBAL. On load, cargarDatos clears
' the editors, binds an empty filter table to GrdControl, fills GrVOrdenadas with field tokens
' taken from a report data source, and binds the template combos. If Ruler_Info was assigned
' before the form is shown, its values are then copied into the controls. Double-clicking a token
' appends a filter row, and BtnGrabar validates through Grabar before copying the controls back
' into the shared m_RulerInfo and saving it.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Public Class xFEC850010
#Region "Propiedades"
    ''' <summary>
    ''' A value that is non-null when the form loads puts it in edit mode, and BtnGrabar writes the
    ''' edited values into this same object before saving it.
    ''' </summary>
    Private m_RulerInfo As CLS_EmailRulersInfo

    Public Property Ruler_Info() As CLS_EmailRulersInfo
        Get
            Return m_RulerInfo
        End Get
        Set(ByVal value As CLS_EmailRulersInfo)
            m_RulerInfo = value
        End Set
    End Property
#End Region

#Region "Eventos en tiempo de Diseño"
    ''' <summary>
    ''' Data is loaded first because cargarFormaModificarClick adds rows to the filter table and
    ''' selects a template, and both are created and bound by cargarDatos.
    ''' </summary>
    Private Sub xForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FormNameBarStaticItem.Caption = Me.Name

        cargarDatos()
        If Not m_RulerInfo Is Nothing Then
            cargarFormaModificarClick()
        Else
            m_RulerInfo = New CLS_EmailRulersInfo
        End If
    End Sub

    ''' <summary>
    ''' Appends a filter row whose NOMBRE is the selected token and whose VALOR is left empty for
    ''' the grid; with no item selected, SelectedItem.ToString raises an exception that the Catch
    ''' reports.
    ''' </summary>
    Private Sub GDVOrigen_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrVOrdenadas.DoubleClick


        Dim dtRuler As DataTable
        Dim nLastRow As DataRow

        Try
            dtRuler = GrdControl.DataSource
            nLastRow = dtRuler.NewRow
            nLastRow(xFEC850010Fields.NOMBRE) = GrVOrdenadas.SelectedItem.ToString
            dtRuler.Rows.Add(nLastRow)
        Catch ex As Exception
            MessageBox.Show("Error al correr Doble Union: " + ex.Message)
        End Try
    End Sub
#End Region

#Region "Eventos de Controles"
    Private Sub BtnCerrar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnCerrar.ItemClick
        LimpiarForma()
    End Sub

    ''' <summary>
    ''' bEnableEvents is cleared while saving, so a second click during the save does nothing;
    ''' Finally always restores it.
    ''' </summary>
    Private Sub BtnGrabar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnGrabar.ItemClick
        If (bEnableEvents) Then
            bEnableEvents = False
            Try


                ' Grabar either returns True or throws, so a failed check lands in the Catch below
                ' and its message is shown.
                If Grabar() Then
                    Dim od As CLS_EmailRulerBAL = New CLS_EmailRulerBAL
                    Dim FiltersFields As CLS_EmailRulersInfo.RulerFieldNames = New CLS_EmailRulersInfo.RulerFieldNames
                    Dim MailsBal As CLS_MailTemplateBAL = New CLS_MailTemplateBAL

                    With m_RulerInfo
                        .Description = TxtAsunto.Text
                        .Name = txtNombre.Text
                        .IdEmailTemplate = GrdTemplates.EditValue
                        .RulerFieldName = New List(Of CLS_EmailRulersInfo.RulerFieldNames)

                        ' Casting to List(Of CLS_MailTemplateInfo) relies on the list bound in
                        ' cargarComboTemplates; First throws if no template Id equals EditValue,
                        ' and the Catch then shows that message.
                        Dim dt As List(Of CLS_MailTemplateInfo) = GrdTemplates.Properties.DataSource
                        ' The rule takes the receipt type of the chosen template.
                        .OperationType = dt.First(Function(t) t.Id = CInt(GrdTemplates.EditValue)).OperationType

                        ' RulerFieldName was recreated above, so the grid rows replace earlier
                        ' filters rather than adding to them; two grid rows give exactly two
                        ' filters.
                        For Each dr As DataRow In TryCast(GrdControl.DataSource, DataTable).Rows
                            FiltersFields = New CLS_EmailRulersInfo.RulerFieldNames
                            FiltersFields.FieldName = dr(xFEC850010Fields.NOMBRE)
                            FiltersFields.FieldValue = dr(xFEC850010Fields.VALOR)
                            .RulerFieldName.Add(FiltersFields)

                        Next

                    End With
                    ' Only a positive result closes the form; zero or less leaves it open with no
                    ' message.
                    If od.Save(m_RulerInfo) > 0 Then
                        MessageBox.Show(My.Resources.strEntitySaved, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                bEnableEvents = True
                SetProgramMessage(String.Empty)
            End Try
        End If
    End Sub

#End Region

#Region "Métodos Privados"
    ''' <summary>
    ''' LimpiarForma runs before the new table is bound, so its null check covers the first load;
    ''' any failure here is shown and loading stops at that step.
    ''' </summary>
    Private Sub cargarDatos()
        Try
            LimpiarForma()
            Me.GroupControl1.Visible = True

            ' Column order is ID_COMPROBANTE, NOMBRE, VALOR, so NOMBRE and VALOR sit at indices 1
            ' and 2, the positions cargarFormaModificarClick writes by number.
            Dim dt As DataTable = New DataTable(xFEC850010Fields.TABLE_NAME)
            dt.Columns.Add(New DataColumn(xFEC850010Fields.ID_COMPROBANTE, GetType(Integer)))
            dt.Columns.Add(New DataColumn(xFEC850010Fields.NOMBRE, GetType(String)))
            dt.Columns.Add(New DataColumn(xFEC850010Fields.VALOR, GetType(String)))
            Me.GrdControl.DataSource = dt

            LoadOriginFields()
            cargarComboTemplates()

        Catch ex As Exception
            MessageBox.Show(ex.Message() & String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the stored rule into the editors and adds one table row per saved filter; a null or
    ''' empty filter list adds no rows.
    ''' </summary>
    Private Sub cargarFormaModificarClick()
        With m_RulerInfo
            txtNombre.Text = .Name
            TxtAsunto.Text = .Description
            GrdTemplates.EditValue = .IdEmailTemplate
            Dim x As CLS_EmailRulersInfo.RulerFieldNames
            Dim dt As DataTable
            Dim dr As DataRow
            If Not .RulerFieldName Is Nothing AndAlso .RulerFieldName.Count > 0 Then
                For Each x In .RulerFieldName
                    dt = CType(GrVCasillas.DataSource, DataView).Table
                    dr = dt.NewRow
                    ' Indices 1 and 2 are the second and third columns, which in the table built
                    ' by cargarDatos are NOMBRE and VALOR.
                    dr(1) = x.FieldName
                    dr(2) = x.FieldValue
                    dt.Rows.Add(dr)

                Next

            End If

            Me.GroupControl1.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Resets the editors and empties the filter rows while keeping the table and its columns
    ''' bound, so the grid stays usable after clearing.
    ''' </summary>
    Private Sub LimpiarForma()
        Try
            txtNombre.Text = String.Empty
            GrdTemplates.EditValue = Nothing
            TxtAsunto.Text = String.Empty

            Dim dt As DataTable = CType(GrdControl.DataSource, DataTable)
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                dt.Clear()
            End If
            Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.strEntityClean, ex.Message))
        End Try
    End Sub
    Private Sub LoadOriginFields()

        Try

            ' Only the first series is used to fetch the report data source, together with a new,
            ' empty CLS_ComprobanteInfo.
            Dim listSeries As List(Of CLS_SerieInfo) = New CLS_SerieBAL().GetSeries()

            If Not listSeries Is Nothing AndAlso listSeries.Count > 0 Then

                Dim comprobanteBal As CLS_ComprobanteBAL = New CLS_ComprobanteBAL
                Dim comprobanteInfo As CLS_ComprobanteInfo = New CLS_ComprobanteInfo

                Dim dsDataSource As DataSet
                Dim dt As DataTable

                'Hay que obtener el Datasource del reporte
                dsDataSource = comprobanteBal.GetReportDataSource(comprobanteInfo, listSeries(0))

                If Not dsDataSource Is Nothing AndAlso dsDataSource.Tables.Count > 0 Then

                    'Comprobante
                    dt = dsDataSource.Tables(xFEC850010Fields.COMPROBANTE)
                    For Each dcolumn As System.Data.DataColumn In dt.Columns
                        ' Each column becomes a token such as ⦅T.Total⦆ for a table named T with a
                        ' column Total; this text later becomes a filter's NOMBRE.
                        Dim tableFieldName = String.Format("⦅{0}.{1}⦆", dt.TableName, dcolumn.ColumnName)
                        GrVOrdenadas.Items.Add(tableFieldName)
                    Next

                    'Clientes
                    dt = dsDataSource.Tables(xFEC850010Fields.CLIENTE)
                    For Each dcolumn As System.Data.DataColumn In dt.Columns
                        ' Client tokens use the CLIENTE constant as their prefix, whereas the
                        ' receipt tokens above use the table's own TableName.
                        Dim tableFieldName = String.Format("⦅{0}.{1}⦆", xFEC850010Fields.CLIENTE, dcolumn.ColumnName)
                        GrVOrdenadas.Items.Add(tableFieldName)
                    Next

                End If
            Else
                ' With no series defined, the token list stays empty and only a warning is shown.
                DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.strDefineSerie, My.Resources.strFECMailtitleX, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            MessageBox.Show(My.Resources.strErrorLoadingOriginFields + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Checks run in order (name, then template, then at least one filter row), so only the first
    ''' failure is focused and reported.
    ''' </summary>
    Private Function Grabar() As Boolean

        Try
            ClientPanel.Focus()

            If String.IsNullOrEmpty(txtNombre.Text) Then
                txtNombre.Focus()
                Throw New Exception(My.Resources.strNombreRegla)
            ElseIf (GrdTemplates.EditValue = Nothing) Then
                GrdTemplates.Focus()
                Throw New Exception(My.Resources.strPleaseIndicateTemplate)
            ElseIf (CType(GrdControl.DataSource, DataTable).Rows.Count <= 0) Then
                GrdControl.Focus()
                Throw New Exception(My.Resources.strMinimunFiltersRequired)
            End If

            Return True

        Catch ex As Exception
            ' Rethrowing with only the message keeps the text shown by BtnGrabar's Catch identical
            ' to the resource string.
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Binds GrdTemplatesNew to the receipt types and GrdTemplates to the mail templates, with the
    ''' templates sorted ascending on GridColumn2.
    ''' </summary>
    Private Sub cargarComboTemplates()

        Dim tipoCompBal As CLS_TipoComprobanteBAL = New CLS_TipoComprobanteBAL

        Dim dtTipos As DataTable = tipoCompBal.GetTiposComprobanteTable()


        With Me.GrdTemplatesNew
            .DataSource = dtTipos
            .DisplayMember = CatalogoObjectFields.NOMBRE
            .ValueMember = CatalogoObjectFields.IDTIPOCOMPROBANTE
        End With

        Dim templatesBal As CLS_MailTemplateBAL = New CLS_MailTemplateBAL

        ' Carga el combo del template:
        GridColumn2.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        Me.GrdTemplates.Properties.DataSource = templatesBal.GetMailTemplates()

        Me.GrdTemplates.Properties.DisplayMember = CatalogoObjectFields.NOMBRETEMPLATE
        Me.GrdTemplates.Properties.ValueMember = CatalogoObjectFields.IDTEMPLATE
    End Sub

    Private Sub BtnAgregarCampos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregarCampos.Click
        ' The dialog is disposed in Finally even if showing it or reloading the templates fails.
        Dim xView As xFEC250111 = New xFEC250111
        Try
            xView.ShowDialog()

            ' The templates are reloaded before selecting m_nIdtemplate, so a template that exists
            ' only after the dialog can be found in the combo.
            cargarComboTemplates()
            Me.GrdTemplates.EditValue = xView.m_nIdtemplate
        Finally
            xView.Dispose()
        End Try
    End Sub
#End Region

End Class
