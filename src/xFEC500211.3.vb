' Totals the invoice lines shown in the grid into subtotal, IVA, ISH and grand-total boxes, lets
' the user pick a customer from a lookup to fill the receptor fields, merges all lines into one,
' and writes the header back to the book document. The activation handler and Recalcula compute
' the totals from the grid's DataTable and the iva and ieps percentage fields. The text-change
' handlers then re-add the totals from the boxes' own text. Saving copies the form fields into the
' document's first header row. When olhtoqi.FacturaMasDeUnaRazonSocial is set, it also repeats the
' receptor data on the matching operation in two further databases. The customer lookup fills
' nombreComercialOtraRazonSocial, which the save step writes to the header.
Imports DataControlsLayer = LORVAVEX.PROCNASA.PresentationLayer.DataControls
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.IntegracionObjects.Data
Imports LORVAVEX.PROCNASA
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.eFacturasConfiguration
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Services
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Bases
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

Partial Public Class xFEC500211
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm
#Region "Declaraciones"
    ''' <summary>
    ''' Its dtEnc row 0 holds the invoice header, and Save is called after changes to both the
    ''' header row and the grid's line table.
    ''' </summary>
    Dim olgc_Book_Document As CoreFoundation.eBook.BusinessLayer.CLS_Book_Document
    ''' <summary>
    ''' Source table handed to the F4 customer lookup.
    ''' </summary>
    Dim dt_Series As DataTable
    ''' <summary>
    ''' FacturaMasDeUnaRazonSocial on this object decides whether CxGrabar_Click also updates the
    ''' operations in the other-company databases.
    ''' </summary>
    Dim olhtoqi As EntityObjects.CLS_HamptonOnQInfo
    ''' <summary>
    ''' Held as a percentage, not a fraction: every use divides it by 100, so 16 means sixteen
    ''' percent.
    ''' </summary>
    Dim iva As Double
    ''' <summary>
    ''' Same percentage convention as iva, applied only to the sum of line amounts whose ISH flag is
    ''' 1.
    ''' </summary>
    Dim ieps As Double
    Dim olgcb As New BusinessLayer.CLS_GeneralConfigBAL
    ''' <summary>
    ''' Reloaded from olgcb on every recalculation; its ImportProcessPrefacturas value decides
    ''' whether the IVA box is rewritten.
    ''' </summary>
    Dim olgci As CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
    ''' <summary>
    ''' Subtracted from the invoice total in each of the three total formulas.
    ''' </summary>
    Dim sngSuma As Double
    ''' <summary>
    ''' Set by F4 from the chosen customer row, or to empty when that row has none, and written to
    ''' the header by CxGrabar_Click.
    ''' </summary>
    Dim nombreComercialOtraRazonSocial As String

