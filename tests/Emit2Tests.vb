' Checks that the issued-invoice screen lists an invoice stamped in the current month. The fixture
' loads the configuration and registers a certificate from the test Data folder, and removes it
' afterwards. The test creates a unique series, saves and stamps one operation, and opens the
' screen. It answers any modal windows from a timer, queries the current month and year, and
' expects the stamped UUID exactly once in the grid.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' Issued-invoice screen xFEC540110: an invoice stamped through the program is listed in its month.
''' </summary>
<TestFixture>
Public Class Emit2Tests

    ''' <summary>
    ''' Data sits three folders above the test output directory and holds the certificate and key
    ''' files.
    ''' </summary>
    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")
    Private cert As CLS_CertificadoInfo

    <OneTimeSetUp>
    Public Sub Connect()
        Program.CargaConfiguracion()
        Dim bal As New CLS_CertificadoBAL()
        ' The certificate and key are read together into one certificate record, which is then
        ' saved for stamping.
        cert = bal.ProcessCertificatePrivateFile(New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = "12345678a"})
        bal.Save(cert)
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveCertificate()
        Call New CLS_CertificadoBAL().Delete(cert)
    End Sub

    <Test>
    Public Sub IssuedScreenListsTheMonthsStampedInvoice()
        ' "E" plus 8 upper-cased GUID hex digits gives a 9-character series name unique to this
        ' run.
        Dim serie As New CLS_SerieInfo With {.Serie = "E" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = "AAA010101AAA", .NextFolio = 1}
        Call New CLS_SerieBAL().Save(serie, True)
        Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "PUBLICO EN GENERAL"},
                                              .FormaPago = "01", .MetodoPago = "PUE", .Moneda = "MXN", .UsoCFDI = "S01"}
        op.Detalle.Add(New CLS_OperacionDetalleInfo With {.ClaveProdServ = "84111506", .ClaveUnidad = "E48", .Descripcion = "Servicio",
                                                          .Cantidad = 1, .ValorUnitario = 100, .Importe = 100, .IvaPorciento = 16, .IvaImporte = 16})
        Dim bal As New CLS_OperacionBAL()
        ' Save returns the new operation's id, GetOperacion reads it back, and stamping returns
        ' the invoice record whose UUID the grid is searched for.
        Dim info = bal.CreateCfdWithLorvavexLibrary2(bal.GetOperacion(serie, bal.Save(serie, op)))
        Dim texts As New List(Of String)
        Using frm As New xFEC540110(), answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot frm AndAlso f.Modal).ToList()
                                            ' A message box's private text is collected when
                                            ' present, otherwise the modal form's title.
                                            texts.Add(If(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(box)), box.Text))
                                            box.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            answer.Start()
            frm.Show()
            ' The month is entered as its full name from MonthName, in the current culture.
            frm.Controls.Find("txtMes", True).Single().Text = MonthName(Now.Month, False)
            CType(frm.Controls.Find("speAnio", True).Single(), DevExpress.XtraEditors.SpinEdit).Value = Now.Year
            CType(frm.Controls.Find("btnConsultar", True).Single(), Button).PerformClick()
            Dim listed = CType(CType(frm.Controls.Find("GridControl1", True).Single(), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
            Assert.IsNotNull(listed, String.Join("|", texts))
            ' The filter must match exactly one row, so a duplicate or a missing listing both
            ' fail.
            Assert.AreEqual(1, listed.Select(String.Format("UUID = '{0}'", info.UUID)).Length, String.Join("|", texts))
        End Using
    End Sub

End Class
