' Fills a payment-entry form from the Pago object, lets the user review and edit it, and writes
' the edited values back into Pago when the user accepts. Load gathers the general configuration,
' the financial-system connection and settings, the branch, the client's accounting key and
' payment account, and the lookup sources, and then fills the editors from Pago. GridView5 holds
' the related documents: editing ImpPagado is validated and recomputes the unpaid balance, and
' each cell change re-runs cqj. The accept handler copies the editors and the grid rows into Pago,
' with the rows going into Pago.Documentos, and closes with DialogResult.OK. Most handlers share
' the bEnableEvents flag. They clear it on entry and set it again in Finally, so events raised
' while they run are ignored.
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf

Partial Public Class xFEC1120010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ' Tabla con los valores de FP
    Private cpw As DataTable
    ' ID de Cuenta Contable
    Private cpx As String
    ''' <summary>
    ''' Created in Load with the form's message bar item. It supplies the bank-account table read in
    ''' Load and the payment-account help opened from CuentaPagoButtonEdit.
    ''' </summary>
    Private cpy As CLS_RecepcionPagos
    ''' <summary>
    ''' Holds the error text from the last failed ImpPagado validation. Each new validation of that
    ''' column resets it to Nothing.
    ''' </summary>
    Private cpz As String
    ''' <summary>
    ''' Financial-system general configuration loaded in Load. Load treats a missing object or an Id
    ''' of zero or less as a failure.
    ''' </summary>
    Private cqa As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf.CLS_GeneralConfigInfo
    ''' <summary>
    ''' Branch business object, used both in Load and again on accept to re-read the branch.
    ''' </summary>
    Private cqb As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SucursalBAL
    ''' <summary>
    ''' Branch list. It is filled only when some branch data (postal code, name or ID) is present,
    ''' and its first entry is the fallback for any branch value still empty.
    ''' </summary>
    Private cqd As List(Of CLS_SurcursalInfo)
    ''' <summary>
    ''' Every failure in this sequence is shown in a message box and the form stays open. Whatever
    ''' happens, Finally sets bEnableEvents to True, so the guarded handlers only start working once
    ''' loading has ended.
    ''' </summary>
    Private Sub xFEC1120010_Load(ByVal e As Object, ByVal g As System.EventArgs) Handles MyBase.Load
        Try
            ' Shows the form and pumps pending messages so the window is painted before the slower
            ' data loading below.
            Show()
            Application.DoEvents()

            Cursor = Cursors.WaitCursor

            If SplashScreenManager3 IsNot Nothing _
            AndAlso Not SplashScreenManager3.IsSplashFormVisible Then
                SplashScreenManager3.ShowWaitForm()
            End If


            If SplashScreenManager3 IsNot Nothing Then
                SplashScreenManager3.SetWaitFormDescription("Obteniendo datos de la Comprobante de Pago...")
            End If

            Me.gGeneralConfig = GeneraConfigBAL.LoadGeneralConfiguracion

            SetProgramMessage("Obteniendo objeto con la información general para Recepción de Cobros...")

            ' Payment-method help table. It is bound to FP_LookUpEdit further down, using its
            ' second column as value and its third column as display, so it needs at least three
            ' columns.
            Me.cpw = (New CLS_CFDIMetodoPagoBAL).GetSimpleHelpTable
            Me.cpy = New CLS_RecepcionPagos With {
                .ProgramMessageBarStaticItem = Me.ProgramMessageBarStaticItem
            }

            ' The connection string is fetched only when it is still empty, and loading stops with
            ' an exception if it stays empty after that attempt.
            If String.IsNullOrEmpty(gSinfConnectionString) Then
                gSinfConnectionString = GetSinfConnectionString()
            End If

            If String.IsNullOrEmpty(gSinfConnectionString) Then
                Throw New Exception("No se pudo establecer la conexión con el Sistema Financiero.")
            End If

            SetProgramMessage("Obteniendo Configuración General del Sistema Financiero...")

            Dim lConfBal As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Sinf.CLS_GeneralConfigBAL With {.ConnectionString = gSinfConnectionString}

            Me.cqa = lConfBal.GetEntityObject()

            If Me.cqa Is Nothing OrElse Me.cqa.Id <= 0 Then
                Throw New Exception("No se pudo obtener la Configuración General del Sistema Financiero.")
            End If


            ' With no postal code, no name and no ID for the branch, the branch group is hidden
            ' and the editor is fixed to "Matriz". Otherwise the branch is resolved from the
            ' database.
            If String.IsNullOrEmpty(CodigoPostalSucursal) AndAlso String.IsNullOrEmpty(NombreSucursal) AndAlso String.IsNullOrEmpty(SucursalIDAux) Then
                Me.xtraTableSeriei.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.SucursalTextEdit.Enabled = False
                Me.SucursalTextEdit.Text = "Matriz"
            Else

                Me.cqd = Me.cqb.GetSucursales

                If IsNothing(cqd) Then
                    Throw New Exception("No se obtuvieron sucursales de la base de datos.")
                End If

                ' Without a branch ID, the branch is matched on postal code, name and the
                ' company's RFC together, and the first match supplies the ID and S_SucursalInfo.
                ' With an ID, the branch is read directly by that ID.
                If String.IsNullOrEmpty(SucursalIDAux) Then

                    Dim compania As CLS_CompaniaInfo = New CLS_CompaniaBAL().GetCompaniaInfo()

                    For Each sInfo As CLS_SurcursalInfo In cqd
                        If sInfo.CodigoPostal = CodigoPostalSucursal _
                        AndAlso sInfo.Nombre = NombreSucursal _
                        AndAlso sInfo.Rfc = compania.Rfc Then
                            Me.SucursalTextEdit.Text = sInfo.Nombre
                            SucursalIDAux = sInfo.Id
                            S_SucursalInfo = sInfo
                            Exit For
                        End If
                    Next

                Else
                    Dim ObjSucursales As New CLS_SurcursalInfo
                    ObjSucursales = cqb.GetSucursal(SucursalIDAux)
                    If Not IsNothing(ObjSucursales) Then
                        Me.SucursalTextEdit.Text = ObjSucursales.Nombre
                        S_SucursalInfo = ObjSucursales
                    End If
                End If

                ' Fallbacks: any branch name, ID or info still unset after the lookup is taken
                ' from the first branch in the list.
                If String.IsNullOrEmpty(Me.SucursalTextEdit.Text) Then
                    Me.SucursalTextEdit.Text = Me.cqd(0).Nombre
                End If

                If String.IsNullOrEmpty(SucursalIDAux) Then
                    SucursalIDAux = Me.cqd(0).Id
                End If

                If (S_SucursalInfo Is Nothing) Then
                    S_SucursalInfo = Me.cqd(0)
                End If

            End If

            ' Llenando el Objeto para visualizarlo 
            Me.FechaDePagoDateEdit.Text = Pago.FechaPago
            Me.FormaDePagoTextEdit.Text = Pago.FormaDePagoP
            Me.MonedaTextEdit.Text = Pago.MonedaP
            Me.TipoCambioTextEdit.Text = Pago.TipoCambioP

            ' cqj runs here, after the currency and exchange-rate editors are filled and before
            ' the remaining fields are set.
            cqj()

            Me.NumOperacionTextEdit.Text = Pago.NumOperacion
            Me.RfcEmisorCtaOrdTextEdit.Text = Pago.RfcEmisorCtaOrd
            Me.NomBancoOrdExtTextEdit.Text = Pago.NomBancoOrdExt
            Me.CtaOrdenanteTextEdit.Text = Pago.CtaOrdenante
            Me.RfcEmisorCtaBenTextEdit.Text = Pago.RfcEmisorCtaBen
            Me.TipoDeCadenaPagoTextEdit.Text = Pago.TipoCadPago
            Me.CertPagoTextEdit.Text = Pago.CertPago
            Me.CadPagoTextEdit.Text = Pago.CadPago
            Me.SelloPagoTextEdit.Text = Pago.SelloPago
            Me.RFCTextEdit.Text = Pago.RFC

            Dim lClientBal As New Client()

            Dim lClient As CLS_ClientInfo = lClientBal.GetClient(Pago.RFC)

            ' When no client is found for the RFC, cpx stays empty and the check below throws. So
            ' a client without an accounting account key stops the load the same way.
            If lClient IsNot Nothing Then
                Me.cpx = lClient.CveCtaContable
                Dim ctaPago As String = cqi(lClient.NumCtaPago)
                ' Left-pads the account to ten characters with zeros. For example, "12345" becomes
                ' five zeros followed by "12345", giving "0000012345". Values of ten or more
                ' characters are left as they are.
                If Not String.IsNullOrEmpty(ctaPago) AndAlso ctaPago.Length < 10 Then
                    ctaPago = String.Format("{0}{1}", New String("0"c, 10 - ctaPago.Length), ctaPago)
                End If
                Me.CuentaPagoButtonEdit.EditValue = ctaPago
            End If


            If String.IsNullOrEmpty(Me.cpx) Then
                Throw New Exception(String.Format("La Cuenta de Operación del Cliente con RFC: {0}, no tiene asignado ID de Cuenta Contable.", Pago.RFC))
            End If

            FP_LookUpEdit.Properties.DataSource = Me.cpw
            FP_LookUpEdit.Properties.ValueMember = Me.cpw.Columns(1).ColumnName
            FP_LookUpEdit.Properties.DisplayMember = Me.cpw.Columns(2).ColumnName

            Me.MonedaTextEdit_Grid.Properties.DataSource = Me.Monedas
            Me.MonedaTextEdit_Grid.Properties.ValueMember = "CodigoCFD"
            Me.MonedaTextEdit_Grid.Properties.DisplayMember = "CodigoCFD"

            Dim lDt As DataTable = Me.cpy.GetCuentasBanco()

            ' When exactly one bank account exists, its IdCuentaBanco replaces the client-derived
            ' payment account set above.
            If lDt IsNot Nothing AndAlso lDt.Rows.Count = 1 Then
                Me.CuentaPagoButtonEdit.EditValue = lDt.Rows(0)("IdCuentaBanco").ToString().Trim()
            End If

            If String.Compare("Cheque", Me.RFCTextEdit.Text, True) = 0 AndAlso (String.IsNullOrEmpty(Me.NumOperacionTextEdit.EditValue)) Then
                Me.NumOperacionTextEdit.Properties.ReadOnly = False
                Me.RfcEmisorCtaOrdTextEdit.Properties.ReadOnly = False
            End If

            'Mostrar Sus Valores cuando se solicite por ID
            If Not Me.Pago.Id = Nothing Then

                Me.FechaDePagoDateEdit.ReadOnly = True
                Me.FormaDePagoTextEdit.Enabled = False
                Me.MonedaTextEdit.Enabled = False
                Me.TipoCambioTextEdit.ReadOnly = True
                Me.MontoCalcEdit.ReadOnly = True
                Me.NumOperacionTextEdit.ReadOnly = True
                Me.RfcEmisorCtaOrdTextEdit.ReadOnly = True
                Me.NomBancoOrdExtTextEdit.ReadOnly = True
                Me.CtaOrdenanteTextEdit.ReadOnly = True
                Me.RfcEmisorCtaBenTextEdit.ReadOnly = True
                Me.CtaBeneficarioTextEdit.ReadOnly = True
                Me.TipoDeCadenaPagoTextEdit.ReadOnly = True
                Me.CertPagoTextEdit.ReadOnly = True
                Me.CadPagoTextEdit.ReadOnly = True
                Me.SelloPagoTextEdit.ReadOnly = True
                Me.RFCTextEdit.ReadOnly = True
                Me.NombreDelClienteTextEdit.ReadOnly = True


            End If

            Me.FormNameBarStaticItem.Caption = Me.Name
            ' mmz runs with the currency loaded from Pago. It is the same call that the
            ' currency-changing handler makes for non-MXN values.
            mmz(Me.MonedaTextEdit.EditValue)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
            bEnableEvents = True


            If SplashScreenManager3 IsNot Nothing _
            AndAlso SplashScreenManager3.IsSplashFormVisible Then
                SplashScreenManager3.CloseWaitForm()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Runs only when bEnableEvents is set. The flag is cleared for the whole operation, and Pago
    ''' is changed only when mmx returns True.
    ''' </summary>
    Private Sub ValidarEditarCommandBarItem_ItemClick(ByVal e As Object, ByVal g As DevExpress.XtraBars.ItemClickEventArgs)
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor

            Try
                'Validar el Asistente para el Cliente
                RibbonControl.Focus()

                'Este evento Echa a Perder los Datos y se Borra el TextEdit 
                If mmx() Then

                    'Pasando los valores al Objeto CLS_Pago para enviarlo a Facturacion 
                    Decimales(Me.MonedaTextEdit.Text)
                    Me.Pago.CuentaPago = Me.CuentaPagoButtonEdit.EditValue
                    Me.Pago.FechaPago = Me.FechaDePagoDateEdit.Text

                    Me.Pago.FormaDePagoP = Me.FormaDePagoTextEdit.Text
                    Me.Pago.MonedaP = Me.MonedaTextEdit.Text
                    Me.Pago.TipoCambioP = Me.TipoCambioTextEdit.Text

                    ' Stores the exchange rate with six decimals. For example, "17.5" becomes
                    ' "17.500000". An empty rate keeps the raw text assigned just above.
                    If Me.TipoCambioTextEdit.Text <> String.Empty Then
                        Me.Pago.TipoCambioP = FormatNumber(Convert.ToDouble(Me.TipoCambioTextEdit.Text), 6)
                    End If

                    'Para mandar el Monto de la Factura al Objeto 
                    Me.Pago.Monto = Me.MontoCalcEdit.EditValue
                    Me.Pago.NumOperacion = Me.NumOperacionTextEdit.Text
                    Me.Pago.RfcEmisorCtaOrd = Me.RfcEmisorCtaOrdTextEdit.Text
                    Me.Pago.NomBancoOrdExt = Me.NomBancoOrdExtTextEdit.Text
                    Me.Pago.CtaOrdenante = Me.CtaOrdenanteTextEdit.Text
                    Me.Pago.RfcEmisorCtaBen = Me.RfcEmisorCtaBenTextEdit.Text

                    Me.Pago.CtaBeneficiario = Me.CtaBeneficarioTextEdit.Text
                    Me.Pago.TipoCadPago = Me.TipoDeCadenaPagoTextEdit.Text
                    Me.Pago.CertPago = Me.CertPagoTextEdit.Text
                    Me.Pago.CadPago = Me.CadPagoTextEdit.Text
                    Me.Pago.SelloPago = Me.SelloPagoTextEdit.Text
                    Me.Pago.RFC = Me.RFCTextEdit.Text

                    Dim listaDoctoRelacionado As New List(Of CLS_DoctoRelacionado)

                    ' Builds one CLS_DoctoRelacionado for each grid row, taking the values from
                    ' the row's DataRow columns by name.
                    For i As Integer = 0 To GridView5.DataRowCount - 1
                        Dim docto As New CLS_DoctoRelacionado
                        Dim row As DataRow = Me.GridView5.GetDataRow(i)

                        docto.Id = row("Id")
                        docto.IdDocumento = row("IDDocumento")
                        docto.Serie = row("Serie")
                        docto.Folio = row("Folio")
                        docto.MonedaDR = row("MonedaDR")

                        ' TipoCambioDR is first formatted to six decimals. For MXN rows the raw
                        ' value then overwrites that, so the order of these two blocks decides
                        ' which form is stored.
                        If Not row("TipoCambioDR") = String.Empty Then
                            docto.TipoCambioDR = FormatNumber(Convert.ToDouble(row("TipoCambioDR")), 6)
                        End If

                        If String.Compare(CStr(row("MonedaDR")), "MXN", True) = 0 Then
                            docto.TipoCambioDR = row("TipoCambioDR")
                        End If


                        docto.MetodoDePagoDR = row("MetodoDePagoDR")
                        docto.NumParcialidad = row("NumParcialidad")
                        docto.ImpSaldoAnt = row("ImpSaldoAnt")
                        docto.ImpPagado = row("ImpPagado")
                        docto.ImpSaldoInsoluto = row("ImpSaldoInsoluto")
                        docto.TipoCambioFactura = row("TipoCambioFactura")

                        listaDoctoRelacionado.Add(docto)

                        ' ImpSaldoAntList is read by the same index i as the grid row. A changed
                        ' previous balance is logged to the bitacora, and any logging error is
                        ' swallowed so it cannot stop the accept.
                        If Not IsNothing(ImpSaldoAntList) Then
                            If docto.ImpSaldoAnt <> ImpSaldoAntList(i) Then
                                Try
                                    Dim bitacora As New LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer.CLS_Bitacora()
                                    bitacora.PushBitacora(1, LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects.CLS_BitacoraInfo.eType.ActualizacionDatos, $"Se cambió el Importe del Saldo Anterior De: {ImpSaldoAntList(i)} A: {docto.ImpSaldoAnt} al Documento Relacionado con Serie: {docto.Serie} Folio: {docto.Folio}")
                                Catch ex As Exception
                                    '.- Silenciar Errores
                                End Try
                            End If
                        End If

                    Next

                    Me.Pago.Documentos = listaDoctoRelacionado


                    ' When SucursalIDAux no longer matches the ID of S_SucursalInfo, the branch is
                    ' read again by SucursalIDAux. S_SucursalInfo is replaced only if that read
                    ' returns something.
                    Dim Sucursal As New CLS_SurcursalInfo

                    If Not Me.S_SucursalInfo Is Nothing Then

                        If Not Me.SucursalIDAux.Trim() = Me.S_SucursalInfo.Id.ToString().Trim() Then
                            Sucursal = cqb.GetSucursal(SucursalIDAux)
                            If Not IsNothing(Sucursal) Then
                                S_SucursalInfo = Sucursal
                            End If
                        End If

                    End If

                    ' The caller receives DialogResult.OK, with Pago and S_SucursalInfo already
                    ' updated.
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Cursor = Cursors.Default

                ' Forzamos a Leer los Mensajes
                SetProgramMessage(String.Empty)

                bEnableEvents = True

            End Try
        End If
    End Sub

    Private Sub GridView5_CustomRowFilter(ByVal e As Object, ByVal g As System.ComponentModel.CancelEventArgs)
    End Sub

    ''' <summary>
    ''' Applies only to the ImpPagado column. The value must be present and greater than zero, and
    ''' both it and the row's previous balance are rounded to the decimals that Decimales returns
    ''' for the row's MonedaDR.
    ''' </summary>
    Private Sub GridView5_ValidatingEditor(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs)
        If Me.GridView5.FocusedColumn.FieldName = "ImpPagado" Then

            cpz = Nothing

            If g.Value Is Nothing OrElse g.Value.ToString() = String.Empty OrElse g.Value <= 0 Then
                g.Valid = False
                g.ErrorText = "El Valor del Monto Pagado debe de ser diferente de Nulo o Cero"
                cpz = g.ErrorText
                Return
            End If

            Dim limite As Integer = 2 'Variable para manejar el redondeo de los números 

            limite = Decimales(Me.GridView5.GetRowCellValue(Me.GridView5.FocusedRowHandle, Me.GridView5.Columns("MonedaDR")))

            ' Worked case with 2 decimals: an entry of 100.456 rounds to 100.46. With a previous
            ' balance of 500, ImpSaldoInsoluto becomes 399.54. An entry above the previous balance
            ' is rejected and leaves ImpSaldoInsoluto unchanged.
            g.Value = Math.Round(Convert.ToDouble(g.Value), limite)
            Me.GridView5.SetFocusedRowCellValue(Me.ImpSaldoAntColumn, Math.Round(Convert.ToDouble(Me.GridView5.GetFocusedRowCellValue(Me.ImpSaldoAntColumn)), limite))

            Dim Resultado As Double = Convert.ToDouble(Me.GridView5.GetFocusedRowCellValue(Me.ImpSaldoAntColumn)) - g.Value

            If g.Value > Me.GridView5.GetFocusedRowCellValue(Me.ImpSaldoAntColumn) Then
                g.Valid = False
                g.ErrorText = "El Importe Pagado debe de ser menor al Actual Saldo"
                cpz = g.ErrorText
            Else
                Me.GridView5.SetFocusedRowCellValue(Me.ImpSaldoInsolutoColumn, Math.Round(Resultado, limite))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-runs cqj after any grid cell change.
    ''' </summary>
    Private Sub GridView5_CellValueChanged(ByVal e As Object, ByVal g As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        cqj()
    End Sub

    ''' <summary>
    ''' Re-runs cqj when the RFC text changes.
    ''' </summary>
    Private Sub RFCTextEdit_EditValueChanged(ByVal e As Object, ByVal g As System.EventArgs)
        cqj()
    End Sub

    ''' <summary>
    ''' Calls mmz only for a new value that is neither empty nor MXN, and clears the currency error
    ''' text when mmz returns True. An exception puts its message into the editor's error text and
    ''' also shows it in a message box.
    ''' </summary>
    Private Sub MonedaTextEdit_EditValueChanging(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ChangingEventArgs)
        If bEnableEvents Then
            bEnableEvents = False

            Try
                If Not String.IsNullOrEmpty(g.NewValue) AndAlso
                    Not String.Compare(CStr(g.NewValue), "MXN", True) = 0 Then
                    If mmz(g.NewValue) Then
                        Me.MonedaTextEdit.ErrorText = String.Empty
                    End If
                End If
            Catch ex As Exception
                Me.MonedaTextEdit.ErrorText = ex.Message

                MessageBox.Show(ex.Message)
            Finally
                ' Forzamos a Leer los Mensajes
                SetProgramMessage(String.Empty)

                Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Click, F4 and the editor button all lead to cql.
    ''' </summary>
    Private Sub RFCComboTextEdit_Click(ByVal e As Object, ByVal g As System.EventArgs)
        cql()
    End Sub

    Private Sub RFCComboTextEdit_KeyDown(ByVal e As Object, ByVal g As System.Windows.Forms.KeyEventArgs)
        If g.KeyData = Keys.F4 Then
            cql()
        End If
    End Sub

    Private Sub CtaOrdenanteTextEdit_ButtonClick(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        cql()
    End Sub

#Region "Evento Click Relaciones de Cobro KeyDown"
    ''' <summary>
    ''' Same cqm call that the beneficiary-account button and F4 make.
    ''' </summary>
    Private Sub Button2_Click(ByVal e As Object, ByVal g As EventArgs)
        cqm()
    End Sub

#End Region

    ''' <summary>
    ''' Passes the sender control to cqi. Any error is shown, with the full exception text, as a
    ''' warning.
    ''' </summary>
    Private Sub CargarAyuda_Click(ByVal e As Object, ByVal g As EventArgs)
        Try
            cqi(e)
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al cargar la ayuda: {0}", ex), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub CargarAyuda_ButtonClick(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            cqi(e)
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al consultar la información: {0}", ex), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a progress message when the value starts changing. The _1 handler clears it again.
    ''' </summary>
    Private Sub PolizaCalcContable_EditValueChanged(ByVal e As Object, ByVal g As EventArgs)
        SetProgramMessage("Obteniendo Poliza...")
    End Sub

    Private Sub PolizaCalcContable_EditValueChanged_1(ByVal e As Object, ByVal g As EventArgs)
        SetProgramMessage(String.Empty)
    End Sub

    ''' <summary>
    ''' The button and F4 both lead to cqm.
    ''' </summary>
    Private Sub CtaBeneficarioTextEdit_ButtonClick(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        cqm()
    End Sub


    Private Sub CtaBeneficarioTextEdit_KeyDown(ByVal e As Object, ByVal g As KeyEventArgs)
        If g.KeyData = Keys.F4 Then
            cqm()
        End If
    End Sub

    ''' <summary>
    ''' Shows the F4 hint while the field has focus and clears it when focus leaves.
    ''' </summary>
    Private Sub RfcEmisorCtaBenTextEdit_GotFocus(ByVal e As Object, ByVal g As EventArgs)
        SetProgramMessage("Presione F4 Para Cargar Ayuda...")
    End Sub

    Private Sub RfcEmisorCtaBenTextEdit_LostFocus(ByVal e As Object, ByVal g As EventArgs)
        SetProgramMessage(String.Empty)
    End Sub

    Private Sub CtaOrdenanteTextEdit_GotFocus(ByVal e As Object, ByVal g As EventArgs)
        SetProgramMessage("Presione F4 Para Cargar Ayuda...")
    End Sub

    Private Sub CtaOrdenanteTextEdit_LostFocus(ByVal e As Object, ByVal g As EventArgs)
        SetProgramMessage(String.Empty)
    End Sub

    ''' <summary>
    ''' Opens the payment-account help for the sender control. The cleared bEnableEvents flag makes
    ''' a second click or a focus event during the help do nothing.
    ''' </summary>
    Private Sub CuentaPagoButtonEdit_ButtonClick(ByVal e As Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor

            Try
                Me.cpy.AyudaCuentasPago(e)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                ' Forzamos a Leer los Mensajes
                SetProgramMessage(String.Empty)

                Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the same help as soon as the editor gets focus, under the same guard. This means a
    ''' focus change raised while the help runs is ignored.
    ''' </summary>
    Private Sub CuentaPagoButtonEdit_Properties_GotFocus(ByVal e As Object, ByVal g As EventArgs)
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor

            Try
                Me.cpy.AyudaCuentasPago(e)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                ' Forzamos a Leer los Mensajes
                SetProgramMessage(String.Empty)

                Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub
End Class
