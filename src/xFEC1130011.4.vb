' Supports a ribbon form that links payment complements to selected vouchers and their operations,
' and stores them in the eBook imaging system. Clicking the branch edit's button opens an eBook
' lookup whose filter combines the predefined filter with the user's ownership permissions, then
' records the chosen branch id. Rows checked in the grid selection dss drive both the
' voucher-to-operation lookup and the outstanding-balance check. Payments are subtracted from
' operations, and fully paid operations move into dtf. Both DataTables need their columns created
' before rows or relations are added, because rows are filled by position and the relation finds
' its columns by name.
#Region " Imports "
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraReports.UI

Imports LORVAVEX.PROCNASA.INTERFACE.frmGeneral
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Distribuido
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataAccess.DAL
Imports LORVAVEX.PROCNASA.GLOBAL
Imports LORVAVEX.PROCNASA.INTERFACE.frmBusqueda
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataAccess
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Distribuido.CLS_DetallePagoInfo
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.PROCNASA.DataAccess
Imports LORVAVEX.PROCNASA.INTERFACE.UserForms
Imports LORVAVEX.PROCNASA.INTERFACE
Imports LORVAVEX.PROCNASA.Classes
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Reportes
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataAccess.DAL.Reportes
Imports LORVAVEX.CFDLIB
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.VBCFD
Imports System.ServiceModel
Imports DevExpress.XtraReports.Parameters
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataAccess.DAL.Administracion
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Administracion
#End Region

