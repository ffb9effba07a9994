' Builds a list of related invoices for a document in a series, then either creates a new
' operation from those invoices or updates an existing one, saves each relation, and stores their
' UUIDs on the operation. Load reads SerieInfo and OperationId, so callers set both before showing
' the form. Load uses the series' operation type to choose which relation types are offered, and
' reloads saved relations when editing. The add and remove handlers keep
' lstDocumentosRelacionados, the grid bound through InitData, and the running TotalImporte label
' in step. While in the list, amounts are held divided by Paridad, and they are multiplied back
' just before each relation is saved.
Imports System.IO
Imports DevExpress.XtraBars
Imports CFDLib
Imports MinetraCore.Common.Utils
Imports DevExpress.XtraEditors
Imports eFacturasCore.BusinessLayer
Imports eFacturasCore.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Types
Imports LORVAVEX.MINETRA.Names
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class xFEC590010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Sub New()
        MyBase.New

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
    ''' <summary>
    ''' Series of the document being built. Load dereferences it without a check, its OperationType
    ''' picks the relation types, and its Serie text goes to LabelControl6, which the save handler
    ''' later uses to look the series up again.
    ''' </summary>
    Public Property SerieInfo As CLS_SerieInfo

    ''' <summary>
    ''' Zero means a new document is being built, and any value above zero loads that operation for
    ''' editing. It is passed on through CInt wherever an Integer id is needed.
    ''' </summary>
    Public Property OperationId() As Double
    ''' <summary>
    ''' Id that the saved relations point to: on a new document it is the value returned by Save,
    ''' and on edit it is copied from OperationId.
    ''' </summary>
    Public Property IdPrefactura() As Double
    ''' <summary>
    ''' Check-mark selection over GridView1, created in Load and read by the remove handler to know
    ''' which rows to drop.
    ''' </summary>
    Private selection1 As GridCheckMarksSelection
    ''' <summary>
    ''' Form-level operation filled in Load when editing; the save handler declares a local of the
    ''' same name, so it works on its own instance.
    ''' </summary>
    Dim OperacionInfo As CLS_OperacionInfo
    ''' <summary>
    ''' Grid data source. LoadDocumentosRelacionados replaces this instance, so InitData must rebind
    ''' the grid afterward for it to show the new list.
    ''' </summary>
    Dim lstDocumentosRelacionados As New List(Of CLS_DocumentoRelacionInfo)

    ''' <summary>
    ''' Sum of Monto over the listed relations, mirrored in LabelControl5 and adjusted by difference
    ''' as rows are edited or removed.
    ''' </summary>
    Dim TotalImporte As Double = 0


    Private Sub xFEC590010_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.FormNameBarStaticItem.Caption = "xFEC590010"
        TotalImporte = 0
        ' The selection helper must exist before any removal, because
        ' RemoveFacturaRelacionada_Click reads it without a check.
        selection1 = New GridCheckMarksSelection(GridView1)

        'Tomar la serie y ver si es de tipo de factura se busca en la serie que tips de operacion es.
        Dim BE As New CLS_OperacionBAL
        OperacionInfo = New CLS_OperacionInfo
        ' The comprobante type drives both Select Case blocks below (through TipoOperacion) and
        ' the TipoCfd label near the end.
        Dim TipoComprobante As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante(SerieInfo.OperationType)

        Dim TipoRelacionBal As New CLS_TipoRelacionBAL
        Dim DtTipoRelacion As New DataTable
        ' Produces the filter text Index='TipoRelacion', which is passed together with each query
        ' below.
        Dim FiltroTipoRelacion As String = String.Format("{0}='{1}'", "Index", "TipoRelacion")
        Dim monedas As List(Of LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.CLS_CFDIMonedaInfo) = New LORVAVEX.MINETRA.Satelites.Facturak.Business.CLS_CFDIMonedaBAL().GetMonedas()

        ''Llenar los tipos de relacion del tipo de Comprobante seleccionado
        Select Case TipoComprobante.TipoOperacion
            Case Is = TipoOperacion.FacturaEmitida
                DtTipoRelacion = TipoRelacionBal.GetTiposRelacionesTable(FiltroTipoRelacion, String.Format("Select * from CLS_TipoRelacion where Factura = 1 order by {0}", "Index"))
            Case Is = TipoOperacion.Cobranza
                DtTipoRelacion = TipoRelacionBal.GetTiposRelacionesTable(FiltroTipoRelacion, String.Format("Select * from CLS_TipoRelacion where Cobranza = 1 order by {0}", "Index"))
            Case Is = TipoOperacion.NotaCredito
                DtTipoRelacion = TipoRelacionBal.GetTiposRelacionesTable(FiltroTipoRelacion, String.Format("Select * from CLS_TipoRelacion where NotaCredito = 1 order by {0}", "Index"))
            Case Is = TipoOperacion.NotaDebito
                DtTipoRelacion = TipoRelacionBal.GetTiposRelacionesTable(FiltroTipoRelacion, String.Format("Select * from CLS_TipoRelacion where NotaDebito = 1 order by {0}", "Index"))
            Case Is = TipoOperacion.NotaPago
                DtTipoRelacion = TipoRelacionBal.GetTiposRelacionesTable(FiltroTipoRelacion, String.Format("Select * from CLS_TipoRelacion where Factura = 1 order by {0}", "Index"))
        End Select

        ' The lookup shows TipoRelacion but its EditValue is the Index, which is what the checks
        ' on "CANC", "01", "03" and the others compare against.
        Me.LookUpEdit1.Properties.DataSource = DtTipoRelacion
        Me.LookUpEdit1.Properties.ValueMember = "Index"
        Me.LookUpEdit1.Properties.DisplayMember = "TipoRelacion"
        Me.LookUpEdit1.ItemIndex = 0

        Me.TipoMonedaLookUpEdit.Properties.DataSource = monedas
        Me.TipoMonedaLookUpEdit.Properties.ValueMember = "Clave"
        Me.TipoMonedaLookUpEdit.Properties.DisplayMember = "Clave"
        ' Edit path. The rate editor is filled before LoadDocumentosRelacionados because that
        ' method divides each Monto by the text in TipoCambioTextEdit.
        If OperationId > 0 Then
            OperacionInfo = BE.GetOperacion(SerieInfo, CInt(OperationId))

            Me.LabelControl7.Text = OperacionInfo.Receptor.Rfc
            Me.TipoMonedaLookUpEdit.EditValue = OperacionInfo.Moneda
            Me.TipoCambioTextEdit.EditValue = OperacionInfo.Paridad.ToString
            Call LoadDocumentosRelacionados()
            ' Rebuilds the running total from the reloaded amounts, for example relations of 100
            ' and 50 give 150 in LabelControl5.
            For Each item As CLS_DocumentoRelacionInfo In lstDocumentosRelacionados
                TotalImporte += item.Monto
            Next
            Me.LabelControl5.Text = TotalImporte
        Else
            Me.LabelControl7.Text = String.Empty
            Me.LabelControl5.Text = String.Empty
            Me.TipoMonedaLookUpEdit.Text = "MXN"
            Me.TipoCambioTextEdit.Text = "1"

            ' Cobranza, NotaCredito and NotaDebito fix the relation type and lock the lookup; the
            ' other listed types leave the user's choice. The fixed values must exist as an Index
            ' in the table loaded above.
            Select Case TipoComprobante.TipoOperacion
                Case Is = TipoOperacion.FacturaEmitida
                Case Is = TipoOperacion.Traslado
                Case Is = TipoOperacion.Donativo
                Case Is = TipoOperacion.Cobranza
                    LookUpEdit1.EditValue = "CANC"
                    LookUpEdit1.Enabled = False
                Case Is = TipoOperacion.NotaCredito
                    LookUpEdit1.EditValue = "01"
                    LookUpEdit1.Enabled = False
                Case Is = TipoOperacion.NotaDebito
                    LookUpEdit1.EditValue = "PUE"
                    LookUpEdit1.Enabled = False
            End Select

        End If

        Dim TipoCFD As TypeCFD = TipoComprobante.TipoCfd
        LabelControl11.Text = TipoCFD.ToString()
        LabelControl6.Text = SerieInfo.Serie

        ' Binding the grid comes last, after the edit path may have replaced the list instance.
        Me.InitData()
    End Sub

    ''' <summary>
    ''' Shows the description of the chosen relation type and shows the MontoPorCobrar column only
    ''' for "CANC". Rows(0) assumes the query returns at least one row; otherwise the indexer
    ''' throws.
    ''' </summary>
    Private Sub LookUpEdit1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles LookUpEdit1.EditValueChanged
        ''Obtener el campo texto del tipo de relacion segun el identificador (Index) del comprobante
        Dim TipoRelacionBal As New CLS_TipoRelacionBAL
        Dim DtTipo As DataTable = TipoRelacionBal.GetTiposRelacionesTable(String.Format("NOT {0} IS NULL", "Descripcion"), String.Format("Select * from CLS_TipoRelacion where {0}='{1}'", "Index", LookUpEdit1.EditValue))
        MemoEdit4.Text = DtTipo.Rows(0)("Descripcion")

        If LookUpEdit1.EditValue <> "CANC" Then
            GridView1.Columns("MontoPorCobrar").Visible = False
        Else
            GridView1.Columns("MontoPorCobrar").Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Saves the document. A new document copies the operation of the first related invoice and
    ''' rebuilds its detail; an edited one is reloaded by OperationId. Either way, each relation is
    ''' then saved with the final id, and the joined UUIDs are written to the operation in a second
    ''' Save. The form closes in Finally unless the list is empty or validation failed.
    ''' </summary>
    Private Sub SimpleButton1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim be As New CLS_OperacionBAL
        Dim OperacionInfo As New CLS_OperacionInfo
        Dim prefacturaNewInfo As New CLS_OperacionInfo
        Dim DRBE As New CLS_DocumentoRelacionBAL
        Dim FolioNumero As String = String.Empty
        Dim isPrimer As Boolean = True
        Dim sbookinfo As CLS_SerieInfo = Nothing
        Dim fact As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL
        Dim TipoCambioCompro As Double = 0
        Dim bCerrar As Boolean = True
        Dim detalle As New CLS_OperacionDetalleInfo
        Dim MotivoCancelacion As Integer = 0
        Dim Info As CLS_ComprobanteInfo

        Try
            Me.LookUpEdit1.Focus()
            Me.MemoEdit1.Focus()

            ' With an empty list, the Finally block does not close the form, so the user can keep
            ' adding invoices.
            If lstDocumentosRelacionados.Count = 0 Then
                MessageBox.Show("Debe de existir por lo menos una Factura Relacionada para poder generar el documento.", "Generar docuemnto", MessageBoxButtons.OK)
                Exit Sub
            End If

            ' Clearing bCerrar keeps the form open after the validation messages so the rows can
            ' be corrected.
            If Not ValidarDocumentosRelacionados() Then
                bCerrar = False
                Exit Sub
            End If
            ' An MXN document with no rate typed gets 1, so the conversions below have a number to
            ' parse.
            If Me.TipoMonedaLookUpEdit.EditValue = "MXN" AndAlso Me.TipoCambioTextEdit.EditValue = String.Empty Then
                Me.TipoCambioTextEdit.EditValue = "1"
            End If

            If OperationId = 0 Then

                'Se hara la duplicacion de la factura seleccionada

                If Me.MonedaCheckEdit.Checked Then
                    For Each Rel As CLS_DocumentoRelacionInfo In lstDocumentosRelacionados
                        Rel.Monto = Math.Round(Rel.Total * Rel.Paridad, 2)

                        ' The first relation supplies the base operation. Its ids, folio, status
                        ' flags, CFD links and local taxes are reset, and it is moved to this
                        ' form's series so Save stores it as a new record.
                        If isPrimer Then
                            FolioNumero = Rel.FolioSeries
                            sbookinfo = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(FolioNumero)
                            Info = fact.GetComprobanteBySerieFolio(Rel.FolioSeries, Rel.FolioNumber)
                            OperacionInfo = be.GetOperacion(sbookinfo, Info.OperationId)
                            OperacionInfo.Id = 0
                            OperacionInfo.FolioNumber = 0
                            OperacionInfo.Serie = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(Me.LabelControl6.Text)
                            OperacionInfo.IsGenerated = False
                            OperacionInfo.IsCancelled = False
                            OperacionInfo.IsCancelledonSAT = False
                            OperacionInfo.IsPaid = False
                            OperacionInfo.BookId = sbookinfo.BookId
                            OperacionInfo.CfdBookId = 0
                            OperacionInfo.CfdId = 0
                            OperacionInfo.cxcFolioPoliza = 0
                            ' TipoCambioCompro keeps the first invoice's Total and is not updated
                            ' later, so FormaPago ends up taken from the last subsequent invoice
                            ' whose Total exceeds that first one.
                            TipoCambioCompro = Convert.ToDouble(Info.Total)
                            ' This method, PPD - PAGO PARCIALIDADES, is set on every new document
                            ' built here, in both branches.
                            OperacionInfo.MetodoPago = "PPD - PAGO PARCIALIDADES"
                            OperacionInfo.ImpLocRetenidoImporte = 0
                            OperacionInfo.ImpLocRetenidoTasa = 0
                            OperacionInfo.ImpLocRetenidoDescripcion = String.Empty
                            OperacionInfo.ImpLocTrasladoImporte = 0
                            OperacionInfo.ImpLocTrasladoTasa = 0
                            OperacionInfo.ImpLocTrasladoDescripcion = String.Empty
                            isPrimer = False
                        Else
                            ' FolioNumero holds the previous series text, so the series is looked
                            ' up again only when it changes between consecutive relations.
                            If Not Rel.FolioSeries = FolioNumero Then
                                FolioNumero = Rel.FolioSeries
                                sbookinfo = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(FolioNumero)
                            End If
                            Info = fact.GetComprobanteBySerieFolio(Rel.FolioSeries, Rel.FolioNumber)
                            prefacturaNewInfo = be.GetOperacion(sbookinfo, Info.OperationId)

                            If Convert.ToDouble(Info.Total) > TipoCambioCompro Then
                                OperacionInfo.FormaPago = prefacturaNewInfo.FormaPago
                            End If
                            If Me.TipoMonedaLookUpEdit.Text <> "MXN" Then
                                Rel.Monto = Rel.Monto * Convert.ToDouble(Me.TipoCambioTextEdit.Text)
                            End If

                            ' Appends every detail line of this operation and adds its amounts to
                            ' the totals that the base copy already carried from the first
                            ' invoice.
                            For Each det As CLS_OperacionDetalleInfo In prefacturaNewInfo.Detalle
                                OperacionInfo.Detalle.Add(det)
                                OperacionInfo.Subtotal = OperacionInfo.Subtotal + det.Importe
                                OperacionInfo.TotalIva = OperacionInfo.TotalIva + det.IvaImporte
                                OperacionInfo.IepsImporte = OperacionInfo.IepsImporte + det.IepsImporte
                                OperacionInfo.IvaRetenido = OperacionInfo.IvaRetenido + det.IVARetImporte
                                OperacionInfo.IsrRetenido = OperacionInfo.IsrRetenido + det.ISRRetImporte
                                OperacionInfo.DescuentoImporte = OperacionInfo.DescuentoImporte + det.DescuentoImporte
                            Next

                        End If

                    Next
                    ' For example, Subtotal 1000 + TotalIva 160 + ISH 0 + IEPS 0 − retentions 0 −
                    ' discount 0 gives TotalImporte 1160.
                    OperacionInfo.TotalImporte = OperacionInfo.Subtotal + OperacionInfo.TotalIva + OperacionInfo.ISHImporte + OperacionInfo.IepsImporte - OperacionInfo.IvaRetenido - OperacionInfo.IsrRetenido - OperacionInfo.DescuentoImporte
                    ' MotivoCancelacion is never changed from 0, so "0" is stored here and again
                    ' before each later Save.
                    OperacionInfo.cxcFolioPolizaCanc = CStr(MotivoCancelacion)

                    ' Save returns the new record id, and every relation is pointed to it below.
                    IdPrefactura = be.Save(OperacionInfo)
                Else

                    ' Unchecked: the copied detail is replaced by one summary line of quantity 1,
                    ' whose value accumulates the Monto of every relation.
                    For Each Rel As CLS_DocumentoRelacionInfo In lstDocumentosRelacionados

                        If isPrimer Then
                            FolioNumero = Rel.FolioSeries
                            sbookinfo = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(FolioNumero)
                            Info = fact.GetComprobanteBySerieFolio(Rel.FolioSeries, Rel.FolioNumber)
                            OperacionInfo = be.GetOperacion(sbookinfo, Info.OperationId)
                            OperacionInfo.Id = 0
                            OperacionInfo.FolioNumber = 0
                            OperacionInfo.Serie = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(Me.LabelControl6.Text)
                            OperacionInfo.IsGenerated = False
                            OperacionInfo.IsCancelled = False
                            OperacionInfo.IsCancelledonSAT = False
                            OperacionInfo.IsPaid = False

                            OperacionInfo.BookId = sbookinfo.BookId
                            OperacionInfo.CfdBookId = 0
                            OperacionInfo.CfdId = 0
                            OperacionInfo.cxcFolioPoliza = 0
                            TipoCambioCompro = Convert.ToDouble(Info.Total)
                            OperacionInfo.MetodoPago = "PPD - PAGO PARCIALIDADES"
                            OperacionInfo.ImpLocRetenidoImporte = 0
                            OperacionInfo.ImpLocRetenidoTasa = 0
                            OperacionInfo.ImpLocRetenidoDescripcion = String.Empty
                            OperacionInfo.ImpLocTrasladoImporte = 0
                            OperacionInfo.ImpLocTrasladoTasa = 0
                            OperacionInfo.ImpLocTrasladoDescripcion = String.Empty

                            ' In a foreign currency, Monto (held divided by the rate) is scaled
                            ' back by the typed rate before it enters the line.
                            If Me.TipoMonedaLookUpEdit.Text <> "MXN" Then
                                Rel.Monto = Rel.Monto * Convert.ToDouble(Me.TipoCambioTextEdit.Text)
                            End If
                            OperacionInfo.Detalle.Clear()
                            detalle = New CLS_OperacionDetalleInfo
                            detalle.Identificacion = "1"
                            detalle.ClaveProdServ = "01010101"
                            detalle.ClaveUnidad = "ACT"
                            detalle.Unidades = "ACTIVIDADES"
                            ' The description grows per relation, for example "FACTURA(S) PUE :
                            ' A-10, B-11, ".
                            detalle.Descripcion = String.Format("FACTURA(S) PUE : {0}-{1}, ", Info.FolioSeries, Info.FolioNumber)
                            detalle.Cantidad = 1
                            ' When the base operation carries IVA, Monto is treated as
                            ' tax-included: Monto 1160 gives ValorUnitario 1000.000000 and
                            ' IvaImporte 160.
                            If OperacionInfo.TotalIva > 0 Then
                                detalle.ValorUnitario = Math.Round(Rel.Monto / 1.16, 6)
                                detalle.IvaPorciento = 16
                                detalle.IvaImporte = detalle.ValorUnitario * 16 / 100
                            Else
                                detalle.ValorUnitario = Rel.Monto
                            End If
                            detalle.Importe = detalle.ValorUnitario

                            isPrimer = False
                        Else
                            ' Later relations reuse the same summary line: the folio is appended
                            ' to its description and the amount is added to its value.
                            If Not Rel.FolioSeries = FolioNumero Then
                                FolioNumero = Rel.FolioSeries
                                sbookinfo = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(FolioNumero)
                            End If
                            Info = fact.GetComprobanteBySerieFolio(Rel.FolioSeries, Rel.FolioNumber)
                            prefacturaNewInfo = be.GetOperacion(sbookinfo, Info.OperationId)

                            If Convert.ToDouble(Info.Total) > TipoCambioCompro Then
                                OperacionInfo.FormaPago = prefacturaNewInfo.FormaPago
                            End If
                            If Me.TipoMonedaLookUpEdit.Text <> "MXN" Then
                                Rel.Monto = Rel.Monto * Convert.ToDouble(Me.TipoCambioTextEdit.Text)
                            End If
                            detalle.Descripcion += String.Format("{0}-{1}, ", Info.FolioSeries, Info.FolioNumber)

                            ' The IVA is recomputed on the whole accumulated value, for example
                            ' 1000 + 500 gives ValorUnitario 1500 and IvaImporte 240.
                            If OperacionInfo.TotalIva > 0 Then
                                detalle.ValorUnitario += Math.Round(Rel.Monto / 1.16, 6)
                                detalle.IvaImporte = detalle.ValorUnitario * 16 / 100
                            Else
                                ' The base had no IVA but this invoice does: the amount
                                ' accumulated so far is converted to net, this Monto's net is
                                ' added, and TotalIva is set so later relations take the IVA path.
                                ' For example 1160/1.16 = 1000, plus 580/1.16 = 500, gives 1500
                                ' with IVA 240.
                                If prefacturaNewInfo.TotalIva > 0 Then
                                    detalle.IvaPorciento = 16
                                    detalle.ValorUnitario = detalle.ValorUnitario / 1.16
                                    detalle.ValorUnitario += Math.Round(Rel.Monto / 1.16, 6)
                                    detalle.IvaImporte = detalle.ValorUnitario * 16 / 100
                                    OperacionInfo.TotalIva = detalle.IvaImporte
                                Else
                                    ' Neither carries IVA, so Monto is added unchanged.
                                    detalle.ValorUnitario += Rel.Monto
                                End If
                            End If
                            detalle.Importe = detalle.ValorUnitario
                        End If
                    Next

                    'Se agrego los calculos del iva
                    OperacionInfo.Detalle.Add(detalle)
                    ' Totals copied from the base operation are cleared and rebuilt from the
                    ' single summary line. For example Subtotal 1500 + TotalIva 240 + ISHImporte 0
                    ' gives TotalImporte 1740.
                    OperacionInfo.Subtotal = 0
                    OperacionInfo.TotalIva = 0
                    OperacionInfo.TotalImporte = 0
                    OperacionInfo.DescuentoImporte = 0
                    OperacionInfo.IvaRetenido = 0
                    OperacionInfo.IepsImporte = 0

                    For Each linea As CLS_OperacionDetalleInfo In OperacionInfo.Detalle
                        OperacionInfo.Subtotal += linea.Importe
                        OperacionInfo.TotalIva += linea.IvaImporte
                    Next

                    OperacionInfo.TotalImporte = OperacionInfo.Subtotal + OperacionInfo.TotalIva + OperacionInfo.ISHImporte
                    OperacionInfo.cxcFolioPolizaCanc = CStr(MotivoCancelacion)
                    IdPrefactura = be.Save(OperacionInfo)
                End If
            Else
                'Si es edicion.
                OperacionInfo = be.GetOperacion(SerieInfo, CInt(OperationId))
                ' Edit path: the existing operation is reused as is, only moved to the series
                ' shown on the form, and its id becomes the relations' target.
                OperacionInfo.Serie = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(Me.LabelControl6.Text)
                IdPrefactura = OperationId
            End If

            'Se salvan las relaciones que se tengan con el UUID

            Dim Relacion As String = String.Empty
            Dim TipoRelacion As String = Me.LookUpEdit1.EditValue

            ' New documents point each relation at the saved id. On edit, Monto is scaled back by
            ' the typed rate, reversing the division done when the list was loaded.
            For Each DR As CLS_DocumentoRelacionInfo In Me.lstDocumentosRelacionados
                If OperationId = 0 Then
                    ''Solo si es nuevo
                    DR.OperationId = IdPrefactura
                Else
                    DR.Monto = Math.Round(DR.Monto * Convert.ToDouble(Me.TipoCambioTextEdit.Text), 2)
                End If

                ' Undoes the division by Paridad done when the row was added or loaded, for
                ' example Total 100 at Paridad 18.5 is saved as 1850.00.
                DR.IVA = Math.Round(DR.IVA * DR.Paridad, 2)
                DR.SubTotal = Math.Round(DR.SubTotal * DR.Paridad, 2)
                DR.Total = Math.Round(DR.Total * DR.Paridad, 2)
                DRBE.Save(DR)

                ' Joins the UUIDs with commas and no leading comma, for example "U1" then "U1,U2".
                Relacion = String.Format("{0}{1}{2}", Relacion, If(String.IsNullOrEmpty(Relacion), String.Empty, ","), DR.UUID)

            Next

            OperacionInfo.UUIDCFDIRelacionado = Relacion

            ' The relation type is stored only when at least one UUID was collected.
            OperacionInfo.TipoRelacionCFDIRelacionado = If(String.IsNullOrEmpty(Relacion), String.Empty, TipoRelacion)

            ' The operation gets the typed rate and the final id before this second Save.
            OperacionInfo.Paridad = Me.TipoCambioTextEdit.EditValue
            OperacionInfo.Id = IdPrefactura
            OperacionInfo.cxcFolioPolizaCanc = CStr(MotivoCancelacion)

            'Guardar relaciones.
            If IdPrefactura > 0 Then
                be.Save(OperacionInfo)
                ' When the report file is present, the book document for the new id is adjusted.
                ' Header net, gross and IVA amounts are zeroed and Ventas takes ImporteTotal. Each
                ' detail row is flagged by its Tipo.
                If File.Exists("PrefacturaOperacion.rpt") Then
                    Dim bbe As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book_Document(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book().GetBook(OperacionInfo.Serie.BookId))
                    bbe.SetNumDocto(IdPrefactura)
                    bbe.dtEnc.Rows(0)("ImporteNeto") = 0
                    bbe.dtEnc.Rows(0)("ImporteBruto") = 0
                    bbe.dtEnc.Rows(0)("Iva") = 0
                    bbe.dtEnc.Rows(0)("Ventas") = bbe.dtEnc.Rows(0)("ImporteTotal")
                    For Each row2 As DataRow In bbe.dtDet.Rows
                        ' EXTRANJERO rows sell at Precio; other rows sell at Precio plus their IVA
                        ' percent, for example 100 at 16 gives 116.
                        If row2("Tipo").ToString().ToUpper().Trim() = "EXTRANJERO" Then
                            row2("Neto") = 0
                            row2("Bruto") = 1
                            row2("Venta") = row2("Precio")
                        Else
                            row2("Neto") = 1
                            row2("Venta") = row2("Precio") * (1 + row2("PorcentajeIva") / 100)
                        End If
                    Next
                    bbe.Update()
                End If

                MessageBox.Show(String.Format("Se registro la cancelación de movimiento con Folio: {0}", IdPrefactura.ToString()), "CUENTAS POR COBRAR", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            ' After an error, Finally still closes the form when the list has rows and bCerrar is
            ' True, so the typed data is not kept.
            MessageBox.Show(String.Format("Se ha presentado un error al generar el documento: {0}", ex.Message), "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Finally
            If lstDocumentosRelacionados.Count > 0 Then
                If bCerrar Then
                    Me.Close()
                End If
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Rebinds the grid to the current list. Going through Nothing first makes the grid pick up a
    ''' replaced list instance. Returns True on success; an exception yields the default False.
    ''' </summary>
    Public Function InitData() As Boolean
        Try
            Me.GridControl1.DataSource = Nothing
            Me.GridControl1.DataSource = lstDocumentosRelacionados
            Return True
        Catch e As Exception

        End Try

    End Function

    ''' <summary>
    ''' Reloads the saved relations of this operation and converts their amounts back to the units
    ''' used on screen. IVA, SubTotal and Total are divided by each row's Paridad, for example 1850
    ''' at 18.5 gives 100. Monto is divided by the rate typed on the form. Any exception, such as
    ''' unparsable rate text, leaves the list as far as it got and returns False.
    ''' </summary>
    Public Function LoadDocumentosRelacionados() As Boolean
        Try
            Dim docRelBE = New CLS_DocumentoRelacionBAL()
            Me.lstDocumentosRelacionados.Clear()
            Me.lstDocumentosRelacionados = docRelBE.GetDocumentoRelacionTable(SerieInfo.BookId, CInt(OperationId))
            For Each dr As CLS_DocumentoRelacionInfo In Me.lstDocumentosRelacionados
                dr.IVA = dr.IVA / dr.Paridad
                dr.SubTotal = dr.SubTotal / dr.Paridad
                dr.Total = dr.Total / dr.Paridad
                dr.Monto = dr.Monto / Convert.ToDouble(Me.TipoCambioTextEdit.Text)
            Next

            Return True
        Catch e As Exception

        End Try
    End Function

    ''' <summary>
    ''' Adds one invoice to the list after checking its series, its type against the chosen
    ''' relation, duplicates, existence, cancellation for type "03", and customer RFC. bEnableEvents
    ''' blocks re-entry until Finally resets it.
    ''' </summary>
    Private Sub AddFacturaRelacionada_Click(sender As System.Object, e As System.EventArgs) Handles btnAgregar.Click
        If Not bEnableEvents Then Exit Sub

        Me.bEnableEvents = False
        Try
            ' The text from MemoEdit1 is used as the series and the text from MemoEdit3 as the
            ' folio number in the lookups below.
            Dim foliotextrelacionado As String = Me.MemoEdit1.Text
            Dim serietextrelacionado As String = Me.MemoEdit3.Text
            Dim bError As Boolean = False

            Dim serieRelacionada As CLS_SerieInfo = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(foliotextrelacionado)
            If IsNothing(serieRelacionada) Then
                MessageBox.Show("Las condiciones ingresadas no corresponde a un tipo de serie, verifique las condiciones ingresadas.", "CUENTAS POR COBRAR", MessageBoxButtons.OK)
                Exit Sub
            End If

            ' Rows already listed must still pass validation before another one is accepted.
            If Not ValidarDocumentosRelacionados() Then
                Exit Sub
            End If
            Dim TipControl = New CLS_TipoComprobanteBAL().GetTipoComprobante(serieRelacionada.OperationType)

            ' bError True here means the invoice's CFD type is accepted for this relation. For
            ' example "CANC" and "01" accept only Egreso, "04" accepts Egreso or Traslado, and
            ' "NCR" accepts only Traslado. A relation value not listed leaves bError False, so it
            ' is rejected.
            Select Case Me.LookUpEdit1.EditValue
                Case Is = "CANC"
                    If TipControl.TipoCfd = TypeCFD.Egreso Then
                        bError = True
                    Else
                        bError = False
                    End If
                Case Is = "01"
                    If TipControl.TipoCfd = TypeCFD.Egreso Then
                        bError = True
                    Else
                        bError = False
                    End If
                Case Is = "04"
                    If TipControl.TipoCfd = TypeCFD.Egreso Or TipControl.TipoCfd = TypeCFD.Traslado Then
                        bError = True
                    Else
                        bError = False
                    End If
                Case Is = "03"
                    If TipControl.TipoCfd = TypeCFD.Egreso Or TipControl.TipoCfd = TypeCFD.Ingreso Then
                        bError = True
                    Else
                        bError = False
                    End If
                Case Is = "PUE"
                    If TipControl.TipoCfd = TypeCFD.Egreso Or TipControl.TipoCfd = TypeCFD.Ingreso Then
                        bError = True
                    Else
                        bError = False
                    End If
                Case Is = "NCR"
                    If TipControl.TipoCfd = TypeCFD.Traslado Then
                        bError = True
                    Else
                        bError = False
                    End If
                Case Is = "PPD"
                    If TipControl.TipoCfd = TypeCFD.Egreso Or TipControl.TipoCfd = TypeCFD.Ingreso Then
                        bError = True
                    Else
                        bError = False
                    End If

            End Select

            If bError = False Then
                MessageBox.Show("El tipo de comprobante que se intenta relacionar no corresponde a las condiciones de esta relacion. Verifique el tipo de relación y el tipo de comprobante que desea relacionar.", "CUENTAS POR COBRAR", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            ' Duplicates are matched by series, ignoring case and surrounding spaces, and by exact
            ' folio text.
            For Each Rel As CLS_DocumentoRelacionInfo In lstDocumentosRelacionados
                If Rel.FolioSeries.ToUpper().Trim() = foliotextrelacionado.ToUpper().Trim() And Rel.FolioNumber = serietextrelacionado Then
                    MessageBox.Show(String.Format("El comprobante {0}-{1} ya se encuentra en la relación de documentos a ligar.", foliotextrelacionado, serietextrelacionado), "CUENTAS POR COBRAR", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Next


            Dim fact = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_ComprobanteBAL

            Dim prefacturaBE = New CLS_OperacionBAL
            Dim comprobanteInfo = fact.GetComprobanteBySerieFolio(foliotextrelacionado, serietextrelacionado)
            If comprobanteInfo Is Nothing Then
                MessageBox.Show(String.Format("No existe la factura con Serie y Folio: {0}-{1}.", foliotextrelacionado, serietextrelacionado))
                Exit Sub
            End If
            prefacturaBE.GetOperacionByComprobante(serieRelacionada, comprobanteInfo.OperationBookId, comprobanteInfo.OperationId)
            If IsNothing(comprobanteInfo) Then
                MessageBox.Show("No existe la factura relacionada, verifique las condiciones ingresadas.", "CUENTAS POR COBRAR", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Relation type "03" only links invoices that are already cancelled.
            If LookUpEdit1.EditValue = "03" Then
                'Validar que la factura en la que se pueda relacionar esta cancelada.
                If Not comprobanteInfo.IsCancelled Then
                    MessageBox.Show(String.Format("El comprobante {0}-{1} no se encuentra cancelado.", foliotextrelacionado, serietextrelacionado), "CUENTAS POR COBRAR", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            ' The first invoice sets the customer RFC; later ones must match it, except under type
            ' "03".
            If Not String.IsNullOrEmpty(LabelControl7.Text) Then
                If Not comprobanteInfo.ReceptorRfc.ToUpper().Trim() = LabelControl7.Text.ToUpper().Trim() AndAlso LookUpEdit1.EditValue <> "03" Then
                    MessageBox.Show(String.Format("El cliente ingresado {0} no es el mismo que se encuentra en el comprobante que se desea relacionar {1}.", LabelControl7.Text, comprobanteInfo.ReceptorRfc), "CUENTAS POR COBRAR", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Else
                LabelControl7.Text = comprobanteInfo.ReceptorRfc
            End If


            ' A Paridad of 0 is treated as 1 so the divisions below keep the amounts unchanged
            ' instead of dividing by zero.
            If comprobanteInfo.Paridad = 0 Then
                comprobanteInfo.Paridad = 1
            End If

            Dim relacionBE = New CLS_DocumentoRelacionBAL
            Dim relacionInfo = New CLS_DocumentoRelacionInfo

            ' The stored amounts are divided by Paridad, for example Total 1850 at Paridad 18.5 is
            ' held as 100. OperationId is 0 for a new document until the save handler sets the
            ' saved id.
            relacionInfo.ComprobanteBookId = serieRelacionada.BookId
            relacionInfo.ComprobanteId = comprobanteInfo.Id
            relacionInfo.FechaTimbrado = comprobanteInfo.FechaTimbrado
            relacionInfo.FolioNumber = comprobanteInfo.FolioNumber
            relacionInfo.FolioSeries = comprobanteInfo.FolioSeries
            relacionInfo.InvoiceDate = comprobanteInfo.InvoiceDate
            relacionInfo.IVA = comprobanteInfo.Iva / comprobanteInfo.Paridad
            relacionInfo.Moneda = comprobanteInfo.Moneda
            relacionInfo.OperationBookId = SerieInfo.BookId
            relacionInfo.OperationId = OperationId
            relacionInfo.Paridad = comprobanteInfo.Paridad
            relacionInfo.ReceptorName = comprobanteInfo.ReceptorName
            relacionInfo.ReceptorRFC = comprobanteInfo.ReceptorRfc
            relacionInfo.SubTotal = comprobanteInfo.SubTotal / comprobanteInfo.Paridad
            relacionInfo.Total = comprobanteInfo.Total / comprobanteInfo.Paridad
            relacionInfo.UUID = comprobanteInfo.UUID
            relacionInfo.TipoRelacion = Me.LookUpEdit1.EditValue
            lstDocumentosRelacionados.Add(relacionInfo)

            ' The first invoice in a foreign currency switches the document currency and clears
            ' the rate. ValidarDocumentosRelacionados then blocks further "CANC" additions until a
            ' rate is typed.
            If Me.lstDocumentosRelacionados.Count <= 1 Then
                If Not relacionInfo.Moneda = Me.TipoMonedaLookUpEdit.Text Then
                    If Not relacionInfo.Moneda = "MXN" Then
                        Me.TipoMonedaLookUpEdit.EditValue = relacionInfo.Moneda
                        Me.TipoCambioTextEdit.EditValue = String.Empty
                    End If
                End If
            End If

            ' Rebinds the grid and clears the inputs for the next invoice.
            Call InitData()

            Me.MemoEdit1.Text = String.Empty
            Me.MemoEdit3.Text = String.Empty

        Catch ex As Exception
            MessageBox.Show("Se ha presentado un error en el programa. El problema se presento en la funcion " & ex.TargetSite.Name & ": " & ex.Message, "MENSAJE DE ERROR", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Finally
            ' Runs on every exit path, including the early Exit Sub checks, so the events flag is
            ' always restored.
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try
    End Sub

    ''' <summary>
    ''' Removes the checked rows. Rows already saved (Id above 0) are deleted from storage at once,
    ''' before any save of the document. Each matching list item, found by ComprobanteBookId and
    ''' ComprobanteId, is dropped and its Monto subtracted from the total. Any exception is
    ''' swallowed.
    ''' </summary>
    Private Sub RemoveFacturaRelacionada_Click(sender As System.Object, e As System.EventArgs) Handles btnRemover.Click
        Try
            Dim docRelBE = New CLS_DocumentoRelacionBAL
            If selection1.SelectedCount > 0 Then
                If MessageBox.Show("¿Desea remover los documento(s) relacionado(s) seleccionados?", "Documentos relacionados", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                    For c = 0 To selection1.SelectedCount - 1
                        Dim v As Integer = TryCast(selection1.GetSelectedRow(c), CLS_DocumentoRelacionInfo).Id
                        If v > 0 Then docRelBE.Delete(v)
                        For i = 0 To lstDocumentosRelacionados.Count - 1
                            If lstDocumentosRelacionados(i).ComprobanteBookId = TryCast(selection1.GetSelectedRow(c), CLS_DocumentoRelacionInfo).ComprobanteBookId And lstDocumentosRelacionados(i).ComprobanteId = TryCast(selection1.GetSelectedRow(c), CLS_DocumentoRelacionInfo).ComprobanteId Then
                                TotalImporte -= lstDocumentosRelacionados(i).Monto
                                lstDocumentosRelacionados.RemoveAt(i)
                                Me.LabelControl5.Text = TotalImporte
                                Exit For
                            End If
                        Next
                    Next
                End If

                selection1.ClearSelection() : InitData()
            End If

            ' An empty grid clears the customer RFC, so the next added invoice sets a new one.
            If Me.GridView1.RowCount = 0 Then
                Me.LabelControl7.Text = String.Empty
            End If
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Validates edits to MontoPorCobrar only while MonedaCheckEdit is unchecked. It rejects empty
    ''' or non-positive values, and values above the GridColumn12 cell when the GridColumn8 cell
    ''' equals the chosen currency. An accepted value moves the label total by its difference, for
    ''' example label 300, old 100, new 150 gives 350.
    ''' </summary>
    Private Sub GridView1_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor
        Select Case Me.GridView1.FocusedColumn.FieldName
            Case "MontoPorCobrar"

                If Not Me.MonedaCheckEdit.Checked Then

                    Dim montoAntes As Double = CType(Me.GridView1.FocusedValue, Double)


                    If e.Value Is Nothing OrElse e.Value.ToString() = String.Empty OrElse e.Value <= 0 Then
                        e.Valid = False
                        e.ErrorText = "El monto por cobrar debe de ser superior a cero."
                        Dim aqui As String = e.ErrorText
                        Exit Sub
                    End If

                    If e.Value > Me.GridView1.GetFocusedRowCellValue(Me.GridColumn12) AndAlso Me.GridView1.GetFocusedRowCellValue(Me.GridColumn8) = Me.TipoMonedaLookUpEdit.EditValue Then
                        e.Valid = False
                        e.ErrorText = "El monto por cobrar sobrepasa del saldo del comprobante."
                        Dim aqui As String = e.ErrorText
                        Exit Sub
                    End If

                    e.Value = Convert.ToDouble(e.Value)
                    Dim currentMonto As Double = e.Value - montoAntes
                    Me.TotalImporte = Convert.ToDouble(IIf(Me.LabelControl5.Text = String.Empty, 0, Me.LabelControl5.Text)) + currentMonto
                    Me.LabelControl5.Text = TotalImporte

                End If

        End Select
    End Sub

    ''' <summary>
    ''' Applies only to "CANC": a foreign currency needs a rate, and, when amounts are editable,
    ''' each row's MontoPorCobrar must be above 0 and not above Total in the same currency. It
    ''' reports the first failing row and returns False. Any exception, such as an empty EditValue,
    ''' also gives False.
    ''' </summary>
    Private Function ValidarDocumentosRelacionados() As Boolean
        Try
            Dim _Resut As Boolean = True
            If Me.LookUpEdit1.EditValue = "CANC" Then
                If Me.TipoMonedaLookUpEdit.EditValue <> "MXN" Then
                    If String.IsNullOrEmpty(Me.TipoCambioTextEdit.EditValue.ToString()) Then
                        MessageBox.Show("No se puede agregar documentos relacionados cuando el Tipo de cambio esta en vacio.")
                        _Resut = False
                    End If
                End If

                If Not Me.MonedaCheckEdit.Checked Then
                    For i As Integer = 0 To Me.GridView1.DataRowCount - 1
                        If Convert.ToDouble(Me.GridView1.GetRowCellValue(i, "MontoPorCobrar")) <= 0 Then
                            MessageBox.Show("El monto por cobrar debe de ser superior a cero.")
                            _Resut = False
                            Exit For
                        ElseIf Convert.ToDouble(Me.GridView1.GetRowCellValue(i, "MontoPorCobrar")) > Convert.ToDouble(Me.GridView1.GetRowCellValue(i, "Total")) AndAlso Me.GridView1.GetRowCellValue(i, "Moneda") = Me.TipoMonedaLookUpEdit.EditValue Then
                            MessageBox.Show("El monto por cobrar sobrepasa el saldo del comprobante.")
                            _Resut = False
                            Exit For
                        End If
                    Next
                End If
            End If
            Return _Resut
        Catch : End Try
    End Function

    ''' <summary>
    ''' Checked means amounts come from Total times Paridad on save, so MontoPorCobrar is made
    ''' read-only.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles MonedaCheckEdit.CheckedChanged

        If Me.MonedaCheckEdit.Checked Then
            GridView1.Columns("MontoPorCobrar").OptionsColumn.ReadOnly = True
        Else
            GridView1.Columns("MontoPorCobrar").OptionsColumn.ReadOnly = False
        End If

    End Sub
End Class
