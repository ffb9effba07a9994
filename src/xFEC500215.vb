' Splits one stored operation into several equal parts, saves each part as its own operation, then
' deletes the original. On load, the form copies the operation passed in through OperationInfo
' into labels, builds a four-column table bound to the grid, and limits the part count so that the
' series letters do not run past Z. The continue handler, which the load handler also calls,
' divides the label amounts by the count in beSerie and writes one row per part. The save handler
' checks the rows against the labels, saves each row, then deletes the original operation.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Framework.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.DataAccessObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

Public Class xFEC500215
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Shared between the split handler, which refills it, and the save handler, which reads each
    ''' row back with Val because the columns are added without a type and so hold strings.
    ''' </summary>
    Public dt As DataTable
    Private _serie As String
    ''' <summary>
    ''' Must be set through OperationInfo before the form loads, because the load handler reads it
    ''' straight away.
    ''' </summary>
    Private _operation As CLS_OperacionInfo
    Public Property OperationInfo() As CLS_OperacionInfo
        Get
            Return _operation
        End Get
        Set(value As CLS_OperacionInfo)
            _operation = value
        End Set
    End Property
    Private Sub PanelControl2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Uses the control number unless it is blank after trimming, and falls back to the order
        ' number otherwise.
        LabelControl1.Text = If(String.IsNullOrEmpty(_operation.NumeroControl.Trim), _operation.NumeroOrden, _operation.NumeroControl)
        LabelControl13.Text = _operation.TotalImporte
        LabelControl21.Text = _operation.ExtraNumerico3
        LabelControl14.Text = _operation.ExtraNumerico1
        dt = New DataTable
        dt.Columns.Add("Descripción")
        dt.Columns.Add("Importe sin IVA")
        dt.Columns.Add("Retención de IVA")
        dt.Columns.Add("Importe total")
        GridControl1.DataSource = dt
        ' The footer shows a row count under the description column and four-decimal sums under
        ' the amounts, matching the rounding used by the save check.
        GridView1.OptionsView.ShowGroupPanel = False
        GridView1.OptionsView.ShowFooter = True
        GridView1.Columns(0).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridView1.Columns(0).DisplayFormat.FormatString = "n2"
        GridView1.Columns(0).Summary.Add(DevExpress.Data.SummaryItemType.Count)
        GridView1.Columns(1).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridView1.Columns(1).DisplayFormat.FormatString = "f4"
        GridView1.Columns(1).Summary.Add(DevExpress.Data.SummaryItemType.Sum)
        GridView1.Columns(2).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridView1.Columns(2).DisplayFormat.FormatString = "f4"
        GridView1.Columns(2).Summary.Add(DevExpress.Data.SummaryItemType.Sum)
        GridView1.Columns(3).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridView1.Columns(3).DisplayFormat.FormatString = "f4"
        GridView1.Columns(3).Summary.Add(DevExpress.Data.SummaryItemType.Sum)
        ' Numeric text gets series "T"; otherwise the first character is the series letter.
        _serie = IIf(IsNumeric(LabelControl1.Text), "T", LabelControl1.Text.Substring(0, 1))
        LabelControl1.Text = IIf(IsNumeric(LabelControl1.Text), LabelControl1.Text.Substring(1), LabelControl1.Text)
        ' 91 is one past Asc("Z"), so with series "T" (84) the maximum is 7, giving the letters T
        ' through Z.
        CType(beSerie.Edit, DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit).MaxValue = 91 - Asc(_serie)
        ' Fills the grid once with the starting count from beSerie; the argument e is not read.
        PanelControl2_Load(sender, Nothing)
    End Sub
    Private Sub PanelControl2_Load(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles biContinuar.ItemClick
        ' Each part is an even share; for example, an amount of 300 split 3 ways gives 100 per
        ' row.
        Dim importe As Double = Val(LabelControl13.Text) / beSerie.EditValue
        Dim total As Double = Val(LabelControl21.Text) / beSerie.EditValue
        Dim iva As Double = Val(LabelControl14.Text) / beSerie.EditValue
        Dim serieActual As String = IIf(IsNumeric(LabelControl1.Text), "T", LabelControl1.Text.Substring(0, 1))

        ' Drops the previous split so that changing the count and clicking again rebuilds the
        ' table from scratch.
        dt.Clear()
        Dim r As DataRow
        For i As Integer = 1 To CInt(beSerie.EditValue)
            r = dt.NewRow
            ' With label "A123" and a count of 3, this gives A123, B123 and C123; after load turns
            ' "5123" into "123", the series is "T" and the rows are T123, U123 and so on.
            r("Descripción") = Chr(Asc(serieActual) - 1 + i).ToString.ToUpper & IIf(IsNumeric(LabelControl1.Text.Substring(0, 1)), LabelControl1.Text, LabelControl1.Text.Substring(1))
            r("Importe sin IVA") = importe
            r("Retención de IVA") = iva
            r("Importe total") = total

            dt.Rows.Add(r)
        Next
        GridControl1.DataSource = dt
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim _subtotal As Double = 0
        Dim _iva As Double = 0
        Dim _total As Double = 0
        For Each dr As DataRow In dt.Rows
            _subtotal += Val(dr("Importe sin IVA"))
            _iva += Val(dr("Retención de IVA"))
            _total += Val(dr("Importe total"))
        Next

        ' Nothing is saved unless all three column sums equal their label totals to four decimals.
        If Math.Round(_subtotal, 4) <> Math.Round(Val(LabelControl13.Text), 4) Then
            MessageBox.Show("La suma de los importes sin iva, no es igual al total del importe de la operación")
            Exit Sub
        End If
        If Math.Round(_iva, 4) <> Math.Round(Val(LabelControl14.Text), 4) Then
            MessageBox.Show("La suma del iva retenido, no es igual al total de retención de iva de la operación")
            Exit Sub
        End If
        If Math.Round(_total, 4) <> Math.Round(Val(LabelControl21.Text), 4) Then
            MessageBox.Show("La suma de los totales, no es igual al total de la operación")
            Exit Sub
        End If

        ' Captured before the loop because ob refers to _operation itself, and the loop overwrites
        ' Id with 0.
        Dim _bookId As Integer = _operation.BookId
        Dim _operationId As Integer = _operation.Id

        Dim ob As CLS_OperacionInfo

        Dim _operacionDetallemodelo As CLS_OperacionDetalleInfo

        Dim _p As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ProductInfo
        Dim _sur As CLS_SurcursalInfo
        Dim bl As New CLS_OperacionBAL
        For Each dr As DataRow In dt.Rows
            ob = New CLS_OperacionInfo
            ' ob is replaced by the same object as _operation, so every row edits and saves that
            ' one instance, and values set for one row, such as ISHImporte = 0, are still present
            ' when the next row runs.
            ob = _operation
            ob.Detalle.Clear()
            _operacionDetallemodelo = New CLS_OperacionDetalleInfo
            _operacionDetallemodelo.Cantidad = 1
            _operacionDetallemodelo.Codigo = If(String.IsNullOrEmpty(ob.Observaciones9), "999999", "99999")
            _operacionDetallemodelo.Identificacion = If(String.IsNullOrEmpty(ob.Observaciones9), "999999", "99999")
            _operacionDetallemodelo.Unidades = "NO APLICA"
            _operacionDetallemodelo.Descripcion = dr("Descripción") & If(String.IsNullOrEmpty(ob.Observaciones9), " Do not use this line ", "")
            ' Divides the row amount by one plus the rate; for example, 116 at TasaIva 16 gives
            ' 100.
            _operacionDetallemodelo.ValorUnitario = Math.Round(Val(dr("Importe sin IVA")) / Convert.ToDouble(1 + (_operation.TasaIva / 100)), 4)
            _operacionDetallemodelo.Importe = Math.Round(Val(dr("Importe sin IVA")) / Convert.ToDouble(1 + (_operation.TasaIva / 100)), 4)
            ' The description minus its series letter must parse as a Decimal, or the conversion
            ' throws.
            _operacionDetallemodelo.ExtraNumerico10 = CType(dr("Descripción").ToString.Substring(1), Decimal)
            _operacionDetallemodelo.ExtraNumerico2 = Math.Round(Val(dr("Retención de IVA")), 4)
            _operacionDetallemodelo.ExtraNumerico3 = _operation.ISHImporte
            _operacionDetallemodelo.ExtraNumerico4 = _operation.IvaRetenido


            _operacionDetallemodelo.Observaciones8 = dr("Descripción")
            _operacionDetallemodelo.Observaciones10 = dr("Descripción").ToString.Substring(0, 1)
            _operacionDetallemodelo.IvaPorciento = _operation.TasaIva
            _operacionDetallemodelo.IVARetImporte = _operacionDetallemodelo.Importe * (_operation.TasaIva / 100)

            Dim bCatalogoPa As New CLS_ProductoBAL
            _p = New LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_ProductInfo
            _p.Code = _operacionDetallemodelo.Codigo
            ' Looks the product up by the code chosen above; when the result is not Nothing, its
            ' first match supplies the product and unit keys.
            Dim _liscatalogo = bCatalogoPa.FindBy(_p)

            If Not IsNothing(_liscatalogo) Then
                _operacionDetallemodelo.ClaveProdServ = _liscatalogo(0).ClaveProdServ
                _operacionDetallemodelo.ClaveUnidad = _liscatalogo(0).ClaveUnidad
            End If
            ob.Detalle.Add(_operacionDetallemodelo)
            ob.NumeroControl = _operacionDetallemodelo.Observaciones8
            ob.NumeroOrden = _operacionDetallemodelo.Observaciones8
            ob.ISHImporte = 0
            ob.TotalIva = _operacionDetallemodelo.Importe * (_operation.TasaIva / 100)
            ob.ExtraNumerico1 = Math.Round(Val(dr("Retención de IVA")), 4)
            ob.ExtraNumerico3 = Math.Round(Val(dr("Importe total")), 4)
            ' With Importe 100 and rate 16, TotalIva is 16 and TotalImporte is 116, which rebuilds
            ' the row amount up to rounding.
            ob.TotalImporte = _operacionDetallemodelo.Importe + ob.TotalIva
            ob.Subtotal = _operacionDetallemodelo.Importe


            _sur = New CLS_SurcursalInfo
            Dim b As New CLS_SucursalDAO
            b.ConnectionString = LORVAVEX.PROCNASA.[GLOBAL].CONFIG.SystemConnectionString
            ' Branch 1 is read again for every row using the system connection string.
            _sur = b.GetSucursal(1)
            ob.Sucursal = _sur
            ' The id is cleared before each save; the original id survives only in _operationId.
            ob.Id = 0
            bl.Save(ob.Serie, ob)
        Next
        ' Runs only after every row has been saved; an exception inside the loop leaves the
        ' original operation in place.
        bl.Delete(_bookId, _operationId)
        Me.Close()
    End Sub
End Class
