' Lets the user reorder print rules by priority. On load, the rules are read into a three-column
' table that is bound to the grid, and any blank priority is filled with the row's 1-based
' position. The up and down buttons swap the code and description of the focused row with its
' neighbour, while each row keeps its priority number, so a rule takes on the priority of the slot
' it moves into. Saving walks that table in row order, loads each rule by code, writes the slot's
' priority back and closes the form.
Imports LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm
Imports LORVAVEX.MINETRA.BusinessLogic
Imports LORVAVEX.MINETRA.Presentation
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports LORVAVEX.MINETRA.Core
Imports LORVAVEX.MINETRA.Satelites.Contablidad.ImpMinetra

Imports LORVAVEX.MINETRA.Core.DataAccess

Public Class xFEC101010
    ''' <summary>
    ''' Shared by the load, the move buttons (through the grid binding) and the save. Its columns
    ''' are added without a type, so they hold strings.
    ''' </summary>
    Private dt_impresos As DataTable


    Private Sub xFEC101010_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try


            Cargar_ImpresosPrioridad()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Re-sorts the grid view ascending on the priority column, bracketing BeginSort and EndSort to
    ''' apply it.
    ''' </summary>
    Private Sub MoveLine_BajarOSubir()
        GRD_Prioridad.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        GrdViImpresosPorPrioridad.BeginSort()
        GrdViImpresosPorPrioridad.EndSort()

    End Sub
    Private Sub Cargar_ImpresosPrioridad()
        Try

            Dim dt_Reglas As DataTable = Nothing
            Dim bl_Print As New CLS_PrintRuleBAL()
            dt_Reglas = bl_Print.GetPrintRulesTable()

            dt_impresos = New DataTable()
            dt_impresos.Columns.Add("Codigo")
            dt_impresos.Columns.Add("DescripcionSerie")
            dt_impresos.Columns.Add("Prioridad")

            ' This 1-based position is the fallback priority: a third rule with a null Prioridad
            ' gets 3, even if earlier rows carry stored values.
            Dim index As Integer = 1
            Dim Prioridad As Integer
            For Each dr_Impresos As DataRow In dt_Reglas.Rows
                Prioridad = 0
                If dr_Impresos.Item("Prioridad") Is DBNull.Value Then
                    Prioridad = index
                Else
                    Prioridad = CInt(dr_Impresos.Item("Prioridad"))
                End If
                dt_impresos.Rows.Add(dr_Impresos.Item("Codigo"), dr_Impresos.Item("DescripcionSerie"), Prioridad)
                index = index + 1
            Next
            GrdImpresosPorPrioridad.DataSource = dt_impresos
        Catch ex As Exception
            MessageBox.Show($"Ocurrió un error al cargar la información. Favor verificar: {ex.Message}")
        End Try

    End Sub
    Private Sub SBPSubir_Click(sender As Object, e As EventArgs) Handles SBPSubir.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Index 0 is the top row, which has nothing above it, so the button does nothing
            ' there.
            If Me.GrdViImpresosPorPrioridad.GetFocusedRow IsNot Nothing AndAlso Me.GrdViImpresosPorPrioridad.GetFocusedDataSourceRowIndex > 0 Then
                Dim drHere As DataRow = Me.GrdViImpresosPorPrioridad.GetFocusedDataRow
                ' Focus moves to the upper row and stays there, so the moved rule remains selected
                ' for repeated clicks.
                Me.GrdViImpresosPorPrioridad.MovePrev()
                Dim drThere As DataRow = Me.GrdViImpresosPorPrioridad.GetFocusedDataRow
                Dim CurrentDescriptionHere As String = CStr(drHere.Item("DescripcionSerie"))
                Dim CurrentCodHere As String = CStr(drHere.Item("Codigo"))
                Dim CurrentDescriptionThere As String = CStr(drThere.Item("DescripcionSerie"))
                Dim CurrentCodThere As String = CStr(drThere.Item("Codigo"))

                ' Only code and description are exchanged, and Prioridad stays with the row. With
                ' A at priority 1 above B at 2, moving B up leaves B at 1 and A at 2.
                drHere.BeginEdit()
                drHere.Item("DescripcionSerie") = CurrentDescriptionThere
                drHere.Item("Codigo") = CurrentCodThere
                drHere.EndEdit()

                drThere.BeginEdit()
                drThere.Item("DescripcionSerie") = CurrentDescriptionHere
                drThere.Item("Codigo") = CurrentCodHere
                drThere.EndEdit()

            End If
        Catch ex As Exception
            MessageBox.Show($"Ocurrió un error al cargar la información. Favor verificar: {ex.Message}")
        Finally
            ' Runs on every exit path, including after an error, to clear the status message,
            ' re-enable events and restore the cursor.
            Me.SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub SBPBajar_Click(sender As Object, e As EventArgs) Handles SBPBajar.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The last row cannot go further down, hence the RowCount minus one bound.
            If Me.GrdViImpresosPorPrioridad.GetFocusedRow IsNot Nothing AndAlso Me.GrdViImpresosPorPrioridad.GetFocusedDataSourceRowIndex < (Me.GrdViImpresosPorPrioridad.RowCount - 1) Then
                Dim drThere As DataRow = Me.GrdViImpresosPorPrioridad.GetFocusedDataRow
                Me.GrdViImpresosPorPrioridad.MoveNext()
                Dim drFinally As DataRow = Me.GrdViImpresosPorPrioridad.GetFocusedDataRow
                Dim CurrentDescriptionThere As String = CStr(drThere.Item("DescripcionSerie"))
                Dim CurrentCodThere As String = CStr(drThere.Item("Codigo"))
                Dim CurrentDescriptionfinally As String = CStr(drFinally.Item("DescripcionSerie"))
                Dim CurrentCodfinally As String = CStr(drFinally.Item("Codigo"))

                ' Mirrors the up swap: the focused rule takes the lower row's priority, and focus
                ' ends on the lower row.
                drThere.BeginEdit()
                drThere.Item("DescripcionSerie") = CurrentDescriptionfinally
                drThere.Item("Codigo") = CurrentCodfinally
                drThere.EndEdit()
                drFinally.BeginEdit()
                drFinally.Item("DescripcionSerie") = CurrentDescriptionThere
                drFinally.Item("Codigo") = CurrentCodThere
                drFinally.EndEdit()

            End If
        Catch ex As Exception
            MessageBox.Show($"Ocurrió un error al cargar la información. Favor verificar: {ex.Message}")
        Finally
            Me.SetProgramMessage(String.Empty)
            bEnableEvents = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub BtnGuardarOrden_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnGuardarOrden.ItemClick
        GuardarPrioridad()
    End Sub
    Public Sub GuardarPrioridad()

        Try
            Dim objInfoRule As New CLS_RuleInfo()
            Dim objBalRule As New CLS_PrintRuleBAL()
            Dim count As Integer = 0
            For Each dr As DataRow In dt_impresos.Rows
                ' Codigo is stored as text and converted back here. Each rule is re-read, so only
                ' its priority changes before saving.
                objInfoRule = objBalRule.GetPrintRule(CInt(dr.Item("Codigo")))
                objInfoRule.Prioridad = CInt(dr.Item("Prioridad"))

                ' Counts rows whose Save returns 0. If none do, the user gets the no-addenda
                ' notice instead of the success message.
                If objBalRule.Save(objInfoRule) = 0 Then
                    count += 1
                End If
            Next
            If count = 0 Then
                MessageBox.Show("No se encontró ninguna adenda a la cual actualizar el valor, favor crear alguna para poder llevar a cabo el proceso", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Las prioridades se han actualizado exitosamente", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' The form closes after either message; only an exception keeps it open.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Ocurrió un error al guardar la información " & ex.Message)
        End Try

    End Sub
End Class
