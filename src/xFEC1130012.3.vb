' On form load, when the grid has rows, takes the payment at the focused row and asks
' CLS_RecepcionPagos.GenerarPagoMulti to rebuild it for the operation that matches the payment's
' first related document. It then compares the old and new payments. With the same number of
' documents, it checks the new paid amounts, adjusts each matching operation's TotalImporte and
' moves operations between mAutoOpList and Auto_OperacionList. It then carries the paid-amount
' change into DtDocRelacionados and into later payments in misPagosCompletos. With fewer
' documents, it gives the dropped documents' amounts back to their operations, renumbers later
' installments and deletes the dropped rows, then passes old and new payments on to
' ProgramMessageBarStaticItem_ItemClick.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports System.Runtime.Serialization.Json
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.BusinessLayer
Imports eFacturasCore.Connectivity.xCFD
Imports CFDLib

Partial Public Class xFEC1130012
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Payments by grid position: the focused row index picks the payment to rebuild, and later
    ''' entries get their balances rewritten. The same-count path reaches them through RowActual,
    ''' and the dropped-document path through Key - 1.
    ''' </summary>
    Private misPagosCompletos As List(Of CLS_Pago)
    ''' <summary>
    ''' Only used to reload the branch when SucursalIDAux no longer matches the loaded
    ''' PF_SucursalInfo.
    ''' </summary>
    Private mBAL As CLS_SucursalBAL
    Private PK_Auto_Factura As String
    ''' <summary>
    ''' Key cell of the focused row. Rows in DtDocRelacionados with this Key belong to the rebuilt
    ''' payment, and rows with a greater Key belong to later payments.
    ''' </summary>
    Private KeyPagoSeleccionado As Int32

    ''' <summary>
    ''' Searched before Auto_OperacionList for the payment's operation. An operation moves between
    ''' the two lists when its TotalImporte crosses zero.
    ''' </summary>
    Private mAutoOpList As List(Of CLS_OperacionInfo)

    ''' <summary>
    ''' Copy of KeyPagoSeleccionado that the propagation loops compare each row's Key against.
    ''' </summary>
    Private RowValor As Int32

