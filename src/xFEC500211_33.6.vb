' Recalculates a document's amounts from the rows of the grid's DataTable and writes them into the
' form's text boxes. Recalcula sums the amount column into a balance and computes a per-row
' percentage charge from gdd. The loaded general configuration decides whether that charge
' replaces the national-currency field. The final totals are then rebuilt from the box texts, with
' gdi subtracted.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Enumerations
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrintingLinks
Imports CFDLib.Facturak
Imports CFDLib.Facturak.v3_3
Imports CFDLib.PDFLib.Facturak.v3_3

Partial Public Class xFEC500211_33
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

#Region "Private Variables"

    ''' <summary>
    ''' Rate divided by 100 per row in Recalcula; 5 turns an amount of 200 into a charge of 10.
    ''' </summary>
    Private gdd As Double

#End Region

#Region "Business Objects"

    Private gdg As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL

#End Region

#Region "Entity Objects"

    Private gdh As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo

#End Region

    Private gdi As Double

    Public Sub Recalcula()
        Dim ldbSaldo As Double = 0
        Dim ldbAmount As Double = 0
        Dim ldbCargos As Double = 0
        Dim ldbCargosOrdinarios As Double = 0
        Dim ldr As DataRow
        Dim ldra As DataRow
        Dim ldtDatos As DataTable = CType(m_dgd2.DataSource, DataTable)

        For Each ldr In ldtDatos.Rows
            ldbAmount = ldr.Item(m_glsIDColAmount)
            ldbSaldo += ldbAmount
            ' Each charge is rounded to 4 decimals before summing, so totals can differ slightly
            ' from rounding the sum once.
            ldbCargos += Math.Round(ldbAmount * (gdd / 100), 4)
        Next

        For Each ldra In ldtDatos.Rows
            ' A null typerate counts as 0, so that row is skipped.
            If CInt(IIf(Not IsDBNull(ldra(m_glsIDColTyperate)), ldra(m_glsIDColTyperate), 0)) = 1 Then
                Dim ldbValue As Double = ldra.Item(m_glsIDColAmount)
                ldbCargosOrdinarios += ldbValue
            End If
        Next
        m_ctlTextBox1.Text = ldbSaldo
        gdh = gdg.LoadGeneralConfiguracion
        If Not gdh Is Nothing Then
            ' Under other settings or a null configuration, the field keeps its existing text.
            If gdh.ImportProcessPrefacturas = 2 Then
                m_txtImporteMonedaNacionalPD.Text = Math.Round(ldbCargos, 2)
            End If
            If gdh.ImportProcessPrefacturas = 3 Then
                m_txtImporteMonedaNacionalPD.Text = Math.Round(ldbCargos, 2)
            End If
        End If
        ' CDbl parses each box, so empty or non-numeric text throws here.
        m_txtImporteMonedaPD.Text = CDbl(CDbl(m_ctlTextBox1.Text) + CDbl(m_txtImporteMonedaNacionalPD.Text) + CDbl(m_txtAmount.Text)) - gdi
        m_ctlTextBox15.Text = Math.Round(CDbl(m_txtImporteMonedaPD.Text) + CDbl(m_ctlTextBox16.Text) + CDbl(m_ctlTextBox17.Text), 2)
    End Sub

End Class
