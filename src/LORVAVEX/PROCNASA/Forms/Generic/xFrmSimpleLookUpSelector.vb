Namespace Global.LORVAVEX.PROCNASA.Forms.Generic

    ''' <summary>
    ''' Diálogo para elegir un valor de una lista: instrucciones, una etiqueta y un LookUpEdit que
    ''' quien lo abre liga a sus datos. Aceptar cierra con DialogResult.OK; el valor elegido queda en
    ''' LookUpEdit.EditValue.
    ''' </summary>
    Public Class xFrmSimpleLookUpSelector
        Inherits DevExpress.XtraEditors.XtraForm

        Public ReadOnly Property InstructionsLabelControl As New DevExpress.XtraEditors.LabelControl()
        Public ReadOnly Property LabelControl As New DevExpress.XtraEditors.LabelControl()
        Public ReadOnly Property LookUpEdit As New DevExpress.XtraEditors.LookUpEdit()

        Public Sub New()
            Dim aceptar As New DevExpress.XtraEditors.SimpleButton() With {.Text = "Aceptar", .DialogResult = DialogResult.OK}
            Dim cancelar As New DevExpress.XtraEditors.SimpleButton() With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}

            InstructionsLabelControl.SetBounds(12, 12, 400, 36)
            LabelControl.SetBounds(12, 60, 110, 20)
            LookUpEdit.SetBounds(128, 57, 284, 20)
            aceptar.SetBounds(256, 96, 75, 23)
            cancelar.SetBounds(337, 96, 75, 23)

            Me.Text = "Seleccionar"
            Me.ClientSize = New Size(424, 131)
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.StartPosition = FormStartPosition.CenterParent
            Me.Controls.AddRange(New Control() {InstructionsLabelControl, LabelControl, LookUpEdit, aceptar, cancelar})
            Me.AcceptButton = aceptar
            Me.CancelButton = cancelar
        End Sub

    End Class

End Namespace
