' Handles entry of a payment and its related documents. Event handlers on the payment-form lookup,
' operation-number and beneficiary-account controls fill fields or open help. SetDocuments loads
' the related documents into the grid, and PagValidaInformacion checks both the fields and the
' grid rows before the payment is accepted. Most handlers share the inherited bEnableEvents flag:
' they exit while it is False, clear it during their work and set it back to True in Finally, so
' events raised by their own changes do not re-enter. SetDocuments must run before validation,
' because validation reads the grid rows by the column names it creates.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.DataAccessObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.WinForms

Partial Public Class xFEC1120010
    Inherits eBookGeneralRibbonForm
#Region "Private Members"

    ''' <summary>
    ''' PagValidaInformacion rejects the payment, as its first check, while this value is null or
    ''' empty.
    ''' </summary>
    Private _originalDispersion As String
    ''' <summary>
    ''' Must refer to an instance before F4 is pressed in the payment-form lookup; otherwise the
    ''' call raises an exception that the key handler shows in a message box.
    ''' </summary>
    Private cPago As CLS_RecepcionPagos
    ''' <summary>
    ''' When not Nothing, this text is thrown as the validation error once every field and grid
    ''' check has passed; an empty string still counts as set.
    ''' </summary>
    Private mValidacionComprobante As String

#End Region

#Region "Public Members"
#End Region

