Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.PROCNASA.DataAccess

''' <summary>
''' Reports and queries over the issued CFDI: folio statistics (Forms.xFEP140010).
''' </summary>
<TestFixture>
Public Class ReportsTests

    <OneTimeSetUp>
    Public Sub LoadConfiguration()
        Program.CargaConfiguracion()
    End Sub

    ''' <summary>
    ''' The folio statistics list the invoices issued up to the cut-off day, with the folio range
    ''' authorised for their series.
    ''' </summary>
    <Test>
    Public Sub FolioStatisticsListTheInvoicesUpToTheCutOffWithTheirRange()
        Dim cn = LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString
        SqlHelper.ExecuteNonQuery("INSERT INTO FACTURAK_SERIES (Serie) VALUES ('EST'); " &
            "INSERT INTO FACTURAK_FOLIOS (SerieId, FirstFolio, LastFolio) SELECT Id, 1, 50 FROM FACTURAK_SERIES WHERE Serie = 'EST'; " &
            "INSERT INTO FACTURAK_COMPROBANTES (SerieId, FolioSeries, FolioNumber, InvoiceDate, ReceptorName, Total) SELECT Id, 'EST', 3, '1999-05-31 18:00', 'UNO', 10 FROM FACTURAK_SERIES WHERE Serie = 'EST'; " &
            "INSERT INTO FACTURAK_COMPROBANTES (SerieId, FolioSeries, FolioNumber, InvoiceDate, ReceptorName, Total) SELECT Id, 'EST', 4, '1999-06-01 09:00', 'DOS', 20 FROM FACTURAK_SERIES WHERE Serie = 'EST'", cn)

        Using form As New Forms.xFEP140010 With {.FechaCorte = New DateTime(1999, 5, 31)}
            form.Show()
            Application.DoEvents()
            Dim grid = CType(form.Controls.Find("GridControl1", True)(0), DevExpress.XtraGrid.GridControl)
            Dim rows = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Where(Function(r) r("Serie").ToString() = "EST").ToList()
            Assert.AreEqual(1, rows.Count)
            Assert.AreEqual(3, rows(0)("Folio"))
            Assert.AreEqual("1-50", rows(0)("RangoFolios"))
            Assert.AreEqual(1999, rows(0)("Año"))
        End Using
    End Sub

End Class
