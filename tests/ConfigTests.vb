' Checks that Program.CargaConfiguracion fills the global CONFIG and MOD_General settings from the
' test database, and that CLS_GeneralConfigBAL saves and reloads the general configuration row.
' The fixture's own bal reads the same database directly, so what the program loads can be
' compared with what is stored. Each test that saves restores the original row afterwards, so the
' other tests see it unchanged.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.PROCNASA.DataAccess
Imports FacturakBAL = LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

''' <summary>
''' The configuration the screens rest on, against the test database (tests/run.sh creates it;
''' PGHOST, PGUSER, PGPASSWORD and PGDATABASE override the connection used here).
''' </summary>
<TestFixture>
Public Class ConfigTests

    ''' <summary>
    ''' An empty variable is treated like an unset one, so both fall back to the default.
    ''' </summary>
    Private Shared Function Env(ByVal name As String, ByVal fallback As String) As String
        Dim value = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(value), fallback, value)
    End Function

    Private ReadOnly bal As New FacturakBAL.CLS_GeneralConfigBAL With {
        .ConnectionString = SqlHelper.BuildSQLConnectionString(Env("PGHOST", "127.0.0.1"), Env("PGUSER", "efacturas"),
                                                               Env("PGPASSWORD", "efacturas"), Env("PGDATABASE", "efacturas_test"))}

    <Test>
    Public Sub StartFillsConfigFromSettingsAndDatabase()
        Program.CargaConfiguracion()

        Dim config = LORVAVEX.PROCNASA.GLOBAL.CONFIG
        StringAssert.Contains("efacturas_test", config.SystemConnectionString)
        Assert.AreEqual(config.SystemConnectionString, config.CONN_STRING_BOOK)
        Assert.AreEqual(String.Empty, config.LicenseSerial)
        Assert.AreEqual("/tmp/efacturas-test/temp/", MOD_General.gSystemConfig.TempDirectory)
        Assert.IsTrue(Directory.Exists(MOD_General.gSystemConfig.InputDirectory))
        Assert.Greater(MOD_General.gGeneralConfig.Id, 0)
        ' CFDVersion is compared with a direct read through bal, not with a fixed value, so the
        ' test holds whatever version the database holds.
        Assert.AreEqual(bal.LoadGeneralConfiguracion().CFDVersion, MOD_General.gGeneralConfig.CFDVersion)
    End Sub

    <Test>
    Public Sub SavedConfigurationReadsBack()
        Dim original = bal.LoadGeneralConfiguracion()
        Dim changed = bal.LoadGeneralConfiguracion()
        ' The read-back below expects v33 and Oasis. The test passes only if those members have
        ' the same values as CFDI_v33 and PagoOasis.
        changed.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.CFDI_v33
        changed.TipoPagoClientes = CLS_GeneralConfigInfo.eTipoClientePago.PagoOasis
        changed.CFDIEnProduccion = Not original.CFDIEnProduccion
        changed.IdGuardataProject = 7
        ' The apostrophe checks that a quote character survives the save and reload.
        changed.ValInterna = "O'Brien"
        Try
            bal.Save(changed)

            Dim read = bal.LoadGeneralConfiguracion()
            Assert.AreEqual(original.Id, read.Id)
            Assert.AreEqual(CLS_GeneralConfigInfo.eCFDVersion.v33, read.CFDVersion)
            Assert.AreEqual(CLS_GeneralConfigInfo.eTipoClientePago.Oasis, read.TipoPagoClientes)
            Assert.AreEqual(changed.CFDIEnProduccion, read.CFDIEnProduccion)
            Assert.AreEqual(7, read.IdGuardataProject)
            Assert.AreEqual("O'Brien", read.ValInterna)
        Finally
            ' Restores the original row even when an assertion fails.
            bal.Save(original)
        End Try
    End Sub

    <Test>
    Public Sub SavingAConfigurationThatIsGoneFails()
        Dim gone = bal.LoadGeneralConfiguracion()
        ' Integer.MaxValue is taken as an Id no row has. Save must throw rather than insert a row
        ' or do nothing.
        gone.Id = Integer.MaxValue
        Assert.Throws(Of InvalidOperationException)(Sub() bal.Save(gone))
    End Sub

End Class
