' Edits four columns of one DataRow (Domicilio, Ciudad, Estado, Codigo) through two combo boxes
' and two text boxes. On load, the editors are filled from the row. On apply, Validar checks the
' editors, the texts are written back into the same row, and the form closes with DialogResult.OK.
' A validation failure arrives as an exception whose message the click handler shows, and the row
' is then left unchanged.
Imports System.Windows.Forms
Imports DevExpress.XtraBars

Partial Public Class xFEC1110010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents cet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cev As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cex As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cey As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cez As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cff As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfk As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfm As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cfs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cft As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cfv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cfw As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cfx As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' Backing field for EditingRow. It holds the reference it is given, so the writes made on
    ''' apply change that same row object.
    ''' </summary>
    Private cfy As DataRow

    Public Property EditingRow As DataRow
        Get
            Return cfy
        End Get
        Set(value As DataRow)
            cfy = value
        End Set
    End Property

    Private Sub xFEC1110010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' With no row assigned, the editors keep their designer values. ToString turns a
            ' DBNull column into an empty string, and an unknown column name throws, so its
            ' message is shown instead.
            If Me.EditingRow IsNot Nothing Then
                Me.cfw.Text = Me.EditingRow("Domicilio").ToString
                Me.cfx.Text = Me.EditingRow("Ciudad").ToString
                Me.cfu.Text = Me.EditingRow("Estado").ToString
                Me.cfr.Text = Me.EditingRow("Codigo").ToString
            End If

            ' The status bar item shows the form's Name, not its Text.
            Me.FormNameBarStaticItem.Caption = Me.Name

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Botones Horizontal"

    Private Sub mApplyPageofItem1_ItemClick(sender As Object, e As ItemClickEventArgs)
        Try
            ' The four writes run only after Validar returns True, so a partly filled form never
            ' changes the row. If EditingRow is Nothing, the first write throws and the message
            ' box below shows why.
            If Me.Validar() Then
                Me.EditingRow("Domicilio") = Me.cfw.Text
                Me.EditingRow("Ciudad") = Me.cfx.Text
                Me.EditingRow("Estado") = Me.cfu.Text
                Me.EditingRow("Codigo") = Me.cfr.Text

                ' Setting DialogResult before Close lets a caller of ShowDialog tell an applied
                ' edit from a dismissed form.
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Checks the editors in a fixed order and stops at the first empty one, giving it focus. It
    ''' never returns False; failure is signalled only by throwing. Only Nothing or "" fail, so a
    ''' text of spaces passes.
    ''' </summary>
    Private Function Validar() As Boolean
        Try

            If String.IsNullOrEmpty(Me.cfw.Text) Then
                Me.cfw.Focus()
                Throw New Exception("El `Domicilio del Punto de Distribución` no puede estar vacio.")
            End If

            If String.IsNullOrEmpty(Me.cfx.Text) Then
                Me.cfx.Focus()
                Throw New Exception("La `Ciudad del Punto de Distribución` no puede estar vacio.")
            End If

            If String.IsNullOrEmpty(Me.cfu.Text) Then
                Me.cfu.Focus()
                Throw New Exception("La `Consigna Facturar Sur` no puede estar vacio.")
            End If

            If String.IsNullOrEmpty(Me.cfr.Text) Then
                Me.cfr.Focus()
                Throw New Exception("La `Consigna Facturar Norte` no puede estar vacio.")
            End If

            Return True
        Catch ex As Exception
            ' The new exception keeps only the message, which is all the caller shows. The
            ' original stack trace is lost.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
