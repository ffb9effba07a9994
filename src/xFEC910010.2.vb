' Edits one DataRow through a dialog of text editors. The caller assigns EditingRow, Load copies
' each column into its editor, and the Accept ribbon item validates the editors, writes their text
' back into that same row and closes with DialogResult.OK. ValidarDatos sits between the two and
' reports a failure only by throwing; the Accept handler turns that into a message box and the
' form stays open. Several editors open a lookup through LORVAVEX.PROCNASA.Funciones.ayudaF4x_ on
' F4, double-click or button click, and copy one column of the chosen record into an editor. While
' the F4-enabled editors hold focus, their focus handlers show a status hint and then clear it.
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

Partial Public Class xFEC910010
   Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm


    ''' <summary>
    ''' Load reads this row and Accept writes to it. Because DataRow is a reference type, the
    ''' caller's own row object is changed in place; the form keeps no copy. The caller must set it
    ''' before the form loads for the editors to be filled.
    ''' </summary>
    Public Property EditingRow() As System.Data.DataRow


   ''' <summary>
   ''' Declared WithEvents so that the Handles clause on btAYUDA_INPA_COD_Click can bind its
   ''' ButtonClick and DoubleClick events. Its lookup result goes into teTEXTO_LEYENDA_FACTURA, not
   ''' into this editor.
   ''' </summary>
   Friend WithEvents btAYUDA_INPA_COD As DevExpress.XtraEditors.ButtonEdit

   ''' <summary>
   ''' Fills the editors from EditingRow once, when the form loads. Any later change to the row is
   ''' not reflected until the form is opened again.
   ''' </summary>
   Private Sub xFEC910010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Try

         ' With no row assigned, the editors keep their designer values. DBNull.ToString returns
         ' an empty string, so a DBNull column shows as a blank editor. For example, a DBNull
         ' NUMERO_REGISTRO shows blank, and on Accept that blank is turned back into DBNull.
         If (EditingRow IsNot Nothing) Then
            Me.teID_CLIENTE.Text = EditingRow("ID_CLIENTE").ToString()
            Me.teSERIE_FACTURA.Text = EditingRow("SERIE_FACTURA").ToString()
            Me.teNUMERO_FACTURA.Text = EditingRow("NUMERO_FACTURA").ToString()
            Me.teSERIE_REGISTRO.Text = EditingRow("SERIE_REGISTRO").ToString()
            Me.teNUMERO_REGISTRO.Text = EditingRow("NUMERO_REGISTRO").ToString()
            Me.teFECHA_FACTURA.Text = EditingRow("FECHA_FACTURA").ToString()
            Me.teHORA_FACTURA.Text = EditingRow("HORA_FACTURA").ToString()
            Me.teDETALLE_CATEGORIA.Text = EditingRow("DETALLE_CATEGORIA").ToString()
            Me.teCOD_TIPO_CAMBIO.Text = EditingRow("COD_TIPO_CAMBIO").ToString()
            Me.teCOD_MONEDA.Text = EditingRow("COD_MONEDA").ToString()
            Me.teFECHA_TIPO_CAMBIO.Text = EditingRow("FECHA_TIPO_CAMBIO").ToString()
            Me.teMARCA_TIPO_CAMBIO.Text = EditingRow("MARCA_TIPO_CAMBIO").ToString()
            Me.teMONTO_TIPO_CAMBIO.Text = EditingRow("MONTO_TIPO_CAMBIO").ToString()
            Me.teMONTO_ORIGINAL.Text = EditingRow("MONTO_ORIGINAL").ToString()
            Me.teEMITIDA_POR.Text = EditingRow("EMITIDA_POR").ToString()
            Me.teNUMERO_CONTROL.Text = EditingRow("NUMERO_CONTROL").ToString()
            Me.teNUMERO_PEDIDO_CLIENTE.Text = EditingRow("NUMERO_PEDIDO_CLIENTE").ToString()
            Me.teCODIGO_CONTRATO_CLIENTE.Text = EditingRow("CODIGO_CONTRATO_CLIENTE").ToString()
            Me.teREFERENCIA.Text = EditingRow("REFERENCIA").ToString()
            Me.teNUMERO_ORDEN_COMPRA.Text = EditingRow("NUMERO_ORDEN_COMPRA").ToString()
            Me.teDOC_A_RELACIONAR.Text = EditingRow("DOC_A_RELACIONAR").ToString()
            Me.teFECHA_DOC_RELACIONADO.Text = EditingRow("FECHA_DOC_RELACIONADO").ToString()
            Me.teCOD_CAT_FACTURA.Text = EditingRow("COD_CAT_FACTURA").ToString()
            Me.teCOD_LEYENDA_FACTURA.Text = EditingRow("COD_LEYENDA_FACTURA").ToString()
            Me.teTEXTO_LEYENDA_FACTURA.Text = EditingRow("TEXTO_LEYENDA_FACTURA").ToString()
            Me.teCHASIS_MOT_PART_ID.Text = EditingRow("CHASIS_MOT_PART_ID").ToString()
            Me.teCODIGO_MARCA.Text = EditingRow("CODIGO_MARCA").ToString()
            Me.teMODELO.Text = EditingRow("MODELO").ToString()
            Me.teCODIGO_COLOR.Text = EditingRow("CODIGO_COLOR").ToString()
            Me.teCILINDRAJE.Text = EditingRow("CILINDRAJE").ToString()
            Me.teTRACCION.Text = EditingRow("TRACCION").ToString()
            Me.teANIO.Text = EditingRow("ANIO").ToString()
            Me.teCOD_AFEC_IGV.Text = EditingRow("COD_AFEC_IGV").ToString()
            Me.teCOD_TRIBUTO_OPE_GRAV.Text = EditingRow("COD_TRIBUTO_OPE_GRAV").ToString()
            Me.teOTR_IMP.Text = EditingRow("OTR_IMP").ToString()
            Me.teCOD_TRIBUTO_IMP.Text = EditingRow("COD_TRIBUTO_IMP").ToString()
            Me.teTOT_IGV.Text = EditingRow("TOT_IGV").ToString()
            Me.teMNT_TOTAL_OPE_GRAV.Text = EditingRow("MNT_TOTAL_OPE_GRAV").ToString()
            Me.teMNT_TOTAL_OPE_EXO.Text = EditingRow("MNT_TOTAL_OPE_EXO").ToString()
            Me.teMNT_TOTAL_OPE_GRAT.Text = EditingRow("MNT_TOTAL_OPE_GRAT").ToString()
            Me.teMNT_TOTAL_OPE_INAFEC.Text = EditingRow("MNT_TOTAL_OPE_INAFEC").ToString()
            Me.teMNT_TOTAL_OPE_EXP.Text = EditingRow("MNT_TOTAL_OPE_EXP").ToString()
            Me.teCOD_TIPO_DOC_COMPLETO.Text = EditingRow("COD_TIPO_DOC_COMPLETO").ToString()
            Me.teNUMERO_DOC_COMPLETO.Text = EditingRow("NUMERO_DOC_COMPLETO").ToString()
            Me.teDIRECCION_PARTIDA.Text = EditingRow("DIRECCION_PARTIDA").ToString()
            Me.teDIRECCION_LLEGADA.Text = EditingRow("DIRECCION_LLEGADA").ToString()
            Me.teNUM_ORDEN_ENTREGA.Text = EditingRow("NUM_ORDEN_ENTREGA").ToString()
            Me.teNUM_GUIA_REMISION_REMIT.Text = EditingRow("NUM_GUIA_REMISION_REMIT").ToString()
            Me.teTIPO_DOC_REFERENCIA_OP.Text = EditingRow("TIPO_DOC_REFERENCIA_OP").ToString()
            Me.teNUM_DOC_REFERENCIA_OP.Text = EditingRow("NUM_DOC_REFERENCIA_OP").ToString()
            Me.teNOMBRE_CLIENTE.Text = EditingRow("NOMBRE_CLIENTE").ToString()
         End If

         ' Runs after the row copy, so it only runs if every column lookup above succeeded.
         Me.FormNameBarStaticItem.Caption = Me.Name

      Catch ex As Exception
         ' A column name missing from the row's table makes the DataRow indexer throw. Filling
         ' stops at that column, and the editors after it keep their designer values.
         MessageBox.Show(ex.Message, SISTR_ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
      End Try
   End Sub
   ''' <summary>
   ''' Accept path: validate, copy every editor back into EditingRow, then close with OK. Nothing is
   ''' written unless ValidarDatos returns, because it throws on any failed rule.
   ''' </summary>
   Private Sub AcceptButtonBarItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AcceptButtonBarItem.ItemClick
      Try
         If ValidarDatos() Then
             ' EditingRow must not be Nothing here, or the first assignment throws and only the
             ' message box appears. No BeginEdit or CancelEdit wraps these writes. If a later
             ' assignment throws, the columns already written keep their new values and the form
             ' stays open.
             EditingRow("ID_CLIENTE") = Me.teID_CLIENTE.Text
             EditingRow("SERIE_FACTURA") = Me.teSERIE_FACTURA.Text
             EditingRow("NUMERO_FACTURA") = Me.teNUMERO_FACTURA.Text
             EditingRow("SERIE_REGISTRO") = Me.teSERIE_REGISTRO.Text
             ' Only NUMERO_REGISTRO, COD_TIPO_CAMBIO, FECHA_TIPO_CAMBIO and MARCA_TIPO_CAMBIO
             ' store DBNull when their editor is blank. Every other column receives the editor
             ' text as is, including an empty string.
             If (Not String.IsNullOrEmpty(Me.teNUMERO_REGISTRO.Text)) Then
                EditingRow("NUMERO_REGISTRO") = Me.teNUMERO_REGISTRO.Text
            Else
                EditingRow("NUMERO_REGISTRO") = DBNull.Value
             End If
             EditingRow("FECHA_FACTURA") = Me.teFECHA_FACTURA.Text
             EditingRow("HORA_FACTURA") = Me.teHORA_FACTURA.Text
             EditingRow("DETALLE_CATEGORIA") = Me.teDETALLE_CATEGORIA.Text
             If (Not String.IsNullOrEmpty(Me.teCOD_TIPO_CAMBIO.Text)) Then
                EditingRow("COD_TIPO_CAMBIO") = Me.teCOD_TIPO_CAMBIO.Text
            Else
                EditingRow("COD_TIPO_CAMBIO") = DBNull.Value
             End If
             EditingRow("COD_MONEDA") = Me.teCOD_MONEDA.Text
             If (Not String.IsNullOrEmpty(Me.teFECHA_TIPO_CAMBIO.Text)) Then
                EditingRow("FECHA_TIPO_CAMBIO") = Me.teFECHA_TIPO_CAMBIO.Text
            Else
                EditingRow("FECHA_TIPO_CAMBIO") = DBNull.Value
             End If
             If (Not String.IsNullOrEmpty(Me.teMARCA_TIPO_CAMBIO.Text)) Then
                ' Removes one trailing percent sign: "12.5%" is stored as "12.5", and "12.5" is
                ' stored unchanged. IIf evaluates both branches, so Substring always runs. It does
                ' not throw, because this branch is reached only with at least one character.
                EditingRow("MARCA_TIPO_CAMBIO") = IIf(Me.teMARCA_TIPO_CAMBIO.Text.EndsWith("%"), Me.teMARCA_TIPO_CAMBIO.Text.Substring(0, Me.teMARCA_TIPO_CAMBIO.Text.Length - 1), Me.teMARCA_TIPO_CAMBIO.Text)
            Else
                EditingRow("MARCA_TIPO_CAMBIO") = DBNull.Value
             End If
             ' If a column's DataType is not String, the DataRow converts the text to that type
             ' and throws when it cannot. One case is an empty string in a numeric column. The
             ' exception reaches the Catch below with the earlier columns already written.
             EditingRow("MONTO_TIPO_CAMBIO") = Me.teMONTO_TIPO_CAMBIO.Text
             EditingRow("MONTO_ORIGINAL") = Me.teMONTO_ORIGINAL.Text
             EditingRow("EMITIDA_POR") = Me.teEMITIDA_POR.Text
             EditingRow("NUMERO_CONTROL") = Me.teNUMERO_CONTROL.Text
             EditingRow("NUMERO_PEDIDO_CLIENTE") = Me.teNUMERO_PEDIDO_CLIENTE.Text
             EditingRow("CODIGO_CONTRATO_CLIENTE") = Me.teCODIGO_CONTRATO_CLIENTE.Text
             EditingRow("REFERENCIA") = Me.teREFERENCIA.Text
             EditingRow("NUMERO_ORDEN_COMPRA") = Me.teNUMERO_ORDEN_COMPRA.Text
             EditingRow("DOC_A_RELACIONAR") = Me.teDOC_A_RELACIONAR.Text
             EditingRow("FECHA_DOC_RELACIONADO") = Me.teFECHA_DOC_RELACIONADO.Text
             EditingRow("COD_CAT_FACTURA") = Me.teCOD_CAT_FACTURA.Text
             EditingRow("COD_LEYENDA_FACTURA") = Me.teCOD_LEYENDA_FACTURA.Text
             EditingRow("TEXTO_LEYENDA_FACTURA") = Me.teTEXTO_LEYENDA_FACTURA.Text
             EditingRow("CHASIS_MOT_PART_ID") = Me.teCHASIS_MOT_PART_ID.Text
             EditingRow("CODIGO_MARCA") = Me.teCODIGO_MARCA.Text
             EditingRow("MODELO") = Me.teMODELO.Text
             EditingRow("CODIGO_COLOR") = Me.teCODIGO_COLOR.Text
             EditingRow("CILINDRAJE") = Me.teCILINDRAJE.Text
             EditingRow("TRACCION") = Me.teTRACCION.Text
             EditingRow("ANIO") = Me.teANIO.Text
             EditingRow("COD_AFEC_IGV") = Me.teCOD_AFEC_IGV.Text
             EditingRow("COD_TRIBUTO_OPE_GRAV") = Me.teCOD_TRIBUTO_OPE_GRAV.Text
             EditingRow("OTR_IMP") = Me.teOTR_IMP.Text
             EditingRow("COD_TRIBUTO_IMP") = Me.teCOD_TRIBUTO_IMP.Text
             EditingRow("TOT_IGV") = Me.teTOT_IGV.Text
             EditingRow("MNT_TOTAL_OPE_GRAV") = Me.teMNT_TOTAL_OPE_GRAV.Text
             EditingRow("MNT_TOTAL_OPE_EXO") = Me.teMNT_TOTAL_OPE_EXO.Text
             EditingRow("MNT_TOTAL_OPE_GRAT") = Me.teMNT_TOTAL_OPE_GRAT.Text
             EditingRow("MNT_TOTAL_OPE_INAFEC") = Me.teMNT_TOTAL_OPE_INAFEC.Text
             EditingRow("MNT_TOTAL_OPE_EXP") = Me.teMNT_TOTAL_OPE_EXP.Text
             EditingRow("COD_TIPO_DOC_COMPLETO") = Me.teCOD_TIPO_DOC_COMPLETO.Text
             EditingRow("NUMERO_DOC_COMPLETO") = Me.teNUMERO_DOC_COMPLETO.Text
             EditingRow("DIRECCION_PARTIDA") = Me.teDIRECCION_PARTIDA.Text
             EditingRow("DIRECCION_LLEGADA") = Me.teDIRECCION_LLEGADA.Text
             EditingRow("NUM_ORDEN_ENTREGA") = Me.teNUM_ORDEN_ENTREGA.Text
             EditingRow("NUM_GUIA_REMISION_REMIT") = Me.teNUM_GUIA_REMISION_REMIT.Text
             EditingRow("TIPO_DOC_REFERENCIA_OP") = Me.teTIPO_DOC_REFERENCIA_OP.Text
             EditingRow("NUM_DOC_REFERENCIA_OP") = Me.teNUM_DOC_REFERENCIA_OP.Text
             EditingRow("NOMBRE_CLIENTE") = Me.teNOMBRE_CLIENTE.Text
            ' The caller reads DialogResult.OK as the signal that EditingRow now holds the edited
            ' values. Closing without reaching this line leaves the default result.
            DialogResult = DialogResult.OK
            Me.Close()
         End If

      Catch ex As Exception
         ' Catches the validation messages from ValidarDatos as well as any failure during the
         ' write-back. In both cases only the message text is shown, and the form remains open for
         ' correction.
         MessageBox.Show(ex.Message, SISTR_ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
      End Try
   End Sub
   ''' <summary>
   ''' Returns True or throws; it never returns False. The checks run in order, and the first
   ''' failure moves focus to its editor and raises an exception whose message names the field.
   ''' </summary>
   Private Function ValidarDatos() As Boolean
      Try
         ' ID_CLIENTE and NUMERO_FACTURA are the only fields that are always required. An empty
         ' string and Nothing both count as blank.
         If String.IsNullOrEmpty(Me.teID_CLIENTE.Text) Then
            Me.teID_CLIENTE.Focus()
            Throw New Exception("El campo ID_CLIENTE no puede ser nulo")
         End If
         If String.IsNullOrEmpty(Me.teNUMERO_FACTURA.Text) Then
            Me.teNUMERO_FACTURA.Focus()
            Throw New Exception("El campo NUMERO_FACTURA no puede ser nulo")
         End If

         ' Ten editors form one group: MNT_TOTAL_OPE_EXP, COD_TIPO_DOC_COMPLETO,
         ' NUMERO_DOC_COMPLETO, DIRECCION_PARTIDA, DIRECCION_LLEGADA, NUM_ORDEN_ENTREGA,
         ' NUM_GUIA_REMISION_REMIT, TIPO_DOC_REFERENCIA_OP, NUM_DOC_REFERENCIA_OP and
         ' NOMBRE_CLIENTE. If the whole group is blank, it passes. If any member is filled, this
         ' check and the three after it require MNT_TOTAL_OPE_EXP, TIPO_DOC_REFERENCIA_OP,
         ' NUM_DOC_REFERENCIA_OP and NOMBRE_CLIENTE. For example, filling only DIRECCION_PARTIDA
         ' fails here first.
         If (String.IsNullOrEmpty(Me.teMNT_TOTAL_OPE_EXP.Text) AndAlso ( _
               (Not String.IsNullOrEmpty(Me.teCOD_TIPO_DOC_COMPLETO.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teNUMERO_DOC_COMPLETO.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teDIRECCION_PARTIDA.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teDIRECCION_LLEGADA.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teNUM_ORDEN_ENTREGA.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teNUM_GUIA_REMISION_REMIT.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teTIPO_DOC_REFERENCIA_OP.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teNUM_DOC_REFERENCIA_OP.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teNOMBRE_CLIENTE.Text)) _
               )) Then
            Me.teMNT_TOTAL_OPE_EXP.Focus()
            Throw New Exception("El campo MNT_TOTAL_OPE_EXP no puede ser nulo")
         End If

         ' Same group rule, now for TIPO_DOC_REFERENCIA_OP. It is reached only once
         ' MNT_TOTAL_OPE_EXP has passed, so a user with several blanks sees them reported one at a
         ' time.
         If (String.IsNullOrEmpty(Me.teTIPO_DOC_REFERENCIA_OP.Text) AndAlso ( _
               (Not String.IsNullOrEmpty(Me.teMNT_TOTAL_OPE_EXP.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teCOD_TIPO_DOC_COMPLETO.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teNUMERO_DOC_COMPLETO.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teDIRECCION_PARTIDA.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teDIRECCION_LLEGADA.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teNUM_ORDEN_ENTREGA.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teNUM_GUIA_REMISION_REMIT.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teNUM_DOC_REFERENCIA_OP.Text)) Or _
               (Not String.IsNullOrEmpty(Me.teNOMBRE_CLIENTE.Text)) _
               )) Then
            Me.teTIPO_DOC_REFERENCIA_OP.Focus()
            Throw New Exception("El campo TIPO_DOC_REFERENCIA_OP no puede ser nulo")
         End If

         ' Same group rule for NUM_DOC_REFERENCIA_OP. The other six group members never become
         ' required on their own; they only trigger these four checks.
         If (String.IsNullOrEmpty(Me.teNUM_DOC_REFERENCIA_OP.Text) AndAlso ( _
                  (Not String.IsNullOrEmpty(Me.teMNT_TOTAL_OPE_EXP.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teCOD_TIPO_DOC_COMPLETO.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teNUMERO_DOC_COMPLETO.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teDIRECCION_PARTIDA.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teDIRECCION_LLEGADA.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teNUM_ORDEN_ENTREGA.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teNUM_GUIA_REMISION_REMIT.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teTIPO_DOC_REFERENCIA_OP.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teNOMBRE_CLIENTE.Text)) _
                  )) Then
            Me.teNUM_DOC_REFERENCIA_OP.Focus()
            Throw New Exception("El campo NUM_DOC_REFERENCIA_OP no puede ser nulo")
         End If

         ' Last group check, for NOMBRE_CLIENTE. If all four checks pass, either the group is
         ' entirely blank or all four required members are filled.
         If (String.IsNullOrEmpty(Me.teNOMBRE_CLIENTE.Text) AndAlso ( _
                  (Not String.IsNullOrEmpty(Me.teMNT_TOTAL_OPE_EXP.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teCOD_TIPO_DOC_COMPLETO.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teNUMERO_DOC_COMPLETO.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teDIRECCION_PARTIDA.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teDIRECCION_LLEGADA.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teNUM_ORDEN_ENTREGA.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teNUM_GUIA_REMISION_REMIT.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teTIPO_DOC_REFERENCIA_OP.Text)) Or _
                  (Not String.IsNullOrEmpty(Me.teNUM_DOC_REFERENCIA_OP.Text)) _
                  )) Then
            Me.teNOMBRE_CLIENTE.Focus()
            Throw New Exception("El campo NOMBRE_CLIENTE no puede ser nulo")
         End If


         ' Reached only when every check above has passed.
         Return True

      Catch ex As Exception
         ' Rethrows a new exception that carries only the message. The Accept handler shows that
         ' message, and the original stack trace is not kept.
         Throw New Exception(ex.Message)
      End Try
   End Function
   ''' <summary>
   ''' Opens the lookup over the header table of the book named by cceIncoterm. The selected
   ''' record's AYUDA_COD_UBIGEO value replaces teDETALLE_CATEGORIA's text.
   ''' </summary>
   Private Sub F4_Detalle_Categoria_Help()
      Dim retval As Object = _
                 LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New CLS_BookDataset(New cceIncoterm().m_BookName).HeaderTable _
                                                         , String.Empty, "DETALLE_CATEGORIA", "AYUDA_COD_UBIGEO", "DESCRIPCION", String.Empty, String.Empty _
                                                         , String.Empty, String.Empty, String.Empty, String.Empty)

      ' A Nothing result leaves the editor text unchanged.
      If (retval Is Nothing) Then Exit Sub
      Me.teDETALLE_CATEGORIA.Text = retval("AYUDA_COD_UBIGEO")
   End Sub
   ''' <summary>
   ''' Shows the F4 hint while this editor has focus. LostFocus clears it, so the hint does not
   ''' linger on other fields.
   ''' </summary>
   Private Sub teDETALLE_CATEGORIA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles teDETALLE_CATEGORIA.GotFocus
      SetProgramMessage(KS_ASISTENCIA_DISPONIBLE_F4)
   End Sub
   Private Sub teDETALLE_CATEGORIA_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles teDETALLE_CATEGORIA.LostFocus
      SetProgramMessage(String.Empty)
   End Sub
   Private Sub teDETALLE_CATEGORIA_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles teDETALLE_CATEGORIA.KeyDown
      ' KeyData includes modifier keys, so only a bare F4 opens the lookup. Shift+F4 or Ctrl+F4 do
      ' not match.
      If e.KeyData = Keys.F4 Then F4_Detalle_Categoria_Help()
   End Sub
   ''' <summary>
   ''' Double-clicking gives the same lookup as F4.
   ''' </summary>
   Private Sub teDETALLE_CATEGORIA_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles teDETALLE_CATEGORIA.DoubleClick
      F4_Detalle_Categoria_Help()
   End Sub
   ''' <summary>
   ''' Opens the lookup over the ccePais book's header table. The selected record's CODIGO_PAIS
   ''' value replaces teNUM_DOC_REFERENCIA_OP's text, and a Nothing result leaves it as it was.
   ''' </summary>
   Private Sub F4_Num_Doc_Referencia_Op_Help()
      Dim retval As Object = _
                 LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New CLS_BookDataset(New DefaultBooks.BookDeAyudas.ccePais().m_BookName).HeaderTable _
                                                         , String.Empty, "NUM_DOC_REFERENCIA_OP", "CODIGO_PAIS", "DESCRIPCION", String.Empty, String.Empty _
                                                         , String.Empty, String.Empty, String.Empty, String.Empty)

      If (retval Is Nothing) Then Exit Sub
      Me.teNUM_DOC_REFERENCIA_OP.Text = retval("CODIGO_PAIS")
   End Sub
   ''' <summary>
   ''' Status hint for the F4 lookup, shown while focused and cleared on LostFocus, as for
   ''' teDETALLE_CATEGORIA.
   ''' </summary>
   Private Sub teNUM_DOC_REFERENCIA_OP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles teNUM_DOC_REFERENCIA_OP.GotFocus
      SetProgramMessage(KS_ASISTENCIA_DISPONIBLE_F4)
   End Sub
   Private Sub teNUM_DOC_REFERENCIA_OP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles teNUM_DOC_REFERENCIA_OP.LostFocus
      SetProgramMessage(String.Empty)
   End Sub
   Private Sub teNUM_DOC_REFERENCIA_OP_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles teNUM_DOC_REFERENCIA_OP.KeyDown
      ' Only an unmodified F4 triggers the lookup here as well.
      If e.KeyData = Keys.F4 Then F4_Num_Doc_Referencia_Op_Help()
   End Sub
   Private Sub teNUM_DOC_REFERENCIA_OP_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles teNUM_DOC_REFERENCIA_OP.DoubleClick
      F4_Num_Doc_Referencia_Op_Help()
   End Sub
   Private Sub btAYUDA_COD_MONEDA_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

   End Sub
   Private Sub btAYUDA_COD_TIPO_CAMBIO_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

   End Sub
   ''' <summary>
   ''' Runs the same ccePais lookup as F4_Num_Doc_Referencia_Op_Help. The chosen CODIGO_PAIS is
   ''' written into teFECHA_DOC_RELACIONADO; no selection leaves it unchanged.
   ''' </summary>
   Private Sub teFECHA_DOC_RELACIONADO_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles teFECHA_DOC_RELACIONADO.DoubleClick
      Dim retval As Object = _
         LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New CLS_BookDataset(New DefaultBooks.BookDeAyudas.ccePais().m_BookName).HeaderTable _
                                                , String.Empty, "NUM_DOC_REFERENCIA_OP", "CODIGO_PAIS", "DESCRIPCION", String.Empty, String.Empty _
                                                , String.Empty, String.Empty, String.Empty, String.Empty)

      If (retval Is Nothing) Then Exit Sub
      Me.teFECHA_DOC_RELACIONADO.Text = retval("CODIGO_PAIS")

   End Sub
   Private Sub teFECHA_DOC_RELACIONADO_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles teFECHA_DOC_RELACIONADO.ButtonClick

   End Sub

   ''' <summary>
   ''' One handler serves both the button click and the double-click of btAYUDA_INPA_COD. The
   ''' ccePais lookup result goes into teTEXTO_LEYENDA_FACTURA, and no selection changes nothing.
   ''' </summary>
   Private Sub btAYUDA_INPA_COD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAYUDA_INPA_COD.ButtonClick, btAYUDA_INPA_COD.DoubleClick
      Dim retval As Object = _
         LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New CLS_BookDataset(New DefaultBooks.BookDeAyudas.ccePais().m_BookName).HeaderTable _
                                                , String.Empty, "NUM_DOC_REFERENCIA_OP", "CODIGO_PAIS", "DESCRIPCION", String.Empty, String.Empty _
                                                , String.Empty, String.Empty, String.Empty, String.Empty)

      If (retval Is Nothing) Then Exit Sub
      Me.teTEXTO_LEYENDA_FACTURA.Text = retval("CODIGO_PAIS")
   End Sub
   Private Sub teTEXTO_LEYENDA_FACTURA_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles teTEXTO_LEYENDA_FACTURA.ButtonClick

   End Sub

   ''' <summary>
   ''' Double-click runs the ccePais lookup and writes the chosen CODIGO_PAIS into
   ''' teCOD_TRIBUTO_IMP. This field has no F4 key handler.
   ''' </summary>
   Private Sub teCOD_TRIBUTO_IMP_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles teCOD_TRIBUTO_IMP.DoubleClick
      Dim retval As Object = _
         LORVAVEX.PROCNASA.Funciones.ayudaF4x_(New CLS_BookDataset(New DefaultBooks.BookDeAyudas.ccePais().m_BookName).HeaderTable _
                                                , String.Empty, "NUM_DOC_REFERENCIA_OP", "CODIGO_PAIS", "DESCRIPCION", String.Empty, String.Empty _
                                                , String.Empty, String.Empty, String.Empty, String.Empty)

      If (retval Is Nothing) Then Exit Sub
      Me.teCOD_TRIBUTO_IMP.Text = retval("CODIGO_PAIS")
   End Sub
   Private Sub teCOD_TRIBUTO_IMP_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles teCOD_TRIBUTO_IMP.ButtonClick

   End Sub
End Class