#End Region
#Region "Eventos"

    Private Sub ColumnHeader2_TextChanged(e As Object, g As CellValueChangedEventArgs) Handles Me.Activated

        ' The grid is bound to the document's lines once the activation has loaded them; before that there is nothing to total.
        Dim dt As DataTable = CCedfec500221_04.DataSource
        If dt Is Nothing Then Return
        Dim row As DataRow
        Dim sngTI As Double = 0

        Dim dSubtotalSoloIVAIEPS As Double = 0

        Dim dIvaCalculadoSobreSubtotal As Double = 0
        Dim dIeps As Double = 0
        For Each row In dt.Rows
            ' The line amount is always rebuilt from quantity times unit price, so edits to CANT
            ' or IMPO_UNITARIO reach the totals here; a DBNull in either makes CDbl throw.
            ' Recalcula does not rebuild it.
            row(gcIMPO_REN) = CDbl(row(gcCANT)) * CDbl(row(gcIMPO_UNITARIO))
            'calcula subtotal
            dSubtotalSoloIVAIEPS = row(gcIMPO_REN)
            ' IVA is rounded to 2 decimals per line before summing: 33.33 at 16 percent adds 5.33,
            ' not 5.3328, so two such lines give 10.66 here but 10.67 in Recalcula.
            sngTI += dSubtotalSoloIVAIEPS
            'calcula iva
            dIvaCalculadoSobreSubtotal += Math.Round(dSubtotalSoloIVAIEPS * (iva / 100), 2)

        Next
        For Each row In dt.Rows
            ' A DBNull flag counts as 0, so only lines explicitly flagged 1 enter the ISH base.
            If CInt(IIf(Not IsDBNull(row(gcISH)), row(gcISH), 0)) = 1 Then
                Dim todo As Double = row(gcIMPO_REN)
                dIeps += todo
            End If

        Next
        CsubTotal.Text = sngTI

        ' The configuration is read again on every activation, so a changed import mode takes
        ' effect without reopening the form.
        olgci = CType(olgcb, CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion

        If olgci IsNot Nothing Then
            ' Only modes 2 and 3 write the IVA box. In any other mode, or when no configuration
            ' loads, CTotalImporte keeps its previous text, and that value still enters the total
            ' below.
            If olgci.ImportProcessPrefacturas = 2 Then
                CTotalImporte.Text = Math.Round(dIvaCalculadoSobreSubtotal, 2)
            End If

            If olgci.ImportProcessPrefacturas = 3 Then
                CTotalImporte.Text = Math.Round(dIvaCalculadoSobreSubtotal, 2)
            End If
        End If

        ' The ISH amount is not rounded: a base of 33.33 at 3 percent shows 0.9999.
        CtotalISH.Text = dIeps * (ieps / 100)

        ' The total is rebuilt from the boxes' text rather than the local sums, so each box must
        ' hold a number; an empty one makes CDbl throw.
        CtotalFac.Text = CDbl(CsubTotal.Text) + CDbl(CTotalImporte.Text) + CDbl(CtotalISH.Text) - sngSuma 'descuento para total factura
        ' Freight is added after the discount, and only this final sum is rounded; CtotalFac
        ' itself is not.
        CTotalDespuesIEPS.Text = Math.Round(CDbl(CtotalFac.Text) + CDbl(CTotalFlete.Text), 2)

    End Sub

    Private Sub ExButton1_Click(e As Object, g As EventArgs)

        Dim vtanta As New xFEC500212
        ' The line editor receives the grid's DataTable as its data.
        vtanta.datatable = CCedfec500221_04.DataSource

        ' With a parent, the window opens non-modally and Show returns at once, so Recalcula runs
        ' right away; without one, ShowDialog blocks and Recalcula runs after the dialog closes.
        If Me.Parent IsNot Nothing Then
            vtanta.MdiParent = Me.Parent
            vtanta.Show()
        Else
            vtanta.ShowDialog()
        End If

        Recalcula()
    End Sub


    ''' <summary>
    ''' Re-adds the totals from the boxes without rounding; freight comes from EditValue, where
    ''' Nothing converts to 0.
    ''' </summary>
    Private Sub Totales_TextChanged(e As Object, g As EventArgs)
        CtotalFac.Text = CDbl(CsubTotal.Text) + CDbl(CTotalImporte.Text) + CDbl(CtotalISH.Text) - sngSuma
        CTotalDespuesIEPS.Text = CDbl(CtotalFac.Text) + CDbl(CTotalFlete.EditValue)
    End Sub

    Private Sub CTotalFlete_EditValueChanged(e As Object, g As EventArgs)
        ' Only the after-freight figure changes, and CtotalFac is taken as already current.
        CTotalDespuesIEPS.Text = CDbl(CtotalFac.Text) + CDbl(CTotalFlete.EditValue)
    End Sub

    ''' <summary>
    ''' Replaces every line with one line carrying their summed amount. For example, amounts 100, 50
    ''' and 25.50 become a single line with quantity 1 and unit price 175.50.
    ''' </summary>
    Private Sub SimpleButton5_Click(e As Object, g As EventArgs)

        If MessageBox.Show("¿Desea mantener solo una partida?", "Unificar partidas", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim dt As DataTable = CCedfec500221_04.DataSource

            Dim sngTotalCantidad As Double
            ' se calculan totales
            For Each row As DataRow In dt.Rows
                ' Sums the stored line amounts as they are, without recomputing quantity times
                ' price.
                Dim douCantidad As Double = row(gcIMPO_REN)
                sngTotalCantidad += douCantidad
            Next

            'se borran las filas
            For Each myparitdad As DataRow In dt.Rows
                myparitdad.Delete()
            Next

            ' The deletions are saved before the replacement row exists, so they reach the store
            ' in a separate save from the insert.
            olgc_Book_Document.Save()

            'SE AGREGA UNA FILA.
            Dim nuevaFila = dt.NewRow()

            nuevaFila(gcCANT) = 1
            nuevaFila(gcIMPO_UNITARIO) = sngTotalCantidad
            nuevaFila(gcCONCEPTO) = "CONCEPTO UNIFICADO A PARTIR DE NOTAS DE VENTA"
            ' With ISH 0, the merged line drops out of the ISH base on the next recalculation,
            ' even if some original lines were flagged.
            nuevaFila(gcISH) = 0
            nuevaFila(gcClaveProdServSAT) = String.Empty
            nuevaFila(gcIMPO_REN) = sngTotalCantidad

            dt.Rows.Add(nuevaFila)

            olgc_Book_Document.Save()
        End If
    End Sub

    ''' <summary>
    ''' Copies the form into header row 0 and saves, then optionally mirrors the receptor data in
    ''' other databases. Any exception ends in the message box below and is not rethrown.
    ''' </summary>
    Private Sub CxGrabar_Click()
        Try

            ' Assumes the header table already has a row; only row 0 is written.
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_Rfc_CxC) = CxRFC_R.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_NombreComercial) = CxNomCom.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_RazonSocial) = CxRazonSocial.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_NumCtaPago) = CxNumCtaPago.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_Calle) = CxCalle.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_Colonia) = CxColonia.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_noExterior) = CxNoExterior.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_noInterior) = CxNoInterior.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(fclMunicipio) = CxMunicipio.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(fclEstado) = CxEstado.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(fclPais) = CxPais.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(fclCodigoPostal) = CxCodigoPostal.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_Observaciones1) = CxObservaciones1.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_Observaciones2) = CxObservaciones2.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_Observaciones3) = CxObservaciones3.Text
            ' EditValue must not be Nothing here, or ToString throws and nothing is saved.
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_Observaciones4) = CvObservaciones4.EditValue.ToString
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_Observaciones5) = CvObservaciones5.EditValue.ToString
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_ImporteISH) = CtotalISH.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_SubTotal) = CsubTotal.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_ImporteIVA) = CTotalImporte.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_Total) = CtotalFac.Text
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_Email) = CeMail.Text
            ' Empty freight or after-freight text is stored as 0; non-empty text is stored as
            ' typed.
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_ExtraNumerico1) = IIf(String.IsNullOrEmpty(CTotalFlete.Text), 0, CTotalFlete.Text)
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_ExtraNumerico2) = IIf(String.IsNullOrEmpty(CTotalDespuesIEPS.Text), 0, CTotalDespuesIEPS.Text)
            olgc_Book_Document.dtEnc.Rows(0).Item(NameOf(CLS_OperacionFacturakInfo.ctlFac_ExtraNumerico3)) = IIf(String.IsNullOrEmpty(CExtraNumerico3.Text), 0, CExtraNumerico3.Text)
            olgc_Book_Document.dtEnc.Rows(0).Item(ctlFac_MedotoPago) = CmetodoPago.Text
            ' Stamps the saving user and the current time on every save, overwriting earlier
            ' values.
            olgc_Book_Document.dtEnc.Rows(0).Item(NameOf(CLS_OperacionInfo.UserGrabador)) = PROCNASA.[GLOBAL].CONFIG.Username
            olgc_Book_Document.dtEnc.Rows(0).Item(NameOf(CLS_OperacionInfo.Fecha_Grabo)) = Now
            olgc_Book_Document.dtEnc.Rows(0).Item(NameOf(CLS_OperacionInfo.NombreComercialOtraRazonSocial)) = nombreComercialOtraRazonSocial
            ' The local header is saved before the other databases are touched. If they fail
            ' afterwards, this save remains, and only the message reports the error.
            olgc_Book_Document.Save()

            If olhtoqi.FacturaMasDeUnaRazonSocial Then

                Dim olbc As New CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_DatabaseConnection
                ' Looks up connection entries for the eFacturas program's other-company section.
                ' The first and second entries serve as receptor 1 and receptor 2.
                Dim olci As List(Of CLS_DatabaseConnectionInfo) = olbc.FindBy(New CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo With {
                                                                              .ProgramName = PROCNASA.Constants.ProgramNames.eFacturas,
                                                                              .ProgramSectionName = PROCNASA.Constants.ConnectionStringSections.OtraRazonSocial_Xmls_Facturas
                                                                              })

                ' Only emptiness is checked. With a single entry, Item(1) below throws after
                ' receptor 1 is already saved, and the Catch shows the error.
                If olci IsNot Nothing AndAlso olci.Count > 0 Then


                    'RECEPTOR 1
                    Dim o_series As CLS_SerieInfo = New CLS_SerieBAL With {.ConnectionString = olbc.GetConnectionString(olci.Item(0))}.GetSeriesBySerie(OperationInfo.FolioSerie)

                    Dim ob_a As New CLS_OperacionBAL With {.ConnectionString = olbc.GetConnectionString(olci.Item(0))}
                    ' The operation is located by the current operation's series and control
                    ' number. If none is found, or its Id is 0, that database is skipped without
                    ' notice.
                    Dim oiOperacion_A As CLS_OperacionInfo = ob_a.GetOperacionByNumeroControl(o_series, OperationInfo)

                    If oiOperacion_A IsNot Nothing AndAlso oiOperacion_A.Id > 0 Then
                        ' The invoice date is reset to the moment of saving each time.
                        oiOperacion_A.InvoiceDate = Now
                        oiOperacion_A.Receptor.Rfc = CxRFC_R.Text
                        oiOperacion_A.Receptor.NombreComercial = CxNomCom.Text
                        oiOperacion_A.Receptor.RazonSocial = CxRazonSocial.Text
                        oiOperacion_A.NumCtaPago = CxNumCtaPago.Text
                        oiOperacion_A.Receptor.DomicilioFical.Calle = CxCalle.Text
                        oiOperacion_A.Receptor.DomicilioFical.Colonia = CxColonia.Text
                        oiOperacion_A.Receptor.DomicilioFical.noExterior = CxNoExterior.Text
                        oiOperacion_A.Receptor.DomicilioFical.noInterior = CxNoInterior.Text
                        oiOperacion_A.Receptor.DomicilioFical.Municipio = CxMunicipio.Text
                        oiOperacion_A.Receptor.DomicilioFical.Estado = CxEstado.Text
                        oiOperacion_A.Receptor.DomicilioFical.Pais = CxPais.Text
                        oiOperacion_A.Receptor.DomicilioFical.CodigoPostal = CxCodigoPostal.Text
                        oiOperacion_A.Observaciones1 = CxObservaciones1.Text
                        oiOperacion_A.Observaciones2 = CxObservaciones2.Text
                        oiOperacion_A.Observaciones3 = CxObservaciones3.Text
                        oiOperacion_A.Observaciones4 = CvObservaciones4.EditValue.ToString
                        oiOperacion_A.Observaciones5 = CvObservaciones5.EditValue.ToString
                        oiOperacion_A.ISHImporte = CtotalISH.Text
                        oiOperacion_A.Receptor.Email = CeMail.Text
                        oiOperacion_A.ExtraNumerico1 = IIf(String.IsNullOrEmpty(CTotalFlete.Text), 0, CTotalFlete.Text)
                        oiOperacion_A.ExtraNumerico2 = IIf(String.IsNullOrEmpty(CTotalDespuesIEPS.Text), 0, CTotalDespuesIEPS.Text)
                        oiOperacion_A.MetodoPago = CmetodoPago.Text
                        ob_a.Save(o_series, oiOperacion_A)
                    End If

                    'RECEPTOR 2
                    o_series = New CLS_SerieBAL With {.ConnectionString = olbc.GetConnectionString(olci.Item(1))}.GetSeriesBySerie(OperationInfo.FolioSerie)
                    ' The second entry gets the same series lookup, search and field copy.
                    ob_a = New CLS_OperacionBAL With {.ConnectionString = olbc.GetConnectionString(olci.Item(1))}
                    Dim oiOperacion_B As CLS_OperacionInfo = ob_a.GetOperacionByNumeroControl(o_series, OperationInfo)

                    If oiOperacion_B IsNot Nothing AndAlso oiOperacion_B.Id > 0 Then
                        oiOperacion_B.InvoiceDate = Now
                        With oiOperacion_B
                            .Receptor.Rfc = CxRFC_R.Text
                            .Receptor.NombreComercial = CxNomCom.Text
                            .Receptor.RazonSocial = CxRazonSocial.Text
                            .NumCtaPago = CxNumCtaPago.Text
                            .Receptor.DomicilioFical.Calle = CxCalle.Text
                            .Receptor.DomicilioFical.Colonia = CxColonia.Text
                            .Receptor.DomicilioFical.noExterior = CxNoExterior.Text
                            .Receptor.DomicilioFical.noInterior = CxNoInterior.Text
                            .Receptor.DomicilioFical.Municipio = CxMunicipio.Text
                            .Receptor.DomicilioFical.Estado = CxEstado.Text
                            .Receptor.DomicilioFical.Pais = CxPais.Text
                            .Receptor.DomicilioFical.CodigoPostal = CxCodigoPostal.Text
                            .Observaciones1 = CxObservaciones1.Text
                            .Observaciones2 = CxObservaciones2.Text
                            .Observaciones3 = CxObservaciones3.Text
                            .Observaciones4 = CvObservaciones4.EditValue.ToString
                            .Observaciones5 = CvObservaciones5.EditValue.ToString
                            .Receptor.Email = CeMail.Text
                            .ExtraNumerico1 = IIf(String.IsNullOrEmpty(CTotalFlete.Text), 0, CTotalFlete.Text)
                            .ExtraNumerico2 = IIf(String.IsNullOrEmpty(CTotalDespuesIEPS.Text), 0, CTotalDespuesIEPS.Text)
                            .MetodoPago = CmetodoPago.Text
                        End With
                        ob_a.Save(o_series, oiOperacion_B)
                    End If
                Else
                    ' Reached only when no connection entries exist; the Catch turns it into the
                    ' message box after the local save has already happened.
                    Throw New Exception(
                        "Error al leer los detalles del Comprobante Digital. " & Environment.NewLine &
                        "No fué posible leer la configuración de la base de datos para manipular los Comprobantes Digitales en otra razón social.")
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al grabar encabezado de la operación:{0}", ex.Message))
        End Try

    End Sub


    Private Sub F4()
        Try
            Dim orwRow As DataRow

            ' Opens the customer lookup over dt_Series with the given column captions and returns
            ' the chosen row.
            orwRow = PROCNASA.Funciones.ayudaF4x__CxC(dt_Series,
                                         String.Empty,
                                         "NumCte",
                                         False,
                                         "Ventas al público en general con RFC",
                                         "RFC",
                                         ctlFac_Rfc_CxC,
                                         "Nombre",
                                         ctlFac_RazonSocial,
                                         "Nombre comercial",
                                         ctlFac_NombreComercial,
                                         "Dirección",
                                         ctlFac_Calle,
                                         ctlFac_Calle,
                                         ctlFac_Colonia,
                                         ctlFac_Colonia
                                         )
            ' Nothing means the lookup was dismissed, and the form is left unchanged.
            If IsNothing(orwRow) = False Then

                CxRFC_R.Text = orwRow.Item(ctlFac_Rfc_CxC).ToString.Trim
                CxRazonSocial.Text = orwRow.Item(ctlFac_RazonSocial).ToString.Trim
                CxNomCom.Text = orwRow.Item(ctlFac_NombreComercial).ToString.Trim
                CxCalle.Text = orwRow.Item(ctlFac_Calle).ToString.Trim
                CxColonia.Text = orwRow.Item(ctlFac_Colonia).ToString.Trim
                CxNoExterior.Text = orwRow.Item(ctlFac_noExterior).ToString.Trim
                CxNoInterior.Text = orwRow.Item(ctlFac_noInterior).ToString.Trim
                CxMunicipio.Text = orwRow.Item(fclMunicipio).ToString.Trim
                CxEstado.Text = orwRow.Item(fclEstado).ToString.Trim
                CxPais.Text = orwRow.Item(fclPais).ToString.Trim
                CxCodigoPostal.Text = orwRow.Item(fclCodigoPostal).ToString.Trim
                CxUsuario.Text = orwRow.Item(ctlFac_Usuario).ToString.Trim
                ' The payment method falls back in order: the row's Observaciones2, then the
                ' current box text, then PUE.
                CmetodoPago.Text = IIf(String.IsNullOrEmpty(orwRow.Item(ctlFac_Observaciones2).ToString.Trim), IIf(CmetodoPago.Text.Trim = String.Empty, OPERACIONES_MEtODOS_PAGO.PUE, CmetodoPago.Text.Trim), orwRow.Item(ctlFac_Observaciones2).ToString.Trim)
                ' Same fallback for the account number: the row's Observaciones1, then the current
                ' text, then NAtXX.
                CxNumCtaPago.Text = IIf(String.IsNullOrEmpty(orwRow.Item(ctlFac_Observaciones1).ToString.Trim), IIf(CxNumCtaPago.Text.Trim = String.Empty, OPERACIONES_NumCTAPago.NAtXX, CxNumCtaPago.Text.Trim), orwRow.Item(ctlFac_Observaciones1).ToString.Trim)
                ' The email keeps the current text when the row has none.
                CeMail.Text = IIf(String.IsNullOrEmpty(orwRow.Item(ctlFac_Email).ToString.Trim), IIf(CeMail.Text.Trim = String.Empty, String.Empty, CeMail.Text.Trim), orwRow.Item(ctlFac_Email).ToString.Trim)
                ' Stored in a field rather than a box, so the value reaches the header only when
                ' CxGrabar_Click runs.
                nombreComercialOtraRazonSocial = IIf(String.IsNullOrEmpty(orwRow.Item(NameOf(CLS_OperacionInfo.NombreComercialOtraRazonSocial)).ToString.Trim), String.Empty, orwRow.Item(NameOf(CLS_OperacionInfo.NombreComercialOtraRazonSocial)).ToString.Trim)

            End If
        Catch ex As Exception
            MessageBox.Show("Error al intentar recuperar los datos del cliente. " & ex.Message, "Guardar encabezado de operación")
            Exit Sub
        End Try

    End Sub


    Private Sub CxUsuario_EditValueChanged(e As Object, g As EventArgs)
        ' Re-runs the lookup whenever the user value changes.
        F4()

    End Sub

    Private Sub xFEC500211_KeyDown_1(e As Object, g As KeyEventArgs)
        ' Pressing F4 opens the customer lookup.
        If g.KeyCode = Keys.F4 Then
            F4()
        End If
    End Sub
