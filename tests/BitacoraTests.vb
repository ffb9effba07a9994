' Seeds three cancelled comprobantes dated on consecutive days, then drives the log form as a user
' would, setting its two date editors and clicking its show button, and checks which rows reach
' the grid. Control reaches the form's named members by reflection and returns them as Object, so
' the test sets and calls them late-bound.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports Npgsql

<TestFixture>
Public Class BitacoraTests

    ''' <summary>
    ''' The CFDI log (frmBitacoraCFDI) lists the comprobantes issued on the chosen days, both ends
    ''' included, and none of the day after.
    ''' </summary>
    <Test>
    Public Sub LogListsTheCfdisIssuedWithinTheChosenDays()
        Program.CargaConfiguracion()
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString),
              cmd As New NpgsqlCommand("INSERT INTO FACTURAK_COMPROBANTES (FolioSeries, InvoiceDate, IsCancelled) VALUES ('BT', @f, true)", cn)
            cn.Open()
            ' The 11:59 PM entry checks that the final day counts through its last minute, and the
            ' midnight entry of the next day must stay out.
            For Each fecha In {#5/6/2031#, #5/7/2031 11:59:00 PM#, #5/8/2031#}
                ' One command is reused for each date, so its single @f parameter is cleared
                ' before it is added again.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("f", fecha)
                cmd.ExecuteNonQuery()
            Next
        End Using

        Using form As New frmBitacoraCFDI()
            form.Show()
            Control(form, "INITIAL_Date").DateTime = #5/6/2031#
            Control(form, "FINAL_Date").DateTime = #5/7/2031#
            Control(form, "btnShow").PerformClick()

            Dim grid = Control(form, "GridView1")
            ' Two rows are expected: 5/6 and 5/7 at 11:59 PM fall inside the range, and 5/8 falls
            ' outside it.
            Assert.AreEqual(2, grid.RowCount)
            ' The rows were inserted with IsCancelled true, and the grid shows that flag as "Si".
            Assert.AreEqual("Si", grid.GetRowCellValue(0, "Cancelado"))
        End Using
    End Sub

    Private Shared Function Control(ByVal form As Form, ByVal name As String) As Object
        ' Instance, public and non-public flags are passed so that both hidden and exposed form
        ' members are found.
        Return form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form)
    End Function

End Class
