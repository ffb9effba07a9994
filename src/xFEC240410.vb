' Generates a series configuration file from values typed into the form. The button handler first
' calls isValidFields, which checks the inputs in a fixed order. It then fills a CLS_SerieInfo,
' builds a dash-joined SerialKey from those fields and hands everything to
' CLS_SerieBAL.CreateResponseSerieFile. All values are read trimmed from the form's controls, so
' both methods see the same text.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityLayer

Public Class xFEC240410

    ''' <summary>
    ''' Nothing is built unless validation passes. A success message appears only when the business
    ''' call returns a count above zero.
    ''' </summary>
    Private Sub generateResponseSerieFile(ByVal sender As Object, ByVal e As EventArgs) Handles cmdProcesar.Click
        Try

            If isValidFields() Then
                Dim edtSrieDat As New CLS_SerieInfo
                ' Separator used between every part of SerialKey.
                Dim detSer As Char = "-"c

                With edtSrieDat
                    .ApprovalYear = Me.spnAnyAprobacion.Text.Trim()
                    .LastFolio = Me.spnFolioFinal.Text.Trim()
                    .FirstFolio = Me.spnFolioInicial.Text.Trim()
                    .ApprovalNumber = Me.txtClaveAprobacion.Text.Trim()
                    .Rfc = Me.txtRfc.Text.Trim()
                    .Serie = Me.txtSerie.Text.Trim()
                    ' The order is RFC, series, approval number, approval year, first folio, last
                    ' folio, version, state. For example, the values R, S, N, Y, 1, 100, V, E give
                    ' "R-S-N-Y-1-100-V-E".
                    .SerialKey = .Rfc & detSer & .Serie & detSer _
                     & .ApprovalNumber & detSer & .ApprovalYear & detSer _
                     & .FirstFolio & detSer & .LastFolio & detSer _
                     & Me.txtVersion.Text.Trim() & detSer & Me.txtDisplayCadenaEstado.Text.Trim()
                End With

                ' The file name joins RFC, series and the two folios with underscores, for example
                ' "R_S_1_100". The version and state are passed again on their own, even though
                ' they are already in SerialKey.
                If CLS_SerieBAL.CreateResponseSerieFile(String.Format("{0}_{1}_{2}_{3}", Me.txtRfc.Text.Trim(), Me.txtSerie.Text.Trim(),
                                                                      Me.spnFolioInicial.Text.Trim(), Me.spnFolioFinal.Text.Trim()),
                                                        edtSrieDat, Me.txtVersion.Text.Trim(), Me.txtDisplayCadenaEstado.Text.Trim(), String.Empty) > 0 Then
                    MessageBox.Show("Archivo de Configuracion de serie Generado satisfactoriamente!")
                End If

            End If
        Catch ex As Exception
            ' Reports failures from building the data or from the business call.
            MessageBox.Show(String.Format("Error:{0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message and focuses that
    ''' control.
    ''' </summary>
    Private Function isValidFields() As Boolean

        Try
            If String.IsNullOrEmpty(Me.txtRfc.Text.Trim()) Then
                MessageBox.Show("Favor de ingresar su Rfc!")
                Me.txtRfc.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(Me.txtClaveAprobacion.Text.Trim()) Then
                MessageBox.Show("Favor de ingresar la Clave de Aprobacion!")
                Me.txtClaveAprobacion.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(Me.spnAnyAprobacion.Text.Trim()) Then
                MessageBox.Show("Favor de ingresar el Año de Aprobacion!")
                Me.spnAnyAprobacion.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(Me.spnFolioInicial.Text.Trim()) Then
                MessageBox.Show("Favor de ingresar el Folio Inicial!")
                Me.spnFolioInicial.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(Me.spnFolioFinal.Text.Trim()) Then
                MessageBox.Show("Favor de ingresar el Folio Final!")
                Me.spnFolioFinal.Focus()
                Return False
            End If

            ' The first folio must be strictly less than the last one, so 5 and 5 are rejected.
            ' Text that is not numeric throws here and is handled by the Catch below.
            If Convert.ToInt32(Me.spnFolioInicial.Text.Trim()) >= Convert.ToInt32(Me.spnFolioFinal.Text.Trim()) Then
                MessageBox.Show("El Folio Inicial debe ser Menor que el Folio Final. Favor de verificar!")
                Me.spnFolioInicial.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(Me.txtVersion.Text.Trim()) Then
                MessageBox.Show("Favor de ingresar la versión del Comprobante!")
                Me.txtVersion.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(Me.txtDisplayCadenaEstado.Text.Trim()) Then
                MessageBox.Show("Favor de ingresar el Estado para el Comprobante!")
                Me.txtDisplayCadenaEstado.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            ' The Catch has no Return, so the function returns the Boolean default False, and no
            ' file is generated.
            MessageBox.Show(String.Format("Error:{0}", ex.Message))
        End Try
    End Function

End Class
