' Checks the entry points: Main with an unknown screen name writes that name to standard error and
' returns non-zero; IniciaSesion signs in a user from comma-separated KEY=value pairs.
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

    <Test>
    Public Sub RelaunchedSessionSignsInTheGivenUserWithoutRights()
        ' The assertions need each pair split at its first equals sign only, so the password keeps
        ' its second one.
        Program.IniciaSesion("USR=ana,PWD=s3cr=t,MDL=0")
        Dim usuario = LORVAVEX.PROCNASA.GLOBAL.gUsuario
        Assert.AreEqual("ana", usuario.Login)
        Assert.AreEqual("s3cr=t", usuario.Password)
        Assert.IsFalse(usuario.Permisos.Any(Function(p) p))
    End Sub

End Class
