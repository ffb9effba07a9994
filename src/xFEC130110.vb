' Lets the user pick a fixed-width sales breakdown text file, preview it, and turn it into a saved
' sales operation. The file-button handler only fills the path box and the memo preview, while the
' generate handler reads the file again from the path box, builds detail lines plus an export
' summary line, and saves them. Every handler sets bEnableEvents to False while it runs, which
' blocks re-entry, and turns it back on in its Finally block. Callers must set Serie before
' generating and can read OperationId once the dialog closes with OK.
Imports System.IO
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CFD.Entities

Public Class xFEC130110
    Inherits WinForms.MinetraGeneralXtraForm

    Public Sub New()
        '
        ' Llamada necesaria para el diseñador.
        '
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Holds the id that the save returns, so it is only meaningful after a successful generate.
    ''' </summary>
    Public Property OperationId As Integer

    ''' <summary>
    ''' Series code that the generate handler looks up, so it has to be set before generation.
    ''' </summary>
    Public Property Serie As String

    Private Sub xFEC130110_Load(ByVal e As System.Object, ByVal g As System.EventArgs) Handles Me.Load
        ' bStart lets the setup run only on the first Load.
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Cursor = Cursors.WaitCursor
                Text = My.Resources.RKSIPWIN
                StatusMinetraXtraStatusBar.FormName = Name
                ' The Try body is empty, and its Finally only clears the status message and
                ' restores events and the cursor.
                Try
                Finally
                    SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub

    Private Sub FileButtonEdit_ButtonClick(ByVal e As System.Object, ByVal g As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles FileButtonEdit.ButtonClick
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try
                Dim filePath As String = WinForms.Common.Classes.CLS_FileAccess.PerformOpenFileDialog("",
                                                                                                  "Archivos venta (*.txt)|*.txt",
                                                                                                  "Seleccionar archivo de desglose de operaciones",
                                                                                                  False).ToString()
                ' An empty path leaves the path box and the preview unchanged.
                If Not String.IsNullOrEmpty(filePath) Then
                    FileButtonEdit.Text = filePath
                    If File.Exists(filePath) Then
                        ' The memo is only a preview; generation ignores it and reads the file
                        ' from the path box.
                        DetailMemoEdit.Text = PROCNASA.BusinessLayer.CLS_FileAccess.ReadTextFile(filePath)
                    Else
                        MessageBox.Show("El archivo que contiene el detalle de las operaciones de venta no existe")
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Ocurrió un error al cargar el archivo de desglose de operaciones." & vbNewLine & "Consulte al administrador del sistema." & vbNewLine & "Descripción: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub CloseSimpleButton_Click(ByVal e As System.Object, ByVal g As System.EventArgs) Handles CloseSimpleButton.Click
        Close()
    End Sub

    Private Sub GenerateSimpleButton_Click(ByVal e As System.Object, ByVal g As System.EventArgs) Handles GenerateSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor
            Try
                Dim line As String
                Dim filePath As String = FileButtonEdit.Text.Trim()
                ' A non-positive multiplier ends the handler before any file is read, and the
                ' Finally block still restores the form state.
                If AmountSpinEdit.EditValue <= 0 Then
                    MessageBox.Show("")
                    Return
                End If
                ' With no path or a missing file, nothing is built or saved.
                If Not String.IsNullOrEmpty(filePath) AndAlso IO.File.Exists(filePath) Then
                    Using sr As New StreamReader(filePath)
                        Dim objectDetail As CLS_OperacionDetalleInfo
                        Dim operation As New CLS_OperacionInfo()
                        Dim isEmpty As Boolean
                        Dim nullCountLines As Int16 = 0
                        ' Nothing assigned to a Decimal is 0, so the running sum starts at zero.
                        Dim importie As Decimal = Nothing
                        While Not isEmpty AndAlso Not sr.EndOfStream
                            line = sr.ReadLine()
                            ' Characters 1–49 of each line are the description and 50–64 are the
                            ' amount, with tabs removed; Mid returns an empty string for lines
                            ' shorter than the start column.
                            Dim description As String = Mid(line, 1, 49).Replace(vbTab, String.Empty).Trim()
                            Dim total As String = Mid(line, 50, 15).Replace(vbTab, String.Empty).Trim()
                            If Not String.IsNullOrEmpty(total) AndAlso (String.Compare(total, "Total", True) = 0) Then nullCountLines += 1
                            ' Reading stops before the line after the second "Total" row, and that
                            ' row itself is skipped because "Total" is not numeric.
                            If nullCountLines >= 2 Then isEmpty = True
                            ' Only numeric, nonzero amounts become detail lines, so "0.00" or
                            ' blank amounts are skipped.
                            If Not String.IsNullOrEmpty(total) AndAlso IsNumeric(total) AndAlso Not (total = 0) Then
                                objectDetail = New CLS_OperacionDetalleInfo
                                objectDetail.Cantidad = 1
                                objectDetail.Descripcion = description
                                objectDetail.Importe = total
                                objectDetail.Unidades = "SERV"
                                objectDetail.ValorUnitario = total
                                operation.Detalle.Add(objectDetail)
                                ' For example, rows of 1500 and 250 add up to 1750.
                                importie += total
                            End If
                        End While
                        objectDetail = New CLS_OperacionDetalleInfo
                        objectDetail.Cantidad = 1
                        objectDetail.Descripcion = "OPERACIONES DE EXPORTACIÓN"
                        ' The summary line multiplies the sum by the spin value, so 1750 × 2 gives
                        ' 3500; it is added even when no rows matched, and then its amount is 0.
                        objectDetail.Importe = importie * AmountSpinEdit.EditValue
                        objectDetail.Unidades = "SERV"
                        objectDetail.ValorUnitario = objectDetail.Importe
                        operation.Detalle.Add(objectDetail)

                        Dim objectSerie As CLS_SerieInfo = New BusinessLayer.CLS_SerieBAL().GetSeriesBySerie(Serie)
                        operation.Serie = objectSerie
                        ' The voucher type comes from the series' OperationType, so the series
                        ' lookup has to come first.
                        Dim objectTypeComprobanteInfo As CLS_TipoComprobanteInfo = New BusinessLayer.CLS_TipoComprobanteBAL().GetTipoComprobante(objectSerie.OperationType)
                        operation.TipoComprobante = objectTypeComprobanteInfo

                        'Call to function to save the operation
                        Dim objectOperacionBAL As CLS_OperacionBAL = New CLS_OperacionBAL()
                        OperationId = objectOperacionBAL.Save(objectSerie, operation)
                        If OperationId > 0 Then
                            ' A positive id sets DialogResult to OK, which closes the modal form
                            ' for the caller.
                            DialogResult = Windows.Forms.DialogResult.OK
                        Else
                            MessageBox.Show("Ocurrió un error al intentar guardar la operacion. Consulte al administrador del sistema")
                        End If
                    End Using
                End If
            Catch ex As Exception
                ' Read, parse, lookup and save errors all end up here and only show a message.
                MessageBox.Show(String.Format("Ocurrió un error al intentar generar el desglose de la operación de venta." & vbNewLine & "Consulte al administrador del sistema." & vbNewLine & "Descripción: {0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

End Class
