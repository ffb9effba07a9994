Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms

<TestFixture>
Public Class StartTests

    <Test>
    Public Sub UnknownScreenEndsWithMessageAndNonZeroExit()
        Dim err As New StringWriter()
        Dim previous = Console.Error
        Console.SetError(err)
        Try
            Assert.AreNotEqual(0, Program.Main({"xNoSuchScreen"}))
        Finally
            Console.SetError(previous)
        End Try
        StringAssert.Contains("xNoSuchScreen", err.ToString())
    End Sub

End Class
