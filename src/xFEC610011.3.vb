' Sets up an Excel import of invoice concepts on a form: it binds the agent table and the invoice
' table to their controls, fills the CFD direction list, and makes sure a template workbook path
' is ready. AgregarColumnas builds the invoice table's schema into _dtv, and InicializarControles
' binds whatever _dtv holds at that moment, so the schema has to exist first for the vouchers grid
' to get it. InicializarColumns gives both "Seleccionado" columns icon check boxes. CargarFacturas
' turns the representative rows checked in that column into check-mark selections. ObtenerVendedor
' looks an agent up by id in _dt.
Imports LORVAVEX.MINETRA
Imports LORVAVEX.PROCNASA.BusinessLayer

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.WinForms.Common
Imports DevExpress.XtraPrinting

Partial Public Class xFEC610011
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    ''' <summary>
    ''' Agent table that serves as the DataSource for both cbeVendedor and cbeRepresentante;
    ''' ObtenerVendedor and CargarFacturas read it back.
    ''' </summary>
    Private _dt As DataTable
    ''' <summary>
    ''' Invoice table; it stays Nothing until AgregarColumnas assigns it.
    ''' </summary>
    Private _dtv As DataTable
    ''' <summary>
    ''' Created on the first CargarFacturas call and reused afterwards, and rows are only ever added
    ''' to it here, so selections from earlier calls remain.
    ''' </summary>
    Private _seleccion As GridCheckMarksSelection

    Private Sub InicializarControles()
        Try
            cbeVendedor.DataSource = _dt
            cbeRepresentante.DataSource = _dt
            dgcComprobantes.DataSource = _dtv

            ' GetNames orders names by underlying value, and SelectedIndex is then set straight
            ' from CFDDirection, so the right name is picked only while each value equals its
            ' position (a value of 1 selects the second name).
            For Each me_direccion As String In [Enum].GetNames(GetType(CLS_ComprobanteInfo.eCFDDirection))
                cboDireccionCFD.Properties.Items.Add(me_direccion)
            Next

            cboDireccionCFD.SelectedIndex = CFDDirection

            ' The template is written only when it is missing, so a file already in the temp
            ' directory is kept as is; the directory is created first so the write has a folder to
            ' go into.
            Dim fileName = "plantilla.xls"
            Dim filePath = IO.Path.Combine(gSystemConfig.TempDirectory, fileName)

            If Not IO.File.Exists(filePath) Then
                If Not IO.Directory.Exists(gSystemConfig.TempDirectory) Then
                    IO.Directory.CreateDirectory(gSystemConfig.TempDirectory)
                End If
                CLS_FileAccess.WriteTextFile(filePath, plantilla.plantilla)
            End If

            txtFilePlantilla.EditValue = filePath

        Catch ex As Exception
            ' Any failure skips the remaining steps, so the template path box may be left unset.
            MessageBox.Show(String.Format("{0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' ectrl is late bound, so EditValue is resolved at run time; sExt "xls" gives the filter "xls
    ''' (*.xls)|*.xls".
    ''' </summary>
    Private Sub ExplorarPlantilla(ByVal ectrl As Object, ByVal sExt As String)

        Dim ofd As New OpenFileDialog

        ofd.DefaultExt = sExt
        ofd.Filter = String.Format("{0} (*.{0})|*.{0}", sExt)
        ofd.Title = "Examinar archivo de plantilla"
        ofd.ShowDialog()

        ' Cancelling leaves FileName empty, so the control keeps its current value.
        If Not String.IsNullOrEmpty(ofd.FileName) Then
            ectrl.EditValue = ofd.FileName
        End If

        ofd = Nothing

    End Sub

    ''' <summary>
    ''' Builds the columns only and adds no rows; Seleccionado backs the check column and Mensaje
    ''' holds per-row text.
    ''' </summary>
    Private Sub AgregarColumnas()
        Try
            Dim dtv As New DataTable("InfoFacturas")
            Dim col As DataColumn
            col = New DataColumn("UUID", GetType(String))
            dtv.Columns.Add(col)
            col = New DataColumn("Serie", GetType(String))
            dtv.Columns.Add(col)
            col = New DataColumn("TipoComprobante", GetType(String))
            dtv.Columns.Add(col)
            col = New DataColumn("Folio", GetType(String))
            dtv.Columns.Add(col)
            col = New DataColumn("ClaveCliente", GetType(String))
            dtv.Columns.Add(col)
            col = New DataColumn("ConsecutivoCliente", GetType(Integer))
            dtv.Columns.Add(col)
            col = New DataColumn("Fecha", GetType(DateTime))
            dtv.Columns.Add(col)

            col = New DataColumn("SubTotal", GetType(Decimal))
            dtv.Columns.Add(col)
            col = New DataColumn("Descuento", GetType(Decimal))
            dtv.Columns.Add(col)
            col = New DataColumn("Total", GetType(Decimal))
            dtv.Columns.Add(col)

            col = New DataColumn("Concepto", GetType(Object))
            dtv.Columns.Add(col)

            col = New DataColumn("ClaveReferencia", GetType(String))
            dtv.Columns.Add(col)
            col = New DataColumn("MetodoPago", GetType(String))
            dtv.Columns.Add(col)
            col = New DataColumn("FormaPago", GetType(String))
            dtv.Columns.Add(col)

            col = New DataColumn("Seleccionado", GetType(Boolean))
            dtv.Columns.Add(col)
            col = New DataColumn("Mensaje", GetType(String))
            dtv.Columns.Add(col)

            ' Assigned only after every column is added, so a failure part way leaves _dtv
            ' unchanged.
            _dtv = dtv

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar configuraciones de Excel {0}", ex.Message))
        End Try

    End Sub

    Private Sub InicializarColumns()
        Try

            Dim ccbvigente As RepositoryItemCheckEdit

            ccbvigente = TryCast(cbeRepresentante.RepositoryItems.Add("CheckEdit"), DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
            ccbvigente.PictureChecked = GetIcon(eIconImage.OK)
            ccbvigente.PictureUnchecked = GetIcon(eIconImage.Failed)
            ccbvigente.PictureGrayed = GetIcon(eIconImage.Pending)
            ccbvigente.CheckStyle = CheckStyles.UserDefined
            With gvRepresentante.Columns("Seleccionado")
                .ColumnEdit = ccbvigente
                ' Keeps an existing caption and replaces only Nothing with an empty string.
                .Caption = If(.Caption, String.Empty)
            End With

            Dim ccbcomprobante As RepositoryItemCheckEdit
            ccbcomprobante = TryCast(dgcComprobantes.RepositoryItems.Add("CheckEdit"), DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
            ccbcomprobante.PictureChecked = GetIcon(eIconImage.OK)
            ccbcomprobante.PictureUnchecked = GetIcon(eIconImage.Failed)
            ccbcomprobante.PictureGrayed = GetIcon(eIconImage.Pending)
            ccbcomprobante.CheckStyle = CheckStyles.UserDefined
            With gvComprobantes.Columns("Seleccionado")
                .ColumnEdit = ccbcomprobante
                .Caption = If(.Caption, String.Empty)
            End With

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al inicializar columnas {0}", ex.Message))
        End Try
    End Sub

    Private Sub CargarFacturas()
        Try

            Dim dt = CType(cbeRepresentante.DataSource, DataTable)

            ' An empty or unbound table does nothing without any message, while a missing template
            ' file prompts the user.
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                If Not String.IsNullOrEmpty(txtFilePlantilla.Text) AndAlso IO.File.Exists(txtFilePlantilla.Text.Trim()) Then
                    If _seleccion Is Nothing Then
                        _seleccion = New GridCheckMarksSelection(gvRepresentante)
                    End If
                    ' Walks view row handles 0 to RowCount - 1 and treats DBNull as unchecked; for
                    ' example, a True value at handle 2 leads to SelectRow(2, True).
                    For i As Integer = 0 To gvRepresentante.RowCount - 1
                        If CBool(Not IsDBNull(gvRepresentante.GetRowCellValue(i, colSeleccionado)) AndAlso CBool(gvRepresentante.GetRowCellValue(i, colSeleccionado))) Then
                            _seleccion.SelectRow(i, True)
                        End If
                    Next
                    ' Lets the grid process pending paint messages before returning.
                    Call Application.DoEvents()
                Else
                    MessageBox.Show("Seleccione un archivo de excel para la importación de conceptos.")
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar facturas {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Only warns and moves focus when no direction is chosen; it returns no value, so a caller has
    ''' to test SelectedIndex itself before continuing.
    ''' </summary>
    Private Sub ValidarDireccionCFD()
        Try
            If cboDireccionCFD.SelectedIndex < 0 Then
                MessageBox.Show("Debe de seleccionar una dirección de transacción para continuar")
                cboDireccionCFD.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al validar la dirección del CFD {0}", ex.Message))
        End Try
    End Sub

    Private Function ObtenerVendedor(ByVal idAgente As String) As DataRow
        Dim dr As DataRow = Nothing
        Try
            If Not _dt Is Nothing AndAlso _dt.Rows.Count > 0 Then
                ' The id goes into the filter expression without quotes, so it must be a numeric
                ' literal ("15" gives " IdAgente=15 "); the function returns the first match, or
                ' Nothing when the table is empty, nothing matches, or Select fails.
                Dim dra = _dt.Select(String.Format(" IdAgente={0} ", idAgente), String.Empty, DataViewRowState.CurrentRows)
                If Not dra Is Nothing Then
                    If dra.Length > 0 Then
                        dr = dra(0)
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al obtener el vendedor {0}", ex.Message))
        End Try
        Return dr
    End Function

End Class
