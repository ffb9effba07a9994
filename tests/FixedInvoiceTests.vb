Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' Fixed (recurring) invoices: the books of Forms.xFEC840010, xFEC840011 and xFEC840111.
''' </summary>
<TestFixture>
Public Class FixedInvoiceTests

    <OneTimeSetUp>
    Public Sub LoadConfiguration()
        Program.CargaConfiguracion()
    End Sub

    ''' <summary>
    ''' A fixed note saved in its book takes its number, is listed, and gets the next order folio
    ''' each time one is generated for it.
    ''' </summary>
    <Test>
    Public Sub FixedNoteGetsItsNumberAndTheNextOrderFolio()
        Dim bal As New CLS_FacturasFijasBAL()
        bal.VerifyFacturasFijas()
        Dim document As New CLS_Book_Document(New CLS_Book().GetBook(CLS_FacturasFijasBAL.BOOK_NOTAS))
        document.dtEnc.Rows.Add(document.dtEnc.NewRow())
        document.dtEnc.Rows(0)("RFC") = "XAXX010101000"
        document.dtEnc.Rows(0)("DescripcionTipoComprobante") = "NOTA DE CREDITO"
        document.Save()
        Dim numero = document.HDRId

        Dim listed = bal.GetFacturasFijas(Nothing).Rows.Cast(Of DataRow)().Single(Function(r) CInt(r("HDRId")) = numero)
        Assert.AreEqual(numero, listed("NumDocFacturaSinTalon"))
        Dim first = bal.GeneratePedido(numero)
        Assert.AreEqual(first + 1, bal.GeneratePedido(numero))
    End Sub

End Class