#Region "Evt Form"

    ''' <summary>
    ''' Uses the selected payment form as the key to load an account record and copies its
    ''' beneficiary account into the form; if no record is found, nothing changes. It does not check
    ''' bEnableEvents, yet sets it True in Finally, so it also ends any suppression begun by another
    ''' handler.
    ''' </summary>
    Private Sub FccetFormaPagoSATEdit_EditValueChanged(sender As Object, e As EventArgs)
        Cursor = Cursors.WaitCursor
        FormNameBarStaticItem.Caption = Name
        Try
            ' EditValue is an Object, so it is converted to String here; Nothing counts as empty
            ' and skips the lookup.
            If Not String.IsNullOrEmpty(FecclFormaPagoSATLookUpEdit.EditValue) Then
                Dim CtaBAL As New CLS_CuentaContableBAL
                Dim CtaInfo As CLS_CuentaContableInfo
                CtaInfo = CtaBAL.LoadCuentaContable(FecclFormaPagoSATLookUpEdit.EditValue)
                If CtaInfo IsNot Nothing Then
                    CtaBeneficiarioTextEdit.EditValue = CtaInfo.CtaBeneficiario
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Cursor = Cursors.Default
            SetProgramMessage(String.Empty)
            bEnableEvents = True
        End Try
    End Sub


    ''' <summary>
    ''' Replaces the status message with a fixed hint about where payment accounts come from each
    ''' time the enabled state changes.
    ''' </summary>
    Private Sub FeccetFormaPagoSATWithBalanceEdit_EnabledChanged(sender As Object, e As EventArgs)
        SetProgramMessage("Las Cuentas de PAGO se almacenan en el Catálogo de Cuentas (Menú CUENTAS CONTABLES) y " +
                          "no las podrás dar de alta ya que no forman parte de tú catalogo de Cuentas Contables. " +
                          "Cuando iniciaste la aceptación ya se encontraban cargadas.")
    End Sub

    ''' <summary>
    ''' Only F4 opens the payment-account help; the flag stops events raised while the help changes
    ''' controls from running this handler again.
    ''' </summary>
    Private Sub FecclFormaPagoSATLookUpEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Cursor = Cursors.WaitCursor
        Try
            If e.KeyCode = Keys.F4 Then
                cPago.AyudaCuentasPago(sender)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SetProgramMessage(String.Empty)
            Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    Private Sub FecclFormaPagoSATLookUpEdit_Enter(sender As Object, e As EventArgs)
        SetProgramMessage(String.Empty)
    End Sub

    ''' <summary>
    ''' Runs the beneficiary-account routine for the pressed button, passing the sending control on;
    ''' any error is shown with the name of the method that failed.
    ''' </summary>
    Private Sub FccetFormaPagoSATAccountEdit_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Try
            PagCuentaBeneficiarioButtonEdit_KeyDown(sender)
        Catch ex As Exception
            MessageBox.Show("Error en " + ex.TargetSite.Name + " :" + ex.Message, "Error", MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Finally
            SetProgramMessage(String.Empty)
            Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs the beneficiary-account routine on every change of the operation number, not only on
    ''' F4; the flag blocks only re-entry while that routine runs.
    ''' </summary>
    Private Sub NumOperacionTextEdit_EditValueChanged(sender As Object, e As EventArgs)
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Try
            PagCuentaBeneficiarioButtonEdit_KeyDown(sender)
        Catch ex As Exception
            MessageBox.Show("Error en " + ex.TargetSite.Name + " :" + ex.Message, "Error", MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Finally
            SetProgramMessage(String.Empty)
            Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' This hint stays visible until the Leave handler clears it.
    ''' </summary>
    Private Sub NumOperacionTextEdit_Enter(sender As Object, e As EventArgs)
        SetProgramMessage("Opcionalmente, si capturas este 'Dato', " +
                          "el sistema te llevará directamente a la 'Cuenta de Pago' (Cuenta Bancaria) " +
                          "del Cliente y en el caso de que no este en la Base de datos te pedira el dato " +
                          "de la Institución Financiera.")
    End Sub

    ''' <summary>
    ''' Same routine as the value-changed handler, limited to F4 so the user can call it again
    ''' without editing the value.
    ''' </summary>
    Private Sub NumOperacionTextEdit_KeyDown(sender As Object, e As KeyEventArgs)
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Try
            If e.KeyCode = Keys.F4 Then
                PagCuentaBeneficiarioButtonEdit_KeyDown(sender)
            End If
        Catch ex As Exception
            MessageBox.Show("Error en " + ex.TargetSite.Name + " :" + ex.Message, "Error", MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Finally
            SetProgramMessage(String.Empty)
            Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    Private Sub NumOperacionTextEdit_Leave(sender As Object, e As EventArgs)
        SetProgramMessage(String.Empty)
    End Sub
#End Region

#Region "Pagos: Documento relacionado"
    ''' <summary>
    ''' Copies the related CFDI id into UUIDRelacionado when the unbound load begins.
    ''' </summary>
    Private Sub SetDocuments_CancelDocumento_BeginUnboundLoad(sender As Object, e As EventArgs)
        UUIDRelacionado = IdCFDIRelacionadoTextEdit.EditValue
    End Sub

    ''' <summary>
    ''' Deletes the focused related document after confirmation and lowers the displayed balance by
    ''' that row's paid amount. For example, a balance of 1500 and a row with ImpPagado 500 leave
    ''' 1000. CDbl on the balance text fails when that text is empty or not numeric.
    ''' </summary>
    Private Sub SetDocuments_CancelDocumento_EndUnboundLoad(sender As Object, e As EventArgs)
        Dim rowHandle As Integer = GridView1.FocusedRowHandle
        ' At least one row must remain, so the last document can't be removed this way.
        If GridView1.RowCount > 1 Then
            If DialogResult.Yes = MessageBox.Show(
                    $"¿Esta seguro de eliminar el documento referenciado con el Id { GridView1.GetRowCellValue(rowHandle, "Folio").ToString}?",
                "Eliminar documento", MessageBoxButtons.YesNo, MessageBoxIcon.Question) Then
                ' The amount is read before DeleteRow, because after deletion the same handle
                ' points at another row.
                Dim total As Double = GridView1.GetRowCellValue(rowHandle, "ImpPagado")
                Dim totalDoc As Double = CDbl(SaldoDoctosRelacionaTextEdit.Text) - total
                GridView1.DeleteRow(rowHandle)
                SaldoDoctosRelacionaTextEdit.Text = totalDoc.ToString()
            End If
        Else
            MessageBox.Show("Es necesario aplicar al menos un pago por documento. ",
                "Documentos relacionados", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

#Region "Pagos: Documento relacionado RibbonPage"
    ''' <summary>
    ''' After confirmation, cancels the edit, shows the create and documents ribbon groups again,
    ''' and unlocks the credit and related-id editors.
    ''' </summary>
    Private Sub FecbarSetDocuments_CancelEvent_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not bEnableEvents Then Exit Sub
        bEnableEvents = False
        Try
            If MessageBox.Show("¿Desea cancelar la edición de este Comprobante?", "Atención", MessageBoxButtons.YesNo,
                MessageBoxIcon.Question) = DialogResult.Yes Then
                CancelEvent()
                CrearCFDIRibbonPageGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                SetDocumentsRibbonPageGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                CreditoAplicableTextEdit.ReadOnly = False
                IdCFDIRelacionadoTextEdit.ReadOnly = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SetProgramMessage(String.Empty)
            Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Forwards to the base message method, so calls in this class resolve through this overload.
    ''' </summary>
    Protected Overloads Sub SetProgramMessage(ByVal Message As String)
        MyBase.SetProgramMessage(Message)
    End Sub

#End Region

#Region "Functions"
    ''' <summary>
    ''' Returns True only when every check passes. The first failing check focuses the offending
    ''' control or grid cell and throws its message. The Catch rethrows a new Exception with just
    ''' the message, so callers lose the original exception type and stack trace.
    ''' </summary>
    Private Function PagValidaInformacion() As Boolean
        Try
            If String.IsNullOrEmpty(_originalDispersion) Then _
                Throw New Exception($"La cuenta bancaria {Pago.RFC } no se encontro en los registros del sistema.")

            If String.IsNullOrEmpty(ImporteTextEdit.Text) Then
                ImporteTextEdit.Focus()
                Throw New Exception("Es necesario especificar un 'Importe'.")
            End If

            If FecclFormaPagoSATLookUpEdit.EditValue Is Nothing OrElse
               String.IsNullOrEmpty(FecclFormaPagoSATLookUpEdit.EditValue) Then
                FecclFormaPagoSATLookUpEdit.Focus()
                Throw New Exception("Es necesario seleccionar una 'Forma de Pago'.")
            End If

            If String.IsNullOrEmpty(FechaPagoDateEdit.Text) Then
                FechaPagoDateEdit.Focus()
                Throw New Exception("Es necesario especificar una 'Fecha de Pago'.")
            End If

            ' The limit is midnight of tomorrow. If today is the 10th, a date of the 11th at 00:00
            ' passes and the 11th at 00:01 fails.
            Dim mFechaP As Date = Me.FechaPagoDateEdit.EditValue
            Dim mFechaLimite As Date = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
            If mFechaP > mFechaLimite.AddDays(1) Then
                FechaPagoDateEdit.Focus()
                Throw New Exception(
                    $"La Fecha Pago : {FechaPagoDateEdit.Text} no se encuentra disponible, Para Generar Pago la fecha Limite es es {Now.ToString("dd/MM/yyyy")}")
            End If

            If String.IsNullOrEmpty(ClaveRastreoTextEdit.Text) Then
                ClaveRastreoTextEdit.Focus()
                Throw New Exception("Es necesario especificar una 'Clave de Rastreo'.")
            End If
            If String.IsNullOrEmpty(NumOperacionTextEdit.Text) Then
                NumOperacionTextEdit.Focus()
                Throw New Exception("Es necesario especificar un 'Número de Operación'.")
            End If
            If String.IsNullOrEmpty(SaldoDoctosRelacionaTextEdit.EditValue) Then
                SaldoDoctosRelacionaTextEdit.Focus()
                Throw New Exception("Es necesario especificar un 'Monto'.")
            End If

            ' A literal placeholder left as the operation number is rejected.
            If NumOperacionTextEdit.Text = "RFC_CTA_ORDENANTE" Then
                NumOperacionTextEdit.Focus()
                Throw New Exception("Es necesario especificar un Número de Operación, que No contenga el RFC de la cuenta bancaria.")
            End If

            ' Without ANTICIPO a bank account is required, and with ANTICIPO it must be blank; the
            ' two checks together leave no other valid combination.
            If NumOperacionTextEdit.Text <> "ANTICIPO" AndAlso
               CtaBeneficiarioButtonEdit.Text = String.Empty Then
                CtaBeneficiarioButtonEdit.Focus()
                Throw New Exception("Es necesario definir una 'Cta. Bancaria' para la retención.")
            End If

            If NumOperacionTextEdit.Text = "ANTICIPO" AndAlso
               CtaBeneficiarioButtonEdit.Text <> String.Empty Then
                CtaBeneficiarioButtonEdit.Focus()
                Throw New Exception("No es necesario definir una Cta. Bancaria pues el documento esta relacionado " +
                                "como un ANTICIPO.")
            End If

            ' Any tracking key outside the seven listed values clears the beneficiary RFC and
            ' account. This changes the form during validation, even if a later check fails.
            Dim mApplyCuenta As Object = ClaveRastreoTextEdit.EditValue
            If Not (mApplyCuenta = "CTA_PAGO_1" OrElse mApplyCuenta = "CTA_PAGO_2" OrElse
                    mApplyCuenta = "CTA_PAGO_3" OrElse mApplyCuenta = "CTA_PAGO_4" OrElse
                    mApplyCuenta = "CTA_PAGO_5" OrElse mApplyCuenta = "CTA_PAGO_6" OrElse
                    mApplyCuenta = "CTA_PAGO_7") Then
                RfcBeneficiarioTextEdit.EditValue = String.Empty
                CtaBeneficiarioTextEdit.EditValue = String.Empty
            End If

            ' The initial 2 is always overwritten by the Decimales result; the sum below is
            ' rounded to that many places.
            Dim numDecimales As Integer = 2
            numDecimales = Decimales(NumOperacionTextEdit.Text)

            Dim sumPagos = 0.0

            Dim docRow As DataRow
            ' Each check focuses a column by visible index (0, 3, 4, 5, 6, 8), so hiding or
            ' reordering grid columns focuses the wrong cell or raises an index error.
            For i As Integer = 0 To GridView1.DataRowCount - 1
                docRow = GridView1.GetDataRow(i)
                If String.IsNullOrEmpty(docRow("IdDocumento")) Then
                    GridView1.FocusedRowHandle = i
                    GridView1.FocusedColumn = GridView1.VisibleColumns(0)
                    GridView1.ShowEditor()
                    Throw New Exception("El documento no tiene asignado un Id.")
                End If

                If String.IsNullOrEmpty(docRow("MonedaDR")) Then
                    GridView1.FocusedRowHandle = i
                    GridView1.FocusedColumn = GridView1.VisibleColumns(3)
                    GridView1.ShowEditor()
                    Throw New Exception("El documento no tiene asignada una serie.")
                End If

                If String.IsNullOrEmpty(docRow("MetodoDePagoDR")) Then
                    GridView1.FocusedRowHandle = i
                    GridView1.FocusedColumn = GridView1.VisibleColumns(5)
                    GridView1.ShowEditor()
                    Throw New Exception("El documento no tiene asignada un folio.")
                End If

                ' AndAlso binds tighter than OrElse. A currency that differs from the operation
                ' value must have an exchange rate, and a matching currency must have none.
                If docRow("MonedaDR") <> NumOperacionTextEdit.EditValue AndAlso docRow("TipoCambioDR") =
                    String.Empty OrElse docRow("MonedaDR") = NumOperacionTextEdit.EditValue AndAlso docRow("TipoCambioDR") <>
                    String.Empty Then
                    GridView1.FocusedRowHandle = i
                    GridView1.FocusedColumn = GridView1.VisibleColumns(4)
                    GridView1.ShowEditor()
                    Throw New Exception("La moneda no es válida.")
                End If

                ' A PPD document needs the partial-payment number, the prior balance and the
                ' outstanding balance all filled.
                If docRow("MetodoDePagoDR") = "PPD" AndAlso (docRow("NumParcialidad") = String.Empty Or docRow("ImpSaldoAnt") =
                    String.Empty Or docRow("ImpSaldoInsoluto") = String.Empty) Then
                    GridView1.FocusedRowHandle = i
                    GridView1.FocusedColumn = GridView1.VisibleColumns(6)
                    GridView1.ShowEditor()
                    Throw New Exception("No se poseen datos válidos para el 'Saldo Anterior'.")
                End If

                If Convert.ToDouble(docRow("ImpPagado")) = 0 Then
                    GridView1.FocusedRowHandle = i
                    GridView1.FocusedColumn = GridView1.VisibleColumns(8)
                    GridView1.ShowEditor()
                    Throw New Exception("El documento no tiene asignado un importe.")
                End If

                ' Converts each paid amount with its exchange rate, or 1 when none is given. For
                ' example, 200 at rate 20 adds 10, and 200 without a rate adds 200.
                sumPagos += Convert.ToDouble(docRow("ImpPagado")) / Convert.ToDouble(IIf(docRow("TipoCambioDR") <> String.Empty,
                                                       docRow("TipoCambioDR"), "1"))


            Next


            ' A difference of up to 0.1 is tolerated: 100.05 against a sum of 100.00 passes, while
            ' 100.20 fails. With an empty grid the sum check is skipped.
            Dim sumP As Double = Convert.ToDouble(SaldoDoctosRelacionaTextEdit.EditValue)
            Dim sumD As Double = Math.Round(sumPagos, numDecimales)
            If GridView1.DataRowCount > 0 AndAlso Math.Abs((sumP - sumD)) > 0.1 Then _
                Throw New Exception(
                    "La suma de importes pagados no es la misma que se registro en el concepto del Pago. " +
                    "Da clic en el botón 'Aceptar' para recalcular la suma.")

            If mValidacionComprobante IsNot Nothing Then Throw New Exception(mValidacionComprobante)

            'Validacion Fecha de Pago
            Dim mVariableBAL As New CLS_ProjectVariableBAL With {.ConnectionString = gSinfConnectionString}
            ' The current month and fiscal year come from project variables and give the first day
            ' of the open period. With month 3, a payment dated in month 2 of that year is
            ' rejected.
            Dim mMes As Integer = CInt(mVariableBAL.GetProjectVariable("PERIODOS",
                                                                       "PERIODOS",
                                                                       "MES_ACTUAL").
                                               NumeroValue)
            Dim mEjercicio As Integer = CInt(mVariableBAL.GetProjectVariable("PERIODOS",
                                                                             "PERIODOS",
                                                                             "EJERCICIO_ACTUAL").
                                                                 NumeroValue)
            Dim mFechaInicial = New DateTime(mEjercicio, mMes, 1)
            If CDate(Me.FechaPagoDateEdit.EditValue) < mFechaInicial Then
                Throw New Exception(
                    $"No se puede registrar una fecha anterior al Ejercicio: {mMes} y Periodo: {mEjercicio}, Favor de cambiar su Fecha de pago {FechaPagoDateEdit.EditValue}.")
            End If

            Return True
        Catch ex As Exception
            ' Rethrown with only the message, for the caller to show.
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Reloads the general configuration, then builds an in-memory table with one row per document
    ''' and binds it to the grid, replacing any earlier rows and unsaved edits. A null list fails at
    ''' the loop; an empty list leaves an empty grid, which validation accepts without a sum check.
    ''' </summary>
    Public Sub SetDocuments(Documents As List(Of CLS_DoctoRelacionado))
        gGeneralConfig = GeneraConfigBAL.LoadGeneralConfiguracion
        Dim Pago As New CLS_OperacionInfo
        Dim CfdPago As New CLS_ComprobanteInfo
        Dim Comprobante As New CLS_ComprobanteDAO
        Dim Operacion As New CLS_OperacionBAL

        Dim qMemTable As New DataTable
        qMemTable.Columns.Add("Id", Type.GetType("System.String"))
        qMemTable.Columns.Add("IdDocumento", Type.GetType("System.String"))
        qMemTable.Columns.Add("Serie", Type.GetType("System.String"))
        qMemTable.Columns.Add("Folio", Type.GetType("System.String"))
        qMemTable.Columns.Add("MonedaDR", Type.GetType("System.String"))
        qMemTable.Columns.Add("TipoCambioDR", Type.GetType("System.String"))
        qMemTable.Columns.Add("MetodoDePagoDR", Type.GetType("System.String"))
        qMemTable.Columns.Add("NumParcialidad", Type.GetType("System.String"))
        qMemTable.Columns.Add("ImpSaldoAnt", Type.GetType("System.String"))
        qMemTable.Columns.Add("ImpPagado", Type.GetType("System.String"))
        qMemTable.Columns.Add("ImpSaldoInsoluto", Type.GetType("System.String"))
        ' The only numeric column; a value that can't be stored as a Double raises an error when
        ' the row is filled.
        qMemTable.Columns.Add("TipoCambioFactura", Type.GetType("System.Double"))


        For Each item In Documents
            Dim newRow As DataRow = qMemTable.NewRow
            newRow("Id") = item.Id
            newRow("IdDocumento") = item.IdDocumento
            newRow("Serie") = item.Serie
            newRow("Folio") = item.Folio
            newRow("MonedaDR") = item.MonedaDR
            newRow("TipoCambioDR") = item.TipoCambioDR
            newRow("MetodoDePagoDR") = item.MetodoDePagoDR
            newRow("NumParcialidad") = item.NumParcialidad
            newRow("ImpSaldoAnt") = item.ImpSaldoAnt
            newRow("ImpPagado") = item.ImpPagado
            newRow("ImpSaldoInsoluto") = item.ImpSaldoInsoluto
            newRow("TipoCambioFactura") = item.TipoCambioFactura
            qMemTable.Rows.Add(newRow)
        Next

        ' Validation reads these exact column names, so renaming any of them breaks
        ' PagValidaInformacion.
        GridControl1.DataSource = qMemTable
    End Sub
#End Region

End Class
