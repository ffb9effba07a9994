' Edits one billing operation with a single detail line. Load reads tax percentages and a template
' detail row, finds the series tied to BookId and, when DocumentNumber is positive, fills the
' controls from the stored operation. Lookup buttons, F4 or double-click open a help grid chosen
' by the control's Tag, and edit-value handlers then fill branch and client data. Each change to
' the amount or the tax boxes reruns CalculaImportes, whose rounded results fncGuardarDocumento
' writes before inserting or updating. BookId, DocumentNumber and OnlyOneDocument must be set
' before Load, and bEnableEvents keeps save and lookup from re-entering.
Partial Public Class xFEC501011

#Region " Campos "
  ''' <summary>
  ''' Extra condition for lookup grids: when non-blank, ImportarTemplate wraps it in parentheses and
  ''' ANDs it in front of the user filter, so it must be a valid row-filter expression on its own.
  ''' </summary>
  Protected PredefinedFilter As String = String.Empty

  Private blnCambiarRFC As Boolean = True
  ''' <summary>
  ''' While False, the next non-empty client key change skips the client search. Load clears it in
  ''' edit mode, so that CargaDetalleParaEditar can fill TxtCliente from the stored operation
  ''' without the stored receptor being replaced. cargaDatoRFCS sets it back to True after that
  ''' first change.
  ''' </summary>
  Private blnBuscarModoId As Boolean = True
  ''' <summary>
  ''' Read from the header row at load time and used as a percentage: CalculaImportes divides it by
  ''' 100.
  ''' </summary>
  Private dblPorcentajeIVA As Double = 0.0
  ''' <summary>
  ''' Amount typed by the user; CalculaImportes treats it as tax-inclusive when a book is set.
  ''' </summary>
  Private dblImporteBase As Double = 0.0
  ''' <summary>
  ''' Only non-zero while ChkAplicaIVA is checked. Like the ISH, subtotal and total fields below, it
  ''' is rounded to two decimals and written to the operation by fncGuardarDocumento.
  ''' </summary>
  Private dblTotalIVA As Double = 0.0
  Private dblTotalISH As Double = 0.0
  Private dblSubtotal As Double = 0.0
  Private dblTotal As Double = 0.0
  ''' <summary>
  ''' Stays zero unless the configuration file exists at load, so checking ChkAplicaISH adds nothing
  ''' in that case.
  ''' </summary>
  Private dblPorcentajeISH As Double = 0.0

  Private strFormaPago As String = String.Empty

  ''' <summary>
  ''' Business objects created in Load or CargaDetalleParaEditar and reused by the handlers, so
  ''' handlers fired before those steps finish find them still unset.
  ''' </summary>
  Private objCliente As CLS_ClienteBAL
  ''' <summary>
  ''' Client chosen through the client key; when set, fncGuardarDocumento makes it the operation's
  ''' receptor.
  ''' </summary>
  Private objClienteInfo As CLS_ClienteInfo
  ''' <summary>
  ''' Branch lookup object created in Load and used by cargaDatoID and cargaDatoRFCS.
  ''' </summary>
  Private objSurcursalBAL As BusinessLayer.CLS_SucursalBAL
  ''' <summary>
  ''' Selected branch. It is filled by the edit-load path, by a help-grid pick or by the RFC change
  ''' handler, and becomes ExpedidoEn on save.
  ''' </summary>
  Private objSurcursalInfo As CLS_SurcursalInfo
  Private objOperacionBAL As CLS_OperacionBAL
  ''' <summary>
  ''' Operation being edited. CargaDetalleParaEditar creates it empty and replaces it with the
  ''' stored one in edit mode, and fncGuardarDocumento returns 0 while it is Nothing.
  ''' </summary>
  Private objOperacionInfo As CLS_OperacionInfo
  Private objSerieBAL As BusinessLayer.CLS_SerieBAL
  Private objSerieInfo As CLS_SerieInfo
  ''' <summary>
  ''' Detail line prepared at load from the header row; only a new operation uses it as its single
  ''' detail.
  ''' </summary>
  Private objDetalle As CLS_OperacionDetalleInfo

  Protected m_objBook As CoreFoundation.eBook.EntityObjects.CLS_BookInfo
  Protected BitacoraBAL As CoreFoundation.Estuder.BusinessLayer.CLS_Bitacora

  ''' <summary>
  ''' Book whose series is looked up. A value above zero also switches CalculaImportes to
  ''' recomputing taxes from the amount.
  ''' </summary>
  Private intBookId As Integer
  ''' <summary>
  ''' Number of the stored operation to open; zero or less means a new document.
  ''' </summary>
  Private intDocumentNUmber As Integer
  Private blnOnlyOneDocument As Boolean = False
  Protected m_BookDoc As CoreFoundation.eBook.BusinessLayer.CLS_Book_Document
  ''' <summary>
  ''' Result of the last save, as returned by Insert or Update.
  ''' </summary>
  Private intDocumentoGuardado As Integer
#End Region '' Campos

