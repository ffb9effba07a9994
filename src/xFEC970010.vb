' Edits one DataRow in a dialog. On load, the row's Registro, Agrupador, ctlg_ctgcomando and
' Descripcion values fill four editors. Save validates the editors, writes their text back into
' the same row, and closes with DialogResult OK. The caller must assign EditingRow before the form
' loads. If it is Nothing, the editors stay empty and a save that passes validation fails inside
' the try, showing only a message.
Imports DevExpress.XtraEditors
Public Class xFEC970010
  Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Properties"
    Private m_EditingRow As DataRow
    Public Property EditingRow() As DataRow
    Get
      Return m_EditingRow
    End Get
    Set(ByVal Value As DataRow)
      m_EditingRow = Value
    End Set
  End Property
#End Region

#Region "Constructors"
  Sub New()
    ' Esta llamada es exigida por el diseñador.

		InitializeComponent()

		' Agregue cualquier inicialización después de la llamada a InitializeComponent().

  End Sub
#End Region

#Region "Methods"
    Private Sub xFEC970010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
      Try
        If Not EditingRow Is Nothing Then
          Me.EstatusTextEdit.Text = EditingRow.Item("Registro").ToString
          CType(Me.AgrupadorComboBoxEdit, DevExpress.XtraEditors.TextEdit).Text = EditingRow.Item("Agrupador").ToString
          CType(Me.ComandoComboBoxEdit, DevExpress.XtraEditors.TextEdit).Text = EditingRow.Item("ctlg_ctgcomando").ToString
          Me.DescripcionTextEdit.Text = EditingRow.Item("Descripcion").ToString
        End If
        FormNameBarStaticItem.Caption = Me.Name
      Catch ex As Exception
        MessageBox.Show(ex.Message, "Proceso de carga", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End Try
    End Sub

  Private Sub GuardarBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GuardarBarButtonItem.ItemClick
    Try
			If (ValidarDatos()) Then
				EditingRow.Item("Registro") = Me.EstatusTextEdit.Text
        EditingRow.Item("Agrupador") = CType(Me.AgrupadorComboBoxEdit, DevExpress.XtraEditors.TextEdit).Text
				EditingRow.Item("ctlg_ctgcomando") = CType(Me.ComandoComboBoxEdit, DevExpress.XtraEditors.TextEdit).Text
        ' An empty description is stored as DBNull rather than an empty string, so the column
        ' reads as null afterwards.
        If String.IsNullOrEmpty(Me.DescripcionTextEdit.Text) = False Then
          EditingRow.Item("Descripcion") = Me.DescripcionTextEdit.Text
        Else
          EditingRow.Item("Descripcion") = DBNull.Value
        End If

        ' Setting DialogResult before Close lets a caller that opened the form with ShowDialog
        ' tell a completed save from a cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
      Else
        Return
      End If
    Catch ex As Exception
			MessageBox.Show(ex.Message, "Proceso de Guardado", MessageBoxButtons.OK, MessageBoxIcon.Information)
		End Try
  End Sub

		''' <summary>
		''' Returns True only when both the status and grouping editors have text. Otherwise it
		''' focuses the first empty one and throws, and the save handler shows that message, so the
		''' form stays open. Command and description may be empty.
		''' </summary>
		Private Function ValidarDatos() As Boolean
			Try
        If String.IsNullOrEmpty(Me.EstatusTextEdit.Text) Then
          Me.EstatusTextEdit.Focus()
          Throw New Exception("Ingrese el nombre para el nivel.")
        Else
				End If

				If String.IsNullOrEmpty(CType(Me.AgrupadorComboBoxEdit, DevExpress.XtraEditors.TextEdit).Text) Then
          CType(Me.AgrupadorComboBoxEdit, DevExpress.XtraEditors.TextEdit).Focus()
          Throw New Exception("Elegir el tipo de Jerarquía.")
        Else
        End If

        Return True
      Catch ex As Exception
        ' Rethrows a plain Exception carrying only the message, so the original exception type and
        ' stack trace are lost.
        Throw New Exception(ex.Message)
      End Try
    End Function

#End Region

#Region "Events"

#End Region

End Class
