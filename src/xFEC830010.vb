' Edits one print rule: its name, print template, number of copies, printer, and an ordered list
' of field name/value pairs kept in a grid. On load, the controls are cleared and filled with the
' installed printers, the print templates and the available invoice columns. If Ruler_Info was set
' before loading, its values are then copied into the controls. Save validates the form, copies
' the controls back into Ruler_Info, rebuilds its Rules list in grid row order and hands it to
' CLS_PrintRuleBAL. Double-clicking a column name adds a grid row, and the up/down buttons reorder
' rows by swapping their contents.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.BussinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.ProxyEntities
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources

Public Class xFEC830010
    ''' <summary>
    ''' The rule being edited; a caller sets it before the form loads to edit an existing rule,
    ''' otherwise the load handler creates an empty one, and Save writes every edited value back
    ''' into this same instance.
    ''' </summary>
    Public Property Ruler_Info As CLS_RuleInfo

    Private Sub xFEC830010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.FormNameBarStaticItem.Caption = Me.Name
            ' Load_Ruler must run before Load_in_View, because it creates the grid's DataTable,
            ' printer list and template lookup that Load_in_View fills.
            Load_Ruler()
            If Ruler_Info IsNot Nothing Then
                Load_in_View()
            Else
                Ruler_Info = New CLS_RuleInfo
            End If
        Catch ex As Exception
            Call String.Format(My.Resources.Crear_Regla_de_Impresion_No_Se_Puede_Cargar_la_Forma_0, ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Handles BarButton_Save despite its name.
    ''' </summary>
    Private Sub xFEC830010_BarButtonItem1ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButton_Save.ItemClick
        ' Moving focus to the name box, then letting pending messages run, takes focus away from
        ' whichever editor is active, so its value is posted before the controls are read.
        Me.NameTextEdit.Focus()
        Application.DoEvents()
        Try
            ' ValidaFormulario never returns False; an invalid form throws, so the save is skipped
            ' and the message is shown by the Catch below.
            If ValidaFormulario() Then
                Dim LOG As New CLS_PrintRuleBAL
                Ruler_Info.Nombre = Me.NameTextEdit.Text
                Ruler_Info.TemplateName = Me.TemplateNameLookUpEdit.Text
                Ruler_Info.TemplateId = Me.TemplateNameLookUpEdit.EditValue
                Ruler_Info.Copias = Me.CopiesSpinEdit1.Value

                Ruler_Info.PrinterName = Me.PrinterNameComboBoxEdit.Text
                Dim Data As DataTable = Me.RuleFieldsGridControl.DataSource
                ' Rules is emptied and rebuilt from the grid's table, so the saved order is the
                ' table's row order, which the up/down buttons change; RulefieldId is not copied.
                Ruler_Info.Rules.Clear()
                If Data IsNot Nothing AndAlso Data.Rows.Count > 0 Then
                    For Each myrow As DataRow In Data.Rows
                        Dim RuleField As New CLS_RuleInfo.CLS_RuleFieldsInfo
                        RuleField.RuleFieldName = myrow("RuleFieldName")
                        RuleField.RuleFieldValue = myrow("RuleFieldValue")
                        Ruler_Info.Rules.Add(RuleField)
                    Next
                End If
                LOG.Save(Ruler_Info)
                MessageBox.Show(My.Resources.Regla_Guardada_Exitosamente,
                                My.Resources.Mensaje_del_Sistema, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes only after a successful save; any failure leaves it open with an
                ' error message.
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Guardar_Regla_Impresi_n_Error_0, ex.Message), My.Resources.Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the double-clicked column name as a new rule field whose value stays DBNull until it is
    ''' typed in the grid; with nothing selected, SelectedItem is Nothing and the resulting
    ''' exception is reported by the Catch.
    ''' </summary>
    Private Sub RuleFieldsGridView1_DoubleClick(sender As Object, e As EventArgs) Handles TableColumnsListBoxControl.DoubleClick
        Try
            Dim Data As DataTable = Me.RuleFieldsGridControl.DataSource
            Dim Row As DataRow = Data.NewRow
            Row("RuleFieldName") = TableColumnsListBoxControl.SelectedItem.ToString
            Data.Rows.Add(Row)
        Catch ex As Exception
            MessageBox.Show(Crear_Regla_de_Impresion_Drop_Field_value + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' bEnableEvents blocks re-entry while the template form is open; the Finally always restores
    ''' it and the cursor, even if opening the form fails.
    ''' </summary>
    Private Sub SimpleButton_BAS_PIC_GENER_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Passing Nothing opens the template form modally, so LoadRules runs only after it
                ' closes and picks up templates added or changed there.
                PerformFormatosDeImpresion(Nothing)
                LoadRules()
            Catch ex As Exception
                MessageBox.Show(String.Format(My.Resources.Error_0, ex.Message))
            Finally
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Handles BarButton_TableColumn and resets every control, clearing the grid rows while keeping
    ''' the table bound.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButton_TableColumn.ItemClick
        LimpiarFormatoImpresion()
    End Sub

    ''' <summary>
    ''' Handles BarButton_Print and removes the selected rule rows from the grid.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButton_Print.ItemClick
        Me.RuleFieldsGridView1.DeleteSelectedRows()
    End Sub