#Region " Propiedades "
  'Información de Libro
  Public Property BookId As Integer               ''Libro Origen de los Datos a Generar
    Get
      ' Read by callers after the form closes to learn what the save returned.
      Return intBookId
    End Get
    Set(ByVal value As Integer)
      intBookId = value
    End Set
  End Property

  ''' <summary>
  ''' Must be set before the form loads, because Load and CargaDetalleParaEditar read it only once.
  ''' </summary>
  Public WriteOnly Property DocumentNumber As Integer
    Set(ByVal value As Integer)
      intDocumentNUmber = value
    End Set
  End Property

  ''' <summary>
  ''' When True, a save that passes validation closes the form with DialogResult OK.
  ''' </summary>
  Public WriteOnly Property OnlyOneDocument As Boolean
    Set(ByVal value As Boolean)
      blnOnlyOneDocument = value
    End Set
  End Property

  Public Property BookDocument() As CoreFoundation.eBook.BusinessLayer.CLS_Book_Document
    Get
      Return m_BookDoc
    End Get
    Set(ByVal value As CoreFoundation.eBook.BusinessLayer.CLS_Book_Document)
      m_BookDoc = value
    End Set
  End Property

  Public Property SavedDocumentNumber As Integer
    Get
      Return intDocumentoGuardado
    End Get
    Set(ByVal value As Integer)
      intDocumentoGuardado = value
    End Set
  End Property
