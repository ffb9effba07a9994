' A user control that shows the stored certificates in a grid and lets the user save, delete,
' export and refresh them. Each reload puts a fresh table from CLS_CertificadoBAL into the shared
' dt field and binds it to GridControl1. LoadCertificates and InitData both reload this way, and
' InitData also offers a SAT download when SatCertificateTableExists is false. Grid actions read
' the focused row's CertificadoId, ask the user to confirm, and then call the business layer. Each
' method that sets the wait cursor puts it back in a Finally block.
Imports LORVAVEX.MINETRA.CoreFoundation.Entities
Imports LORVAVEX.MINETRA.CoreFoundation.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms.Common.Classes

Namespace Controls
Public Class xCertificados

    ''' <summary>
    ''' When False, SaveCertificates shows no success message and does not dispose the control, so
    ''' the caller decides what happens after a save.
    ''' </summary>
    Public AllowMessages As Boolean = True

    ''' <summary>
    ''' Holds the last table fetched and is replaced on every reload, so outside code reading it
    ''' sees only the most recent load.
    ''' </summary>
    Public dt As DataTable

    Private Sub xCertificados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Without a configuration or a connection string, loading is skipped and the grid
            ' stays empty instead of raising an error.
            If (PROCNASA.GLOBAL.CONFIG IsNot Nothing) AndAlso (Not String.IsNullOrEmpty(PROCNASA.GLOBAL.CONFIG.SystemConnectionString)) Then LoadCertificates()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Certificados", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Returns 0 when file processing yields Nothing or Save reports no rows, because Result starts
    ''' at 0. Unlike the other actions, this method passes errors to its caller instead of showing
    ''' them.
    ''' </summary>
    Public Function SaveCertificates(ByVal CertificadoInfo As CLS_CertificadoInfo) As Integer
        Dim Result As Integer
        Dim oCertificadoBAL As New CLS_CertificadoBAL
        Try
            Cursor = Cursors.WaitCursor
            CertificadoInfo = oCertificadoBAL.ProcessCertificatePrivateFile(CertificadoInfo)

            If CertificadoInfo IsNot Nothing Then
                Dim oCompaniaBAL As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL
                Dim CompaniaInfo = oCompaniaBAL.GetCompaniaInfo()
                Result = oCertificadoBAL.Save(CertificadoInfo)
                If Result > 0 Then
                    If AllowMessages Then
                        MessageBox.Show("¡El certificado fue guardado correctamente!", "Guardar certificado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' A successful save with messages enabled disposes this control, so the
                        ' caller must not use it afterwards.
                        Dispose()
                    End If
                End If
            End If
            Return Result
        Catch ex As System.Exception
            Throw ex
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    Public Sub ActivarDesactivar()
        Try
            Dim oCertificadoBAL As New CLS_CertificadoBAL
            Dim CertificadoInfo As New CLS_CertificadoInfo
            If GridView1.GetFocusedRow IsNot Nothing Then
                If MessageBox.Show("¿Deseas desactivar el certificado seleccionado?", "Activar/Desactivar certificado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The cell value comes back as Object and is converted to Integer implicitly,
                    ' so a non-numeric cell raises an error that the Catch below shows.
                    Dim CertificadoId As Integer = GridView1.GetFocusedRowCellValue("CertificadoId")
                    Dim Estado As String = GridView1.GetFocusedRowCellDisplayText("Estado")
                    CertificadoInfo = oCertificadoBAL.GetCertificado(CertificadoId)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub DeleteCertificate()
        Dim oCertificadoBAL As New CLS_CertificadoBAL
        Dim CertificadoInfo As New CLS_CertificadoInfo
        Try
            If GridView1.GetFocusedRow IsNot Nothing Then
                Dim CertificadoId As Integer = GridView1.GetFocusedRowCellValue("CertificadoId")
                If MessageBox.Show(String.Format("¿Deseas eliminar el certificado {0}?", CertificadoId), "Eliminar certificado", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    CertificadoInfo = oCertificadoBAL.GetCertificado(CertificadoId)
                    ' The grid reloads only when Delete reports at least one affected row.
                    ' Otherwise the deleted row stays visible.
                    If oCertificadoBAL.Delete(CertificadoInfo) >= 1 Then
                        LoadCertificates()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub CertificadosSat()
        Try
            ' The download is allowed only when this machine is the database server for the
            ' configured credentials. Other workstations get the message in the Else branch.
            If LORVAVEX.MINETRA.CoreFoundation.Common.BusinessLayer.CLS_SQL.MachineIsDatabaseServer(PROCNASA.GLOBAL.CONFIG.Server, PROCNASA.GLOBAL.CONFIG.Username, PROCNASA.GLOBAL.CONFIG.Password, PROCNASA.GLOBAL.CONFIG.DbSystem) Then
                If MessageBox.Show("Esta acción va a desactivar tus certificados actuales, ¿Estás seguro de continuar?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The wait cursor is set only after the user confirms, and Finally restores it
                    ' on every path, including the Else branch and errors.
                    Cursor = Cursors.WaitCursor
                    Dim oCertificadoBAL As New CLS_CertificadoBAL()
                    If oCertificadoBAL.DownloadCertificatesFromSAT() Then
                        MessageBox.Show("¡Tus certificados fueron actualizados correctamente!", "Eliminar certificado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Else
                MessageBox.Show("¡No es posible actualizar tus certificados desde un puesto de trabajo!")
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Sucedió un error actualizando tus certificados del SAT, te recomendamos aguardes unos minutos e intentes de nuevo." & vbCrLf & "Si el error persiste, por favor realiza una captura de pantalla de este mensaje y créa uun ticket en nuestro Soporte Técnico." & vbCrLf & "DETALLE DEL ERROR: {0}", ex.Message))
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Public Sub ListadoSAT()
        Try
            Dim FEC230210 As New xFEC230210
            ' ShowDialog blocks until the dialog closes. InitData then rebinds the grid and may
            ' offer the SAT download again.
            FEC230210.ShowDialog(Me)
            InitData()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub Export2Excel()
        ' Exports whatever GridControl1 currently holds, including any filtering or sorting the
        ' user applied.
        CLS_Excel.ExportAndOpenExcelFile(GridControl1)
    End Sub

    Public Sub LoadCertificates()

        Dim oCertificadoBAL As New CLS_CertificadoBAL()

        ' There is no Try here, so errors reach the caller. The Load handler and DeleteCertificate
        ' catch and show them.
        dt = oCertificadoBAL.GetCertificadosTable()
        GridControl1.DataSource = dt

    End Sub

    Public Sub InitData()
        Try
            Dim oCertificadoBAL As New CLS_CertificadoBAL()

            dt = oCertificadoBAL.GetCertificadosTable()
            GridControl1.DataSource = dt

            ' The grid is bound before this check, so existing certificates are visible while the
            ' user decides on the download.
            If Not oCertificadoBAL.SatCertificateTableExists Then
                If MessageBox.Show("¿Deseas actualizar el listado de certificados con el SAT ahora?", "Certificados del SAT", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    CertificadosSat()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
End Namespace