#End Region
#Region "Metodos"
    ''' <summary>
    ''' Recomputes the totals from the stored line amounts. Unlike the activation handler, it
    ''' expects a table to be bound, does not rebuild amounts from quantity and price, and does not
    ''' rewrite the ISH box.
    ''' </summary>
    Public Sub Recalcula()

        Dim dt As DataTable
        Dim row As DataRow

        dt = CCedfec500221_04.DataSource

        Dim sngTI As Double = 0

        Dim dSubtotalSoloIVAIEPS As Double = 0

        Dim dIvaCalculadoSobreSubtotal As Double = 0
        Dim dIeps As Double = 0
        For Each row In dt.Rows
            'calcula subtotal
            dSubtotalSoloIVAIEPS = row(gcIMPO_REN)
            ' IVA is rounded per line to 4 decimals: 33.33 at 16 percent adds 5.3328, so two such
            ' lines sum to 10.6656 before the final rounding.
            sngTI += dSubtotalSoloIVAIEPS
            'calcula iva
            dIvaCalculadoSobreSubtotal += Math.Round(dSubtotalSoloIVAIEPS * (iva / 100), 4)
        Next
        For Each row In dt.Rows
            If CInt(IIf(Not IsDBNull(row(gcISH)), row(gcISH), 0)) = 1 Then
                Dim todo As Double = row(gcIMPO_REN)
                dIeps += todo
            End If

        Next
        CsubTotal.Text = sngTI

        olgci = CType(olgcb, CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion

        If olgci IsNot Nothing Then
            If olgci.ImportProcessPrefacturas = 2 Then
                Dim todo As Double = 10000 * (sngTI * (iva / 100)) / 10000
                ' The 4-decimal sum is rounded to 2 only here, so 10.6656 shows as 10.67; modes
                ' other than 2 and 3 leave the box as it was.
                CTotalImporte.Text = Math.Round(dIvaCalculadoSobreSubtotal, 2)
            End If

            If olgci.ImportProcessPrefacturas = 3 Then
                Dim todo As Double = 10000 * (sngTI * (iva / 100)) / 10000
                CTotalImporte.Text = Math.Round(dIvaCalculadoSobreSubtotal, 2)
            End If
        End If


        ' CtotalISH is read as it stands, so it must still hold a number from an earlier
        ' calculation.
        CtotalFac.Text = CDbl(CsubTotal.Text) + CDbl(CTotalImporte.Text) + CDbl(CtotalISH.Text) - sngSuma 'descuento para total factura
        ' Unlike the activation handler, CExtraNumerico3 is added to the after-freight total as
        ' well, so that box must also hold a number.
        CTotalDespuesIEPS.Text = Math.Round(CDbl(CtotalFac.Text) + CDbl(CTotalFlete.Text) + CDbl(CExtraNumerico3.Text), 2)
    End Sub
#End Region
End Class
