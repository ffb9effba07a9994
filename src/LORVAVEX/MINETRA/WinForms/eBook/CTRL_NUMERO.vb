Imports DevExpress.XtraEditors

Namespace Global.LORVAVEX.MINETRA.WinForms.eBook

    ''' <summary>
    ''' Campo de captura de un documento de libro: la etiqueta con la descripción del campo y el
    ''' cuadro (txtField) enlazado a su columna del encabezado.
    ''' </summary>
    Public Class CTRL_CAMPO
        Inherits XtraUserControl

        Public ReadOnly Property lblField As LabelControl
        Public ReadOnly Property txtField As TextEdit

        ''' <summary>
        ''' Columna del encabezado que captura el campo.
        ''' </summary>
        Public ReadOnly Property FieldName As String

        Public Sub New(ByVal FieldName As String, ByVal Caption As String)
            Me.FieldName = FieldName
            Name = FieldName
            lblField = New LabelControl With {.Text = Caption, .Location = New Point(4, 6), .AutoSize = False, .Size = New Size(150, 20)}
            txtField = New TextEdit With {.Location = New Point(160, 3), .Width = 240, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}
            Size = New Size(410, 28)
            Controls.Add(lblField)
            Controls.Add(txtField)
        End Sub

        ''' <summary>
        ''' Enlaza el cuadro a la columna del campo en el origen de datos del documento.
        ''' </summary>
        Public Overridable Sub Bind(ByVal Source As BindingSource)
            txtField.DataBindings.Add("EditValue", Source, FieldName, True, DataSourceUpdateMode.OnPropertyChanged, DBNull.Value)
        End Sub

    End Class

    ''' <summary>
    ''' Campo numérico de un documento de libro; sólo acepta dígitos, signo y punto decimal.
    ''' </summary>
    Public Class CTRL_NUMERO
        Inherits CTRL_CAMPO

        Public Sub New(ByVal FieldName As String, ByVal Caption As String)
            MyBase.New(FieldName, Caption)
            AddHandler txtField.KeyPress, AddressOf txtField_KeyPress
        End Sub

        Private Sub txtField_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            If Not (Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "."c OrElse e.KeyChar = "-"c) Then e.Handled = True
        End Sub

    End Class

End Namespace
