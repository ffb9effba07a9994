' Opens one checked operation from the grid when the AbrirOperacion bar item is clicked. It first
' requires exactly one checked row. It then reads that row's Operacion and Serie and loads the
' serie and its voucher type through business-layer classes. If the type's TipoOperacion is
' nonzero and the serie's BookId is positive, it shows xFEC590110 modally, then clears the checks
' and calls fra.
Imports MinetraCore
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports CFDLib.FiscalDataContractStructures
Imports eFacturasCore
Imports MinetraPresentation
Imports LORVAVEX.MINETRA.Satelites.Facturak.ContabilidadElectronica
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Public Class xFEC500210
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the checked grid rows; the handler reads its count and first selected row.
    ''' </summary>
    Private GridCheckMarksSelection1 As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection

    Private Sub AbrirOperacion_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AbrirOperacion.ItemClick
        Try
            If Me.GridCheckMarksSelection1.SelectedCount = 0 Then
                MessageBox.Show(ai.ez(-1451400229), ai.ez(-1451436966), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' With several rows checked, every check is cleared so the user must pick again.
            If Me.GridCheckMarksSelection1.SelectedCount > 1 Then
                MessageBox.Show(String.Format(ai.ez(-1451400345), ai.ez(-1451441753)), ai.ez(-1451436966), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.GridCheckMarksSelection1.ClearSelection()
                Exit Sub
            End If
            ' After the two exits above, this runs for a single checked row.
            If Me.GridCheckMarksSelection1.SelectedCount > 0 Then
                ' Operacion is kept as Double for the dialog but passed through CInt for the
                ' lookup, so 15.0 becomes 15.
                Dim Operacion As Double = CDbl(TryCast(Me.GridCheckMarksSelection1.GetSelectedRow(0), DataRowView).Item("Operacion"))
                Dim Serie As String = CStr(TryCast(Me.GridCheckMarksSelection1.GetSelectedRow(0), DataRowView).Item("Serie"))
                Dim SerieInfo As CLS_SerieInfo = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(Serie)
                Dim Operacion1 As CLS_OperacionInfo = New CLS_OperacionBAL().GetOperacion(SerieInfo, CInt(Operacion))
                Dim TipoComprobanteBAL As New CLS_TipoComprobanteBAL, TipoComprobante As New CLS_TipoComprobanteInfo
                TipoComprobante = TipoComprobanteBAL.GetTipoComprobante(CInt(SerieInfo.OperationType))
                ' A voucher type whose TipoOperacion is 0 stops here without opening anything.
                If TipoComprobante.TipoOperacion = 0 Then
                    MessageBox.Show(String.Format("Operación no disponible."), ai.ez(-1451436966), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' With a BookId of zero or less, nothing opens and the check stays set.
                If SerieInfo.BookId > 0 Then
                    With New xFEC590110
                        .SerieInfo = SerieInfo
                        .OperationId = Operacion

                        ' ShowDialog blocks until the dialog closes, so the clearing and fra run
                        ' only afterwards.
                        .ShowDialog()
                    End With
                    Me.GridCheckMarksSelection1.ClearSelection()
                    fra()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
