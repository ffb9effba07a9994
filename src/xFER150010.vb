Imports CFDLib.Interfaces
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports LORVAVEX.MINETRA.Satelites.Facturak.DataAccessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.ServiceAgent.DiverzaServices

Public Class xFER150010

    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Dim oComprobantesEN As New CLS_ComprobanteInfo
    Dim oOperacionEN As New CLS_OperacionInfo

    Public Property RFC As String
    Public Property UUID As String
    Public Property FolioNumber As Decimal

    'FORM EVENTS
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Loading runs only when both bStart and bEnableEvents are True, and both are cleared
        ' before loadGrids runs, so a later Load event on the same instance does nothing.
        If bStart = True Then
            bStart = False
            If bEnableEvents = True Then
                bEnableEvents = False
                Me.FormNameBarStaticItem.Caption = Me.Name
                Try
                    loadGrids()
                Catch ex As Exception
                    ' A failure escaping loadGrids is reported as its bare message text.
                    MessageBox.Show(String.Format(ex.Message))
                End Try
            End If
        End If
    End Sub


    Private Sub llenarCabeceras(sender As Object, e As EventArgs)

    End Sub

    Private Sub CargarFormatos(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbttCaptureJar.ItemClick

    End Sub

    ''' <summary>
    ''' Builds the view from the UUID property, which must be set before Load. It fetches the
    ''' comprobante first, then its series, then the CXC operation for that series and UUID, then
    ''' the related-documents DataSet, and finally fills the header fields and the total.
    ''' </summary>
    Private Sub loadGrids()
        Try
            Dim dsoGrid As New DataSet
            Dim oComprobantesBAL As New BusinessLayer.CLS_ComprobanteBAL
            Dim oOperacionBAL As New BusinessLayer.CLS_OperacionBAL


            oComprobantesEN = oComprobantesBAL.GetComprobanteByUUID(UUID)

            Dim oSerieInfo As New BusinessLayer.CLS_SerieBAL
            Dim oSerieEntities As New CLS_SerieInfo

            ' The series lookup depends on FolioSeries from the comprobante fetched just above, so
            ' the fetch order cannot be swapped.
            oSerieEntities = oSerieInfo.GetSeriesBySerie(oComprobantesEN.FolioSeries)

            Dim oOperacionEntities As New BusinessLayer.CLS_OperacionBAL
            oOperacionEN = oOperacionEntities.GetOperacionPolizaCXCByUUID(oSerieEntities, oComprobantesEN.UUID)


            If oComprobantesEN IsNot Nothing Then
                ' Related documents are queried by receptor RFC, UUID, folio number and folio
                ' series taken from the loaded comprobante.
                dsoGrid = oComprobantesBAL.GetComprobantesDocumentRelation(oComprobantesEN.ReceptorRfc, oComprobantesEN.UUID, oComprobantesEN.FolioNumber, oComprobantesEN.FolioSeries)

                If dsoGrid IsNot Nothing Then
                    ' The grid binds to the table named ComprobantesDocumentosRelacionados, and
                    ' sumarcargos reads the same name, so the two must stay in step.
                    Me.GridGrupos.DataSource = dsoGrid.Tables("ComprobantesDocumentosRelacionados")

                    Me.txtSerieFolio.Text = oComprobantesEN.ReceptorRfc
                    Me.TxtNombComprador.Text = oComprobantesEN.ReceptorName
                    Me.txtAddenda.Text = oComprobantesEN.FolioNumber
                    Me.TextEdit2.Text = oComprobantesEN.FolioSeries
                    Me.txtTraslados.Text = oComprobantesEN.UUID

                    ' The cancelled flag is shown as the text "SI" or "NO".
                    If oComprobantesEN.IsCancelled = True Then
                        Me.txtUUID.Text = "SI"
                    Else
                        Me.txtUUID.Text = "NO"
                    End If

                    Me.TextEdit3.Text = oComprobantesEN.InvoiceDate
                    Me.txtRetenciones.Text = oComprobantesEN.FechaTimbrado

                    Me.txtCXCPoliza.Text = oOperacionEN.cxcFolioPoliza
                    Me.txtCXCPolizaCanc.Text = oOperacionEN.cxcFolioPolizaCanc

                    sumarcargos(dsoGrid)

                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Totals "Pago Total" and "Saldo Anterior" over every related-document row and shows their
    ''' difference in TextEdit5. For rows (100, 150) and (50, 50), the sums are 150 and 200, so it
    ''' shows -50.
    ''' </summary>
    Public Sub sumarcargos(ByVal ds As DataSet)
        Dim nSumadores As Decimal
        Dim nSumadores2 As Decimal

        Try
            ' With zero rows, TextEdit5 keeps its previous text.
            If ds.Tables("ComprobantesDocumentosRelacionados").Rows.Count > 0 Then


                For Each _row As DataRow In ds.Tables("ComprobantesDocumentosRelacionados").Rows
                    ' Each cell is an Object converted to Decimal when added. A value that won't
                    ' convert throws, and the catch below reports it without updating TextEdit5.
                    nSumadores = nSumadores + _row.Item("Pago Total")
                    nSumadores2 = nSumadores2 + _row.Item("Saldo Anterior")
                Next
                Me.TextEdit5.Text = nSumadores - nSumadores2
            End If

        Catch EX As Exception
            MessageBox.Show(String.Format(EX.Message))
        End Try

    End Sub

End Class
