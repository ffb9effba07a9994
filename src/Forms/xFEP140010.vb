' Loads a grid once with the comprobantes up to a cut-off date, taken from CLS_ComprobanteBAL. The
' bStart flag limits the load to the first run, and bEnableEvents blocks reentry while it runs.
' The Finally block always clears the program message and turns events back on.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Namespace Forms
Public Class xFEP140010

    Public Property FechaCorte As DateTime

    Private Sub xFEP1400Y_Load(sender As Object, e As EventArgs) Handles Me.Load
        If bStart Then
            bStart = False
            FormNameBarStaticItem.Caption = Me.Name
            If bEnableEvents Then
                bEnableEvents = False
                Try
                    SetProgramMessage(String.Format("Cargando {0}, cuyo corte es al {1}", "reporte", FechaCorte.ToString("dd-MMM-yyyy")))

                    ' An unset FechaCorte (DateTime's default, year 1) is earlier than 1901, so it
                    ' falls back to yesterday.
                    If FechaCorte < #1/1/1901# Then FechaCorte = Now.AddDays(-1)
                    Dim dal As New CLS_ComprobanteBAL
                    GridControl1.DataSource = dal.GetComprobantesHastaLaFecha(FechaCorte)

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    ' Empty strings make the two-argument overload close any visible wait form.
                    SetProgramMessage(String.Empty, String.Empty)
                    Me.Cursor = Cursors.Default
                    bEnableEvents = True
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' A non-empty Message shows or updates the wait form, and an empty one closes it. Either way
    ''' the base form still receives the message.
    ''' </summary>
    Public Overloads Sub SetProgramMessage(Caption As String, Message As String)
        If Not String.IsNullOrEmpty(Message) Then
            If Not SplashScreenManager_ProgramMessage.IsSplashFormVisible Then
                SplashScreenManager_ProgramMessage.ShowWaitForm()
            End If
            SplashScreenManager_ProgramMessage.SetWaitFormCaption(Caption)
            SplashScreenManager_ProgramMessage.SetWaitFormDescription(Message)
            Application.DoEvents()
        ElseIf SplashScreenManager_ProgramMessage.IsSplashFormVisible Then
            SplashScreenManager_ProgramMessage.CloseWaitForm()
        End If
        MyBase.SetProgramMessage(Message)
    End Sub

End Class
End Namespace
