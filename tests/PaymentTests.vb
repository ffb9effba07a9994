Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports Npgsql

<TestFixture>
Public Class PaymentTests

    ''' <summary>
    ''' The payment chain of an operation: the header screen (xFEC1020010) leaves the operation's
    ''' header of the system's CFDI version; the payment (xFEC1040010), user (xFEC1080010) and branch
    ''' (xFEC1100010) screens add a row through their dialog, edit it and delete it.
    ''' </summary>
    <Test>
    Public Sub PaymentChainAddsEditsAndDeletesRows()
        Program.CargaConfiguracion()
        Dim op = New Random().Next(1000000, 9999999)
        Using header As New xFEC1020010 With {.OperationID = op, .BookID = 7}
            header.Show()
            Application.DoEvents()
        End Using
        Assert.AreEqual(1L, Scalar("SELECT COUNT(*) FROM CFDI_DOCTO_ENCABEZADO_RP WHERE Operacion_Id = @p AND Operacion_Book_Id = 7 AND Version = '4.0'", op))

        Walk(New xFEC1040010 With {.OperationID = op}, {"bt_nuevoPago", "bt_editarPago", "bt_eliminarPago"}, "bas",
             {"cliModelo", "cliTipoDoc", "_NcliTipoDocDest", "cliPorcentaje"}, "SELECT ModelDocterceros FROM CFDI_DOCTO_PAGOS_RP WHERE OperationID = @p", op)
        Walk(New xFEC1080010 With {.OperationID = op}, {"RibbonAdd", "RibbonSaveItem", "RibbonDelete"}, "BarButtonItem7",
             {"bxw", "bxu"}, "SELECT Usuario FROM CFDI_DOCTO_USUARIOS_RP WHERE PayrollsTotal_PayrollID = @p", op)
        Walk(New xFEC1100010 With {.OperationID = op}, {"bbiNuevo", "bbiModificar", "bbiEliminar"}, "btnBorrador",
             {"cfw", "cfx", "cfu", "cfr"}, "SELECT Domicilio FROM CFDI_DOCTO_SUCURSALES_RP WHERE OperationID = @p", op)
    End Sub

    ''' <summary>
    ''' Adds a row through the screen's dialog, edits it, deletes it; query reads the row's first field.
    ''' </summary>
    Private Shared Sub Walk(ByVal form As Form, ByVal buttons As String(), ByVal save As String, ByVal fields As String(), ByVal query As String, ByVal op As Integer)
        Using form
            form.Show()
            For Each button In buttons.Take(2)
                Using Answer(Sub(dialog)
                                 For Each f In fields
                                     Member(dialog, f).Text = If(f = "cliPorcentaje", "5", button & f)
                                 Next
                                 dialog.BeginInvoke(New Action(Sub() Member(dialog, save).PerformClick()))
                             End Sub)
                    Member(form, button).PerformClick()
                End Using
                Assert.AreEqual(button & fields(0), Scalar(query, op), button)
            Next
            Using Answer(Nothing)
                Member(form, buttons(2)).PerformClick()
            End Using
            Assert.IsNull(Scalar(query, op), buttons(2))
        End Using
    End Sub

    ''' <summary>
    ''' Fills the first dialog that opens and answers Yes to each message box.
    ''' </summary>
    Private Shared Function Answer(ByVal fill As Action(Of Form)) As Timer
        Dim answered As New List(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f)).ToList()
                                   answered.Add(box)
                                   If TypeOf box Is LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm AndAlso fill IsNot Nothing Then
                                       fill(box)
                                   Else
                                       box.DialogResult = DialogResult.Yes
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Function Scalar(ByVal SQL As String, ByVal p As Object) As Object
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString), cmd As New NpgsqlCommand(SQL, cn)
            cmd.Parameters.AddWithValue("p", p)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Member(ByVal form As Form, ByVal name As String) As Object
        Const flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim t = form.GetType()
        Dim p = t.GetProperty(name, flags)
        If p IsNot Nothing Then Return p.GetValue(form)
        Return t.GetField(name, flags).GetValue(form)
    End Function

End Class
