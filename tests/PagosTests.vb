' Saves a hotel document through its screen and checks the stored operation. The test first writes
' the book's series, a 16% IVA template row, a branch and a customer. It then drives the form
' through its non-public controls and clicks save. A timer answers the form's dialogs meanwhile.
' Finally it reads the operation back by the document number the form reports. Execute and Control
' are the shared helpers for the SQL and the reflection steps.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports Npgsql

<TestFixture>
Public Class PagosTests

    ''' <summary>
    ''' The hotel document screen (xFEC501011): an amount that includes IVA is split by the
    ''' template's rate and saved, with the customer picked by its key, as an operation of the book's
    ''' series with one concept.
    ''' </summary>
    <Test>
    Public Sub HotelDocumentIsSavedAsOperationOfTheBookSeries()
        Program.CargaConfiguracion()
        Dim serie As New CLS_SerieInfo With {.Serie = "H" & Guid.NewGuid().ToString("N").Substring(0, 8), .BookId = 501011, .OperationType = 1}
        Call New CLS_SerieBAL().Save(serie, True)
        ' The template's PORCENTAJE_IVA of 16 is the rate the screen uses to split the
        ' IVA-inclusive amount typed below.
        Execute("INSERT INTO BIT_CBTE_TMP_HEADER (PORCENTAJE_IVA, CVE_PRODSERV, DESCRIPCION, ClaveProdServ, ClaveUnidad) VALUES ('16', 'HOSP', @d, '90111800', 'E48')", "d", "Hospedaje")
        Execute("INSERT INTO FACTURAK_SUCURSALES (Nombre, Rfc) VALUES ('Hotel', 'EKU9003173C9')")
        ' RETURNING Id lets ExecuteScalar yield the new customer's key, which the form then looks
        ' up through TxtCliente.
        Dim clienteId = CInt(Execute("INSERT INTO FACTURAK_CLIENTES (ClaveCliente, Rfc, RazonSocial, UsoCFDI) VALUES ('C1', 'XAXX010101000', @r, 'G03') RETURNING Id", "r", "Huésped"))

        Using form As New xFEC501011 With {.BookId = serie.BookId, .OnlyOneDocument = True}, answer As New Timer With {.Interval = 100}
            ' Any modal dialog other than the form gets OK, so that a question raised during save
            ' cannot block the click. The timer only ticks while a message loop runs, such as the
            ' one a modal dialog pumps.
            AddHandler answer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form AndAlso f.Modal).ToList()
                                            box.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            answer.Start()
            form.Show()
            Control(form, "TxtCliente").Text = clienteId.ToString()
            Control(form, "TxtFormaPago").Text = "01"
            Control(form, "TxtMoneda").Text = "MXN"
            Control(form, "TxtParidad").Text = "1"
            Control(form, "ChkAplicaIVA").Checked = True
            Control(form, "TxtImporte").Text = "116"
            Control(form, "BarButtonItem2").PerformClick()

            Assert.AreEqual(DialogResult.OK, form.DialogResult)
            Dim op = New CLS_OperacionBAL().GetOperacion(serie, form.SavedDocumentNumber)
            Assert.AreEqual("XAXX010101000", op.Receptor.Rfc)
            Assert.AreEqual("G03", op.UsoCFDI)
            Assert.AreEqual("PUE", op.MetodoPago)
            ' With IVA applied, the 116 typed is split at 16%: 116 / 1.16 = 100 subtotal and 100 ×
            ' 0.16 = 16 IVA.
            Assert.AreEqual(100D, op.Subtotal)
            Assert.AreEqual(16D, op.TotalIva)
            Assert.AreEqual(116D, op.TotalImporte)
            Assert.AreEqual({"Hospedaje"}, op.Detalle.Select(Function(d) d.Descripcion).ToArray())
        End Using
    End Sub

    Private Shared Function Execute(ByVal SQL As String, ByVal ParamArray Parameters() As String) As Object
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString), cmd As New NpgsqlCommand(SQL, cn)
            ' Parameters come as name, value pairs. With none, the loop does not run, and a
            ' trailing unpaired name is ignored.
            For i = 0 To Parameters.Length - 2 Step 2
                cmd.Parameters.AddWithValue(Parameters(i), Parameters(i + 1))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Control(ByVal form As Form, ByVal name As String) As Object
        ' The value is returned as Object, so Text, Checked and PerformClick bind late at run
        ' time. An unknown name makes GetProperty return Nothing, and GetValue then throws.
        Return form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form)
    End Function

End Class
