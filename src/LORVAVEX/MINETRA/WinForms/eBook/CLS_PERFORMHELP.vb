Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects

Namespace Global.LORVAVEX.MINETRA.WinForms.eBook

    ''' <summary>
    ''' Muestra una ayuda de búsqueda (CLS_TabEstInfo) sobre su tabla y pasa lo elegido al control
    ''' que la pidió.
    ''' </summary>
    ''' <remarks>
    ''' La tabla se consulta con el alias Title. Criterio es una condición sobre ella (puede empezar
    ''' con AND) o, cuando es sólo el nombre de una columna, la columna cuyo valor recibe el control;
    ''' sin esa columna el control recibe el de Field1.
    ''' </remarks>
    Public Class CLS_PERFORMHELP

        Private ReadOnly _control As Object
        Private ReadOnly _info As CLS_TabEstInfo
        Private ReadOnly _criterio As String

        Public ReadOnly Property MultiSelect As Boolean
        Public ReadOnly Property Nivel As Integer

        Public Sub New(ByVal Control As Object, ByVal Info As CLS_TabEstInfo, ByVal MultiSelect As Boolean, ByVal Criterio As String, ByVal Nivel As Integer)
            _control = Control
            _info = Info
            _criterio = If(Criterio, String.Empty).Trim()
            Me.MultiSelect = MultiSelect
            Me.Nivel = Nivel
        End Sub

        ''' <summary>
        ''' Muestra la ayuda con la condición dada y devuelve el renglón elegido; Nothing cuando se
        ''' cancela.
        ''' </summary>
        Public Function SelectFromHelp(ByVal Info As CLS_TabEstInfo, ByVal Criterio As String) As DataRowView
            Dim table As DataTable = New CLS_HELP().GetHelpTable(Info, Criterio)
            Dim row As DataRow = PROCNASA.Funciones.ayudaF4x_(table, String.Empty, Info.Description,
                                                              Info.Field1, Info.Field2, Info.Field3, Info.Field4, Info.Field5, Info.Field6, String.Empty, String.Empty)
            If row Is Nothing Then Return Nothing
            Return table.DefaultView.Cast(Of DataRowView)().FirstOrDefault(Function(v) v.Row Is row)
        End Function

        ''' <summary>
        ''' Muestra la ayuda y pone en el control el valor elegido.
        ''' </summary>
        Public Sub PerformHelp()
            Dim chosen As DataRowView = SelectFromHelp(_info, _criterio)
            If chosen Is Nothing Then Return
            Dim column As String = If(CLS_HELP.IsColumnName(_criterio) AndAlso chosen.Row.Table.Columns.Contains(_criterio), _criterio, _info.Field1)
            If String.IsNullOrEmpty(column) OrElse Not chosen.Row.Table.Columns.Contains(column) Then column = chosen.Row.Table.Columns(0).ColumnName
            Dim value As Object = chosen(column)
            If TypeOf _control Is DevExpress.XtraEditors.BaseEdit Then
                CType(_control, DevExpress.XtraEditors.BaseEdit).EditValue = value
            ElseIf TypeOf _control Is Control Then
                CType(_control, Control).Text = Convert.ToString(value)
            End If
        End Sub

    End Class

End Namespace
