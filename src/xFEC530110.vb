' Lets the user pick an RTF file and store it as the report layout of one voucher type, which is
' passed in through the constructor. The edit button on the path box opens a file dialog that
' fills the box, and the replace button uploads that file as an attachment, records it as the
' type's RTF report and closes the form with OK. Both handlers share a busy flag, so a second
' click is ignored while one is still running.
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.IO
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

Public Class xFEC530110

    ''' <summary>Grupo de los anexos de los tipos de comprobante (el mismo que usa xFEC530130).</summary>
    Private ReadOnly liApp As String = CLS_TipoComprobanteInfo.TypeName
    ''' <summary>
    ''' Attachment record fetched during the replace step; it holds the file name that becomes the
    ''' report name.
    ''' </summary>
    Private mfaFileAttachInfo As CLS_FileAttachInfo
    Private mfaTipoComprobanteBAL As CLS_TipoComprobanteBAL
    Private mfaTipoComprobanteInfo As CLS_TipoComprobanteInfo
    ''' <summary>
    ''' Busy flag set by both button handlers and restored in their Finally blocks. It matters
    ''' because DoEvents can process another click before the handler finishes.
    ''' </summary>
    Private mblnAccessEnabled As Boolean = True

#Region " Windows Form Designer generated code "

    Public Sub New(TipoInfo As CLS_TipoComprobanteInfo)
        MyBase.New()

        'Llamada necesaria para el Diseñador.
        InitializeComponent()
        mfaTipoComprobanteInfo = TipoInfo
    End Sub

#End Region

    ''' <summary>
    ''' Activated fires each time the form regains focus, so the description box is refilled from
    ''' the voucher type every time. With a null type the box keeps its current text.
    ''' </summary>
    Private Sub xFEC530110_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        If mfaTipoComprobanteInfo IsNot Nothing Then
            edtDescripcion.Text = mfaTipoComprobanteInfo.Descripcion
        End If
    End Sub

    ''' <summary>
    ''' The picker runs under the busy flag and a wait cursor. Errors that escape AplicarCambios are
    ''' shown here, and the flag is always reset.
    ''' </summary>
    Private Sub edtReporteRTF_ButtonClick(sender As System.Object, e As ButtonPressedEventArgs) Handles edtReporteRTF.ButtonClick
        If mblnAccessEnabled Then
            Try
                mblnAccessEnabled = False
                Cursor = Cursors.WaitCursor
                AplicarCambios()
            Catch ex As Exception
                MessageBox.Show("Error al obtener el reporte: " & ex.Message, "Comprobantes digitales", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                Cursor = Cursors.Default
                mblnAccessEnabled = True
            End Try
        End If
    End Sub

    Private Sub ReemplazarRTF(sender As Object, e As EventArgs) Handles btnObtenerNvoArch.Click
        If mblnAccessEnabled Then
            Try
                ' A blank path is rejected before any lookup or upload takes place.
                If edtReporteRTF.Text.Trim <> String.Empty Then
                    mblnAccessEnabled = False
                    Cursor = Cursors.WaitCursor
                    lblEstatusFTP.Text = "Actualizando reporte..."
                    lblEstatusFTP.Visible = True
                    Application.DoEvents()
                    Dim mfaFileInfo As FileInfo
                    Dim mfaFileAttachBAL As New CLS_FileAttach
                    ' The lookup uses the same attachment group and the voucher type's Id. A null
                    ' result is reported as not found.
                    mfaFileAttachInfo = mfaFileAttachBAL.GetFileAttach(liApp, mfaTipoComprobanteInfo.Id, False)
                    If mfaFileAttachInfo IsNot Nothing Then
                        mfaFileInfo = New FileInfo(edtReporteRTF.Text.Trim)
                        If mfaFileInfo.Exists Then
                            ' An Id above zero means an attachment already exists, so the user
                            ' must confirm the overwrite. Exit Sub still runs the outer Finally,
                            ' which hides the label and clears the busy flag.
                            If mfaFileAttachInfo.Id > 0 Then
                                If MessageBox.Show("Ya existe un archivo RTF para ese comprobante. ¿Reemplazar?", "Comprobantes digitales", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                                    Exit Sub
                                End If
                            End If
                            ' The upload comes first, and the layout is saved only if it succeeds.
                            ' A failure is shown in a plain message box and the form stays open.
                            Try
                                mfaFileAttachBAL.UploadFileData(mfaFileAttachInfo, mfaFileInfo.FullName)
                                mfaTipoComprobanteBAL = New CLS_TipoComprobanteBAL
                                mfaTipoComprobanteInfo.ReportType = "RTF"
                                mfaTipoComprobanteInfo.ReportName = mfaFileAttachInfo.FileName
                                mfaTipoComprobanteBAL.SaveReportLayout(mfaTipoComprobanteInfo, mfaTipoComprobanteInfo.Report)
                                MessageBox.Show("Reporte actualizado exitosamente." & vbCrLf, "Reportes digitales", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                ' Setting OK before Close lets the caller tell a successful
                                ' replace from any other way of closing.
                                DialogResult = Windows.Forms.DialogResult.OK
                                Close()
                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                            End Try
                        Else
                            MessageBox.Show("El archivo RTF especificado no existe.", "Reportes digitales", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                    Else
                        MessageBox.Show("Comprobante no encontrado.", "Reportes digitales", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    MessageBox.Show("Favor de especificar el archivo RTF.", "Reportes digitales", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Catch ex As Exception
                MessageBox.Show("Error al reemplazar el reporte RTF: " & ex.Message)
            Finally
                lblEstatusFTP.Visible = False
                Application.DoEvents()
                Cursor = Cursors.Default
                mblnAccessEnabled = True
            End Try
        End If
    End Sub

    Private Sub AplicarCambios()
        Dim archivosEFafor As String = Application.StartupPath

        Dim mfaOpenFileDialog As OpenFileDialog = New OpenFileDialog

        Try

            mfaOpenFileDialog.Multiselect = False
            mfaOpenFileDialog.Title = "Seleccionar archivo RTF"
            mfaOpenFileDialog.Filter = "RTF Documents(*.rtf)|*.RTF"
            mfaOpenFileDialog.ShowDialog()
            ' Only paths of 99 characters or fewer go into the box. A cancelled dialog leaves
            ' FileName empty, so the box is cleared.
            If mfaOpenFileDialog.FileName.Length <= 99 Then
                edtReporteRTF.Text = mfaOpenFileDialog.FileName
            Else
                MessageBox.Show("El nombre de la ruta del archivo es demasiado largo, no puede exceder los 100 caracteres.", "Reporte digital", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
            mfaOpenFileDialog.RestoreDirectory = True
        Catch ex As Exception
            MessageBox.Show("Error al seleccionar el archivo: " & ex.Message)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

    End Sub

End Class
