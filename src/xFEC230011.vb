' Lists certificate records in a grid, and lets the user add, delete, print, export and search
' them, and download certificates from the SAT. InitData is the single refresh path: it rebinds
' GridControl1 to a fresh DataView of CLS_CertificadoBAL.GetCertificadosTable. It runs on load and
' after each modal editor closes. Delete removes the record through the business layer and then
' drops the row from the grid, without reloading. When no SAT certificate table exists, InitData
' offers the download and triggers it by clicking BarButtonItem4 in code, so both paths share one
' handler.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports LORVAVEX.MINETRA.WinForms.CLS_Mensajes
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Logic
Imports LORVAVEX.MINETRA.BusinessEntities
Imports LORVAVEX.MINETRA.Satelites.Facturak.Logic
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessEntities
Imports LORVAVEX.MINETRA.WinForms.Common.Classes
Imports DevExpress.XtraBars
Imports CFDLib.CFDLib

Partial Public Class xFEC230011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Opens xFEC230110 modally and reloads only after it closes, so the grid picks up anything the
    ''' dialog saved; a cancelled dialog still causes a reload.
    ''' </summary>
    Private Sub Btn_Nuevo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Btn_Nuevo.ItemClick
        Try
            Dim Ofrm As New xFEC230110
            Ofrm.ShowDialog(Me)
            InitData()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            If GridControl1.DataSource IsNot Nothing Then
                If GridView1.DataRowCount > 0 Then
                    If MessageBox.Show("¿Desea descargar el certificado seleccionado?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Dim IdCertificado As Integer = GridView1.GetFocusedRowCellValue("IdCorporativo")
                        Dim NoCertificado As String = GridView1.GetFocusedRowCellValue("Corporativo")
                        Dim oCLS_Certificado As New CLS_CertificadoBAL
                        Dim CertificadoInfo As CLS_CertificadoInfo = oCLS_Certificado.GetCertificado(IdCertificado)
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The row checks stop the focused-cell reads below from running against an unbound or empty
    ''' grid.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If GridControl1.DataSource IsNot Nothing Then
                If GridView1.DataRowCount > 0 Then
                    If MessageBox.Show("¿Desea eliminar el certificado seleccionado?", "Información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                        ' The record is looked up again by the focused row's IdCorporativo value,
                        ' so Delete receives the full CLS_CertificadoInfo rather than just the
                        ' key.
                        Dim IdCertificado As Integer = GridView1.GetFocusedRowCellValue("IdCorporativo")
                        Dim NoCertificado As String = GridView1.GetFocusedRowCellValue("Corporativo")

                        Dim oCLS_Certificado As New CLS_CertificadoBAL

                        Dim CertificadoInfo As CLS_CertificadoInfo = oCLS_Certificado.GetCertificado(IdCertificado)
                        oCLS_Certificado.Delete(CertificadoInfo)
                        ' Runs only if Delete did not throw, so a failed delete leaves the row
                        ' visible and the error appears in the message box.
                        GridView1.DeleteRow(GridView1.GetFocusedDataSourceRowIndex())

                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the ribbon button and by InitData's prompt through PerformClick.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            If MessageBox.Show("¿Desea descargar los certificados desde el SAT?", "Minetra", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Cursor = Cursors.WaitCursor
                Dim oclsCertificados As New CLS_CertificadoBAL()

                ' A False result shows no message at all; only True reports success.
                If oclsCertificados.DownloadCertificatesFromSAT() Then
                    MessageBox.Show("La descarga de certificados del SAT finalizó satisfactoriamente", "Descarga de certificados", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al descargar el catálogo." & vbCrLf & "{0}", ex.Message))
        Finally
            ' Sits in Finally so the wait cursor is reset even when the download throws.
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Same modal-then-reload pattern as Btn_Nuevo, using xFEC230210.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            Dim Form As New xFEC230210
            Form.ShowDialog(Me)
            InitData()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BarButtonItem6_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        ' Exports whatever GridControl1 currently shows, through the shared Excel helper.
        Call LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Excel.ExportAndOpenExcelFile(Me.GridControl1)
    End Sub

    ''' <summary>
    ''' The form name is put in the status caption before InitData, so it is set even if loading the
    ''' data fails.
    ''' </summary>
    Private Sub Certificados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name
            Me.InitData()
            Me.GridView1.ShowFindPanel()
        Catch ex As Exception
            MessageBox.Show(String.Format("Ocurrió un error al cargar la pantalla. {0}", ex.Message))
        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Me.GridControl1.ShowPrintPreview()
    End Sub

    Private Sub BarButtonItem3_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Me.GridView1.ShowFindPanel()
    End Sub

    ''' <summary>
    ''' Each call creates a new business object and a new DataView, so earlier grid filtering on the
    ''' old view is not carried over.
    ''' </summary>
    Sub InitData()
        Try
            Dim oCLS_Certificado As New CLS_CertificadoBAL
            Dim dt As DataTable = oCLS_Certificado.GetCertificadosTable
            Dim dv As New DataView(dt)
            GridControl1.DataSource = dv

            ' The SAT check runs after binding, so the local list is already visible while the
            ' user answers the prompt.
            If Not oCLS_Certificado.SatCertificateTableExists() Then
                If MessageBox.Show("Se detectó que no hay certificados del SAT importados. ¿Desea descargarlos ahora?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' PerformClick asks its own confirmation, so the user answers two prompts
                    ' before the download starts.
                    BarButtonItem4.PerformClick()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
