' Runs the supplier intake form in automatic mode against a temporary input folder and checks what
' it wrote to the database and where it left the workbook. The test writes three configuration XML
' files into that folder through each configuration class's shared FileName field and save method:
' one project, one company mapped to that project, and the column bindings. It then writes a
' three-row workbook there and shows the form. The program configuration is reloaded and the
' folder deleted whether or not the asserts pass.
Imports Npgsql
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Clientes.ValroNor
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects

''' <summary>
''' Client invoices from a spreadsheet in the input folder (xFEC1160010, automatic run) with the
''' intake setup of xFEC1170010, against the test database.
''' </summary>
<TestFixture>
Public Class Imp3Tests

    ''' <summary>
    ''' Runs one scalar statement on a connection of its own. The i-th value is bound under the name
    ''' "p" plus its index.
    ''' </summary>
    Private Shared Function Execute(ByVal SQL As String, ByVal ParamArray Values As Object()) As Object
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString), cmd As New NpgsqlCommand(SQL, cn)
            For i As Integer = 0 To Values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, Values(i))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Rows of a configured issuer save their supplier (the second row of the same RFC updates it);
    ''' a row whose issuer has no project saves nothing; the workbook moves to PROCESADOS.
    ''' </summary>
    <Test>
    Public Sub SpreadsheetInInputFolderSavesSuppliersOfConfiguredIssuers()
        Program.CargaConfiguracion()
        ' A fresh folder per run keeps leftover or concurrent runs from seeing each other's files.
        ' The folder also serves as the input directory.
        Dim root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "imp3-" & Guid.NewGuid().ToString("N"))).FullName
        Try
            ' Removes rows from earlier runs so the asserts below only count rows this run wrote.
            Execute("DELETE FROM EBOOK_PROVEEDORES WHERE VatId IN ('IMP010101AA1', 'IMP020202BB2')")
            ' Project 77 reuses the host, user, password and database of the system connection for
            ' all three of its connections, so everything resolves to the test database.
            Dim csb As New NpgsqlConnectionStringBuilder(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
            CLS_Project.FileName = Path.Combine(root, "Projects.xml")
            Call New CLS_Project().SerializeProjects(New List(Of CLS_ProjectInfo) From {New CLS_ProjectInfo With {.Id = 77, .ConfigurationName = "Emisor",
                .EbookServer = csb.Host, .EbookUser = csb.Username, .EbookPassword = csb.Password, .EbookDatabase = csb.Database,
                .EstuderServer = csb.Host, .EstuderUser = csb.Username, .EstuderPassword = csb.Password, .EstuderDatabase = csb.Database,
                .PasswordServer = csb.Host, .PasswordUser = csb.Username, .PasswordPassword = csb.Password, .PasswordDatabase = csb.Database}})
            CLS_MultiCompanyConfigInfo.FileName = Path.Combine(root, "MultiCompanyConfig.xml")
            Dim companies As New CLS_MultiCompanyConfigInfo
            ' Only code EMP1 maps to a project. The SINPROYECTO row below therefore has no
            ' project.
            companies.ProjectsConfigList.Add(New CLS_MultiCompanyConfigInfo.ProjectConfigInfo With {.Code = "EMP1", .RFC = "EMI010101AAA", .ProjectId = 77})
            CLS_MultiCompanyConfigInfo.SaveConfig(companies)
            CLS_TorlaTia_Info.FileName = Path.Combine(root, "TorlaTiaConfig.xml")
            Dim config As New CLS_TorlaTia_Info.GeneralConfig With {.InputDirectory = root, .CodeField = "Empresa", .FirstRow = 2}
            ' The RFC and Nombre columns feed the VatId and Name fields that the asserts query.
            config.BindingFieldsList.Add(New CLS_TorlaTia_Info.BindingField With {.FieldName = "VatId", .BindingFieldName = "RFC"})
            config.BindingFieldsList.Add(New CLS_TorlaTia_Info.BindingField With {.FieldName = "Name", .BindingFieldName = "Nombre"})
            CLS_TorlaTia_Info.SaveConfig(config)

            Dim sheet As New DataTable("Facturas")
            For Each column In {"Empresa", "RFC", "Nombre"}
                sheet.Columns.Add(column)
            Next
            sheet.Rows.Add("EMP1", "IMP010101AA1", "Proveedor Uno")
            sheet.Rows.Add("EMP1", "IMP010101AA1", "Proveedor Uno Bis")
            sheet.Rows.Add("SINPROYECTO", "IMP020202BB2", "Proveedor Dos")
            LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.Save2ExcelFile(sheet, Path.Combine(root, "facturas.xlsx"))

            Dim frm As New xFEC1160010 With {.IsAutomatic = True}
            ' The automatic run closes the form inside Load, so Show finds it disposed.
            Try
                frm.Show()
            Catch ex As ObjectDisposedException
            End Try

            ' string_agg joins every matching row. Two inserted rows would give "Proveedor
            ' Uno,Proveedor Uno Bis", so a single value proves the second row updated the first.
            Assert.AreEqual("Proveedor Uno Bis", Execute("SELECT string_agg(Name, ',') FROM EBOOK_PROVEEDORES WHERE VatId = 'IMP010101AA1'"))
            ' count(*) comes back as a 64-bit integer, hence the Long literal.
            Assert.AreEqual(0L, Execute("SELECT count(*) FROM EBOOK_PROVEEDORES WHERE VatId = 'IMP020202BB2'"))
            ' Both checks together show the workbook was moved, not copied.
            Assert.IsTrue(File.Exists(Path.Combine(root, "PROCESADOS", "facturas.xlsx")))
            Assert.IsFalse(File.Exists(Path.Combine(root, "facturas.xlsx")))
        Finally
            Program.CargaConfiguracion()
            Directory.Delete(root, True)
        End Try
    End Sub

End Class
