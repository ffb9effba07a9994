' Removes the focused note from the notes grid after the user confirms, and subtracts that note's
' total from the running total shown as text in colTOTALCAMBIO1. The grid must hold more than one
' row; otherwise nothing is removed and an informational message appears.
Imports System.ServiceModel
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Core.CFDIBase
Imports LORVAVEX.MINETRA.Satelites.Facturak.BussinesLogic
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports LORVAVEX.MINETRA.Core.ControlesDevExpress
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.ReportesMaestros
Imports LORVAVEX.MINETRA.Controls.Grid
Imports LORVAVEX.MINETRA.Core.Base.Helpers
Imports DevExpress.XtraEditors.Repository
Imports LORVAVEX.Connectivity
Imports LORVAVEX.MINETRA.Satelites.Facturak.Constants


Partial Public Class xFEC1120010gsm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Private Sub EliminarNota(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowHandle As Integer = gvNotas.FocusedRowHandle

        ' Deletion needs at least two rows, so the grid never ends up empty.
        If gvNotas.RowCount > 1 Then

            If DialogResult.Yes = MessageBox.Show(
                String.Format(f_a4(StringConstants.s_c34), gvNotas.GetRowCellValue(rowHandle, gcNotas.FieldName).ToString()),
                My.Application.Info.Title,
                MessageBoxButtons.YesNo,
                MessageBoxIcon.Question
            ) Then

                ' The amount is read before DeleteRow, because rowHandle no longer points to this
                ' note once the row is gone.
                Dim importeNota As Double = CDbl(gvNotas.GetRowCellValue(rowHandle, gcTOTALCAMBIO.FieldName))
                Dim nuevoTotal As Double = CDbl(colTOTALCAMBIO1.Text) - importeNota
                gvNotas.DeleteRow(rowHandle)
                colTOTALCAMBIO1.Text = nuevoTotal.ToString()

            End If

        Else
            MessageBox.Show(f_a4(StringConstants.s_c71), f_a4(StringConstants.s_c22), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
End Class