#Region "Methods"
    Private Sub Load_Ruler()
        Try
            ' At first load the grid has no DataSource yet, so this only resets the editors and
            ' skips clearing rows.
            LimpiarFormatoImpresion()
            Me.PrintDataSourceLabel1.Visible = True
            Dim myItems As DevExpress.XtraEditors.Controls.ComboBoxItemCollection = Me.PrinterNameComboBoxEdit.Properties.Items
            ' BeginUpdate/EndUpdate wrap the additions to the same Items collection so the combo
            ' box updates once; the Finally keeps EndUpdate paired even if listing printers fails.
            myItems.BeginUpdate()
            Try
                For Each printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                    Me.PrinterNameComboBoxEdit.Properties.Items.Add(printer.Trim)
                Next
            Finally
                myItems.EndUpdate()
            End Try
            ' No printer is preselected, so the user must pick one; ValidaFormulario rejects
            ' SelectedIndex below 0.
            Me.PrinterNameComboBoxEdit.SelectedIndex = -1

            LoadRules()

            ' Column order matters: Load_in_View writes names and values by position 1 and 2,
            ' while Save and the move buttons read them by name.
            Dim Data As New DataTable(My.Resources.RuleFields)
            Data.Columns.Add(New DataColumn("RulefieldId", GetType(Integer)))
            Data.Columns.Add(New DataColumn("RuleFieldName", GetType(String)))
            Data.Columns.Add(New DataColumn("RuleFieldValue", GetType(String)))
            Me.RuleFieldsGridControl.DataSource = Data
            LoadDataSource()
        Catch ex As Exception
            MessageBox.Show(ex.Message & "")
        End Try
    End Sub

    ''' <summary>
    ''' Copies Ruler_Info into the controls; it expects Load_Ruler to have already bound the grid's
    ''' table and filled the printer and template lists.
    ''' </summary>
    Private Sub Load_in_View()
        Dim o As CLS_RuleInfo = Ruler_Info
        NameTextEdit.Text = o.Nombre
        ' The lookup matches EditValue against its ValueMember column, so the id is converted to
        ' Decimal before being assigned.
        Me.TemplateNameLookUpEdit.EditValue = Convert.ToDecimal(o.TemplateId)
        Me.CopiesSpinEdit1.Value = o.Copias
        Me.PrinterNameComboBoxEdit.SelectedItem = o.PrinterName
        If o.Rules IsNot Nothing AndAlso o.Rules.Count > 0 Then
            ' Rules are appended in their stored order, which becomes the grid's initial row
            ' order.
            For Each myrow As CLS_RuleInfo.CLS_RuleFieldsInfo In o.Rules
                Dim dt As DataTable = CType(Me.RuleFieldsGridView1.DataSource, DataView).Table
                Dim row As DataRow = dt.NewRow
                row.Item(1) = myrow.RuleFieldName
                row.Item(2) = myrow.RuleFieldValue
                dt.Rows.Add(row)
            Next
        End If
        Me.PrintDataSourceLabel1.Visible = True
        o = Nothing
    End Sub

    ''' <summary>
    ''' Metodo Limpiar Formato de Impresion
    ''' </summary>
    Private Sub LimpiarFormatoImpresion()
        Try
            NameTextEdit.Text = String.Empty
            Me.TemplateNameLookUpEdit.EditValue = Nothing
            ' One copy is the reset default.
            Me.CopiesSpinEdit1.Value = 1
            Me.PrinterNameComboBoxEdit.SelectedIndex = -1
            Dim myTable As DataTable = Me.RuleFieldsGridControl.DataSource
            If myTable IsNot Nothing AndAlso myTable.Rows.Count > 0 Then
                myTable.Clear()
            End If
            ' Lets the cleared controls repaint before any following work.
            Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Crear_Regla_de_Impresion_Limpiar_Formulario_0, ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Cargar las columnas de las tablas de comprobante e impuestos del DataSet de Facturas
    ''' </summary>
    ''' <remarks>
    ''' Objetivo: Cargar columnas en TablecolumnsListBox para movimientos.
    ''' Utilización: Realiza la carga de columnas en TablecolumnsListBox.
    ''' Llamado por: Load_Ruler()
    ''' Archivos: xFEC830010.Designer.vb
    ''' </remarks>
    Private Sub LoadDataSource()
        Try
            ' Without at least one series no column list is built and the user is warned, leaving
            ' the list box empty, so no fields can be added by double-click.
            Dim Series As List(Of CLS_SerieInfo) = New CLS_SerieBAL().GetSeries()
            If Series IsNot Nothing AndAlso Series.Count > 0 Then
                Dim comprobanteBAL As New CLS_ComprobanteBAL()
                Dim comprobanteInfo As New CLS_ComprobanteInfo()
                ' The first series and an empty CLS_ComprobanteInfo are used only to get the
                ' dataset's shape; just the column names of two of its tables are read, never its
                ' rows.
                Dim dsFacturas As DataSet = comprobanteBAL.GetReportDataSource(comprobanteInfo, Series(0))
                If dsFacturas IsNot Nothing AndAlso dsFacturas.Tables.Count > 0 Then
                    Dim myTable As DataTable = dsFacturas.Tables(My.Resources.dtEFacturasComprobante)
                    For Each myCol As DataColumn In myTable.Columns
                        ' Each entry is formatted from the Destination resource with a table name
                        ' and a column name, and that text is what a double-click stores as
                        ' RuleFieldName.
                        Dim Destination As String = String.Format(My.Resources.Destination, myTable.TableName, myCol.ColumnName)
                        TableColumnsListBoxControl.Items.Add(Destination)
                    Next

                    ' If the dataset has no table by this name, myTable is Nothing, the loop
                    ' throws, and the Catch reports it; columns already added from the first table
                    ' stay in the list.
                    myTable = dsFacturas.Tables(My.Resources.dtEFacturasComprobanteImpuesto)

                    For Each myCol As DataColumn In myTable.Columns
                        Dim Destination As String = String.Format(My.Resources.Destination, My.Resources.dtEFacturasComprobanteImpuesto, myCol.ColumnName)
                        TableColumnsListBoxControl.Items.Add(Destination)
                    Next
                End If
            Else
                XtraMessageBox.Show(My.Resources.No_Puede_Crear_Reglas_por_que_No_Tiene_Series_en_el_Sistema,
                                    My.Resources.Mensaje_del_Sistema, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.Sistema_no_puede_cargar_datasource_de_Facturas_ + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Valida el formulario antes de procesar
    ''' </summary>
    ''' <returns>Estatus</returns>
    Private Function ValidaFormulario() As Boolean
        ' Checks run in a fixed order (name, template, printer, at least one row); the first
        ' failure focuses its control and throws, so only one problem is reported per attempt.
        Try
            If String.IsNullOrEmpty(NameTextEdit.Text) Then
                Me.NameTextEdit.Focus()
                Throw New Exception(My.Resources.El_Nombre_de_la_Regla_dentro_del_Sistema_es_requerido)
            End If

            ' An empty template is caught either by a missing EditValue or by the lookup still
            ' showing the placeholder text.
            If Me.TemplateNameLookUpEdit.EditValue = Nothing OrElse Me.TemplateNameLookUpEdit.Text = "Seleccione un formato de impresión..." Then
                Me.TemplateNameLookUpEdit.Focus()
                Throw New Exception(My.Resources.El_Formato_de_impresi_n_es_requerido)
            End If

            If PrinterNameComboBoxEdit.SelectedIndex < 0 Then
                PrinterNameComboBoxEdit.Focus()
                Throw New Exception(My.Resources.Debe_escojer_un_nombre_de_impresora)
            End If

            Dim Data As DataTable = Me.RuleFieldsGridControl.DataSource
            If Data.Rows.Count <= 0 Then
                Me.RuleFieldsGridControl.Focus()
                Throw New Exception(My.Resources.Debe_agregar_al_menos_un_elemento_en_la_Regla)
            End If
            Return True
        Catch ex As Exception
            ' The rethrow keeps only the message, which is all the Save handler displays.
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    '''     Metodo que carga los formatos de impresión en lookup
    ''' </summary>
    ''' <remarks>Objetivo: Carga lookup con formatos de impresion.
    '''          Utilización: Llama metodo dentro de CLS_PrintTemplateBAL cargando table de datos
    '''          en lookup.
    '''          Llamado por: Load_Ruler, SimpleButton_BAS_PIC_GENER_Click
    '''          Archivos: xFEC830010.designer.vb</remarks>
    Private Sub LoadRules()

        Try
            ' Rebinds the lookup to a freshly read template table, so calling it again after the
            ' template form closes shows current templates; the display column is HEAD.
            Dim table As DataTable = New CLS_PrintTemplateBAL().GetPrintTemplatesTable()
            TemplateNameLookUpEdit.Properties.DataSource = table
            TemplateNameLookUpEdit.Properties.NullText = My.Resources.Seleccione_un_Formato_de_Impresion
            TemplateNameLookUpEdit.Properties.DisplayMember = "HEAD"
            TemplateNameLookUpEdit.Properties.ValueMember = dtPrintTemplateTemplateId

        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Obtener_Formatos_de_impresion_, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Accede al formulario de formatos de impresion
    ''' </summary>
    Public Sub PerformFormatosDeImpresion(ByVal Parent As Form)
        ' With a parent, the template form opens as a modeless MDI child and this returns at once;
        ' without one, ShowDialog blocks until it closes.
        Dim frmPrintTemplate As New xFEC710011
        If Parent IsNot Nothing Then
            frmPrintTemplate.MdiParent = Parent
            frmPrintTemplate.Show()
        Else
            frmPrintTemplate.ShowDialog()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Handles SimpleButton3 and moves the focused rule up by swapping names and values with the
    ''' previous row rather than moving DataRows; e.g. rows A,B,C with C focused: MovePrev focuses
    ''' B, the swap gives A,C,B, and focus stays on C.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            If Me.RuleFieldsGridView1.GetFocusedRow IsNot Nothing AndAlso (Me.RuleFieldsGridView1.GetFocusedDataSourceRowIndex > 0) Then
                ' Subir fila
                Dim SelectedDataRow As DataRow = Me.RuleFieldsGridView1.GetFocusedDataRow()
                Me.RuleFieldsGridView1.MovePrev()
                Dim CurrentDataRow As DataRow = Me.RuleFieldsGridView1.GetFocusedDataRow()
                Dim rowNameSelected As String = SelectedDataRow("RuleFieldName")
                Dim rowValueSelected As String = String.Empty
                ' A value still DBNull becomes an empty string after the swap.
                If Not IsDBNull(SelectedDataRow("RuleFieldValue")) Then
                    rowValueSelected = SelectedDataRow("RuleFieldValue").ToString
                End If
                Dim rowNameCurrent As String = CurrentDataRow("RuleFieldName")
                Dim rowValueCurrent As String = String.Empty
                If Not IsDBNull(CurrentDataRow("RuleFieldValue")) Then
                    rowValueCurrent = CurrentDataRow("RuleFieldValue").ToString
                End If

                'Swap
                SelectedDataRow.BeginEdit()
                SelectedDataRow("RuleFieldName") = rowNameCurrent
                SelectedDataRow("RuleFieldValue") = rowValueCurrent
                SelectedDataRow.EndEdit()
                CurrentDataRow.BeginEdit()
                CurrentDataRow("RuleFieldName") = rowNameSelected
                CurrentDataRow("RuleFieldValue") = rowValueSelected
                CurrentDataRow.EndEdit()
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Producir_Registro_Seleccionado_0, ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            ' Sets bEnableEvents back to True and resets the cursor whether or not a swap
            ' happened.
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Handles SimpleButton_FormatosImpresion and moves the focused rule down the same way; e.g.
    ''' rows A,B,C with A focused: index 0 is below RowCount - 1 = 2, MoveNext focuses B, and the
    ''' swap gives B,A,C with A focused.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton_FormatosImpresion.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            ' The last row cannot move down, just as the first row cannot move up in the other
            ' handler.
            If Me.RuleFieldsGridView1.GetFocusedRow IsNot Nothing AndAlso (Me.RuleFieldsGridView1.GetFocusedDataSourceRowIndex < Me.RuleFieldsGridView1.RowCount - 1) Then
                ' Bajar fila
                Dim SelectedDataRow As DataRow = Me.RuleFieldsGridView1.GetFocusedDataRow()
                Me.RuleFieldsGridView1.MoveNext()
                Dim CurrentDataRow As DataRow = Me.RuleFieldsGridView1.GetFocusedDataRow()
                Dim rowNameSelected As String = SelectedDataRow("RuleFieldName")
                Dim rowValueSelected As String = String.Empty
                If Not IsDBNull(SelectedDataRow("RuleFieldValue")) Then
                    rowValueSelected = SelectedDataRow("RuleFieldValue").ToString
                End If
                Dim rowNameCurrent As String = CurrentDataRow("RuleFieldName")
                Dim rowValueCurrent As String = String.Empty
                If Not IsDBNull(CurrentDataRow("RuleFieldValue")) Then
                    rowValueCurrent = CurrentDataRow("RuleFieldValue").ToString
                End If

                'Swap
                SelectedDataRow.BeginEdit()
                SelectedDataRow("RuleFieldName") = rowNameCurrent
                SelectedDataRow("RuleFieldValue") = rowValueCurrent
                SelectedDataRow.EndEdit()
                CurrentDataRow.BeginEdit()
                CurrentDataRow("RuleFieldName") = rowNameSelected
                CurrentDataRow("RuleFieldValue") = rowValueSelected
                CurrentDataRow.EndEdit()
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(My.Resources.Producir_Registro_Seleccionado_0, ex.Message))
        Finally
            SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
