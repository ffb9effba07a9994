' Edits the user and key columns of one data row in a ribbon dialog. On load, the row given
' through EditingRow fills a combo box (user) and a text box (key). On accept, Validar checks that
' both are filled, the texts are written back into that same row, and the dialog closes with OK.
' Column names come from resource strings. The caller must set EditingRow before accept, but load
' also runs when it is Nothing.
Imports LORVAVEX.MINETRA.WinForms
Imports DevExpress.XtraBars

Partial Public Class xFEC1090010
    Inherits eBookGeneralRibbonForm

    Friend WithEvents bww As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bwx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bwy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bwz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents bxv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bxw As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' Holds the caller's DataRow reference itself, so values written on accept land directly in
    ''' the caller's row.
    ''' </summary>
    Private bxx As DataRow

    Public Property EditingRow As DataRow
        Get
            Return Me.bxx
        End Get
        Set(value As DataRow)
            Me.bxx = value
        End Set
    End Property

    Private Sub xFEC1090010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' With no row, both editors keep their designer values and only the caption is set.
            If EditingRow IsNot Nothing Then
                Me.bxw.Text = EditingRow(My.Resources.USUARIO).ToString()
                Me.bxu.Text = EditingRow(My.Resources.CLAVE).ToString()
            End If
            Me.FormNameBarStaticItem.Caption = MyBase.Name
        Catch ex As Exception
            ' A load error is shown as a message and the form stays open.
            MessageBox.Show(ex.Message, My.Resources.ERROR_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnAceptar_ItemClick(sender As Object, e As ItemClickEventArgs)
        Try
            ' Validar throws rather than returning False, so empty input jumps to the Catch below
            ' and leaves the row unchanged.
            If Validar() Then
                EditingRow(My.Resources.USUARIO) = Me.bxw.Text
                EditingRow(My.Resources.CLAVE) = Me.bxu.Text
                ' Setting DialogResult to OK before Close tells the ShowDialog caller that the row
                ' was updated.
                DialogResult = DialogResult.OK
                Close()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.ALERTA_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True or throws with a resource message. The user is checked before the key, so if
    ''' both are empty, focus lands on the user combo.
    ''' </summary>
    Private Function Validar() As Boolean
        Try

            If String.IsNullOrEmpty(Me.bxw.Text) Then
                Me.bxw.Focus()
                Throw New Exception(My.Resources.ERROR_USUARIO_VACIO)
            End If

            If String.IsNullOrEmpty(Me.bxu.Text) Then
                Me.bxu.Focus()
                Throw New Exception(My.Resources.ERROR_CLAVE_VACIO)
            End If
            Return True

        Catch ex As Exception
            ' Only the message survives the rethrow, which is all the accept handler displays.
            Throw New Exception(ex.Message)
        End Try

    End Function
End Class