Partial Public Class xFEC1130011
	Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "GUARDADO Y CARGA EN EBOOK"
       ''' <summary>
       ''' This runs on the branch edit's button click, so sender is that edit. Errors are shown in a
       ''' message box and do not propagate.
       ''' </summary>
       Private Sub Sucursal_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles SucursalAddressTextEdit.ButtonClick
           Try
               SucursalNoEditable(sender)
           Catch ex As Exception
               ' The message formats the whole exception rather than ex.Message, so it shows the
               ' exception type and stack trace as well as the reason.
               MessageBox.Show(String.Format("Ocurrió un error al intentar guardar en el registro. Motivo: {0}", ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
           End Try
       End Sub
       ''' <summary>
       ''' Shows a status-bar hint while the pointer is over the save control; FormR_MouseLeave
       ''' clears it so the hint does not stay after the pointer leaves.
       ''' </summary>
       Private Sub FormR_MouseEnter(sender As Object, e As EventArgs)
           SetProgramMessage("Guarda la información del registro en el sistema de imágenes.")
       End Sub
       Private Sub FormR_MouseLeave(sender As Object, e As EventArgs)
           SetProgramMessage(String.Empty)
       End Sub
#End Region

#Region "BÚSQUEDAS FUTURAS"

#Region "FUNCIONES IMPLEMENTADAS"
#Region " Búsquedas Predefinidas "

       ''' <summary>
       ''' Maps a payment-type description to its numeric id, ignoring letter case. For example, "En
       ''' Efectivo" becomes "en efectivo" and returns 12. Both "cheques" and "cheques nominativos"
       ''' return 2. A null description throws at ToLower.
       ''' </summary>
       Private Function GetIDByDescription(ByVal strDescripcion As String) As Integer
           Dim RESULTADO As Integer = 0
           Select Case strDescripcion.ToLower()
               Case "binazaros semanales"

                   RESULTADO = 1

               Case "cheques"

                   RESULTADO = 2

               Case "cheques nominativos"

                   RESULTADO = 2

               Case "cheques no nominativos"

                   RESULTADO = 3

               Case "tarjetas prepago (tarjetas y vales)"

                   RESULTADO = 4

               Case "tarjetas de credito"

                   RESULTADO = 5

               Case "tarjetas de debito"

                   RESULTADO = 6

               Case "giros postales"

                   RESULTADO = 7

               Case "pape de ingreso de bienes"

                   RESULTADO = 8

               Case "traspasos a entidades administradoras de sorteos y promociones"

                   RESULTADO = 9

               Case "traspasos a o desde entidades concentradoras bancarias"

                   RESULTADO = 10

               Case "traspasos a o desde cuentas"

                   RESULTADO = 11

               Case "en efectivo"

                   RESULTADO = 12

           End Select

           ' Any description not listed returns 0.
           Return RESULTADO
       End Function

#End Region

#End Region

#End Region

       ''' <summary>
       ''' Check-mark selection over the voucher grid; several methods read its selected rows as
       ''' DataRowView objects.
       ''' </summary>
       Dim dss As GridCheckMarksSelection

       ''' <summary>
       ''' dsy holds the branch last found through dsz in SucursalNoEditable.
       ''' </summary>
       Dim dsy As CLS_SurcursalInfo
       Dim dsz As CLS_SucursalBAL

       ''' <summary>
       ''' Counts setup passes in AddComplemento; while it is 0, the two tables have not yet been
       ''' added to dtd or related.
       ''' </summary>
       Dim dtc As Integer
       Dim dtd As DataSet

       ''' <summary>
       ''' Receives operations whose TotalImporte has fallen to zero or below in
       ''' ActualizaOperacionList.
       ''' </summary>
       Dim dtf As List(Of CLS_OperacionInfo)
       ''' <summary>
       ''' Index of the first payment applied by ActualizaOperacionList. While dth is False, each
       ''' call resets it from the complements grid's row count.
       ''' </summary>
       Private dtg As Integer

       Private dth As Boolean
#Region " Estandares "


       ''' <summary>
       ''' Builds one operation per checked row, in selection order, and returns an empty list when
       ''' nothing is checked. Each row's ComprobanteBookSerie finds the series, and its Id and
       ''' EbookId find the voucher. The voucher's OperationBookId and OperationId, together with
       ''' the series, then give the operation.
       ''' </summary>
       Private Function BuscaComprobantesParaPoliza() As List(Of CLS_OperacionInfo)
           Dim IND As Integer
           Dim dtbSerie As New CLS_SerieBAL
           Dim dtbComprobante As New CLS_ComprobanteBAL
           Dim dtbOperaciones As New CLS_OperacionBAL
           Dim infoSerie As CLS_SerieInfo
           Dim infoComprobante As CLS_ComprobanteInfo
           Dim BookID As Integer
           Dim ComprobanteID As Integer
           Dim Serie As String
           Dim ltOperaciones As List(Of CLS_OperacionInfo)
           ltOperaciones = New List(Of CLS_OperacionInfo)
           For IND = 0 To (dss.SelectedCount - 1)
               ' A single negative PagadoIMP aborts the whole build with an exception, and the
               ' list is cleared first, so no partial result is used.
               If CDbl((TryCast(dss.GetSelectedRow(IND), DataRowView))("PagadoIMP")) < 0 Then
                   ltOperaciones.Clear()
                   Throw New Exception("No puede tener saldo negativo para elaborar la Poliza.")
               Else
                   ComprobanteID = CInt((TryCast(dss.GetSelectedRow(IND), DataRowView))("Id"))
                   BookID = CInt((TryCast(dss.GetSelectedRow(IND), DataRowView))("EbookId"))
                   Serie = (TryCast(dss.GetSelectedRow(IND), DataRowView))("ComprobanteBookSerie").ToString
                   infoSerie = New CLS_SerieInfo
                   infoComprobante = New CLS_ComprobanteInfo
                   infoSerie = dtbSerie.GetSeriesBySerie(Serie)
                   infoComprobante.Id = ComprobanteID
                   infoComprobante.ComprobanteBookId = BookID
                   infoComprobante = dtbComprobante.GetComprobante(infoComprobante)
                   ltOperaciones.Add(dtbOperaciones.GetOperacionByComprobante(infoSerie, infoComprobante.OperationBookId, infoComprobante.OperationId))
               End If
           Next
           Return ltOperaciones
       End Function

       ''' <summary>
       ''' Reads the deserialized project list and returns connection data for "SINF" or "Guardata".
       ''' For SINF it returns only the project's EbookDatabase value; for Guardata it returns a
       ''' full SQL connection string built from server, user, password and database. The project is
       ''' matched on the configured id when that id is nonzero, otherwise on CONFIG.ProjectCode.
       ''' For example, with IdGuardataProject 0 and ProjectCode 5, the project with Id 5 is used.
       ''' </summary>
       Public Function FindProjectSinfGuardata(ByVal Proyecto As String) As String
           Dim strConnString As String = Nothing
           Try
               Dim dblProjects As List(Of LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo) = New LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_Project().DeserializeProjects()
               If dblProjects IsNot Nothing AndAlso dblProjects.Count > 0 Then
                   Select Case Proyecto
                       Case "SINF"
                           Dim objProject As LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo
                           ' The loop does not stop at a match, so if several projects share the
                           ' id, the last one wins.
                           For Each objProject In dblProjects
                               If gGeneralConfig.IdSINFProject = 0 Then
                                   If objProject.Id = CONFIG.ProjectCode Then
                                       strConnString = objProject.EbookDatabase
                                   End If
                               Else
                                   If objProject.Id = gGeneralConfig.IdSINFProject Then
                                       strConnString = objProject.EbookDatabase
                                   End If
                               End If
                           Next
                       Case "Guardata"
                           Dim objProject As LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo
                           For Each objProject In dblProjects
                               If gGeneralConfig.IdGuardataProject = 0 Then
                                   If objProject.Id = CONFIG.ProjectCode Then
                                       strConnString = SqlHelper.BuildSQLConnectionString(objProject.EbookServer, objProject.EbookUser, objProject.EbookPassword, objProject.EbookDatabase)
                                   End If
                               Else
                                   If objProject.Id = gGeneralConfig.IdGuardataProject Then
                                       strConnString = SqlHelper.BuildSQLConnectionString(objProject.EbookServer, objProject.EbookUser, objProject.EbookPassword, objProject.EbookDatabase)
                                   End If
                               End If
                           Next
                   End Select
               End If
           Catch
           End Try
           Return strConnString
       End Function

       ''' <summary>
       ''' Returns True when there are no payments. Otherwise each checked row's Id is compared with
       ''' every related document of every payment. A match whose ImpSaldoInsoluto is zero or less
       ''' returns False at once. For example, row Id "15" against a document "15" with balance 0
       ''' gives False.
       ''' </summary>
       Private Function BuscarDocumento(ByVal Pagos As List(Of CLS_Pago)) As Boolean
           Dim found As Boolean = False
           If Not Pagos Is Nothing AndAlso Pagos.Count > 0 Then
               For Each Pago As CLS_Pago In Pagos
                   If Not dss Is Nothing AndAlso dss.SelectedCount >= 1 Then
                       Dim Version As String = String.Empty
                       For k As Integer = 0 To dss.SelectedCount - 1
                           Version = TryCast(dss.GetSelectedRow(k), DataRowView).Row.Item("Id").ToString
                           For Each DocRelacionado In Pago.Documentos
                               If Version = DocRelacionado.IdDocumento Then
                                   If DocRelacionado.ImpSaldoInsoluto > 0.0 Then
                                       found = True
                                       Continue For
                                   Else
                                       Return False
                                   End If
                               End If
                               ' Any document examined sets found, so with payments present the
                               ' result is False only when no rows are checked, no documents
                               ' exist, or a matched document has no remaining balance.
                               found = True
                           Next

                       Next

                   End If
               Next
               Return found
           Else
               Return True
           End If
       End Function

#End Region

       ''' <summary>
       ''' Subtracts each payment's related-document amounts from the operation whose UUID equals
       ''' IdDocumento. The list passed in is changed in place and returned. Payments are read from
       ''' index dtg - 1 to the end; for example, with 3 grid rows and 4 payments, RP runs from 2 to
       ''' 3.
       ''' </summary>
       Public Function ActualizaOperacionList(ByVal OperList As List(Of CLS_OperacionInfo), ByVal PagList As List(Of CLS_Pago)) As List(Of CLS_OperacionInfo)
           Dim R As Integer
           Dim RP As Integer
           Dim L As Integer
           Dim looperList As New List(Of CLS_OperacionInfo)
           If Not dth Then
               dtg = gvComplementos.RowCount
           End If
           For R = 0 To OperList.Count - 1
               For RP = dtg - 1 To PagList.Count - 1
                   For Each Doc As CLS_DoctoRelacionado In PagList(RP).Documentos
                       If OperList(R).UUID = Doc.IdDocumento Then
                           ' The paid amount is multiplied by Paridad only when the operation's
                           ' Moneda is "USD"; any other currency subtracts ImpPagado as it is.
                           ' Example: Paridad 20 and ImpPagado 100 take 2000 off TotalImporte; in
                           ' another currency they take 100.
                           OperList(R).TotalImporte = OperList(R).TotalImporte - If(OperList(R).Moneda = "USD", CDbl(Doc.ImpPagado) * CDbl(OperList(R).Paridad), CDbl(Doc.ImpPagado))
                           ' Zero counts as settled, so an operation paid exactly to 0 is also
                           ' moved out.
                           If OperList(R).TotalImporte <= 0 Then
                               looperList.Add(OperList(R))
                           End If
                       End If
                   Next
               Next
           Next
           ' Removal waits until the indexed loops finish, because removing inside them would
           ' shift the positions that R walks over.
           For L = 0 To looperList.Count - 1
               dtf.Add(looperList(L))
               OperList.Remove(looperList(L))
           Next
           Return OperList
       End Function

       ''' <summary>
       ''' Returns True as soon as any operation still has TotalImporte above zero. A null list, an
       ''' empty list, or one where every total is zero or less returns False.
       ''' </summary>
       Private Function ExisteDocConSaldo(dtb As List(Of CLS_OperacionInfo)) As Boolean
           Dim DocExiste As Boolean
           If Not dtb Is Nothing AndAlso dtb.Count > 0 Then
               For Each Doc As CLS_OperacionInfo In dtb
                   If Doc.TotalImporte > 0 Then
                       Return True
                   End If
                   DocExiste = False
               Next
               Return DocExiste
           Else
               Return False
           End If
       End Function

#Region "CARGAR CONTROLES"

       'SETEO DE SUCURSAL SOLO LECTURA---------------
       Private Sub SucursalNoEditable(ctrl As Object)
           'Recibe el control a evaluar
           Dim ctlExp As Control = TryCast(ctrl, Control)
           ' Non-control senders are ignored. The Tag text is read before the lookup because the
           ' edit's value is overwritten with it afterwards.
           If ctlExp IsNot Nothing Then
               Dim strTag As String = CStr(ctlExp.Tag)
               ' Runs the eBook lookup against the "FEC1130011.Entidad" book, which leaves the
               ' picked value in the edit for the branch lookup below.
               CargarFieldValue(ctrl, "FEC1130011.Entidad", ObtenerValoresCampos())
               If Not ctrl.EditValue.ToString() = "DevExpress.XtraEditors.RadioGroup" Then
                   If Not String.IsNullOrEmpty(ctrl.EditValue.ToString()) Then
                       ' The edit's text is taken as a numeric branch id; non-numeric text throws
                       ' here, and the button-click handler catches it.
                       dsy = dsz.GetSucursal(CType(ctrl.EditValue.ToString(), Integer))
                       If Not dsy Is Nothing Then
                           SucursalIDAux = CType(dsy.Id, String)
                       End If

                   End If
                   ' The id survives only in SucursalIDAux once the edit shows its Tag text again.
                   ctrl.EditValue = strTag
               End If
           End If
       End Sub

       ''' <summary>
       ''' Lists the fields offered to the lookup, each marked BaseField 1. CargarFieldValue maps
       ''' whatever getBaseFields returns to Field1..Field6 in list order, so the order here sets
       ''' the column order.
       ''' </summary>
       Private Function ObtenerValoresCampos() As CLS_Template_Field_Collection

           Try
               Dim dte As CLS_Template_Field_Collection = New CLS_Template_Field_Collection

               Dim Tfield = New CLS_Template_Fields
               Tfield.FieldName = "comboFilters"
               Tfield.Description = "Búsquedas Predefinidas Filter"
               Tfield.BaseField = 1
               dte.Add(Tfield)

               Tfield = New CLS_Template_Fields
               Tfield.FieldName = "lblIdDocumentoCom"
               Tfield.Description = "lblIdDocumentoCom"
               Tfield.BaseField = 1
               dte.Add(Tfield)

               Tfield = New CLS_Template_Fields
               Tfield.FieldName = "lblVersionDoc"
               Tfield.Description = "lblVersionDoc"
               Tfield.BaseField = 1
               dte.Add(Tfield)

               Tfield = New CLS_Template_Fields
               Tfield.FieldName = "lblEntidadCom"
               Tfield.Description = "lblEntidadCom"
               Tfield.BaseField = 1
               dte.Add(Tfield)

               Return dte
           Catch ex As Exception
               ' Wraps any failure with its Message only, under a Spanish explanation.
               Throw New Exception(String.Format("Ocurrió un error al intentar obtener los valores de los campos. Motivo: {0}", ex.Message))
           End Try
       End Function

       'Carga datos al controles
       Private Sub CargarFieldValue(ctrl As Object, EntidadLigada As String, FunctionValues As CLS_Template_Field_Collection)
           ' Does nothing while bEnableEvents is False, which keeps the lookup from re-entering
           ' through events it raises itself. It turns events off while working, and the Finally
           ' block turns them back on even after an error.
           Dim dta As New CLS_Template_Field_Collection
           Dim fields As CLS_Template_Fields
           Dim sfield As String
           sfield = String.Empty

           If bEnableEvents = True Then
               Try
                   bEnableEvents = False
                   Cursor = Cursors.WaitCursor
                   Dim NamTab As String = New CLS_Book().GetBook(EntidadLigada).HeaderTableName
                   Dim info As New CLS_TabEstInfo
                   With info
                       .Description = "Empresa: Datos Generales"
                       .TableName = NamTab

                       If Not FunctionValues Is Nothing AndAlso FunctionValues.Count > 0 Then
                           dta = CLS_Template_Field_Collection.getBaseFields(FunctionValues)
                           If Not dta Is Nothing AndAlso dta.Count > 0 Then
                               Dim i As Integer = 0
                               For Each fields In dta
                                   If Not fields Is Nothing Then
                                       ' Only the first six non-null base fields are used; any
                                       ' further ones are ignored, because i advances only for
                                       ' non-null entries.
                                       Select Case i
                                           Case 0
                                               .Field1 = fields.FieldName
                                               .Header1 = fields.Description

                                           Case 1
                                               .Field2 = fields.FieldName
                                               .Header2 = fields.Description

                                           Case 2
                                               .Field3 = fields.FieldName
                                               .Header3 = fields.Description

                                           Case 3
                                               .Field4 = fields.FieldName
                                               .Header4 = fields.Description

                                           Case 4
                                               .Field5 = fields.FieldName
                                               .Header5 = fields.Description

                                           Case 5
                                               .Field6 = fields.FieldName
                                               .Header6 = fields.Description

                                       End Select
                                       i += 1
                                   End If
                               Next
                           End If
                       End If
                       ' A blank PredefinedFilter adds nothing; otherwise it is appended as " AND
                       ' " plus the filter text.
                       sfield = IIf(Not PredefinedFilter.Trim() = String.Empty, " AND " & PredefinedFilter, String.Empty)
                       ' A user who is a file owner but not a system administrator only sees
                       ' records captured under their own login. Single quotes are doubled so the
                       ' login stays one SQL literal; for example, ab'c becomes 'ab''c'.
                       If gUsuario.Permisos(CONFIG.Permisos.SYSOwnerAdministrator) = False _
                               AndAlso gUsuario.Permisos(CONFIG.Permisos.FIEOwner) = True Then
                           sfield &= " AND Title.CapturedBy='" & gUsuario.Login.Replace("'", "''") & "'"
                       Else
                           sfield &= ""
                       End If

                       Dim HelpPerform As CLS_PERFORMHELP = New CLS_PERFORMHELP(ctrl, info, False, sfield, 0)
                       HelpPerform.PerformHelp()

                       ' When the parent has a caption, events are switched on just long enough
                       ' for the tab move to run its handlers, then switched off again until
                       ' Finally.
                       If ctrl.Parent.Text <> String.Empty Then

                           bEnableEvents = True
                           MyBase.ProcessTabKey(True)
                           bEnableEvents = False
                       End If
                   End With
               Catch ex As Exception
                   Throw New Exception(String.Format("Ocurrió un error al intentar cargar la información optenida de eBook. Motivo: {0}", ex.Message))
               Finally
                   Cursor = Cursors.Default
                   bEnableEvents = True
               End Try
           End If
       End Sub

       'PROCESO PARA CREAR EL CAMPO DE COMPLEMENTOS
       Private Sub AddComplemento(Pago As CLS_Pago, IdentiPago As String)
           ' Adds the rows for one payment's related documents under the complement id IdentiPago.
           ' Each missing document goes to the AddComplemento overload that takes a related
           ' document.
           Dim ds As DataRow()

           ' The tables and relation are added only once, because adding the same DataTable to a
           ' DataSet twice throws. The False argument creates the relation without constraints.
           If dtc = 0 Then
               dtd.Tables.Add(DtComplementos)
               dtd.Tables.Add(DtDocRelacionados)

               Dim objRelacion As Object = New DataRelation("realizaPagos", DtComplementos.Columns("Id"), DtDocRelacionados.Columns("Id"), False)
               dtd.Relations.Add(objRelacion)
               dtc += 1
           End If
           ' Finds the related-document rows already stored under this complement id.
           ds = DtDocRelacionados.Select(String.Format("Id = '" & "{0}" & "'", IdentiPago))
           If Not ds Is Nothing AndAlso ds.Length > 0 Then
               Dim unfMissingDoc As Boolean = False
               Dim objDr As New CLS_DoctoRelacionado
               For Each doctos In Pago.Documentos
                   ' The scan stops at the first matching row, so the document is flagged missing
                   ' only if no stored row has its IdDocumento. For example, stored rows A and B
                   ' with document C adds C.
                   For i As Integer = 0 To ds.Length - 1
                       If ds(i).Item("IdDocumento").ToString.Trim = doctos.IdDocumento Then
                           unfMissingDoc = False
                           Exit For
                       Else
                           unfMissingDoc = True
                           objDr = doctos
                       End If
                   Next
                   If unfMissingDoc = True Then
                       AddComplemento(objDr, IdentiPago)
                       ' The tables are named before the grid binds, so
                       ' dtd.Tables.Item("Complementos") resolves by name.
                       DtComplementos.TableName = "Complementos"
                       DtDocRelacionados.TableName = "realizaPagos"

                       treComplementos.DataSource = dtd.Tables.Item("Complementos")

                   End If

               Next
           Else
               ' With no stored rows for this id, every document of the payment is added.
               For Each doctos In Pago.Documentos
                   AddComplemento(doctos, IdentiPago)
                   DtComplementos.TableName = "Complementos"
                   DtDocRelacionados.TableName = "realizaPagos"

                   treComplementos.DataSource = dtd.Tables.Item("Complementos")

               Next
           End If
           treComplementos.RefreshDataSource()


       End Sub

       ''' <summary>
       ''' Creates 19 string columns. AddRegistroComplemento fills them by position 0 to 18, so
       ''' their order must not change.
       ''' </summary>
       Private Sub AddCamposComp()
           DtComplementos.Columns.Add("Id")
           DtComplementos.Columns.Add("IdComportamientoPago")
           DtComplementos.Columns.Add("FecPago")
           DtComplementos.Columns.Add("FormaDePagoP")
           DtComplementos.Columns.Add("MonedaP")
           DtComplementos.Columns.Add("TipoCambioP")
           DtComplementos.Columns.Add("Monto")
           DtComplementos.Columns.Add("RFCEmisorCtaOrd")
           DtComplementos.Columns.Add("NomBancoOrdExt")
           DtComplementos.Columns.Add("CtaOrdenante")
           DtComplementos.Columns.Add("RFCEmisorCtaBen")
           DtComplementos.Columns.Add("CtaBeneficiario")
           DtComplementos.Columns.Add("TipoCadPago")
           DtComplementos.Columns.Add("CertPago")
           DtComplementos.Columns.Add("CadPago")
           DtComplementos.Columns.Add("SelloPago")
           DtComplementos.Columns.Add("Estatus")
           DtComplementos.Columns.Add("Moneda")
           DtComplementos.Columns.Add("Uso")
       End Sub

       Private Sub AddRegistroComplemento()
           Dim drNuevo As DataRow
           ' The next id is the last row's Id plus 1, or 1 for an empty table; this assumes the
           ' last row holds the highest id. For example, a last Id of "7" gives 8 here and "8" for
           ' IdComportamientoPago.
           Dim UltimoId As Integer = CInt(If(DtComplementos IsNot Nothing AndAlso DtComplementos.Rows.Count > 0, DtComplementos.Rows(DtComplementos.Rows.Count - 1)("Id"), 0))
           drNuevo = DtComplementos.NewRow()
           drNuevo(0) = UltimoId + 1
           drNuevo(1) = "" & CStr(UltimoId + 1)
           drNuevo(2) = String.Empty
           drNuevo(3) = String.Empty
           drNuevo(4) = String.Empty
           drNuevo(5) = ""
           drNuevo(6) = ""
           drNuevo(7) = ""
           drNuevo(8) = String.Empty
           drNuevo(9) = String.Empty
           drNuevo(10) = String.Empty
           drNuevo(11) = String.Empty
           drNuevo(12) = String.Empty
           drNuevo(13) = String.Empty
           drNuevo(14) = String.Empty
           drNuevo(15) = String.Empty
           drNuevo(16) = String.Empty
           drNuevo(17) = String.Empty
           drNuevo(18) = String.Empty
           DtComplementos.Rows.Add(drNuevo)
       End Sub

       ''' <summary>
       ''' Its Id column is the child side of the "realizaPagos" relation, so it must exist before
       ''' AddComplemento first runs.
       ''' </summary>
       Private Sub AddCamposDocComp()

           DtDocRelacionados.Columns.Add("Id")
           DtDocRelacionados.Columns.Add("IdDocumento")
           DtDocRelacionados.Columns.Add("Serie")
           DtDocRelacionados.Columns.Add("Folio")
           DtDocRelacionados.Columns.Add("MonedaDR")
           DtDocRelacionados.Columns.Add("TipoCambioDR")
           DtDocRelacionados.Columns.Add("MetodoDePagoDR")
           DtDocRelacionados.Columns.Add("NumParcialidad")
           DtDocRelacionados.Columns.Add("ImpSaldoAnt")
           DtDocRelacionados.Columns.Add("ImpPagado")
           DtDocRelacionados.Columns.Add("ImpSaldoInsoluto")
       End Sub

#End Region

   End Class
