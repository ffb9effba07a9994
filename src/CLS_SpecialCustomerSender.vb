' Routes the sending of a voucher's addenda by type code. The AACH code first checks the voucher's
' state and then opens a modal form. Any other code goes to CLS_Invoices.SendByMailSelector.
' Failures come back as False, and an exception is shown to the user instead of being rethrown.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Public Class CLS_SpecialCustomerSender

    Public Shared Function PerformSpecialCustomerAddendaSenderForm(ByVal AddendaTypeCode As String, ByVal Comprobante As CLS_ComprobanteInfo) As Boolean
        Try
            ' Both sides are trimmed and uppercased, so " addenda_AACH " matches. A Nothing code
            ' throws in Trim, is caught, and the function returns its default False.
            Select Case AddendaTypeCode.Trim.ToUpper
                Case "addenda_aach".Trim.ToUpper
                    Return PerformAACHSenderForm(Comprobante)
                Case Else
                    Dim lookups As New CLS_Invoices
                    Return lookups.SendByMailSelector(Comprobante)
            End Select
        Catch ex As Exception
            MessageBox.Show(String.Format("Ha ocurrido la siguiente excepción: {0}", ex.Message))
        End Try
    End Function

    Private Shared Function PerformAACHSenderForm(ByVal Comprobante As CLS_ComprobanteInfo) As Boolean
        Try
            If Comprobante.IsCancelled Then
                MessageBox.Show("El comprobante esta cancelado, no es posible enviar la addenda")
                Return False
            End If
            ' A resend goes ahead only on an explicit Yes, and No returns False before any form is
            ' created.
            If Comprobante.IsSent Then
                Select Case MessageBox.Show("El comprobante ya se ha enviado anteriormente al sistema AACH¿Desea reenviar?", "AACH System", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case DialogResult.No
                        Return False
                End Select
            End If
            Using frm As New eFacturasWinForms.xFEP120010
                frm.Comprobante = Comprobante
                ' Only OK counts as success. Any other result leaves the Using block, which
                ' disposes the form, and the function ends returning False.
                If (frm.ShowDialog = DialogResult.OK) Then
                    Return True
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(String.Format("Ha ocurrido la siguiente excepción: {0}", ex.Message))
        End Try
    End Function

End Class
