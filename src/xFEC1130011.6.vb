' Lets the user edit a payment selected in a grid on a ribbon form and carries the change through
' to the documents that payment settles. The focused row's payment is taken from dsx, the
' operations it covers are found in dtf or Auto_OperacionList, and
' CLS_RecepcionPagos.GenerarPagoMulti returns an edited copy. The handler then compares the
' original and edited payments document by document. If the document count is unchanged, amounts
' were edited: operations move between dtf and Auto_OperacionList by remaining TotalImporte, and
' the balances in DtDocRelacionados and dsx are shifted. Otherwise removed documents are refunded,
' their table rows are dropped and later instalments are renumbered, before dti receives both
' payment versions.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.Framework.Database
Imports LORVAVEX.MINETRA.Framework.Utilities
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos

Partial Public Class xFEC1130011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Passed unchanged as the fourth argument of GenerarPagoMulti.
    ''' </summary>
    Dim dtb As String
    ''' <summary>
    ''' Holds the "#Pago" value of the focused grid row. It is copied into dtg and compared with the
    ''' "#Pago" column of DtDocRelacionados to tell the edited payment from the payments after it.
    ''' </summary>
    Dim dte As Integer

#Region "Botones del Menú*****************************"

    ''' <summary>
    ''' Ribbon item click handler. An edit rejected by either overpayment check jumps straight to
    ''' ColoMO, so nothing is written back to the lists, DtDocRelacionados or dsx.
    ''' </summary>
    Private Sub BTN_Modificar_Pagos(sender As Object, e As ItemClickEventArgs)
        ' The focused row handle doubles as the index into dsx for the payment being edited.
        Dim idx As Integer = Me.grd01_View.FocusedRowHandle
        Dim PagoAux As New CLS_Pago
        Dim PagoMod As New CLS_Pago
        Dim OpesList As List(Of CLS_OperacionInfo)
        Dim PagoNumero As Integer
        Dim Docto As Double
        Dim i, j, k As Integer
        ' With an empty grid the wait form is never shown; the close at the end checks visibility,
        ' so that is harmless.
        If Me.grd01_View.RowCount > 0 Then
            If Not Me.SplashScreenManager1.IsSplashFormVisible Then
                Me.SplashScreenManager1.ShowWaitForm()
            End If
            Me.SplashScreenManager1.SetWaitFormDescription("Cargando Docuemnto...")
            Dim ReciboPagos As New CLS_RecepcionPagos With {.SplashScreenManager1 = Me.SplashScreenManager1, .ProgramMessageBarStaticItem = Me.ProgramMessageBarStaticItem}

            ' Parsed through ToString, so the cell must hold text that converts to Integer.
            dte = CType(Me.grd01_View.GetRowCellValue(idx, "#Pago").ToString, Integer)

            If idx >= 0 Then
                If dsx.Count > 0 Then
                    If dsx.Count >= idx Then
                        PagoAux = dsx(idx)
                    Else
                        PagoAux = Nothing
                    End If
                Else
                    PagoAux = Nothing
                End If
                OpesList = New List(Of CLS_OperacionInfo)
                ' Only the payment's first document is used to seed the list. It is searched for
                ' in dtf first and then in Auto_OperacionList, stopping at the first UUID match.
                For Each CC In dtf
                    If PagoAux.Documentos(0).IdDocumento = CC.UUID Then
                        OpesList.Add(CC)
                        Exit For
                    End If
                Next
                ' OpesList was just created with New, so in practice only the Count = 0 test
                ' decides whether the second list is searched.
                If OpesList Is Nothing Or OpesList.Count = 0 Then
                    For Each CC In Me.Auto_OperacionList
                        If PagoAux.Documentos(0).IdDocumento = CC.UUID Then
                            OpesList.Add(CC)
                            Exit For
                        End If
                    Next
                End If

                Dim PF_SucursalInfo_AUX As New CLS_SurcursalInfo

                ' When the branch id held in SucursalIDAux differs from the form's current branch,
                ' that branch is loaded through dsz.GetSucursal. It replaces the current one only
                ' if the lookup returns something.
                If Not Me.PF_SucursalInfo Is Nothing Then
                    If SucursalIDAux.Trim <> Me.PF_SucursalInfo.Id.ToString.Trim Then
                        PF_SucursalInfo_AUX = dsz.GetSucursal(SucursalIDAux)

                        If Not IsNothing(PF_SucursalInfo_AUX) Then
                            Me.PF_SucursalInfo = PF_SucursalInfo_AUX
                        End If
                    End If
                End If
                Dim OperacionPagosList As New List(Of CLS_OperacionInfo)
                ' The result is the edited version of PagoAux. Everything below compares the two
                ' payments position by position through Documentos(j).
                PagoMod = ReciboPagos.GenerarPagoMulti(OpesList, PagoAux, dsx, dtb, String.Empty, True, Me.PF_SucursalInfo)
                ' Keeps the popup text and SucursalIDAux in step with whatever branch is current
                ' after the edit.
                If Not Me.PF_SucursalInfo Is Nothing Then
                    Me.PopupContainerEdit1.Text = Me.PF_SucursalInfo.Nombre
                    SucursalIDAux = Me.PF_SucursalInfo.Id
                End If

                If Not PagoAux Is Nothing AndAlso Not PagoMod Is Nothing Then

                    ' An equal document count is treated as an amount edit; a different count is
                    ' treated as removal of documents (Else branch).
                    If PagoAux.Documentos.Count = PagoMod.Documentos.Count Then

                        Dim AUX As New List(Of CLS_OperacionInfo)

                        ' Operations in dtf may not have their paid amount raised at all; any
                        ' increase aborts the whole edit.
                        For Each CC In dtf
                            For j = 0 To PagoMod.Documentos.Count - 1
                                If PagoAux.Documentos(j).IdDocumento = CC.UUID Then
                                    If CDbl(PagoMod.Documentos(j).ImpPagado) > CDbl(PagoAux.Documentos(j).ImpPagado) Then
                                        MessageBox.Show("El Pago " & CC.UUID & " superó su importe total, renglon Eliminado.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        GoTo ColoMO
                                    Else
                                        AUX.Add(CC)
                                    End If

                                End If
                            Next
                        Next

                        ' Operations in Auto_OperacionList may be raised by at most their
                        ' TotalImporte. With TotalImporte 50 and an original of 100, an edit to
                        ' 140 (difference 40) is accepted, but 160 (difference 60) is rejected.
                        For Each CC In Me.Auto_OperacionList
                            For j = 0 To PagoMod.Documentos.Count - 1
                                If PagoAux.Documentos(j).IdDocumento = CC.UUID Then
                                    Dim DOUBLE_ As Double = 0.0

                                    DOUBLE_ = 0.0
                                    ' DOUBLE_ is the absolute difference, but only an increase is
                                    ' checked against TotalImporte below.
                                    If CDbl(PagoAux.Documentos(j).ImpPagado) < CDbl(PagoMod.Documentos(j).ImpPagado) Then

                                        DOUBLE_ = PagoMod.Documentos(j).ImpPagado - PagoAux.Documentos(j).ImpPagado
                                    Else
                                        DOUBLE_ = PagoAux.Documentos(j).ImpPagado - PagoMod.Documentos(j).ImpPagado
                                    End If

                                    If CDbl(PagoAux.Documentos(j).ImpPagado) < CDbl(PagoMod.Documentos(j).ImpPagado) AndAlso DOUBLE_ > CC.TotalImporte Then
                                        MessageBox.Show("El Pago " & CC.UUID & " superó su importe total, renglon Eliminado.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        GoTo ColoMO
                                    Else

                                        AUX.Add(CC)

                                    End If
                                End If
                            Next
                        Next


                        ' PagoNumero and dtg are reset here because the row scan further down uses
                        ' them as its starting point.
                        PagoNumero = idx
                        dtg = dte

                        ' Each accepted operation is matched to the document that has the same
                        ' IdDocumento in both versions.
                        For k = 0 To AUX.Count - 1
                            For j = 0 To PagoMod.Documentos.Count - 1
                                If PagoAux.Documentos(j).IdDocumento = PagoMod.Documentos(j).IdDocumento Then
                                    If AUX(k).UUID = PagoMod.Documentos(j).IdDocumento Then

                                        Dim Update_Pago As Boolean ''Es TRUE Update Pago ELSE Matar Renglón
                                        ' A TotalImporte of zero or below selects the first
                                        ' adjustment path; a positive value selects the signed
                                        ' path.
                                        If AUX(k).TotalImporte <= 0 Then
                                            Update_Pago = True
                                        Else
                                            Update_Pago = False
                                        End If

                                        If Update_Pago Then
                                            ' Adds original minus edited ImpPagado, multiplied by
                                            ' Paridad when Moneda equals CURRENCY_CODE_3. For
                                            ' example, 100 reduced to 60 with Paridad 20 adds 800;
                                            ' with another currency it adds 40.
                                            AUX(k).TotalImporte += If(AUX(k).Moneda = CLS_Comprobante.CURRENCY_CODE_3, (CDbl(PagoAux.Documentos(j).ImpPagado) - PagoMod.Documentos(j).ImpPagado) * Convert.ToDouble(AUX(k).Paridad), CDbl(PagoAux.Documentos(j).ImpPagado) - PagoMod.Documentos(j).ImpPagado)
                                        Else
                                            ' Lowering the payment gives the difference back to
                                            ' TotalImporte; raising it takes the difference away,
                                            ' converted the same way.
                                            If CDbl(PagoAux.Documentos(j).ImpPagado) > PagoMod.Documentos(j).ImpPagado Then
                                                AUX(k).TotalImporte += If(AUX(k).Moneda = CLS_Comprobante.CURRENCY_CODE_3, (PagoAux.Documentos(j).ImpPagado - PagoMod.Documentos(j).ImpPagado) * Convert.ToDouble(AUX(k).Paridad), PagoAux.Documentos(j).ImpPagado - PagoMod.Documentos(j).ImpPagado)
                                            Else
                                                AUX(k).TotalImporte -= If(AUX(k).Moneda = CLS_Comprobante.CURRENCY_CODE_3, (PagoMod.Documentos(j).ImpPagado - PagoAux.Documentos(j).ImpPagado) * Convert.ToDouble(AUX(k).Paridad), PagoMod.Documentos(j).ImpPagado - PagoAux.Documentos(j).ImpPagado)
                                            End If
                                        End If

                                        ' An operation that now has a positive TotalImporte leaves
                                        ' dtf for Auto_OperacionList. One that started positive
                                        ' but has fallen to zero or below moves the other way.
                                        If Update_Pago AndAlso Convert.ToDouble(AUX(k).TotalImporte) > 0 Then
                                            Auto_OperacionList.Add(AUX(k))
                                            dtf.Remove(AUX(k))
                                        ElseIf Update_Pago = False AndAlso AUX(k).TotalImporte <= 0 Then
                                            dtf.Add(AUX(k))
                                            Auto_OperacionList.Remove(AUX(k))
                                        End If
                                    End If
                                End If
                            Next
                        Next

                        '''**********************************************************************************************************************************
                        '''FIN DE ELIMINACIÓN DE FILAS
                        '''**********************************************************************************************************************************

                        i = 0
                        ' For each accepted operation, DtDocRelacionados is walked again to
                        ' rewrite the balances of the edited payment and of every later payment.
                        For k = 0 To AUX.Count - 1

                            If k = 3 Then
                                k = 3
                            End If
                            ' PagoNumero restarts at the edited payment's dsx index for every pass
                            ' over the table.
                            PagoNumero = idx

                            i = 0
                            ' i stays 0 until the edited payment's row is matched (it is set
                            ' there). From then on, each new "#Pago" value in the table advances
                            ' PagoNumero by one, so dsx is indexed in table order.
                            For Each D1 As DataRow In DtDocRelacionados.Rows


                                If i > 0 AndAlso i <> CInt(D1.Item("#Pago")) Then
                                    PagoNumero += 1
                                    i = D1.Item("#Pago")
                                End If

                                ' Rows of later payments are shifted by Docto, the amount computed
                                ' from the edited payment's row. They only receive a non-zero
                                ' shift if that row was reached earlier in the table or in an
                                ' earlier pass, because Docto keeps its value across iterations.
                                If D1.Item("#Pago") > dtg Then
                                    If D1.Item("IdDocumento") = PagoMod.Documentos(k).IdDocumento Then
                                        If CDbl(PagoAux.Documentos(k).ImpPagado) <> CDbl(PagoMod.Documentos(k).ImpPagado) Then
                                            D1.Item("ImpSaldoAnt") = CDbl(D1.Item("ImpSaldoAnt")) + Docto
                                            D1.Item("ImpSaldoInsoluto") = CDbl(D1.Item("ImpSaldoInsoluto")) + Docto
                                            ' Mirrors the new row balances into the matching
                                            ' document of the dsx payment at PagoNumero.
                                            For id = 0 To dsx(PagoNumero).Documentos.Count - 1
                                                If dsx(PagoNumero).Documentos(id).IdDocumento = PagoMod.Documentos(k).IdDocumento Then
                                                    dsx(PagoNumero).Documentos(id).ImpSaldoAnt = CDbl(D1.Item("ImpSaldoAnt"))
                                                    dsx(PagoNumero).Documentos(id).ImpSaldoInsoluto = CDbl(D1.Item("ImpSaldoInsoluto"))
                                                    Exit For
                                                End If
                                            Next

                                        End If
                                    End If
                                ElseIf D1.Item("#Pago") = dtg Then
                                    If D1.Item("IdDocumento") = PagoMod.Documentos(k).IdDocumento Then
                                        If CDbl(PagoAux.Documentos(k).ImpPagado) <> CDbl(PagoMod.Documentos(k).ImpPagado) Then

                                            i = D1.Item("#Pago")
                                            ' Docto is old paid minus new paid. For example, 100
                                            ' reduced to 80 gives 20, which raises this row's
                                            ' ImpSaldoInsoluto and both balances of later rows by
                                            ' 20.
                                            Docto = CDbl(D1.Item("ImpPagado")) - CDbl(PagoMod.Documentos(k).ImpPagado)
                                            D1.Item("ImpPagado") = PagoMod.Documentos(k).ImpPagado
                                            D1.Item("ImpSaldoInsoluto") = CDbl(D1.Item("ImpSaldoInsoluto")) + Docto

                                            For id = 0 To dsx(PagoNumero).Documentos.Count - 1
                                                If dsx(PagoNumero).Documentos(id).IdDocumento = PagoMod.Documentos(k).IdDocumento Then
                                                    dsx(PagoNumero).Documentos(id).ImpSaldoAnt = CDbl(D1.Item("ImpSaldoAnt"))
                                                    dsx(PagoNumero).Documentos(id).ImpSaldoInsoluto = CDbl(D1.Item("ImpSaldoInsoluto"))
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                    End If
                                End If
                            Next
                        Next


                        ' Called only after the rows and the dsx entries have been updated.
                        dti(PagoAux, PagoMod, idx, dte)
                    Else 'eliminar el pago o docto
                        ' Removal path: a document is treated as removed when no document in
                        ' PagoMod has its IdDocumento.
                        Dim OpesListAux As New List(Of CLS_OperacionInfo)
                        Dim RowExiste As Boolean = False
                        Dim DocEliminado As New List(Of CLS_DoctoRelacionado)
                        ' RowExiste is rewritten on every comparison, but Exit For on a match
                        ' leaves it True. An empty PagoMod leaves it at the False set before the
                        ' loop, so every document counts as removed.
                        For Each CC In PagoAux.Documentos
                            For j = 0 To PagoMod.Documentos.Count - 1
                                If CC.IdDocumento = PagoMod.Documentos(j).IdDocumento Then
                                    RowExiste = True
                                    Exit For
                                Else
                                    RowExiste = False
                                End If
                            Next
                            If RowExiste = False Then
                                DocEliminado.Add(CC)
                            End If
                        Next

                        ' Each removed document's ImpPagado is credited back to its operation's
                        ' TotalImporte. Operations in dtf that become positive are also added to
                        ' Auto_OperacionList.
                        For Each CC In DocEliminado
                            For Each Co In Me.dtf
                                If CC.IdDocumento = Co.UUID Then
                                    Co.TotalImporte += CC.ImpPagado
                                    OpesListAux.Add(Co)
                                    If Co.TotalImporte > 0 Then
                                        Me.Auto_OperacionList.Add(Co)
                                        OperacionPagosList.Add(Co)

                                    End If
                                End If

                            Next

                            For Each Co In Me.Auto_OperacionList
                                If CC.IdDocumento = Co.UUID Then
                                    Co.TotalImporte += CC.ImpPagado
                                    OpesListAux.Add(Co)
                                End If
                            Next
                        Next

                        ' dtf is pruned after the loop because removing from a List while a For
                        ' Each walks it throws InvalidOperationException.
                        For Each CC In OperacionPagosList
                            Me.dtf.Remove(CC)
                        Next

                        '''Eliminar DtDocRelacionados 
                        dtg = dte

                        Dim DtDocAtualizar As New List(Of DataRow)
                        Dim DocAux As New List(Of CLS_DoctoRelacionado)
                        ' MontoDoc starts at 0 for each removed document and is set only when the
                        ' edited payment's row for that document is met.
                        For Each CC In DocEliminado
                            Dim MontoDoc = 0.0
                            For Each DOC As DataRow In DtDocRelacionados.Rows
                                ' Later payments for the removed document lose one instalment
                                ' number and have both balances raised by MontoDoc. Here dsx is
                                ' indexed by "#Pago" minus one, treating "#Pago" as 1-based.
                                If DOC.Item("#Pago") > dtg AndAlso DOC.Item("IdDocumento") = CC.IdDocumento Then
                                    DOC.Item("#Parcialidad") -= 1

                                    DOC.Item("ImpSaldoAnt") = CDbl(DOC.Item("ImpSaldoAnt")) + MontoDoc
                                    DOC.Item("ImpSaldoInsoluto") += MontoDoc

                                    For j = 0 To dsx(DOC.Item("#Pago") - 1).Documentos.Count
                                        If dsx(DOC.Item("#Pago") - 1).Documentos(j).IdDocumento = CC.IdDocumento Then
                                            dsx(DOC.Item("#Pago") - 1).Documentos(j).NumParcialidad = CInt(DOC.Item("#Parcialidad"))
                                            dsx(DOC.Item("#Pago") - 1).Documentos(j).ImpSaldoAnt = CDbl(DOC.Item("ImpSaldoAnt"))
                                            dsx(DOC.Item("#Pago") - 1).Documentos(j).ImpSaldoInsoluto = CDbl(DOC.Item("ImpSaldoInsoluto"))
                                            Exit For
                                        End If
                                    Next
                                ElseIf DOC.Item("#Pago") = dtg AndAlso DOC.Item("IdDocumento") = CC.IdDocumento Then

                                    ' The edited payment's row for the document supplies the
                                    ' amount to give back. That amount is also taken off the
                                    ' payment's Monto in dsx.
                                    MontoDoc = DOC.Item("ImpPagado")
                                    DtDocAtualizar.Add(DOC)
                                    For j = 0 To dsx(dtg - 1).Documentos.Count
                                        If dsx(dtg - 1).Documentos(j).IdDocumento = CC.IdDocumento Then
                                            dsx(dtg - 1).Monto -= MontoDoc
                                            DocAux.Add(dsx(dtg - 1).Documentos(j))
                                            Exit For
                                        End If
                                    Next

                                End If
                            Next

                        Next

                        ' Rows are collected first and removed here, because removing from
                        ' DataTable.Rows while enumerating it invalidates the enumeration.
                        For Each DOC In DtDocAtualizar
                            DtDocRelacionados.Rows.Remove(DOC)
                        Next
                        dti(PagoAux, PagoMod, idx, dte)
                    End If
                End If
            End If
        End If
' Reached both at the normal end and through GoTo when an edit is rejected, so grd02 is refreshed
' and the wait form is closed on every path.
ColoMO: Me.grd02_View.RefreshDataSource()
        If Me.SplashScreenManager1.IsSplashFormVisible Then Me.SplashScreenManager1.CloseWaitForm()

    End Sub
#End Region

End Class
