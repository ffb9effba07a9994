' Form that hosts a CTRL_MultiCompany control filling its first tab page. Load builds the control
' and reads its configuration, and the toolbar button writes that configuration back. Load must
' run before the button is used, since the button relies on the field that Load sets.
Imports DevExpress.Data.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Models
Imports LORVAVEX.MINETRA.Logic
Imports LORVAVEX.MINETRA.Presentation

Imports DevExpress.XtraBars

Public Class xFEV100010

    ''' <summary>
    ''' Holds Nothing until Load assigns it. It is assigned before LoadConfig runs, so it stays set
    ''' even if LoadConfig throws and the control is never added to the tab.
    ''' </summary>
    Private ctrlMultiCompany As CTRL_MultiCompany

#Region "FORMULARIO"

#End Region

#Region "METODOS PRIVADOS"

#End Region

#Region "FUNCIONES PRIVADAS"

#End Region

#Region "EVENTOS"
    Private Sub xFEV100010_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.ctrlMultiCompany = New CTRL_MultiCompany
            Me.ctrlMultiCompany.LoadConfig()
            Me.ctrlMultiCompany.Dock = System.Windows.Forms.DockStyle.Fill
            Me.XtraTabPage1.Controls.Add(Me.ctrlMultiCompany)
        Catch ex As Exception
            MessageBox.Show(String.Format("Error. {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    Private Sub ConfiguracionBarButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ConfiguracionBarButtonItem.ItemClick
        Try
            Me.ctrlMultiCompany.SaveConfig()
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al salvar el Archivo de Configuración. {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            ' Finally runs on success and on failure, so after a save error the user sees the
            ' error box followed by this completion box.
            MessageBox.Show(String.Format("Actualización Finalizada !!!"), "Información", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

#End Region

End Class