#Region "Event Handlers"

    ''' <summary>
    ''' Everything from the grid check down runs once per load. The GoTo targets jump to Finaliza,
    ''' so the grid is refreshed and the wait form closed whether the rebuild completes or is
    ''' aborted.
    ''' </summary>
    Private Sub ConfiguraPago(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Difference between the stored and the new paid amount, set at the selected row and added
        ' to later rows. It keeps its value across iterations. Example: row ImpPagado 100, new 80
        ' gives 20, so the selected row's ImpSaldoInsoluto and each later row's balances rise by
        ' 20.
        Dim Incremento As Double
        Dim mPago As New CLS_Pago
        Dim mIndexRow As Int32 = GridView1.FocusedRowHandle
        Dim nuevoPago As New CLS_Pago
        Dim RowActual As Int32

        ' With an empty grid nothing is rebuilt and control falls straight through to the refresh
        ' at Finaliza.
        If GridView1.RowCount > 0 Then

            If Not SplashScreenManager1.IsSplashFormVisible Then
                SplashScreenManager1.ShowWaitForm()
            End If

            SplashScreenManager1.SetWaitFormDescription("Espere hasta que se genere el Pago Multiple")

            ' The recipient gets the splash manager and message bar so GenerarPagoMulti can report
            ' progress on this form.
            Dim mRecepcion As New CLS_RecepcionPagos With {.SplashScreenManager1 = SplashScreenManager1, .ProgramMessageBarStaticItem = ProgramMessageBarStaticItem}

            KeyPagoSeleccionado = CInt(GridView1.GetRowCellValue(mIndexRow, "Key").ToString)

            If mIndexRow >= 0 Then

                ' mPago is taken from misPagosCompletos by the focused row's position, not by its
                ' Key, and is Nothing when the list is empty.
                If misPagosCompletos.Count > 0 Then

                    If misPagosCompletos.Count >= mIndexRow Then
                        mPago = misPagosCompletos(mIndexRow)
                    Else
                        mPago = Nothing
                    End If

                Else

                    mPago = Nothing

                End If

                ' Stops at the first operation whose UUID equals the first related document of the
                ' payment, so the list holds at most one operation from this loop.
                Dim operacionList As New List(Of CLS_OperacionInfo)

                'Busca la operacion a la que se le aplicará el Pago

                For Each mOperInfo As CLS_OperacionInfo In mAutoOpList
                    If mPago.Documentos(0).IdDocumento = mOperInfo.UUID Then
                        operacionList.Add(mOperInfo)
                        Exit For
                    End If
                Next

                ' Falls back to Auto_OperacionList only when mAutoOpList had no match.
                If operacionList Is Nothing Or operacionList.Count = 0 Then

                    For Each mOperInfo As CLS_OperacionInfo In Auto_OperacionList
                        If mPago.Documentos(0).IdDocumento = mOperInfo.UUID Then
                            operacionList.Add(mOperInfo)
                            Exit For
                        End If
                    Next

                End If

                'Se modifica para que la sucursal tome los datos faltantes de su configuracion
                Dim oSucursal As New CLS_SurcursalInfo

                If PF_SucursalInfo IsNot Nothing Then

                    ' Ids are compared as trimmed strings. When GetSucursal returns Nothing the
                    ' current PF_SucursalInfo is kept.
                    If SucursalIDAux.Trim <> PF_SucursalInfo.Id.ToString.Trim Then
                        oSucursal = mBAL.GetSucursal(SucursalIDAux)

                        If Not IsNothing(oSucursal) Then
                            PF_SucursalInfo = oSucursal
                        End If

                    End If

                End If

                Dim mAutoOpList_Aux As New List(Of CLS_OperacionInfo)

                ' The branch passed here fills in data the payment lacks. The last three arguments
                ' are an empty string, True and that branch.
                nuevoPago = mRecepcion.GenerarPagoMulti(operacionList, mPago, misPagosCompletos, PK_Auto_Factura, String.Empty, True, PF_SucursalInfo)
                'Se modifica para que la sucursal tome los datos faltantes de su configuracion
                If PF_SucursalInfo IsNot Nothing Then
                    ' Keeps the displayed branch name and SucursalIDAux in step with the branch
                    ' used for the rebuild.
                    txtNombreCentro.Text = PF_SucursalInfo.Nombre
                    SucursalIDAux = PF_SucursalInfo.Id
                End If

                If mPago IsNot Nothing AndAlso nuevoPago IsNot Nothing Then

                    ' Equal counts mean only amounts changed. A smaller new count is handled in
                    ' the Else path as documents dropped from the payment.
                    If mPago.Documentos.Count = nuevoPago.Documentos.Count Then

                        Dim newListOp As List(Of CLS_OperacionInfo)
                        newListOp = New List(Of CLS_OperacionInfo)

                        For Each mOp In mAutoOpList

                            ' Old and new documents are paired by position, so item indexes the
                            ' same slot in both payments.
                            For item As Int32 = 0 To nuevoPago.Documentos.Count - 1


                                If mPago.Documentos(item).IdDocumento = mOp.UUID Then

                                    ' A new paid amount above the old one aborts the whole rebuild
                                    ' before any total is changed. Example: old 500, new 600 shows
                                    ' the message and jumps to Finaliza.
                                    If CDbl(nuevoPago.Documentos(item).ImpPagado) > CDbl(mPago.Documentos(item).ImpPagado) Then
                                        MessageBox.Show("El Documento " + mOp.UUID + " saldo insoluto es inferior al anterior - Verifique", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        GoTo Finaliza
                                    Else
                                        newListOp.Add(mOp)
                                    End If

                                End If

                            Next

                        Next

                        Dim ImpDiferencia As Double
                        ' ImpDiferencia is the absolute gap between old and new paid amounts. It
                        ' only blocks the change when the new amount is higher and the gap exceeds
                        ' the operation's TotalImporte. Example: old 100, new 150, TotalImporte 30
                        ' gives 50 > 30 and aborts.
                        For Each mOp_Resto In Auto_OperacionList

                            For item As Int32 = 0 To nuevoPago.Documentos.Count - 1

                                If mPago.Documentos(item).IdDocumento = mOp_Resto.UUID Then
                                    ImpDiferencia = 0

                                    If CDbl(mPago.Documentos(item).ImpPagado) < CDbl(nuevoPago.Documentos(item).ImpPagado) Then
                                        ImpDiferencia = CDbl(nuevoPago.Documentos(item).ImpPagado) - CDbl(mPago.Documentos(item).ImpPagado)
                                    Else
                                        ImpDiferencia = CDbl(mPago.Documentos(item).ImpPagado) - CDbl(nuevoPago.Documentos(item).ImpPagado)
                                    End If

                                    If CDbl(mPago.Documentos(item).ImpPagado) < CDbl(nuevoPago.Documentos(item).ImpPagado) Then
                                        If ImpDiferencia > Convert.ToDouble(mOp_Resto.TotalImporte) Then
                                            MessageBox.Show("El Documento " + mOp_Resto.UUID + " saldo Insoluto es inferior a la del Auto Relacionado - Verifique" + vbNewLine + "La Modificación no se hará en el Pago", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                            GoTo Finaliza
                                        End If
                                    End If

                                    newListOp.Add(mOp_Resto)
                                End If

                            Next

                        Next

                        ' RowActual starts at the focused row and is later advanced to reach the
                        ' following payments in misPagosCompletos.
                        RowActual = mIndexRow
                        RowValor = KeyPagoSeleccionado

                        ' Only applies where the old and new documents at the same position share
                        ' an IdDocumento, and the operation's UUID equals that document.
                        For indice As Int32 = 0 To newListOp.Count - 1

                            For item As Int32 = 0 To nuevoPago.Documentos.Count - 1

                                If mPago.Documentos(item).IdDocumento = nuevoPago.Documentos(item).IdDocumento Then
                                    If newListOp(indice).UUID = nuevoPago.Documentos(item).IdDocumento Then

                                        Dim EsRestar As Boolean

                                        ' The starting sign of TotalImporte decides below whether
                                        ' the operation moves between lists once its total is
                                        ' updated.
                                        If newListOp(indice).TotalImporte <= 0 Then
                                            EsRestar = True
                                        Else
                                            EsRestar = False
                                        End If


                                        If EsRestar Then

                                            If newListOp(indice).Moneda = "USD" Then
                                                ' USD operations are scaled by Paridad. Example: old
                                                ' 100, new 80, Paridad 17 adds 340 to TotalImporte.
                                                newListOp(indice).TotalImporte = newListOp(indice).TotalImporte + ((CDbl(mPago.Documentos(item).ImpPagado) - CDbl(nuevoPago.Documentos(item).ImpPagado)) * Convert.ToDouble(newListOp(indice).Paridad))
                                            Else
                                                newListOp(indice).TotalImporte = newListOp(indice).TotalImporte + (CDbl(mPago.Documentos(item).ImpPagado) - CDbl(nuevoPago.Documentos(item).ImpPagado))
                                            End If
                                        Else

                                            ' Both arms add old minus new to TotalImporte. Either
                                            ' way a lower new payment raises the total and a
                                            ' higher one lowers it.
                                            If CDbl(mPago.Documentos(item).ImpPagado) > CDbl(nuevoPago.Documentos(item).ImpPagado) Then
                                                If newListOp(indice).Moneda = "USD" Then
                                                    newListOp(indice).TotalImporte = newListOp(indice).TotalImporte + ((CDbl(mPago.Documentos(item).ImpPagado) - CDbl(nuevoPago.Documentos(item).ImpPagado)) * Convert.ToDouble(newListOp(indice).Paridad))
                                                Else
                                                    newListOp(indice).TotalImporte = newListOp(indice).TotalImporte + (CDbl(mPago.Documentos(item).ImpPagado) - CDbl(nuevoPago.Documentos(item).ImpPagado))
                                                End If
                                            Else
                                                If newListOp(indice).Moneda = "USD" Then
                                                    newListOp(indice).TotalImporte = newListOp(indice).TotalImporte - ((CDbl(nuevoPago.Documentos(item).ImpPagado) - CDbl(mPago.Documentos(item).ImpPagado)) * Convert.ToDouble(newListOp(indice).Paridad))
                                                Else
                                                    newListOp(indice).TotalImporte = newListOp(indice).TotalImporte - (CDbl(nuevoPago.Documentos(item).ImpPagado) - CDbl(mPago.Documentos(item).ImpPagado))
                                                End If

                                            End If

                                        End If


                                        ' An operation that was at or below zero and is now
                                        ' positive goes to Auto_OperacionList. One that was
                                        ' positive and is now at or below zero goes to
                                        ' mAutoOpList.
                                        If EsRestar AndAlso newListOp(indice).TotalImporte > 0.0 Then
                                            Auto_OperacionList.Add(newListOp(indice))
                                            mAutoOpList.Remove(newListOp(indice))
                                        ElseIf Not EsRestar AndAlso newListOp(indice).TotalImporte <= 0 Then
                                            mAutoOpList.Add(newListOp(indice))
                                            Auto_OperacionList.Remove(newListOp(indice))
                                        End If

                                    End If
                                End If

                            Next

                        Next

                        'Hace un calculo del restante de los documentos que ya fueron modificados su importe.
                        Dim contador As Integer = 0
                        ' iterator is used as a position in both mPago.Documentos and
                        ' nuevoPago.Documentos, and RowActual and contador restart on each pass.
                        For iterator As Int32 = 0 To newListOp.Count - 1
                            RowActual = mIndexRow
                            contador = 0

                            For Each rn As DataRow In DtDocRelacionados.Rows


                                ' contador stays 0 until the selected row is matched. After that,
                                ' each change of Key advances RowActual by one, so rows sharing a
                                ' Key map to one payment in misPagosCompletos.
                                If contador > 0 AndAlso contador <> CInt(rn("Key")) Then
                                    RowActual = RowActual + 1
                                    contador = CInt(rn("Key"))
                                End If

                                ' Later payments of the same document only shift by Incremento.
                                ' Both the previous and the outstanding balance move, and the
                                ' result is copied as strings into the matching document of that
                                ' payment.
                                If rn("Key") > RowValor AndAlso rn("IdDocumento") = nuevoPago.Documentos(iterator).IdDocumento Then

                                    If CDbl(mPago.Documentos(iterator).ImpPagado) <> CDbl(nuevoPago.Documentos(iterator).ImpPagado) Then

                                        rn("ImpSaldoAnt") = CDbl(rn("ImpSaldoAnt")) + Incremento
                                        rn("ImpSaldoInsoluto") = CDbl(rn("ImpSaldoInsoluto")) + Incremento

                                        For r As Int32 = 0 To misPagosCompletos.Item(RowActual).Documentos.Count - 1
                                            If misPagosCompletos.Item(RowActual).Documentos(r).IdDocumento = nuevoPago.Documentos(iterator).IdDocumento Then
                                                misPagosCompletos.Item(RowActual).Documentos(r).ImpSaldoAnt = CStr(CDbl(rn("ImpSaldoAnt")))
                                                misPagosCompletos.Item(RowActual).Documentos(r).ImpSaldoInsoluto = CStr(CDbl(rn("ImpSaldoInsoluto")))
                                                Exit For
                                            End If
                                        Next

                                    End If

                                ElseIf rn("Key") = RowValor AndAlso rn("IdDocumento") = nuevoPago.Documentos(iterator).IdDocumento Then

                                    ' At the selected row the new paid amount is stored, and the
                                    ' difference raises the outstanding balance by what is no
                                    ' longer paid.
                                    If CDbl(mPago.Documentos(iterator).ImpPagado) <> CDbl(nuevoPago.Documentos(iterator).ImpPagado) Then
                                        contador = CInt(rn("Key"))
                                        Incremento = CDbl(rn("ImpPagado")) - CDbl(nuevoPago.Documentos(iterator).ImpPagado)
                                        rn("ImpPagado") = nuevoPago.Documentos(iterator).ImpPagado
                                        rn("ImpSaldoInsoluto") = CDbl(rn("ImpSaldoInsoluto")) + Incremento
                                        For r As Int32 = 0 To misPagosCompletos.Item(RowActual).Documentos.Count - 1
                                            If misPagosCompletos.Item(RowActual).Documentos(r).IdDocumento = nuevoPago.Documentos(iterator).IdDocumento Then
                                                misPagosCompletos.Item(RowActual).Documentos(r).ImpSaldoAnt = CStr(CDbl(rn("ImpSaldoAnt")))
                                                misPagosCompletos.Item(RowActual).Documentos(r).ImpSaldoInsoluto = CStr(CDbl(rn("ImpSaldoInsoluto")))
                                                Exit For
                                            End If
                                        Next

                                    End If

                                End If


                            Next


                        Next

                        ' Handed on with both payments, the row index and the Key once all totals
                        ' and rows have been updated.
                        ProgramMessageBarStaticItem_ItemClick(mPago, nuevoPago, mIndexRow, KeyPagoSeleccionado)

                    Else

                        Dim mNewListData As New List(Of CLS_OperacionInfo)
                        Dim encontrado As Boolean = False
                        Dim NewDocList As New List(Of CLS_DoctoRelacionado)

                        ' Collects documents of the old payment that no longer appear in the new
                        ' one. encontrado is reset for each old document by the inner loop.
                        For Each mOperID As CLS_DoctoRelacionado In mPago.Documentos

                            For item As Int32 = 0 To nuevoPago.Documentos.Count - 1
                                If mOperID.IdDocumento = nuevoPago.Documentos(item).IdDocumento Then
                                    encontrado = True
                                    Exit For
                                Else
                                    encontrado = False
                                End If

                            Next

                            If encontrado = False Then
                                NewDocList.Add(mOperID)
                            End If


                        Next

                        For Each mOp As CLS_DoctoRelacionado In NewDocList

                            For Each mOpInfo As CLS_OperacionInfo In mAutoOpList
                                If mOp.IdDocumento = mOpInfo.UUID Then

                                    ' The dropped document's paid amount is returned to its
                                    ' operation. An operation that becomes positive is queued for
                                    ' mAutoOpList_Aux, because removing it from mAutoOpList inside
                                    ' this For Each would break the enumeration.
                                    mOpInfo.TotalImporte = mOpInfo.TotalImporte + CDbl(mOp.ImpPagado)
                                    mNewListData.Add(mOpInfo)
                                    If mOpInfo.TotalImporte > 0 Then
                                        Auto_OperacionList.Add(mOpInfo)
                                        mAutoOpList_Aux.Add(mOpInfo)
                                    End If

                                End If


                            Next


                            ' Operations already in Auto_OperacionList also get the dropped amount
                            ' back.
                            For Each mOpInfo As CLS_OperacionInfo In Auto_OperacionList
                                If mOp.IdDocumento = mOpInfo.UUID Then
                                    mOpInfo.TotalImporte = mOpInfo.TotalImporte + CDbl(mOp.ImpPagado)
                                    mNewListData.Add(mOpInfo)
                                End If

                            Next

                        Next


                        For Each mOpInfo As CLS_OperacionInfo In mAutoOpList_Aux
                            mAutoOpList.Remove(mOpInfo)
                        Next

                        RowValor = KeyPagoSeleccionado

                        ' Rows and documents are gathered first and removed after the loops, since
                        ' deleting from DtDocRelacionados.Rows while enumerating it would fail.
                        Dim mDtRowToRemove As New List(Of DataRow)
                        Dim mDocToRemove As New List(Of CLS_DoctoRelacionado)


                        Dim mImpAux As Double

                        ' mImpAux is reset for each dropped document and set when the selected row
                        ' is met. Later rows then add it to their balances and drop their
                        ' installment number by one. Example: a 200 payment removed at installment
                        ' 2 makes the next row installment 2 with balances raised by 200.
                        For Each mOp As CLS_DoctoRelacionado In NewDocList
                            mImpAux = 0
                            For Each r As DataRow In DtDocRelacionados.Rows
                                If r("Key") > RowValor AndAlso r("IdDocumento") = mOp.IdDocumento Then
                                    r("NumParcialidad") -= 1
                                    r("ImpSaldoAnt") = CDbl(r("ImpSaldoAnt")) + mImpAux
                                    r("ImpSaldoInsoluto") += mImpAux

                                    ' Here Key - 1 is the position of the row's payment in
                                    ' misPagosCompletos.
                                    For item As Integer = 0 To misPagosCompletos.Item(r("Key") - 1).Documentos.Count
                                        If misPagosCompletos.Item(r("Key") - 1).Documentos(item).IdDocumento = mOp.IdDocumento Then
                                            misPagosCompletos.Item(r("Key") - 1).Documentos(item).NumParcialidad = CStr(CInt(r("NumParcialidad")))
                                            misPagosCompletos.Item(r("Key") - 1).Documentos(item).ImpSaldoAnt = CStr(CDbl(r("ImpSaldoAnt")))
                                            misPagosCompletos.Item(r("Key") - 1).Documentos(item).ImpSaldoInsoluto = CStr(CDbl(r("ImpSaldoInsoluto")))
                                            Exit For
                                        End If
                                    Next

                                ElseIf r("Key") = RowValor AndAlso r("IdDocumento") = mOp.IdDocumento Then
                                    mImpAux = CDbl(r("ImpPagado"))
                                    mDtRowToRemove.Add(r)
                                    For item As Integer = 0 To misPagosCompletos.Item(RowValor - 1).Documentos.Count
                                        If misPagosCompletos.Item(RowValor - 1).Documentos(item).IdDocumento = mOp.IdDocumento Then
                                            ' The selected payment's Monto drops by the removed
                                            ' document's amount, and that document is recorded in
                                            ' mDocToRemove.
                                            misPagosCompletos.Item(RowValor - 1).Monto -= mImpAux
                                            mDocToRemove.Add(misPagosCompletos.Item(RowValor - 1).Documentos(item))
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                        Next

                        For Each mRow As DataRow In mDtRowToRemove
                            DtDocRelacionados.Rows.Remove(mRow)
                        Next

                        ProgramMessageBarStaticItem_ItemClick(mPago, nuevoPago, mIndexRow, KeyPagoSeleccionado)

                    End If

                End If

            End If

        End If

' Reached after a normal finish and after either validation abort. Refreshing shows the DataTable
' changes made above.
Finaliza:
        GridControl1.RefreshDataSource()

        If SplashScreenManager1.IsSplashFormVisible Then
            SplashScreenManager1.CloseWaitForm()
        End If

    End Sub

#End Region

End Class