#End Region '' Propiedades

  Private Sub xFACS5100_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      ' The ISH checkbox shows only when this configuration file exists, and only then is the ISH
      ' percentage read. Without it the percentage stays zero.
      If IO.File.Exists("C:\eFacturasWinForms.xml") Then
        Dim LoadUltimoMultiBook As New BusinessLayer.Interfaces.CLS_HamptonOnQBAL
        Dim objConfiguracionLoad = LoadUltimoMultiBook.LoadGeneralConfiguracion()
        dblPorcentajeISH = objConfiguracionLoad.ISH
        ChkAplicaISH.Visible = True
      End If

      FormNameBarStaticItem.Caption = Name

      ' In edit mode the first client-key change comes from filling the stored data, so the client
      ' search is held off for it.
      If intDocumentNUmber > 0 Then
        blnBuscarModoId = False
      End If

      objSurcursalBAL = New BusinessLayer.CLS_SucursalBAL
      objCliente = New CLS_ClienteBAL
      BitacoraBAL = New CoreFoundation.Estuder.BusinessLayer.CLS_Bitacora

      ' New documents start with method PUE when the catalog holds it, and with a fixed use text.
      ' Edit mode later overwrites both from the stored operation.
      If intDocumentNUmber <= 0 Then
        Dim objMetodoPago As New Business.CLS_CFDIMetodoPagoBAL
        If objMetodoPago.ExisteEnCatalogo("PUE") Then
          TxtMetodoPago.Text = "PUE"
        End If
        TxtUsoCFDI.Text = "Pago en Una Sola Exhibicion"
      End If

      Dim DocTable As DataTable = New CoreFoundation.eBook.BusinessLayer.CLS_BookDataset("BIT_CBTE_TMP_HEADER").HeaderTable
      If Not DocTable Is Nothing Then
        If DocTable.Rows.Count > 0 Then
          ' A stored rate of "0" is replaced by the literal "0.16", and the string is converted to
          ' Double on assignment. A zero result after that marks the IVA checkbox with an error.
          dblPorcentajeIVA = If(DocTable.Rows(0).Item("PORCENTAJE_IVA").ToString = "0", "0.16", DocTable.Rows(0).Item("PORCENTAJE_IVA").ToString)
          If dblPorcentajeIVA = 0 Then
            validador.SetError(ChkAplicaIVA, "Error en la carga de impuestos")
          End If

          ' Builds the one detail line a new operation will carry, quantity 1, from the first
          ' header row. Its price and tax fields are filled at save time.
          objDetalle = New CLS_OperacionDetalleInfo
          objDetalle.Identificacion = DocTable.Rows(0).Item("CVE_PRODSERV").ToString
          objDetalle.Descripcion = DocTable.Rows(0).Item("DESCRIPCION").ToString
          objDetalle.ClaveProdServ = DocTable.Rows(0).Item("ClaveProdServ").ToString
          objDetalle.ClaveUnidad = DocTable.Rows(0).Item("ClaveUnidad").ToString
          objDetalle.IvaPorciento = dblPorcentajeIVA
          objDetalle.Cantidad = 1
        End If
      End If

      ' Only the first branch's RFC is prefilled. Assigning it raises EditValueChanged, which runs
      ' cargaDatoRFCS for the RFC control.
      Dim objListaSucursales = objSurcursalBAL.GetSucursales

      If Not IsNothing(objListaSucursales) Then
        TxtRfcEmpresa.Text = objListaSucursales(0).Rfc
      End If

      ' Runs after the tax percentage is known, because filling TxtImporte and the checkboxes
      ' there fires CalculaImportes.
      CargaDetalleParaEditar()

    Catch ex As Exception
      ' Any load failure is only shown. The form stays open with whatever was filled before the
      ' error.
      MessageBox.Show(String.Format("Un error ha Ocurrido al cargar la Ventana : {0}", ex.Message), "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub

#Region "Cálculo de Importes"
  Private Sub TxtImporte_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtImporte.EditValueChanged
    Try
      ' Runs on every edit, so text that CDbl cannot convert (for example an empty box) raises
      ' here and is reported as a message.
      CalculaImportes()
    Catch ex As Exception
      MessageBox.Show(String.Format("Un error ha Ocurrido al cargar información a la Ventana : {0}", ex.Message), "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub

  ''' <summary>
  ''' Both checkboxes share this handler, so checking either one recomputes subtotal, tax and total.
  ''' </summary>
  Private Sub ColorCampoTabC_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAplicaIVA.CheckedChanged, ChkAplicaISH.CheckedChanged
    Try
      CalculaImportes()
    Catch ex As Exception
      MessageBox.Show(String.Format("Un error ha Ocurrido al cargar información a la Ventana : {0}", ex.Message), "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub
#End Region

#Region "Carga de Datos de Documentos Externos"
  Private Sub ImportarDatos(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
    ' bEnableEvents is cleared for the whole save and restored in Finally, so a second click
    ' during the save does nothing.
    If bEnableEvents Then
      Dim Cambio As Boolean = True

      Try
        bEnableEvents = False
        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        ProgressBarEditItem.EditValue = RepositoryItemProgressBar1.Minimum
        ProgressBarEditItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Application.DoEvents()
        ' Tabbing out and focusing the ribbon makes the control being edited end its edit, so its
        ' value is committed before validation reads the text boxes.
        ProcessTabKey(True)
        RibbonControl.Focus()

        If fncValidaInformacion() Then

          ' The message shown next depends only on whether the returned number is positive.
          SavedDocumentNumber = fncGuardarDocumento()

          If SavedDocumentNumber > 0 Then
            MessageBox.Show("Documento Actualizado Correctamente" & ControlChars.NewLine, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
          Else
            MessageBox.Show("Documento Guardado Correctamente" & ControlChars.NewLine, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
          End If
        Else : Cambio = False
        End If

      Catch ex As Exception
        MessageBox.Show(String.Format("Error al cargar datos {0}", ex.Message))
      Finally
        If ProgressBarEditItem IsNot Nothing Then
          ProgressBarEditItem.EditValue = RepositoryItemProgressBar1.Maximum
        End If
        If ProgressBarEditItem IsNot Nothing Then
          ProgressBarEditItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If ProgramMessageBarStaticItem IsNot Nothing Then
          ProgramMessageBarStaticItem.Caption = String.Empty
        End If
        Application.DoEvents()
        Me.Cursor = Windows.Forms.Cursors.Default
        bEnableEvents = True

        If blnOnlyOneDocument Then
          If Cambio Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
          End If
        End If
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Clears the old error marks, then checks the fields in a fixed order and stops at the first
  ''' problem: it marks that control, focuses it (except the payment method) and returns False.
  ''' </summary>
  Private Function fncValidaInformacion() As Boolean
    validador.SetError(TxtRfcEmpresa, Nothing)
    validador.SetError(TxtCliente, Nothing)
    validador.SetError(TxtRfcCliente, Nothing)
    validador.SetError(TxtFormaPago, Nothing)
    validador.SetError(TxtImporte, Nothing)
    validador.SetError(TxtMetodoPago, Nothing)
    validador.SetError(TxtUsoCFDI, Nothing)
    validador.SetError(TxtMoneda, Nothing)

    ' In edit mode only the texts must be non-empty. A new document also needs a branch and a
    ' client actually selected, because only those objects get stored.
    If String.IsNullOrEmpty(TxtRfcEmpresa.Text.Trim) OrElse (objSurcursalInfo Is Nothing AndAlso intDocumentNUmber <= 0) Then
      validador.SetError(TxtRfcEmpresa, "Debe Indicar RFC de Empresa para Continuar.")
      TxtRfcEmpresa.Focus()
      Return False
    ElseIf String.IsNullOrEmpty(TxtCliente.Text.Trim) OrElse (objClienteInfo Is Nothing AndAlso intDocumentNUmber <= 0) Then
      validador.SetError(TxtCliente, "Debe Indicar RFC del Cliente para Continuar.")
      TxtCliente.Focus()
      Return False
    ElseIf String.IsNullOrEmpty(TxtRfcCliente.Text.Trim) OrElse (objClienteInfo Is Nothing AndAlso intDocumentNUmber <= 0) Then
      validador.SetError(TxtRfcCliente, "Debe Indicar RFC del Cliente para Continuar.")
      TxtRfcCliente.Focus()
      Return False
    ElseIf String.IsNullOrEmpty(TxtMoneda.Text.Trim) Then
      validador.SetError(TxtMoneda, "Debe Indicar Moneda de Documento para Continuar.")
      TxtMoneda.Focus()
      Return False
    ElseIf String.IsNullOrEmpty(TxtFormaPago.Text.Trim) Then
      validador.SetError(TxtFormaPago, "Debe Indicar Forma de Pago del Documento para Continuar.")
      TxtFormaPago.Focus()
      Return False
    ElseIf String.IsNullOrEmpty(TxtUsoCFDI.Text.Trim) Then
      validador.SetError(TxtUsoCFDI, "Debe Indicar Uso del CFDI del Documento para Continuar.")
      TxtUsoCFDI.Focus()
      Return False
    ElseIf String.IsNullOrEmpty(TxtMetodoPago.Text.Trim) Then
      validador.SetError(TxtMetodoPago, "Debe Indicar Método de Pago del Documento para Continuar.")
      Return False
    ElseIf String.IsNullOrEmpty(TxtImporte.Text.Trim) Then
      validador.SetError(TxtImporte, "Debe Indicar Importe del Documento para Continuar.")
      TxtImporte.Focus()
      Return False
    ElseIf CDbl(TxtImporte.Text.Trim) = 0 Then
      validador.SetError(TxtImporte, "Debe Indicar Importe del Documento para Continuar.")
      TxtImporte.Focus()
      Return False
    ElseIf CDbl(TxtImporte.Text.Trim) < 0 Then
      validador.SetError(TxtImporte, "El Importe del Documento no puede ser negativo.")
      TxtImporte.Focus()
      Return False
    Else
      Return True
    End If
  End Function

  ''' <summary>
  ''' Finds the series for intBookId and, in edit mode, loads the stored operation and copies its
  ''' branch, receptor, payment, currency, notes and amounts into the controls.
  ''' </summary>
  Private Sub CargaDetalleParaEditar()
    objSerieBAL = New BusinessLayer.CLS_SerieBAL
    objSerieInfo = New CLS_SerieInfo
    objOperacionBAL = New CLS_OperacionBAL
    objOperacionInfo = New CLS_OperacionInfo
    Dim objFoliosControlBAL As New BusinessLayer.CLS_FoliosControlBAL
    Dim dt = objSerieBAL.GetSeriesTable
    If dt IsNot Nothing Then
      ' Takes the Id of the first series row whose BookId matches. Without a match objSerieInfo
      ' stays the empty object created above.
      Dim rows = dt.Select(String.Format("BookId='{0}'", intBookId))
      If rows IsNot Nothing And rows.Length > 0 Then
        objSerieInfo = objSerieBAL.GetSerie(CInt(rows(0).Item("Id")))
      End If
    End If
    If intDocumentNUmber > 0 AndAlso intBookId > 0 Then
      ' The operation is fetched only if a series is present. If nothing is found,
      ' objOperacionInfo may become Nothing, and the later code checks for that.
      If objSerieInfo IsNot Nothing Then objOperacionInfo = objOperacionBAL.GetOperacion(objSerieInfo, intDocumentNUmber)
      If objOperacionInfo IsNot Nothing Then
        Dim objSucursalTabla = New CLS_SucursalDAO

        Dim objListaSucursales = objSucursalTabla.GetSucursalesTable
        ' The branch is found again by name on the stored ExpedidoEn; single quotes are doubled so
        ' the name fits inside the quoted row filter.
        Dim objRow() = objListaSucursales.Select(String.Format("nombre='{0}'", objOperacionInfo.ExpedidoEn.Nombre.ToString.Trim.Replace("'", "''")))
        If objRow IsNot Nothing AndAlso objRow.Length > 0 Then
          objSurcursalInfo = objSurcursalBAL.GetSucursal(CInt(objRow(0).Item("Id")))
        End If

        If objSurcursalInfo IsNot Nothing Then
          TxtRfcEmpresa.Text = objSurcursalInfo.Rfc
          TxtNombreEmpresa.Text = objSurcursalInfo.Nombre
        End If

        ' Assigning TxtCliente raises its change handler, and blnBuscarModoId, cleared at load,
        ' makes that first run skip the client search.
        TxtCliente.Text = objOperacionInfo.Receptor.ClaveCliente.ToString.Trim
        TxtRfcCliente.Text = objOperacionInfo.Receptor.Rfc.ToString.Trim
        TxtNombreComercial.Text = objOperacionInfo.Receptor.NombreComercial.ToString.Trim
        TxtRazonSocial.Text = objOperacionInfo.Receptor.RazonSocial.ToString.Trim
        TxtEmail.Text = objOperacionInfo.Receptor.Email.ToString.Trim
        TxtFormaPago.Text = objOperacionInfo.FormaPago.ToString.Trim
        TxtMetodoPago.Text = objOperacionInfo.MetodoPago.ToString.Trim
        TxtMoneda.Text = objOperacionInfo.Moneda.ToString.Trim
        TxtParidad.Text = objOperacionInfo.Paridad.ToString.Trim
        TxtUsoCFDI.Text = objOperacionInfo.UsoCFDI.ToString.Trim

        TxtNumeroOrden.Text = objOperacionInfo.NumeroOrden
        TxtObservaciones.Text = objOperacionInfo.Observaciones2.ToString.Trim
        ' Assigning the stored total fires CalculaImportes. With a book set, the taxes are then
        ' recomputed from this amount and the checkboxes, not copied.
        TxtImporte.Text = objOperacionInfo.TotalImporte

        ' The boxes are checked only when the stored amounts are non-zero; each change reruns
        ' CalculaImportes.
        ChkAplicaISH.Checked = objOperacionInfo.ISHImporte <> 0
        ChkAplicaIVA.Checked = objOperacionInfo.TotalIva <> 0
      End If
    End If
  End Sub
#End Region

#Region "Metodos Auxiliares"

  ''' <summary>
  ''' Copies the computed amounts and form texts onto objOperacionInfo and stores it. It returns the
  ''' DAO's result, or 0 when there is no operation or no detail line to update.
  ''' </summary>
  Private Function fncGuardarDocumento() As Integer
    Try
      If objOperacionInfo Is Nothing Then Return 0
      ' A new operation gets the single detail line built at load. A stored one has its first
      ' detail line updated in place, and any further lines are left as they were.
      If objOperacionInfo.Id <= 0 Then

        If objDetalle IsNot Nothing Then
          ' The unit value and the amount are both the subtotal, which matches the quantity of 1
          ' set at load.
          objDetalle.ValorUnitario = dblSubtotal
          objDetalle.Importe = dblSubtotal
          objDetalle.IvaImporte = If(ChkAplicaIVA.Checked, dblTotalIVA, 0)
          objDetalle.IvaPorciento = If(ChkAplicaIVA.Checked, dblPorcentajeIVA, 0)
          Dim objListaDetalle As New List(Of CLS_OperacionDetalleInfo)
          objListaDetalle.Add(objDetalle)
          objOperacionInfo.Detalle = objListaDetalle
        Else
          Return 0
        End If
      Else
        If objOperacionInfo.Detalle.Count > 0 Then
          objOperacionInfo.Detalle(0).ValorUnitario = dblSubtotal
          objOperacionInfo.Detalle(0).Importe = dblSubtotal
          objOperacionInfo.Detalle(0).IvaImporte = If(ChkAplicaIVA.Checked, dblTotalIVA, 0)
          objOperacionInfo.Detalle(0).IvaPorciento = If(ChkAplicaIVA.Checked, dblPorcentajeIVA, 0)
        Else
          Return 0
        End If
      End If
      ' Branch and client replace the stored ones only when the user picked new ones; otherwise
      ' the loaded values are saved again.
      If objSurcursalInfo IsNot Nothing Then
        objOperacionInfo.ExpedidoEn = objSurcursalInfo
      End If
      If objClienteInfo IsNot Nothing Then
        objOperacionInfo.Receptor = objClienteInfo
      End If
      If objOperacionInfo.Receptor IsNot Nothing Then objOperacionInfo.Receptor.Email = TxtEmail.Text.Trim

      objOperacionInfo.MetodoPago = TxtMetodoPago.Text.Trim
      objOperacionInfo.FormaPago = TxtFormaPago.Text.Trim
      objOperacionInfo.TotalImporte = dblTotal

      objOperacionInfo.Subtotal = dblSubtotal
      objOperacionInfo.TasaIva = If(ChkAplicaIVA.Checked, dblPorcentajeIVA, 0)
      objOperacionInfo.TotalIva = If(ChkAplicaIVA.Checked, dblTotalIVA, 0)
      objOperacionInfo.ISHImporte = If(ChkAplicaISH.Checked, dblTotalISH, 0)
      objOperacionInfo.ISHPorciento = If(ChkAplicaISH.Checked, dblPorcentajeISH, 0)
      objOperacionInfo.Moneda = TxtMoneda.Text.Trim
      ' Paridad is kept unchanged when the box is blank; non-numeric text makes CDbl throw.
      If Not String.IsNullOrEmpty(TxtParidad.Text.Trim) Then objOperacionInfo.Paridad = CDbl(TxtParidad.Text.Trim)
      objOperacionInfo.UsoCFDI = TxtUsoCFDI.Text.Trim

      ' The version is always written as "3.3", whatever the loaded operation held.
      objOperacionInfo.Version = "3.3"
      objOperacionInfo.Receptor.Email = TxtEmail.Text
      objOperacionInfo.Observaciones2 = TxtObservaciones.Text.Trim
      objOperacionInfo.NumeroOrden = TxtNumeroOrden.Text.Trim
      objOperacionInfo.NumeroControl = TxtNumeroOrden.Text.Trim
      Dim objDatos As New CLS_OperacionDAO
      ' The same Id test as above chooses between Insert and Update.
      If objOperacionInfo.Id <= 0 Then Return objDatos.Insert(objSerieInfo, objOperacionInfo)
      Return objDatos.Update(objSerieInfo, objOperacionInfo)
    Catch ex As Exception
      ' Every failure here, including conversion and DAO errors, comes out as a new exception with
      ' this prefix and the original message.
      Throw New Exception(String.Format("No se encontro Cliente. {0}", ex.Message))
    End Try
  End Function

  ''' <summary>
  ''' Example with a book set, IVA 16, ISH 3, both boxes checked and amount 119: the sum is 19,
  ''' subtotal 119 / 1.19 = 100, IVA 16, ISH 3, total 119. With no book, the stored operation's
  ''' amounts are shown unchanged.
  ''' </summary>
  Private Sub CalculaImportes()
    Dim sumaISHIva As Double = 0
    ' Empty or non-numeric text throws here. The event handlers turn that into a message box.
    dblImporteBase = CDbl(TxtImporte.Text)
    dblSubtotal = dblImporteBase
    dblTotalIVA = 0.0
    dblTotalISH = 0.0
    dblTotal = dblImporteBase
    If intBookId > 0 Then
      If ChkAplicaIVA.Checked Then sumaISHIva = sumaISHIva + dblPorcentajeIVA
      If ChkAplicaISH.Checked Then sumaISHIva = sumaISHIva + dblPorcentajeISH

      ' The typed amount is treated as including every checked tax, so the subtotal is found by
      ' dividing instead of the taxes being added on top.
      dblSubtotal = dblImporteBase / (1 + (sumaISHIva / 100))

      If ChkAplicaIVA.Checked Then dblTotalIVA = dblSubtotal * (dblPorcentajeIVA / 100)
      If ChkAplicaISH.Checked Then dblTotalISH = dblSubtotal * (dblPorcentajeISH / 100)

      dblTotal = dblSubtotal + dblTotalIVA + dblTotalISH
    Else
      ' This branch needs objOperacionInfo, and the typed amount has no effect on the results.
      dblSubtotal = objOperacionInfo.Subtotal
      dblTotalIVA = objOperacionInfo.TotalIva
      dblTotalISH = objOperacionInfo.ISHImporte
      dblTotal = objOperacionInfo.TotalImporte
    End If
    ' Each value is rounded on its own, so the rounded total can differ by a cent from the rounded
    ' subtotal plus the rounded taxes.
    dblSubtotal = Math.Round(dblSubtotal, 2)
    dblTotalIVA = Math.Round(dblTotalIVA, 2)
    dblTotalISH = Math.Round(dblTotalISH, 2)
    dblTotal = Math.Round(dblTotal, 2)
    ' The "C" format uses the current culture's currency symbol and decimal separator.
    TxtSubtotal.Text = dblSubtotal.ToString("C")
    TxtImpuestos.Text = (dblTotalIVA + dblTotalISH).ToString("C")
    TxtTotal.Text = dblTotal.ToString("C")
  End Sub

  ''' <summary>
  ''' The handlers for double-click, button click and F4 all go through cargaDatoID; only the Tag of
  ''' the sender decides which lookup opens.
  ''' </summary>
  Private Sub ColorCampoCalculo(ByVal sender As Object, ByVal e As EventArgs) Handles TxtFormaPago.DoubleClick, TxtRfcEmpresa.DoubleClick, TxtUsoCFDI.DoubleClick, TxtMoneda.DoubleClick, TxtCuentaIEPS.DoubleClick, TxtCliente.DoubleClick
    Try
      cargaDatoID(sender)
    Catch ex As Exception
      MessageBox.Show(String.Format("Un error ha ocurrido al mostrar la ayuda : {0}", ex), "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub

  Private Sub Ayuda_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TxtFormaPago.ButtonClick, TxtRfcEmpresa.ButtonClick, TxtUsoCFDI.ButtonClick, TxtMoneda.ButtonClick, TxtCuentaIEPS.ButtonClick, TxtCliente.ButtonClick
    Try
      cargaDatoID(sender)
    Catch ex As Exception
      MessageBox.Show(String.Format("Un error ha ocurrido al ejecutar la ayuda : {0}", ex), "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub

  Private Sub Ayuda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtFormaPago.KeyDown, TxtRfcEmpresa.KeyDown, TxtUsoCFDI.KeyDown, TxtMoneda.KeyDown, TxtCuentaIEPS.KeyDown, TxtCliente.KeyDown
    Try
      If e.KeyCode = Keys.F4 Then
        cargaDatoID(sender)
      End If
      ' Delete or Backspace clears the whole value instead of one character. The cleared value
      ' then reaches cargaDatoRFCS, which blanks the dependent fields.
      If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back Then
        sender.EditValue = String.Empty
      End If
    Catch ex As Exception
      MessageBox.Show(String.Format("Un error ha ocurrido al procesar la tecla : {0}", ex.Message), "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub

  Private Sub ColorCampoCalculoRFC(ByVal sender As Object, ByVal e As EventArgs) Handles TxtFormaPago.EditValueChanged, TxtRfcEmpresa.EditValueChanged, TxtUsoCFDI.EditValueChanged, TxtMoneda.EditValueChanged, TxtCuentaIEPS.EditValueChanged, TxtCliente.EditValueChanged
    Try
      ' Removes any validation mark from the edited control before its dependent fields are
      ' refreshed.
      validador.SetError(CType(sender, System.Windows.Forms.Control), Nothing)
      cargaDatoRFCS(sender)
    Catch ex As Exception
      MessageBox.Show(String.Format("Un error ha ocurrido al reconocer datos externos del diario {0}", ex.Message), "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub

  ''' <summary>
  ''' Opens the help grid that matches the control's Tag and then puts the original Tag back,
  ''' because that Tag is also what cargaDatoRFCS dispatches on. Tags not listed do nothing.
  ''' </summary>
  Private Sub cargaDatoID(ByVal sender As Object)
    Dim Control = TryCast(sender, System.Windows.Forms.Control)
    If Control IsNot Nothing Then
      Dim strTag As String = CStr(Control.Tag)

      Select Case strTag
        Case "SUCURSAL_RFC"
          ImportarTemplate(sender, "SUCURSALES", cShowDyalogTemplateFieldsClave())

          ' If the help grid left the Tag unchanged, the sub returns here, skipping the restore
          ' below. Any other non-empty Tag is treated as the Id of the chosen branch.
          If sender.Tag.ToString = "SUCURSAL_RFC" Then Exit Sub

          If Not String.IsNullOrEmpty(sender.Tag.ToString) Then
            objSurcursalInfo = objSurcursalBAL.GetSucursal(CInt(sender.Tag.ToString))
            If objSurcursalInfo IsNot Nothing Then
              TxtNombreEmpresa.Text = objSurcursalInfo.Nombre
            End If
          End If

        Case "CLIENTE_CLAVE"
          ImportarTemplate(sender, "CLIENTES", cShowDyalogTemplateFieldsCargar())

        Case "MONEDA_CLAVE"
          ImportarTemplate(sender, "MONEDAS", cShowDyalogTemplateFieldsConcepto())

        Case "USOCFDI_CLAVE"
          ImportarTemplate(sender, "USOSCFDI", cShowDyalogTemplateFieldsConcepto2())

        Case "FORMAPAGO_CLAVE"
          ImportarTemplate(sender, "FORMASPAGO", cShowDyalogTemplateFieldsReferencia())
      End Select

      sender.Tag = strTag
    End If
  End Sub

  ''' <summary>
  ''' Builds a help-grid definition for the header table of the named book, with at most six columns
  ''' from the template's base fields, and runs it on the sender with a user-based filter.
  ''' </summary>
  Private Sub ImportarTemplate(ByVal sender As Object, ByVal strLibro As String, ByVal objTemplate As CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection)
    Dim objTemplates As New CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection
    Dim objTempField As CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields

    Dim strScriptWhere As String = String.Empty

    ' Does nothing while another lookup or a save has bEnableEvents cleared.
    If bEnableEvents Then
      Try
        bEnableEvents = False
        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        Dim xlsTable As String = New CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook(strLibro).HeaderTableName
        Dim xlsTab As New CoreFoundation.eBook.EntityObjects.CLS_TabEstInfo

        With xlsTab

          .Description = "Importador"
          .TableName = xlsTable

          If Not objTemplate Is Nothing AndAlso objTemplate.Count > 0 Then
            objTemplates = CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection.getBaseFields(objTemplate)
            If Not objTemplates Is Nothing AndAlso objTemplates.Count > 0 Then
              Dim i As Integer = 0
              For Each objTempField In objTemplates
                If Not objTempField Is Nothing Then
                  ' Only the first six non-null fields are mapped to columns; any further ones are
                  ' counted but ignored.
                  Select Case i
                    Case 0
                      .Field1 = objTempField.FieldName
                      .Header1 = objTempField.Description
                    Case 1
                      .Field2 = objTempField.FieldName
                      .Header2 = objTempField.Description
                    Case 2
                      .Field3 = objTempField.FieldName
                      .Header3 = objTempField.Description
                    Case 3
                      .Field4 = objTempField.FieldName
                      .Header4 = objTempField.Description
                    Case 4
                      .Field5 = objTempField.FieldName
                      .Header5 = objTempField.Description
                    Case 5
                      .Field6 = objTempField.FieldName
                      .Header6 = objTempField.Description
                  End Select

                  i += 1
                End If
              Next
            End If
          End If

          strScriptWhere = IIf(PredefinedFilter.Trim <> String.Empty, " (" & PredefinedFilter & ") AND ", String.Empty)

          ' Users who lack permission 0 but have permission 8 see only rows whose usuario contains
          ' their login, with quotes doubled. All other users get a pattern that matches any
          ' value.
          If (Not LORVAVEX.PROCNASA.GLOBAL.gUsuario.Permisos(0)) AndAlso LORVAVEX.PROCNASA.GLOBAL.gUsuario.Permisos(8) Then
            strScriptWhere &= "(usuario Like '%" & Replace(LORVAVEX.PROCNASA.GLOBAL.gUsuario.Login, "'", "''") & "%')"
          Else
            strScriptWhere &= "(usuario Like '%')"
          End If
          Dim objClassHelp As New LORVAVEX.MINETRA.WinForms.eBook.CLS_PERFORMHELP(sender, xlsTab, False, strScriptWhere, 0)

          objClassHelp.PerformHelp()

          ' When a value was picked, focus tabs on to the next control. The flag is True only
          ' while that tab runs and is cleared again until Finally.
          If sender.Text <> String.Empty Then
            bEnableEvents = True
            ProcessTabKey(True)
            bEnableEvents = False
          End If

        End With

      Catch ex As Exception
        ' The exception is wrapped with this prefix; the calling handlers show it, while Finally
        ' still restores the cursor and the flag.
        Throw New Exception(String.Format(" Error al procesar Importar Template. {0}", ex.Message))
      Finally
        Me.Cursor = Windows.Forms.Cursors.Default
        bEnableEvents = True
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Refreshes the fields that depend on the RFC or client-key control that changed, and restores
  ''' the sender's Tag. Errors come out wrapped with the branch-not-found prefix.
  ''' </summary>
  Private Sub cargaDatoRFCS(ByVal sender As Object)
    Try
      Dim Control = TryCast(sender, System.Windows.Forms.Control)
      If Control IsNot Nothing Then
        Dim strTag As String = CStr(Control.Tag)

        Select Case strTag
          Case "SUCURSAL_RFC"

            If Not String.IsNullOrEmpty(CStr(sender.EditValue)) Then
              Dim objListaSucursales = objSurcursalBAL.GetSucursales
              If objListaSucursales IsNot Nothing Then
                ' Any non-empty RFC selects the first branch in the list, whatever RFC was typed.
                objSurcursalInfo = objListaSucursales(0)
                TxtNombreEmpresa.Text = objListaSucursales(0).Nombre
              End If
            Else
              TxtNombreEmpresa.Text = String.Empty
            End If

          Case "CLIENTE_CLAVE"

            If Not String.IsNullOrEmpty(CStr(sender.EditValue)) Then
              If blnBuscarModoId Then
                Dim objListaClientes As New List(Of CLS_ClienteInfo)
                objClienteInfo = New CLS_ClienteInfo
                ' CInt throws when the key text is not numeric, and that ends in the handler's
                ' message.
                objClienteInfo.Id = CInt(sender.Text)
                objListaClientes = objCliente.FindBy(objClienteInfo)
                If objListaClientes.Count > 0 Then
                  TxtRfcCliente.Text = objListaClientes(0).Rfc.ToString.Trim
                  TxtNombreComercial.Text = objListaClientes(0).NombreComercial.ToString.Trim
                  TxtRazonSocial.Text = objListaClientes(0).RazonSocial.ToString.Trim
                  TxtEmail.Text = objListaClientes(0).Email.ToString.Trim
                  ' The use of the CFDI is replaced only when the client record has one.
                  TxtUsoCFDI.Text = If(String.IsNullOrEmpty(objListaClientes(0).UsoCFDI.ToString.Trim), TxtUsoCFDI.Text, objListaClientes(0).UsoCFDI.ToString.Trim)
                  objClienteInfo = objListaClientes(0)
                End If
              End If
              ' Reset here so that only the first change after loading is skipped.
              blnBuscarModoId = True
            Else
              ' Clearing the key blanks the client fields, but the RFC box and objClienteInfo keep
              ' their values.
              TxtNombreComercial.Text = String.Empty
              TxtRazonSocial.Text = String.Empty
              TxtEmail.Text = String.Empty
              TxtUsoCFDI.Text = String.Empty
            End If
        End Select

        sender.Tag = strTag
      End If
    Catch ex As Exception
      Throw New Exception(String.Format("No se encontro Sucursal. {0}", ex.Message))
    End Try
  End Sub

  ''' <summary>
  ''' Columns for the client lookup, in BaseField order 1 to 4, which ImportarTemplate maps to grid
  ''' columns 1 to 4.
  ''' </summary>
  Private Function cShowDyalogTemplateFieldsCargar() As CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection
    Try
      Dim objTemplateFieldsCollection As New CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection
      Dim objTemplateFields As CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "CVE_PRODSERV"
      objTemplateFields.Description = "Identificación"
      objTemplateFields.BaseField = 1
      objTemplateFieldsCollection.Add(objTemplateFields)

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "Nombre"
      objTemplateFields.Description = "Nombre"
      objTemplateFields.BaseField = 2
      objTemplateFieldsCollection.Add(objTemplateFields)

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "ClaveProdServ"
      objTemplateFields.Description = "Clave de Producto"
      objTemplateFields.BaseField = 3
      objTemplateFieldsCollection.Add(objTemplateFields)

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "ValorUnitario"
      objTemplateFields.Description = "Valor Unitario"
      objTemplateFields.BaseField = 4
      objTemplateFieldsCollection.Add(objTemplateFields)

      Return objTemplateFieldsCollection
    Catch ex As Exception
      Throw New Exception(String.Format("Ocurrio un error al obtener los datos del Template. {0}", ex.Message))
    End Try
  End Function

  ''' <summary>
  ''' Two-column definition used for the payment-method lookup.
  ''' </summary>
  Private Function cShowDyalogTemplateFieldsReferencia() As CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection
    Try
      Dim objTemplateFieldsCollection As New CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection
      Dim objTemplateFields As CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "CVE_PRODSERV"
      objTemplateFields.Description = "CVE_PRODSERV"
      objTemplateFields.BaseField = 1
      objTemplateFieldsCollection.Add(objTemplateFields)

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "DESCRIPCION"
      objTemplateFields.Description = "Descripcion"
      objTemplateFields.BaseField = 2
      objTemplateFieldsCollection.Add(objTemplateFields)

      Return objTemplateFieldsCollection
    Catch ex As Exception
      Throw New Exception(String.Format("Ocurrio un error al obtener los datos del Template. {0}", ex.Message))
    End Try
  End Function

  ''' <summary>
  ''' Columns for the branch lookup: name, RFC and two more fields, in BaseField order.
  ''' </summary>
  Private Function cShowDyalogTemplateFieldsClave() As CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection
    Try
      Dim objTemplateFieldsCollection As New CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection
      Dim objTemplateFields As CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "Nombre"
      objTemplateFields.Description = "Nombre"
      objTemplateFields.BaseField = 1
      objTemplateFieldsCollection.Add(objTemplateFields)

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "Rfc"
      objTemplateFields.Description = "R.F.C."
      objTemplateFields.BaseField = 2
      objTemplateFieldsCollection.Add(objTemplateFields)

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "CLAVE_BANCO"
      objTemplateFields.Description = "CLAVE_BANCO"
      objTemplateFields.BaseField = 3
      objTemplateFieldsCollection.Add(objTemplateFields)

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "Nombre_cli"
      objTemplateFields.Description = "Nombre_cli"
      objTemplateFields.BaseField = 4
      objTemplateFieldsCollection.Add(objTemplateFields)

      Return objTemplateFieldsCollection
    Catch ex As Exception
      Throw New Exception(String.Format("Ocurrio un error al obtener los datos del Template. {0}", ex.Message))
    End Try
  End Function

  ''' <summary>
  ''' Used for the currency lookup. Two of the entries share FieldName ClaveCliente with different
  ''' captions, and all three carry BaseField 1.
  ''' </summary>
  Private Function cShowDyalogTemplateFieldsConcepto() As CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection
    Try
      Dim objTemplateFieldsCollection As New CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection
      Dim objTemplateFields As CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "ClaveCliente"
      objTemplateFields.Description = "Clave Cliente"
      objTemplateFields.BaseField = 1
      objTemplateFieldsCollection.Add(objTemplateFields)

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "ClaveCliente"
      objTemplateFields.Description = "Rfc"
      objTemplateFields.BaseField = 1
      objTemplateFieldsCollection.Add(objTemplateFields)

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "Tasa"
      objTemplateFields.Description = "Tasa"
      objTemplateFields.BaseField = 1
      objTemplateFieldsCollection.Add(objTemplateFields)

      Return objTemplateFieldsCollection
    Catch ex As Exception
      Throw New Exception(String.Format("Ocurrio un error al obtener los datos del Template. {0}", ex.Message))
    End Try
  End Function

  ''' <summary>
  ''' Used for the CFDI-use lookup. Both entries carry BaseField 1.
  ''' </summary>
  Private Function cShowDyalogTemplateFieldsConcepto2() As CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection
    Try
      Dim objTemplateFieldsCollection As New CoreFoundation.eBook.BusinessLayer.CLS_Template_Field_Collection
      Dim objTemplateFields As CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "CVE_PRODSERV"
      objTemplateFields.Description = "CVE_PRODSERV"
      objTemplateFields.BaseField = 1
      objTemplateFieldsCollection.Add(objTemplateFields)

      objTemplateFields = New CoreFoundation.eBook.BusinessLayer.CLS_Template_Fields
      objTemplateFields.FieldName = "DESCRIPCION"
      objTemplateFields.Description = "Descripcion"
      objTemplateFields.BaseField = 1
      objTemplateFieldsCollection.Add(objTemplateFields)

      Return objTemplateFieldsCollection
    Catch ex As Exception
      Throw New Exception(String.Format("Ocurrio un error al obtener los datos del Template. {0}", ex.Message))
    End Try
  End Function

#End Region

End Class
