' Stores a change request and then emails it. Every public property of CLS_CapturaCambioV33INFO
' becomes both a table column and a mail line. The insert runs before the mail, and any failure
' throws instead of returning False.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.CHK_NET

    ''' <summary>
    ''' Registra las solicitudes de cambios (tabla CAPTURA_CAMBIOS_V33) y las envía por correo al
    ''' contacto que las pidió, por el servidor de correo de la configuración del cliente.
    ''' </summary>
    Public Class CLS_CapturaCambioV33BAL

        ''' <summary>
        ''' Guarda y envía la solicitud; True cuando quedó registrada y enviada.
        ''' </summary>
        Public Function SendInfo(ByVal Info As CLS_CapturaCambioV33INFO) As Boolean
            If Info Is Nothing Then Throw New ArgumentNullException(NameOf(Info))
            ' Both the column list and the parameter list come from this one array, so they stay
            ' in the same order. Each property name must also match a column of
            ' CAPTURA_CAMBIOS_V33.
            Dim props = GetType(CLS_CapturaCambioV33INFO).GetProperties()
            Using cn As New NpgsqlConnection(PROCNASA.GLOBAL.CONFIG.SystemConnectionString)
                cn.Open()
                ' For example, properties RFC, Nombre and Correo give "INSERT INTO
                ' CAPTURA_CAMBIOS_V33 (RFC, Nombre, Correo) VALUES (@RFC, @Nombre, @Correo)".
                Using cmd As New NpgsqlCommand(String.Format("INSERT INTO CAPTURA_CAMBIOS_V33 ({0}) VALUES ({1})",
                                                             String.Join(", ", props.Select(Function(p) p.Name)),
                                                             String.Join(", ", props.Select(Function(p) "@" & p.Name))), cn)
                    For Each prop In props
                        ' A property that is Nothing is sent as an empty string.
                        cmd.Parameters.AddWithValue(prop.Name, If(prop.GetValue(Info), String.Empty))
                    Next
                    cmd.ExecuteNonQuery()
                End Using
            End Using

            Dim smtp = New CLS_ClientConfiguration().GetConfig()
            ' This check runs after the insert, so a missing server leaves the row stored and
            ' still throws.
            If String.IsNullOrEmpty(smtp.SmtpServer) Then Throw New InvalidOperationException("No hay servidor de correo configurado.")
            ' The body has one "Name: value" line per property, separated by CRLF.
            Dim body As String = String.Join(vbCrLf, props.Select(Function(p) String.Format("{0}: {1}", p.Name, p.GetValue(Info))))
            ' SmtpLogin serves as both the login and the sender address. The only recipient is
            ' Info.Correo, and the subject joins RFC and Nombre.
            CLS_Email.SendEmailMessage(smtp.SmtpServer, smtp.SmtpPort, smtp.SmtpLogin, smtp.SmtpPass, smtp.SmtpLogin, "Capturador de Cambios",
                                       New List(Of String) From {Info.Correo}, String.Format("Solicitud de cambios {0} {1}", Info.RFC, Info.Nombre),
                                       body, False, False, Nothing, smtp.SmtpSSL)
            ' Reached only when both the insert and the send finished without an exception.
            Return True
        End Function

    End Class

End Namespace
