Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

''' <summary>
''' The unattended CFDI import (xFEP150010: load, validate, import) against the test database.
''' </summary>
<TestFixture>
Public Class ImportTests

    Private Shared ReadOnly DataDir As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "Data")

    ''' <summary>
    ''' A stamped CFDI is stored and moved to the processed folder; an unstamped one stays in the
    ''' input folder; the same CFDI read again is found as existing and not stored twice.
    ''' </summary>
    <Test>
    Public Sub StampedCfdiIsStoredAndMovedUnstampedAndRepeatedAreNot()
        Program.CargaConfiguracion()
        Dim root = Path.Combine(Path.GetTempPath(), "import-" & Guid.NewGuid().ToString("N"))
        Dim input = Directory.CreateDirectory(Path.Combine(root, "in")).FullName
        Dim processed = Path.Combine(root, "out")
        Dim uuid = Guid.NewGuid().ToString()
        Dim xml = File.ReadAllText(Path.Combine(DataDir, "cfdi-import.xml")).Replace("00000000-0000-0000-0000-000000000000", uuid)
        File.WriteAllText(Path.Combine(input, "factura.xml"), xml)
        File.WriteAllText(Path.Combine(input, "sintimbre.xml"), xml.Replace("UUID=""" & uuid & """", ""))

        Dim bal As New CLS_ImportCFDBAL(CLS_ComprobanteInfo.eCFDDirection.Received, processed)
        bal.LoadFilesFromDirectory(input)
        bal.ValidateSATRequirements()
        Assert.AreEqual(1, bal.ImportCFDs())

        Assert.AreEqual(1160D, New CLS_ComprobanteBAL().GetComprobanteByUUID(uuid).Total)
        Assert.IsTrue(File.Exists(Path.Combine(processed, "Received_factura.xml")))
        Assert.AreEqual({"sintimbre.xml"}, Directory.GetFiles(input).Select(Function(f) Path.GetFileName(f)).ToArray())
        Dim rejected = bal.ImportCFDXMLTable.Select("Archivo = 'sintimbre'")(0)
        Assert.IsFalse(CBool(rejected("IsValid")))
        StringAssert.Contains("UUID", CStr(rejected(ColumnName.sDetalleValidacion)))

        File.WriteAllText(Path.Combine(input, "factura.xml"), xml)
        Dim again As New CLS_ImportCFDBAL(CLS_ComprobanteInfo.eCFDDirection.Received, processed)
        again.LoadFilesFromDirectory(input)
        again.ValidateSATRequirements()
        Assert.AreEqual(0, again.ImportCFDs())
        Assert.IsTrue(CBool(again.ImportCFDXMLTable.Select("Archivo = 'factura'")(0)("Exist")))
        Directory.Delete(root, True)
    End Sub

End Class
