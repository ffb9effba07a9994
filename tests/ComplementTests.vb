' Drives complement, addenda and validation screens of one operation as a user would, then checks
' the rows they write with Scalar. Each test starts from a new series and a one-line operation
' made in the per-test setup; Scalar binds @Id to that operation and @Book to its book. Answer
' runs an action and hands each new modal window it opens, nested ones included, to the next step
' in turn, so a test reads as a sequence of dialog steps. Prop, Fill, Click and Rows reach
' controls by name, late-bound.
Imports System.Reflection
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
Imports Npgsql

''' <summary>
''' Complements of an operation (foreign trade, notaries, construction services, INE, third parties),
''' addenda templates and internal validations, each through its screens: the dialogs they open are
''' answered in turn, as a user would.
''' </summary>
<TestFixture>
Public Class ComplementTests

    Private Serie As CLS_SerieInfo
    Private Operacion As CLS_OperacionInfo

    <SetUp>
    Public Sub CaptureOperation()
        Program.CargaConfiguracion()
        Program.IniciaSesion(String.Empty)
        ' A K plus eight hex digits names the series, and the book Id is drawn from 900,000 to
        ' 999,998, so tests are unlikely to share a book.
        Serie = New CLS_SerieInfo With {.Serie = "K" & Guid.NewGuid().ToString("N").Substring(0, 8), .BookId = 900000 + New Random().Next(99999), .OperationType = 1}
        Call New CLS_SerieBAL().Save(Serie, True)
        Operacion = New CLS_OperacionInfo()
        ' A single line of 100 for one unit gives the operation something to attach complements
        ' to.
        Operacion.Detalle.Add(New CLS_OperacionDetalleInfo With {.Identificacion = "P1", .Descripcion = "Servicio", .Cantidad = 1, .ValorUnitario = 100D, .Importe = 100D})
        Call New CLS_OperacionBAL().Save(Serie, Operacion)
    End Sub

    <Test>
    Public Sub ForeignTradeRowWithTwoGoodsIsSavedEditedAndDeletedForTheOperation()
        ' The list is bound to this operation and its book.
        Using list As New xFEC900010 With {.OperationID = Operacion.Id, .OperationBookID = Serie.BookId}
            list.Show()
            ' An empty invoice number is refused: the dialog stays open until it is given.
            Answer(Sub() Click(list, "BarButtonItem1"),
                   Sub(f)
                       Fill(f, "teID_CLIENTE", "C-1")
                       ' Accepting without an invoice number raises a box, which the nested Answer
                       ' accepts.
                       Answer(Sub() Click(f, "AcceptButtonBarItem"), AddressOf Accept)
                       ' A DialogResult still at None shows the dialog stayed open after the
                       ' refusal.
                       Assert.AreEqual(DialogResult.None, f.DialogResult)
                       Fill(f, "teNUMERO_FACTURA", "F-100")
                       Click(f, "AcceptButtonBarItem")
                   End Sub)
            ' IsCommentary = 0 picks the data row rather than any comment row.
            Assert.AreEqual("F-100", Scalar("SELECT NUMERO_FACTURA FROM FACTURAK_COMERCIOEXTERIOR WHERE OperationID = @Id AND OperationBookID = @Book AND IsCommentary = 0"))

            Answer(Sub() Click(list, "BarButtonItem2"), Sub(f)
                                                            Fill(f, "teNUMERO_FACTURA", "F-200")
                                                            Click(f, "AcceptButtonBarItem")
                                                        End Sub)
            ' The fourth button opens the goods window, where each good is added through its own
            ' new-item dialog.
            Answer(Sub() Click(list, "BarButtonItem4"),
                   Sub(goods)
                       For Each name In {"Acero", "Cobre"}
                           ' Each lambda keeps its own copy of the name.
                           Dim n = name
                           Answer(Sub() Click(goods, "NewItem"), Sub(f)
                                                                     Fill(f, "TxtCIDFLUJO", "1")
                                                                     Fill(f, "TxtNombre", n)
                                                                     Click(f, "BtnGuardar")
                                                                 End Sub)
                       Next
                       ' Closing the goods window ends its modal loop, so the outer click can
                       ' return.
                       goods.Close()
                   End Sub)
            Dim row = CInt(Scalar("SELECT ID FROM FACTURAK_COMERCIOEXTERIOR WHERE OperationID = @Id AND NUMERO_FACTURA = 'F-200'"))
            ' Both goods hang off the edited row through IdComprobante.
            Assert.AreEqual(2L, Scalar("SELECT count(*) FROM FACTURAK_MERCANCIAS WHERE IdComprobante = " & row))

            ' Deleting asks for confirmation, which is answered Yes.
            Answer(Sub() Click(list, "BarButtonItem3"), AddressOf Yes)
            Assert.AreEqual(0L, Scalar("SELECT count(*) FROM FACTURAK_COMERCIOEXTERIOR WHERE OperationID = @Id"))
        End Using
    End Sub

    <Test>
    Public Sub NotaryComplementWithOneSellerAndTwoBuyersIsSavedEditedAndDeleted()
        Using form As New xFEC860010 With {.OperationId = Operacion.Id}
            form.Show()
            ' The first two columns of each tabular row are left empty, and the rest are filled by
            ' position.
            Rows(form, "TabularBookXtraUserControlFactura").Rows.Add(Nothing, Nothing, "Casa", "Reforma")
            Rows(form, "TabularBookXtraUserControlDatosEnajenante").Rows.Add(Nothing, Nothing, "Ana", "Ruiz")
            For Each buyer In {"Luis", "Eva"}
                Rows(form, "TabularBookXtraUserControlAdquriente").Rows.Add(Nothing, Nothing, buyer)
            Next
            Prop(form, "DateEdit1").EditValue = New Date(2024, 5, 1)
            Fill(form, "TextEdit6", "1")
            Fill(form, "TextEdit3", "2")
            Fill(form, "TextEdit4", "9")
            Fill(form, "TextEdit10", "T-7")
            Fill(form, "TextEdit12", "2024-05-01")
            Fill(form, "ButtonEdit1", "DIF")
            ' The deed number is required: the deed and what follows it are not saved without it.
            Answer(Sub() Click(form, "FinishBarButtonItem"), AddressOf Accept)
            ' The refused first attempt leaves no operation row.
            Assert.AreEqual(0L, Scalar("SELECT count(*) FROM FACTURAK_NOTARIOS_OPERACION WHERE eFC03 = @Id"))
            Fill(form, "TextEdit1", "E-123")
            Answer(Sub() Click(form, "FinishBarButtonItem"), AddressOf Accept)
        End Using
        ' Expects one property, one seller, two buyers, and the deed and title numbers as entered.
        Assert.AreEqual(New Object() {1L, 1L, 2L, "E-123", "T-7"},
                        {Scalar("SELECT count(*) FROM FACTURAK_NOTARIOS_INMUEBLES WHERE eFC03 = @Id"),
                         Scalar("SELECT count(*) FROM FACTURAK_NOTARIOS_ENAJENANTES WHERE eFC03 = @Id"),
                         Scalar("SELECT count(*) FROM FACTURAK_NOTARIOS_ADQUIRIENTES WHERE eFC03 = @Id"),
                         Scalar("SELECT OperationNumber FROM FACTURAK_NOTARIOS_OPERACION WHERE eFC03 = @Id"),
                         Scalar("SELECT NotaryTitleNumber FROM FACTURAK_NOTARIOS_NOTARIO WHERE eFC03 = @Id")})

        Using form As New xFEC860010 With {.OperationId = Operacion.Id}
            form.Show()
            ' Reopening shows the saved deed number, so the form reads back what it wrote.
            Assert.AreEqual("E-123", Prop(form, "TextEdit1").Text)
            Fill(form, "TextEdit1", "E-456")
            ' Removing the first buyer should leave one buyer in the database after saving.
            Rows(form, "TabularBookXtraUserControlAdquriente").Rows(0).Delete()
            Answer(Sub() Click(form, "FinishBarButtonItem"), AddressOf Accept)
        End Using
        Assert.AreEqual("E-456", Scalar("SELECT OperationNumber FROM FACTURAK_NOTARIOS_OPERACION WHERE eFC03 = @Id"))
        Assert.AreEqual(1L, Scalar("SELECT count(*) FROM FACTURAK_NOTARIOS_ADQUIRIENTES WHERE eFC03 = @Id"))
    End Sub

    <Test>
    Public Sub ConstructionServiceAddressIsSavedEditedAndDeleted()
        Using list As New xFEC890010 With {.OperationID = Operacion.Id}
            list.Show()
            Answer(Sub() Click(list, "BtnAdd"),
                   Sub(f)
                       ' Each field gets its own name as text: distinct values that need no
                       ' meaning.
                       For Each field In {"TextEdit7", "TextEdit6", "TextEdit5", "TextEdit9", "TextEdit8"}
                           Fill(f, field, field)
                       Next
                       ' TextEdit14 is required.
                       Answer(Sub() Click(f, "BarButtonItem1"), AddressOf Accept)
                       Fill(f, "TextEdit14", "Benito Juárez")
                       Click(f, "BarButtonItem1")
                   End Sub)
            ' The view reports Principal under Plano Vectorial, although no field was given that
            ' text.
            Assert.AreEqual("Principal", Scalar("SELECT ""Plano Vectorial"" FROM vFEC890010 WHERE OperationID = @Id AND Municipio = 'Benito Juárez'"))
            Answer(Sub() Click(list, "BtnEdit"), Sub(f)
                                                     Fill(f, "TextEdit14", "Coyoacán")
                                                     Click(f, "BarButtonItem1")
                                                 End Sub)
            Assert.AreEqual("Coyoacán", Scalar("SELECT Municipio FROM vFEC890010 WHERE OperationID = @Id"))
            ' The confirmation is answered Yes, after which the view holds no row for the
            ' operation.
            Answer(Sub() Click(list, "BtnDelete"), AddressOf Yes)
            Assert.AreEqual(0L, Scalar("SELECT count(*) FROM vFEC890010 WHERE OperationID = @Id"))
        End Using
    End Sub

    <Test>
    Public Sub IneRowEntityAndAccountingAreSavedEditedAndDeleted()
        Using list As New xFEC960010 With {.OperationID = Operacion.Id}
            list.Show()
            ' The new-row dialog saves status, grouping and command; the status comes back as
            ' Registro.
            Answer(Sub() Click(list, "BarButtonItem1"), Sub(f)
                                                            Fill(f, "EstatusTextEdit", "Nivel 1")
                                                            Fill(f, "AgrupadorComboBoxEdit", "Local")
                                                            Fill(f, "ComandoComboBoxEdit", "Ordinario")
                                                            Click(f, "GuardarBarButtonItem")
                                                        End Sub)
            ' Rows created from this screen carry AUTOMATICA as their fiscal document value.
            Assert.AreEqual("Nivel 1", Scalar("SELECT Registro FROM FACTURAK_INE WHERE EFA_OperationID = @Id AND EFA_ComprobanteFiscal = 'AUTOMATICA'"))
            ' Entities and their accounting open as nested windows, each closed by its step so the
            ' click that opened it returns.
            Answer(Sub() Click(list, "BarButtonItem4"),
                   Sub(entities)
                       Answer(Sub() Click(entities, "BarButtonItem1"), Sub(f)
                                                                           Fill(f, "PasswordComboBoxEdit", "DIF")
                                                                           Click(f, "SaveAndCloseBarButtonItem")
                                                                       End Sub)
                       Answer(Sub() Click(entities, "BarButtonItem4"),
                              Sub(accounts)
                                  Answer(Sub() Click(accounts, "OPE_ADD"), Sub(f)
                                                                               Fill(f, "ConfiguracionDecimalesSpinEdit", "2")
                                                                               Click(f, "Divisa_ActualBarButtonItem")
                                                                           End Sub)
                                  ' The account just added is deleted again and confirmed Yes, so
                                  ' no accounting row remains.
                                  Answer(Sub() Click(accounts, "OPE_DEL"), AddressOf Yes)
                                  accounts.Close()
                              End Sub)
                       entities.Close()
                   End Sub)
            ' The value typed in PasswordComboBoxEdit is stored as iEFCPWD, keyed by the operation
            ' Id.
            Assert.AreEqual("DIF", Scalar("SELECT iEFCPWD FROM FACTURAK_INE_ENTIDADES WHERE AgrupadorID = @Id"))
            Assert.AreEqual(0L, Scalar("SELECT count(*) FROM FACTURAK_INE_CONTABILIDAD WHERE ID_DMR = @Id"))
            Answer(Sub() Click(list, "BarButtonItem3"), AddressOf Yes)
            Assert.AreEqual(0L, Scalar("SELECT count(*) FROM FACTURAK_INE WHERE EFA_OperationID = @Id"))
        End Using
    End Sub

    <Test>
    Public Sub ThirdPartyAccountWithTaxAndPartIsSavedEditedAndDeleted()
        Using list As New xFED100010 With {.OperationID = Operacion.Id, .SerieName = Serie.Serie}
            list.Show()
            ' Row handle 0 is the grid's first data row.
            Prop(list, "viewList").FocusedRowHandle = 0
            ' The RFC is required.
            Answer(Sub() Click(list, "tsbAgregar"), Sub(f)
                                                        ' Saving with no RFC raises a box, which is
                                                        ' accepted; the RFC is then typed and the record
                                                        ' saved.
                                                        Answer(Sub() Click(f, "NavigatePagoNominaBarButtonItem"), AddressOf Accept)
                                                        Fill(f, "TextEdit8", "AAA010101AAA")
                                                        Click(f, "NavigatePagoNominaBarButtonItem")
                                                    End Sub)
            ' The ResourceId of the new record keys its taxes and parts in the checks below.
            Dim head = CInt(Scalar("SELECT ResourceId FROM FACTURAK_TERCEROS WHERE OperacionId = @Id AND FacturasId = @Book AND RFC = 'AAA010101AAA'"))

            Answer(Sub() Click(list, "tbsModificar"),
                   Sub(f)
                       ' A tax row is added straight to the tabular control's table, with the
                       ' payment form entered in lower case.
                       Dim tax = Rows(f, "TabularBookXtraUserControl1").NewRow()
                       tax("Tipo_Complemento") = "Abono"
                       tax("Forma_Pago") = "ef"
                       Rows(f, "TabularBookXtraUserControl1").Rows.Add(tax)
                       ' Saving the taxes opens the parts window, where one IVA part of 0.16 is
                       ' added before the window is closed.
                       Answer(Sub() Click(f, "SaveDataBarButtonItem"),
                              Sub(parts)
                                  Answer(Sub() Click(parts, "btnAdd"), Sub(p)
                                                                           Fill(p, "TextEdit3", "IVA")
                                                                           Fill(p, "TextEdit1", "0.16")
                                                                           Click(p, "rbnBtnGuardar")
                                                                       End Sub)
                                  parts.Close()
                              End Sub)
                       Fill(f, "TextEdit8", "BBB010101BBB")
                       Click(f, "NavigatePagoNominaBarButtonItem")
                   End Sub)
            Assert.AreEqual("BBB010101BBB", Scalar("SELECT RFC FROM FACTURAK_TERCEROS WHERE ResourceId = " & head))
            ' The payment form typed as ef is read back as EF.
            Assert.AreEqual("EF", Scalar("SELECT Forma_Pago FROM FACTURAK_TERCEROS_IMPUESTOS WHERE Id_PagosOtros_Terceros = " & head))
            Assert.AreEqual("IVA", Scalar("SELECT ""Tipo de Impuesto Tercero"" FROM FACTURAK_TERCEROS_PARTES WHERE IdPagoTercero = " & head))

            Answer(Sub() Click(list, "tsbEliminar"), AddressOf Yes)
            Assert.AreEqual(0L, Scalar("SELECT count(*) FROM FACTURAK_TERCEROS WHERE OperacionId = @Id"))
        End Using
    End Sub

    <Test>
    Public Sub AddendaTemplateIsSavedAppliedToTheOperationAndDeleted()
        ' An R plus eleven upper-case hex digits gives a 12-character RFC unique to this run; it
        ' also names the XML file.
        Dim rfc = "R" & Guid.NewGuid().ToString("N").Substring(0, 11).ToUpper()
        Dim xml = Path.Combine(Path.GetTempPath(), rfc & ".xml")
        IO.File.WriteAllText(xml, "<Addenda/>")
        ' The addenda's own book, which choosing it on the template sets up.
        Dim book = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book().VerifyBookStruct(Addendas.CLS_AddendaSorianaBAL.GetBookStructure(String.Empty), False)
        Using list As New xFEC700010
            list.Show()
            Answer(Sub() Click(list, "butNew"),
                   Sub(f)
                       ' The template dialog builds its document only once activated, so the test
                       ' waits for it.
                       WaitFor(f, Function() Prop(f, "oBookDoc") IsNot Nothing)
                       ' Each value is typed in its field and the cursor moves on, as the template's fields are read.
                       For Each entry In {Tuple.Create("txtCliente", "Text", CObj(rfc)), Tuple.Create("txtRFC_Cliente", "Text", CObj("Tiendas")),
                                          Tuple.Create("bteTipoComprobante", "Tag", CObj("1")), Tuple.Create("bteNombreCli", "EditValue", CObj(book)),
                                          Tuple.Create("txtCliente", "Text", CObj(rfc))}
                           ' Focusing a field moves the cursor off the previous one. txtCliente
                           ' comes again last so the book field set just before it is left too.
                           Prop(f, entry.Item1).Focus()
                           ' CallByName with CallType.Let sets the named property (Text, Tag or
                           ' EditValue) late-bound.
                           CallByName(Prop(f, entry.Item1), entry.Item2, CallType.Let, entry.Item3)
                           Application.DoEvents()
                       Next
                       ' The XML file is required.
                       Answer(Sub() Click(f, "FindBarButtonItem"), AddressOf Accept)
                       ' The file field gets focus before being filled and then loses it to
                       ' txtCliente, as a user leaving the field would.
                       Prop(f, "btnArchivoXml").Focus()
                       Fill(f, "btnArchivoXml", xml)
                       Prop(f, "txtCliente").Focus()
                       ' With the file given, saving goes through, and its confirmation is
                       ' accepted.
                       Answer(Sub() Click(f, "FindBarButtonItem"), AddressOf Accept)
                   End Sub)
        End Using

        Operacion.Receptor = New CLS_ClienteInfo With {.Rfc = rfc}
        Operacion.TipoComprobante = New CLS_TipoComprobanteInfo With {.TipoOperacion = TipoOperacion.Ingreso}
        ' The template is looked up by the receiver RFC, the type code 1 set in Tag, and an order
        ' number.
        Dim addenda = CLS_Addenda.SelectAddenda(rfc, "1", "PO-1")
        ' The edit form must return OK; the step sets the order number in its header and saves.
        Answer(Sub() Assert.AreEqual(DialogResult.OK, CLS_Addenda.PerformAddendaEditForm(Operacion, addenda)),
               Sub(f)
                   Prop(f, "BookDataset").HeaderTable.Rows(0)("NumeroOrden") = "PO-1"
                   Click(f, "SaveBarButtonItem")
               End Sub)
        ' The saved addenda document is found by the addenda's book, the operation and the series'
        ' book.
        Dim document = New CLS_AddendaBAL().GetAddendaDocumentId(addenda.AddendaBookId, Operacion.Id, Serie.BookId)
        Assert.AreEqual("PO-1", Scalar("SELECT NumeroOrden FROM FACTURAK_ADDENDA_FEC1000003 WHERE HDRId = " & document))

        Using list As New xFEC700010
            list.Show()
            ' The list loads its grid on activation, so the test waits for data.
            WaitFor(list, Function() Prop(list, "GridControl1").DataSource IsNot Nothing)
            ' The row is located by the template's position in the list GetAddendaTemplates
            ' returns.
            Prop(list, "GridView1").FocusedRowHandle = New CLS_AddendaBAL().GetAddendaTemplates().FindIndex(Function(a) a.Rfc = rfc)
            ' Deleting asks for confirmation, answered Yes, and then shows a box, which is
            ' accepted.
            Answer(Sub() Click(list, "butDelete"), AddressOf Yes, AddressOf Accept)
        End Using
        Assert.IsEmpty(New CLS_AddendaBAL().FindBy(New CLS_AddendaInfo With {.Rfc = rfc, .TipoComprobante = "1"}))
    End Sub

    <Test>
    Public Sub UsedVehicleComplementIsCapturedOnceForTheOperation()
        ' The operation is given the series' book so the complement rows carry it.
        Operacion.BookId = Serie.BookId
        ' The complement is captured twice, with a different brand each time.
        For Each brand In {"Nissan", "Ford"}
            Dim b = brand
            Answer(Sub() Assert.AreEqual(DialogResult.OK, CLS_VehiculosUsados.PerformComplementoVehiculoUsadoEditForm(Operacion, Nothing)),
                   Sub(f)
                       Prop(f, "BookDataset").HeaderTable.Rows(0)("Marca") = b
                       Click(f, "SaveBarButtonItem")
                   End Sub)
        Next
        ' Expects one row holding the second brand: the second capture edits the first row rather
        ' than adding another.
        Assert.AreEqual(New Object() {1L, "Ford"}, {Scalar("SELECT count(*) FROM FACTURAK_VEHICULOUSADO WHERE OperacionId = @Id AND BookId = @Book"),
                                                   Scalar("SELECT Marca FROM FACTURAK_VEHICULOUSADO WHERE OperacionId = @Id")})
    End Sub

    <Test>
    Public Sub InternalValidationIsSavedToTheRulesFileAndReadBack()
        ' The rules file sits in the current directory; deleting it makes the first pass start
        ' from defaults.
        Dim file = Path.Combine(Environment.CurrentDirectory, xFEC1150010.ConfigFileName & ".xml")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        For Each value In {True, False}
            Using form As New xFEC1150010
                form.Show()
                ' On the first pass there is no file, so the box starts unchecked; on the second
                ' pass the True saved before shows as checked.
                Assert.AreEqual(Not value, Prop(form, "ceChkCheckEdit180").Checked)
                Prop(form, "ceChkCheckEdit180").Checked = value
                Answer(Sub() Click(form, "ceSaveBarButtonItem"), AddressOf Accept)
            End Using
            ' Reading the file back gives the value just saved.
            Assert.AreEqual(value, xFEC1150010.LoadValidationRules().UseRulePdfNH)
        Next
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' Runs the action; each modal form it opens (dialogs and message boxes, nested too) is handed
    ''' in turn to the next step.
    ''' </summary>
    Private Shared Sub Answer(ByVal Action As Action, ByVal ParamArray Steps() As Action(Of Form))
        ' Steps are used in the order given, one per new modal window.
        Dim pending As New Queue(Of Action(Of Form))(Steps)
        ' Windows already open, including a dialog whose step nests this call, are never handed to
        ' these steps.
        Dim seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        ' Ticks only while Action pumps messages, so steps run on the UI thread inside the modal
        ' loop of the window they receive.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       If pending.Count = 0 Then Return
                                       ' The last open form that is modal, visible and new is the
                                       ' newest dialog.
                                       Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f))
                                       If top Is Nothing Then Return
                                       ' The window is marked before its step runs, because the
                                       ' step keeps it open and later ticks must not hand it out
                                       ' again.
                                       seen.Add(top)
                                       pending.Dequeue()(top)
                                   End Sub
            timer.Start()
            Action()
        End Using
        ' Every step must have received a window; a dialog that never opened fails here.
        Assert.AreEqual(0, pending.Count, "a dialog the steps wait for did not open")
    End Sub

    ''' <summary>
    ''' Waits for a screen that sets itself up when activated (as on a desktop) to be ready.
    ''' </summary>
    Private Shared Sub WaitFor(ByVal Screen As Form, ByVal Ready As Func(Of Boolean))
        Dim started = Date.Now
        ' Polls for up to ten seconds, activating the screen and pumping messages every 20 ms
        ' until Ready holds.
        While Not Ready() AndAlso (Date.Now - started).TotalSeconds < 10
            Screen.Activate()
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.IsTrue(Ready(), "the screen did not set itself up")
    End Sub

    Private Shared Sub Accept(ByVal Box As Form)
        Box.DialogResult = DialogResult.OK
    End Sub

    Private Shared Sub Yes(ByVal Box As Form)
        Box.DialogResult = DialogResult.Yes
    End Sub

    Private Shared Function Prop(ByVal Owner As Object, ByVal Name As String) As Object
        ' Names match ignoring case, and a property is looked up before a field, public or not.
        Const Flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.IgnoreCase
        Dim p = Owner.GetType().GetProperty(Name, Flags)
        If p IsNot Nothing Then Return p.GetValue(Owner)
        ' The result is Object, so callers set Text or call PerformClick late-bound.
        Return Owner.GetType().GetField(Name, Flags).GetValue(Owner)
    End Function

    Private Shared Function Rows(ByVal Owner As Object, ByVal Tabular As String) As DataTable
        ' A tabular control's rows live in the header table of its book dataset.
        Return Prop(Owner, Tabular).BookDataset.HeaderTable
    End Function

    Private Shared Sub Fill(ByVal Owner As Object, ByVal Name As String, ByVal Text As String)
        Prop(Owner, Name).Text = Text
    End Sub

    Private Shared Sub Click(ByVal Owner As Object, ByVal Name As String)
        Prop(Owner, Name).PerformClick()
    End Sub

    Private Function Scalar(ByVal SQL As String) As Object
        Using cn As New NpgsqlConnection(LORVAVEX.PROCNASA.GLOBAL.CONFIG.SystemConnectionString), cmd As New NpgsqlCommand(SQL, cn)
            cmd.Parameters.AddWithValue("Id", Operacion.Id)
            cmd.Parameters.AddWithValue("Book", Serie.BookId)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

#End Region

End Class
