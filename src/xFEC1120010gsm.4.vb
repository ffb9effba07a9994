' Validates and computes the header fields and related-document grid of a payment form.
' SetDocuments turns a list of related documents into a DataTable bound to _DoctoPagoGridControl.
' dba recalculates each row's exchange rate, paid and remaining amounts and writes their converted
' sum to _TotalTrasladosSpinEdit. mna then checks the header controls and every grid row, and
' compares that total against its own recomputed sum. Decimales supplies the rounding precision
' both of them use, taken from the Monedas collection. The remaining methods open lookup or help
' dialogs, filter a string against an allowed character set, or return True.
Imports LORVAVEX.PROCNASA

Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Queries
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataLayer
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports eFacturaSatelites.SAT.Mensaje
Imports eFacturaSatelites.SAT.TimbradoPruebas

Partial Public Class xFEC1120010gsm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Validaciones"

    ''' <summary>
    ''' Returns True when every check passes; otherwise it focuses the offending control or grid
    ''' cell and throws. The Catch rethrows a new Exception carrying only the message, so callers
    ''' see the text of the first failed check.
    ''' </summary>
    Private Function mna() As Boolean
        Try

            If Me._ComboAplCodigo.EditValue Is Nothing OrElse String.IsNullOrEmpty(Me._ComboAplCodigo.EditValue) Then
                Me._ComboAplCodigo.Focus()
                Throw New Exception(ai.ez(-1451475016))
            End If
            If String.IsNullOrEmpty(Me._FechaEdit.Text) Then
                Me._FechaEdit.Focus()
                Throw New Exception(ai.ez(-1451491099))
            End If
            Dim fecha As DateTime = CDate(Me._FechaEdit.EditValue)
            ' The limit is 00:00 of the day after today. For today D, a value of D+1 at 00:00
            ' passes and anything later is rejected.
            If fecha > New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0).AddDays(1) Then
                Me._FechaEdit.Focus()
                Throw New Exception(String.Format(ai.ez(-1451475080), Me._FechaEdit.Text, Now.ToString(ai.ez(-1451426133))))
            End If
            If String.IsNullOrEmpty(Me._MonedaTextEdit.Text) Then
                Me._MonedaTextEdit.Focus()
                Throw New Exception(ai.ez(-1451491124))
            End If
            If Me._MonedaTextEdit.Text = ai.ez(-1451481263) Then
                Me._MonedaTextEdit.Focus()
                Throw New Exception(ai.ez(-1451481256))
            End If
            If String.IsNullOrEmpty(Me._TipoCambioEdit.Text) Then
                Me._TipoCambioEdit.Focus()
                Throw New Exception(ai.ez(-1451491145))
            End If
            If String.IsNullOrEmpty(CType(Me._TotalTrasladosSpinEdit.EditValue, String)) Then
                Me._TotalTrasladosSpinEdit.Focus()
                Throw New Exception(ai.ez(-1451491171))
            End If
            If Me._TipoCambioEdit.Text = ai.ez(-1451475185) Then
                Me._TipoCambioEdit.Focus()
                Throw New Exception(ai.ez(-1451475175))
            End If
            If Me._TipoCambioEdit.Text <> ai.ez(-1451426101) AndAlso Me._NumCuentaTextEdit.Text = String.Empty Then
                Me._NumCuentaTextEdit.Focus()
                Throw New Exception(ai.ez(-1451482942))
            End If
            If Me._TipoCambioEdit.Text = ai.ez(-1451426101) AndAlso Me._NumCuentaTextEdit.Text <> String.Empty Then
                Me._NumCuentaTextEdit.Focus()
                Throw New Exception(ai.ez(-1451482977))
            End If

            ' For the seven listed values nothing happens; for any other value the two operation
            ' fields are cleared before the grid checks run.
            Select Case Me._MonedaTextEdit.EditValue
                Case ai.ez(-1451483090), ai.ez(-1451483079), ai.ez(-1451441342), ai.ez(-1451483136), ai.ez(-1451483125), ai.ez(-1451483118), ai.ez(-1451483107)
                Case Else
                    Me._TipoOperacionTC.EditValue = String.Empty
                    Me._TipoCambioOperacionTC.EditValue = String.Empty
            End Select

            Dim Decimales = 2
            Decimales = Me.Decimales(Me._TipoCambioEdit.Text)
            Dim row As DataRow
            Dim TotalComp As Double = 0
            ' For each failing cell the grid moves focus by visible column position and opens the
            ' editor. Hiding or reordering visible columns changes which cell gets focus.
            For ind = 0 To Me._DoctoPagoGridView.DataRowCount - 1
                row = Me._DoctoPagoGridView.GetDataRow(ind)
                If String.IsNullOrEmpty(row(ai.ez(-1451491264))) Then
                    Me._DoctoPagoGridView.FocusedRowHandle = ind
                    Me._DoctoPagoGridView.FocusedColumn = Me._DoctoPagoGridView.VisibleColumns.Item(0)
                    Me._DoctoPagoGridView.ShowEditor()
                    Throw New Exception(ai.ez(-1451489041))
                End If
                If String.IsNullOrEmpty(row(ai.ez(-1451491282))) Then
                    Me._DoctoPagoGridView.FocusedRowHandle = ind
                    Me._DoctoPagoGridView.FocusedColumn = Me._DoctoPagoGridView.VisibleColumns.Item(3)
                    Me._DoctoPagoGridView.ShowEditor()
                    Throw New Exception(ai.ez(-1451489064))
                End If
                If String.IsNullOrEmpty(row(ai.ez(-1451490874))) Then
                    Me._DoctoPagoGridView.FocusedRowHandle = ind
                    Me._DoctoPagoGridView.FocusedColumn = Me._DoctoPagoGridView.VisibleColumns.Item(5)
                    Me._DoctoPagoGridView.ShowEditor()
                    Throw New Exception(ai.ez(-1451489152))
                End If
                ' AndAlso binds tighter than OrElse. A row fails when its currency (from MonedaDR)
                ' differs from _TipoCambioEdit's value and has no rate (from TipoCambioDR), or
                ' when it matches and still carries a rate.
                If row(ai.ez(-1451491282)) <> Me._TipoCambioEdit.EditValue AndAlso row(ai.ez(-1451491306)) = String.Empty OrElse row(ai.ez(-1451491282)) = Me._TipoCambioEdit.EditValue AndAlso row(ai.ez(-1451491306)) <> String.Empty Then
                    Me._DoctoPagoGridView.FocusedRowHandle = ind
                    Me._DoctoPagoGridView.FocusedColumn = Me._DoctoPagoGridView.VisibleColumns.Item(4)
                    Me._DoctoPagoGridView.ShowEditor()
                    Throw New Exception(ai.ez(-1451482652))
                End If

                ' For one particular method-of-payment value, the installment number, previous
                ' balance and remaining balance must all be non-empty. Or evaluates all three
                ' comparisons.
                If row(ai.ez(-1451490874)) = ai.ez(-1451489778) AndAlso (row(ai.ez(-1451490886)) = String.Empty Or row(ai.ez(-1451490962)) = String.Empty Or row(ai.ez(-1451491018)) = String.Empty) Then
                    Me._DoctoPagoGridView.FocusedRowHandle = ind
                    Me._DoctoPagoGridView.FocusedColumn = Me._DoctoPagoGridView.VisibleColumns.Item(6)
                    Me._DoctoPagoGridView.ShowEditor()
                    Throw New Exception(ai.ez(-1451482879))
                End If

                ' A paid amount (from ImpPagado) of zero is rejected. This also guarantees every
                ' row adds a nonzero amount to the sum below.
                If Convert.ToDouble(row(ai.ez(-1451426171))) = 0 Then
                    Me._DoctoPagoGridView.FocusedRowHandle = ind
                    Me._DoctoPagoGridView.FocusedColumn = Me._DoctoPagoGridView.VisibleColumns.Item(8)
                    Me._DoctoPagoGridView.ShowEditor()
                    Throw New Exception(ai.ez(-1451482475))
                End If
                ' Converts each paid amount by dividing it by the row's rate, or by a fixed
                ' fallback when the rate is empty. Example: 100 paid at rate 20 adds 5.
                TotalComp += Convert.ToDouble(row(ai.ez(-1451426171))) / Convert.ToDouble(IIf(row(ai.ez(-1451491306)) <> String.Empty, row(ai.ez(-1451491306)), ai.ez(-1451425844)))
            Next
            Dim TotalTraslados = Convert.ToDouble(Me._TotalTrasladosSpinEdit.EditValue)
            TotalComp = Math.Round(TotalComp, Decimales)
            ' The comparison is skipped when the grid is empty. Otherwise differences up to 0.1
            ' are tolerated: a shown total of 5.00 against a computed 5.08 passes, while 5.20
            ' fails.
            If Me._DoctoPagoGridView.DataRowCount > 0 AndAlso Math.Abs(TotalTraslados - TotalComp) > 0.1 Then
                Throw New Exception(ai.ez(-1451482560))
            End If
            ' A non-null dau blocks validation and becomes the exception message.
            If Me.dau IsNot Nothing Then
                Throw New Exception(Me.dau)
            End If

            Dim pvBal As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_ProjectVariableBAL With {
                                             .ConnectionString = gSinfConnectionString
                                      }
            ' Month and year come from stored project variables and form the first day of an
            ' allowed period. With month 3, any date before day 1 of month 3 in that year is
            ' rejected. A month outside 1 to 12 makes New Date throw, which the Catch turns into a
            ' message.
            Dim Mes = CInt(pvBal.GetProjectVariable(ai.ez(-1451482132), ai.ez(-1451482132), ai.ez(-1451482118)).NumeroValue)
            Dim Año = CInt(pvBal.GetProjectVariable(ai.ez(-1451482132), ai.ez(-1451482132), ai.ez(-1451482163)).NumeroValue)
            Dim FechaAsignada = New Date(Año, Mes, 1)
            If CDate(Me._FechaEdit.EditValue) < FechaAsignada Then
                Throw New Exception(String.Format(ai.ez(-1451482145), Mes, Año, Me._FechaEdit.EditValue))
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the grid source from scratch, so rows already in the grid are replaced. An empty
    ''' list binds an empty table.
    ''' </summary>
    Public Sub SetDocuments(ByVal Documents As List(Of Complementos.CLS_DoctoRelacionado))
        Me.gGeneralConfig = Me.GeneraConfigBAL.LoadGeneralConfiguracion
        Dim Operacion As New CLS_OperacionInfo
        Dim Comprob As New CLS_ComprobanteInfo
        Dim COMDAO As New CLS_ComprobanteDAO
        Dim BusinessObject As New CLS_OperacionBAL

        Dim Tabla As New DataTable
        ' Fourteen columns are added. Twelve are filled from each document below; the last two
        ' start as DBNull and are used by dba as inputs.
        Tabla.Columns.Add(ai.ez(-1451453520), Type.GetType(ai.ez(-1451482300)))
        Tabla.Columns.Add(ai.ez(-1451491264), Type.GetType(ai.ez(-1451482279)))
        Tabla.Columns.Add(ai.ez(-1451436032), Type.GetType(ai.ez(-1451482279)))
        Tabla.Columns.Add(ai.ez(-1451436020), Type.GetType(ai.ez(-1451482279)))
        Tabla.Columns.Add(ai.ez(-1451491282), Type.GetType(ai.ez(-1451482279)))
        Tabla.Columns.Add(ai.ez(-1451491306), Type.GetType(ai.ez(-1451482279)))
        Tabla.Columns.Add(ai.ez(-1451490874), Type.GetType(ai.ez(-1451482279)))
        Tabla.Columns.Add(ai.ez(-1451490886), Type.GetType(ai.ez(-1451482279)))
        Tabla.Columns.Add(ai.ez(-1451490962), Type.GetType(ai.ez(-1451482279)))
        Tabla.Columns.Add(ai.ez(-1451426171), Type.GetType(ai.ez(-1451482279)))
        Tabla.Columns.Add(ai.ez(-1451491018), Type.GetType(ai.ez(-1451482279)))
        Tabla.Columns.Add(ai.ez(-1451475715), Type.GetType(ai.ez(-1451482323)))
        Tabla.Columns.Add(ai.ez(-1451481523), Type.GetType(ai.ez(-1451482279)))
        Tabla.Columns.Add(ai.ez(-1451481581), Type.GetType(ai.ez(-1451482279)))

        ' Columns are identified by key, so each key here must match the keys mna and dba read.
        For Each doc In Documents
            Dim row = Tabla.NewRow
            row(ai.ez(-1451453520)) = doc.Id
            row(ai.ez(-1451491264)) = doc.IdDocumento
            row(ai.ez(-1451436032)) = doc.Serie
            row(ai.ez(-1451436020)) = doc.Folio
            row(ai.ez(-1451491282)) = doc.MonedaDR
            row(ai.ez(-1451491306)) = doc.TipoCambioDR
            row(ai.ez(-1451490874)) = doc.MetodoDePagoDR
            row(ai.ez(-1451490886)) = doc.NumParcialidad
            row(ai.ez(-1451490962)) = doc.ImpSaldoAnt
            row(ai.ez(-1451426171)) = doc.ImpPagado
            row(ai.ez(-1451491018)) = doc.ImpSaldoInsoluto
            row(ai.ez(-1451475715)) = doc.TipoCambioFactura
            Tabla.Rows.Add(row)
        Next
        Me._DoctoPagoGridControl.DataSource = Tabla
    End Sub

    ''' <summary>
    ''' Recalculates every row in place and then refreshes the header total, keeping it consistent
    ''' with the sum that mna compares against.
    ''' </summary>
    Private Sub dba()
        Dim row As DataRow
        Dim TotalComp As Double = 0
        Dim Decimales = 0
        For ind = 0 To Me._DoctoPagoGridView.DataRowCount - 1
            row = Me._DoctoPagoGridView.GetDataRow(ind)
            ' When the first extra column holds a nonzero value, the row's rate becomes its
            ' reciprocal. Example: 20 gives 0.05.
            If Not IsDBNull(row(ai.ez(-1451481523))) AndAlso Not String.IsNullOrEmpty(row(ai.ez(-1451481523))) AndAlso
                CDbl(row(ai.ez(-1451481523))) <> 0 Then
                Dim IIMP As Double = CDbl(row(ai.ez(-1451481523)))
                Dim Res As Double = 1 / IIMP
                row(ai.ez(-1451491306)) = Res
            End If

            ' When the second extra column is nonzero, the paid amount becomes that value times
            ' the rate, rounded to 2 places. The remaining balance becomes the previous balance
            ' minus it. Example: 100 × 0.05 = 5.00, and a previous balance of 50 leaves 45. With
            ' no rate, CD23 stays 0 and the paid amount becomes 0.
            If Not IsDBNull(row(ai.ez(-1451481581))) AndAlso Not String.IsNullOrEmpty(row(ai.ez(-1451481581))) AndAlso
                CDbl(row(ai.ez(-1451481581))) <> 0 Then
                Dim GE23 As Double = CDbl(row(ai.ez(-1451481581)))
                Dim CD23 = 0.0
                If Not IsDBNull(row(ai.ez(-1451491306))) AndAlso Not String.IsNullOrEmpty(row(ai.ez(-1451491306))) AndAlso
                    CDbl(row(ai.ez(-1451491306))) <> 0 Then
                    CD23 = CDbl(row(ai.ez(-1451491306)))
                End If
                Dim IE23 = GE23 * CD23
                IE23 = Math.Round(IE23, 2)
                row(ai.ez(-1451426171)) = IE23
                row(ai.ez(-1451491018)) = row(ai.ez(-1451490962)) - IE23
            End If

            ' The comparison ignores case. The call is made once per row against the same column,
            ' so a later row's result replaces an earlier one's.
            If String.Compare(CStr(Me._TipoCambioEdit.EditValue), CStr(Me._DoctoPagoGridView.GetRowCellValue(ind, Me._MonedaDRGridColumn)), True) <> 0 AndAlso
            String.IsNullOrEmpty(CStr(Me._DoctoPagoGridView.GetRowCellValue(ind, Me._TipoCambioDRGridColumn))) Then
                Me._DoctoPagoGridView.SetColumnError(Me._MonedaDRGridColumn, ai.ez(-1451482368))
            Else
                Me._DoctoPagoGridView.SetColumnError(Me._MonedaDRGridColumn, String.Empty)
            End If

            ' Unlike mna's sum, the rate divides the amount only when the currencies differ and
            ' the rate is positive; otherwise the divisor stays 1.
            If Not IsDBNull(row(ai.ez(-1451426171))) AndAlso Not String.IsNullOrEmpty(row(ai.ez(-1451426171))) AndAlso
                   CDbl(row(ai.ez(-1451426171))) <> 0 Then
                Dim IT2 = 1.0
                If String.Compare(CStr(Me._DoctoPagoGridView.GetRowCellValue(ind, Me._MonedaDRGridColumn)), CStr(Me._TipoCambioEdit.EditValue), True) <> 0 AndAlso
                    Not String.IsNullOrEmpty(CStr(Me._DoctoPagoGridView.GetRowCellValue(ind, Me._TipoCambioDRGridColumn))) AndAlso
                        CDbl(Me._DoctoPagoGridView.GetRowCellValue(ind, Me._TipoCambioDRGridColumn)) > 0 Then
                    IT2 = CDbl(Me._DoctoPagoGridView.GetRowCellValue(ind, Me._TipoCambioDRGridColumn))
                End If
                TotalComp += Convert.ToDouble(row(ai.ez(-1451426171))) / IT2
            End If
        Next
        Decimales = Me.Decimales(Me._TipoCambioEdit.Text)
        Me._TotalTrasladosSpinEdit.EditValue = Math.Round(TotalComp, Decimales)
    End Sub
#End Region
#Region "Metodos Generales"

    ''' <summary>
    ''' Returns the decimals of the first Monedas entry for this code whose FechaFin is later than
    ''' now, or 2 when none matches.
    ''' </summary>
    Public Function Decimales(ByVal Moneda As String) As Integer
        Dim Res = 2
        Dim financial As New CLS_CFDIMonedaInfo
        financial = Me.Monedas.Where(Function(x) x.FechaFin > Date.Now And x.Moneda = Moneda).FirstOrDefault
        If financial IsNot Nothing Then
            Res = financial.Decimales
        End If
        Return Res
    End Function

    ''' <summary>
    ''' Opens a lookup over a dataset's header table. When it returns a result, one of its fields is
    ''' copied into _MonedaTextEdit; a Nothing result leaves the text unchanged.
    ''' </summary>
    Private Sub dbb()
        Dim ResultEdit = Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(ai.ez(-1451481717)).HeaderTable, String.Empty, ai.ez(-1451484651), ai.ez(-1451431582), ai.ez(-1451431582), ai.ez(-1451453411), ai.ez(-1451453411), String.Empty, String.Empty, String.Empty, String.Empty)
        If ResultEdit IsNot Nothing Then
            Me._MonedaTextEdit.Text = ResultEdit(ai.ez(-1451431582))
        End If
    End Sub

    ''' <summary>
    ''' Same lookup pattern as dbb, filling _TipoCambioEdit from the same result field.
    ''' </summary>
    Private Sub dbc()
        Dim ResultEdit = Funciones.ayudaF4x_(New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(ai.ez(-1451481697)).HeaderTable, String.Empty, ai.ez(-1451434000), ai.ez(-1451431582), ai.ez(-1451431582), ai.ez(-1451453411), ai.ez(-1451453411), String.Empty, String.Empty, String.Empty, String.Empty)
        If ResultEdit IsNot Nothing Then
            Me._TipoCambioEdit.Text = ResultEdit(ai.ez(-1451431582))
        End If
    End Sub

    ''' <summary>
    ''' Keeps only the characters found in the allowed set, in their original order. With an allowed
    ''' set of abc, a-b-c becomes abc. Null or empty input gives an empty string.
    ''' </summary>
    Private Function daz(ByVal str As String) As String
        Dim charsValidos = ai.ez(-1451481746)
        Dim chrLimpio As Char()
        Dim chr As Char
        Dim sLimpio As String
        sLimpio = String.Empty
        If Not String.IsNullOrEmpty(str) Then
            chrLimpio = str.ToCharArray()
            For Each chr In chrLimpio
                If charsValidos.Contains(chr) Then
                    sLimpio += chr
                End If
            Next
        End If

        daz = sLimpio
    End Function
    ''' <summary>
    ''' Looks up help entries by description and opens help for sender using the first one; when
    ''' none are found, nothing happens.
    ''' </summary>
    Private Sub daz(ByVal sender As Object)
        Dim TE = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_HELP().FindBy(New LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_TabEstInfo With {.Description = ai.ez(-1451481791)})
        If TE IsNot Nothing AndAlso TE.Count > 0 Then
            Dim help = New LORVAVEX.MINETRA.WinForms.eBook.CLS_PERFORMHELP(sender, TE.Item(0), False, String.Empty, 0)
            help.PerformHelp()
        End If
    End Sub
    ''' <summary>
    ''' Returns True for any Tabla.
    ''' </summary>
    Private Function mnb(ByVal Tabla As String) As Boolean
        Return True
    End Function

#End Region
End Class
