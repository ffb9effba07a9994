' Checks that the issued-CFDI screen, created by name through Program.BuscaPantalla, lists an
' invoice stamped in the current month. The test registers its own certificate and deletes it in a
' Finally block, so it is removed even when an assertion fails. It stamps one operation on a fresh
' series, then sets month and year on the screen and refreshes. It expects the UUID exactly once
' in the grid's table. Controls are reached through their properties by reflection.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' The issued-CFDI screen xFEC540111, opened as the start opens it, lists the month's issued invoices.
''' </summary>
<TestFixture>
Public Class Emit3Tests

    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")

    ''' <summary>
    ''' An invoice stamped through the program is in the grid once the month and year are chosen and
    ''' the list is loaded.
    ''' </summary>
    <Test>
    Public Sub ScreenListsTheMonthsStampedInvoice()
        ' The configuration is loaded before any business call, because stamping and the screen
        ' both read it.
        Program.CargaConfiguracion()
        Dim certificados As New CLS_CertificadoBAL()
        Dim cert = certificados.ProcessCertificatePrivateFile(New CLS_CertificadoInfo With {.CetificateFile = Path.Combine(DataDir, "csd.cer"), .KeyFile = Path.Combine(DataDir, "csd.key"), .Password = "12345678a"})
        certificados.Save(cert)
        Try
            Dim serie As New CLS_SerieInfo With {.Serie = "E" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper(), .BookId = 1, .Rfc = "AAA010101AAA", .NextFolio = 1}
            Call New CLS_SerieBAL().Save(serie, True)
            Dim op As New CLS_OperacionInfo With {.Receptor = New CLS_ClienteInfo With {.Rfc = "XAXX010101000", .RazonSocial = "PUBLICO EN GENERAL"},
                                                  .FormaPago = "01", .MetodoPago = "PUE", .Moneda = "MXN", .UsoCFDI = "S01"}
            op.Detalle.Add(New CLS_OperacionDetalleInfo With {.ClaveProdServ = "84111506", .ClaveUnidad = "E48", .Descripcion = "Servicio",
                                                              .Cantidad = 1, .ValorUnitario = 100, .Importe = 100, .IvaPorciento = 16, .IvaImporte = 16})
            Dim bal As New CLS_OperacionBAL()
            Dim info = bal.CreateCfdWithLorvavexLibrary2(bal.GetOperacion(serie, bal.Save(serie, op)))

            ' Creating the form from the type that BuscaPantalla returns is the way the start
            ' opens screens.
            Using frm As Form = CType(Activator.CreateInstance(Program.BuscaPantalla("xFEC540111")), Form)
                frm.Show()
                Application.DoEvents()
                ' The month goes in as its number as text, e.g. "7".
                CType(Member(frm, "sedFolio"), Control).Text = Now.Month.ToString()
                CType(Member(frm, "nscGeneralYear"), DevExpress.XtraEditors.SpinEdit).Value = Now.Year
                CType(Member(frm, "btnRefresh"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                Dim listed = CType(CType(Member(frm, "grdFacturasEmitidas"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
                Assert.IsNotNull(listed)
                ' The UUID is spliced into the row filter in quotes and must match exactly one
                ' row.
                Assert.AreEqual(1, listed.Select("UUID = '" & info.UUID & "'").Length)
            End Using
        Finally
            certificados.Delete(cert)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a control as a property, public or not. A name with no such property makes GetProperty
    ''' return Nothing, and the GetValue call then throws.
    ''' </summary>
    Private Shared Function Member(ByVal form As Form, ByVal name As String) As Object
        Return form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form)
    End Function

End Class
