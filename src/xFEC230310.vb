' Runs an automatic download pass from a timer tick. After checking that this machine is the
' database server, it downloads certificates and then folios, marks a label for each reported
' success, and mails a notice when an SMTP server is configured. Failures are mailed rather than
' shown, and the Finally block then disposes and closes the form. Status bar items show the
' version, the user and progress messages.
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.Common.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports LORVAVEX.PROCNASA.[GLOBAL]

Public Class xFEC230310

    ''' <summary>
    ''' The form name is stored only in the caption of this bar item; the property reads and writes
    ''' it there.
    ''' </summary>
    Property FormName() As String
        Get
            Return FormNameBarStaticItem.Caption
        End Get
        Set(ByVal Value As String)
            Me.FormNameBarStaticItem.Caption = Value
        End Set
    End Property

    Private Sub xFEC230310_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VersionBarStaticItem.Caption = Application.ProductVersion
        If gUsuario IsNot Nothing Then
            If Not String.IsNullOrEmpty(gUsuario.Nombre) Then
                UserNameBarStaticItem.Caption = gUsuario.Nombre
            End If
        End If
    End Sub

    Public Sub SetProgramMessage(Message As String)
        ProgramMessageBarStaticItem.Caption = Message
        ' DoEvents repaints the status bar at once, because the tick handler runs on the UI thread
        ' and would otherwise hide each message until it finished.
        Application.DoEvents()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Clearing the flag first keeps a tick that fires during DoEvents from starting a second
        ' run; the Finally block sets it back.
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor
            ' The config is read before Try, so its SMTP settings are also available to the Catch
            ' block's error mail.
            Dim oEO As CLS_EstuderConfigurationInfo = New CLS_ClientConfiguration().GetConfig()
            Try
                Application.DoEvents()
                If CLS_SQL.MachineIsDatabaseServer(CONFIG.Server, CONFIG.Username, CONFIG.Password, CONFIG.DbSystem) = True Then
                    Me.Cursor = Cursors.WaitCursor
                    SetProgramMessage("Descargando certificados...")
                    Dim oCertificadoBAL As CLS_CertificadoBAL = New CLS_CertificadoBAL()
                    ' Certificates are fetched before folios; a false result leaves the label text
                    ' unchanged and the run goes on.
                    If oCertificadoBAL.DownloadCertificatesFromSAT() Then
                        LabelControl2.Text = "Importados"
                    End If
                    SetProgramMessage("Descargando folios...")
                    Dim oSerieBAL As New CLS_SerieBAL()
                    If oSerieBAL.DownloadFoliosFromSAT() Then
                        LabelControl1.Text = "Importados"
                    End If
                    If Not String.IsNullOrEmpty(oEO.SmtpServer) Then
                        CLS_Email.SendEmailMessage(oEO.SmtpServer, oEO.SmtpPort, oEO.SmtpLogin, oEO.SmtpPass, CLS_Encryption.AES256_Decrypt("LHLzE5LjUPO1JEOGWRh3WCKAkhKWuU9PMH7RV/uBZ408jmrA1m7qlxuR66tnYGUG"), CLS_Encryption.AES256_Decrypt("wEaSZBXlA1U7SaLI8wsSDg=="), CLS_Encryption.AES256_Decrypt("LHLzE5LjUPO1JEOGWRh3WCKAkhKWuU9PMH7RV/uBZ408jmrA1m7qlxuR66tnYGUG"), "Auto Descarga de Certificados y Folios", String.Format("Auto descarga de certificados y folios, se hizo el día {0}", Now), False, True)
                    End If
                Else
                    ' Off the database server no download is attempted, and the form still closes
                    ' through Finally after the warning.
                    MessageBox.Show("Esta computadora no esta configurada para esta aplicación.", "Servidor Requerido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Catch Ex As Exception
                ' Errors reach anyone only by this mail, so without a configured SMTP server
                ' nothing reports them.
                If Not String.IsNullOrEmpty(oEO.SmtpServer) Then
                    CLS_Email.SendEmailMessage(oEO.SmtpServer, oEO.SmtpPort, oEO.SmtpLogin, oEO.SmtpPass, CLS_Encryption.AES256_Decrypt("LHLzE5LjUPO1JEOGWRh3WCKAkhKWuU9PMH7RV/uBZ408jmrA1m7qlxuR66tnYGUG"), CLS_Encryption.AES256_Decrypt("wEaSZBXlA1U7SaLI8wsSDg=="), CLS_Encryption.AES256_Decrypt("LHLzE5LjUPO1JEOGWRh3WCKAkhKWuU9PMH7RV/uBZ408jmrA1m7qlxuR66tnYGUG"), "Servicio de Auto Descarga", String.Format("Ocurrió un error en la auto descarga, se hizo el día {0} el error fue {1}", Now, Ex.Message), False, True)
                End If
            Finally
                ' Cleanup runs after success, refusal or failure alike, resetting the message,
                ' flag and cursor before the form is disposed and closed.
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
                Dispose()
                Close()
            End Try
        End If
    End Sub

End Class
