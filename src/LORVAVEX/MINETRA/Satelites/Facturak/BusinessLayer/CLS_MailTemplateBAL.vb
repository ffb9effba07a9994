' Reads and writes mail templates in FACTURAK_MAILTEMPLATES through the shared CLS_CatalogData
' helpers (Query, Scalar, Execute, ToList, FirstOrNothing). Both readers share one column list, so
' a new column must go into it and into both statements of Save. Save chooses insert, update or
' delete from the sign of Id. It also stamps each saved row with the login of the session user.
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Plantillas de correo (tabla FACTURAK_MAILTEMPLATES).
    ''' </summary>
    Public Class CLS_MailTemplateBAL

        ''' <summary>
        ''' FromAddress and ToAddress are read back under the quoted aliases "From" and "To". The
        ''' quotes keep the case in PostgreSQL and let reserved words serve as names, so the result
        ''' columns carry the names of the From and To properties of CLS_MailTemplateInfo.
        ''' </summary>
        Private Const SELECT_TEMPLATES As String = "SELECT Id, OperationType, TemplateName, Subject, Body, FromAddress AS ""From"", ToAddress AS ""To"", Reference, SecurityKey, " &
            "IsAnnulled, Enabled, Corrected, Directed, RequiredAdvanceMoney, AdvanceMoneyOn, SavedCardPayment, PermitOnlyPrepayment, Usuario FROM FACTURAK_MAILTEMPLATES"

        ''' <summary>
        ''' Todas las plantillas, por Id.
        ''' </summary>
        Public Function GetMailTemplates() As List(Of CLS_MailTemplateInfo)
            Return ToList(Of CLS_MailTemplateInfo)(Query(SELECT_TEMPLATES & " ORDER BY Id"))
        End Function

        ''' <summary>
        ''' La plantilla con el Id dado, o Nothing.
        ''' </summary>
        Public Function GetMailTemplate(ByVal Id As Integer) As CLS_MailTemplateInfo
            ' Filtering on the key yields at most one row; with none, the result is Nothing.
            Return FirstOrNothing(Of CLS_MailTemplateInfo)(Query(SELECT_TEMPLATES & " WHERE Id = @Id", "Id", Id))
        End Function

        ''' <summary>
        ''' Guarda la plantilla con el usuario de la sesión: la da de alta con Id 0, la cambia con Id
        ''' positivo y borra la de -Id con Id negativo. Devuelve el Id de la plantilla.
        ''' </summary>
        Public Function Save(ByVal Template As CLS_MailTemplateInfo) As Integer
            If Template Is Nothing Then Throw New ArgumentNullException(NameOf(Template))
            ' A negative Id is a delete request: for example, Id -7 deletes the template with Id 7
            ' and returns -7 unchanged.
            If Template.Id < 0 Then
                Execute("DELETE FROM FACTURAK_MAILTEMPLATES WHERE Id = @Id", "Id", -Template.Id)
                Return Template.Id
            End If
            ' Parameter names alternate with their values, and null strings become empty strings.
            ' Usuario is the login of PROCNASA.GLOBAL.gUsuario, or empty when there is no session
            ' user.
            Dim values() As Object = {"Id", Template.Id, "OperationType", Template.OperationType, "TemplateName", If(Template.TemplateName, String.Empty),
                "Subject", If(Template.Subject, String.Empty), "Body", If(Template.Body, String.Empty), "FromAddress", If(Template.From, String.Empty),
                "ToAddress", If(Template.To, String.Empty), "Reference", If(Template.Reference, String.Empty), "SecurityKey", If(Template.SecurityKey, String.Empty),
                "IsAnnulled", Template.IsAnnulled, "Enabled", Template.Enabled, "Corrected", Template.Corrected, "Directed", Template.Directed,
                "RequiredAdvanceMoney", Template.RequiredAdvanceMoney, "AdvanceMoneyOn", Template.AdvanceMoneyOn, "SavedCardPayment", Template.SavedCardPayment,
                "PermitOnlyPrepayment", Template.PermitOnlyPrepayment, "Usuario", If(PROCNASA.GLOBAL.gUsuario Is Nothing, String.Empty, PROCNASA.GLOBAL.gUsuario.Login)}
            If Template.Id = 0 Then
                ' RETURNING Id gives the generated key, which is written back into the template so
                ' a later save of the same object updates instead of inserting again.
                Template.Id = CInt(Scalar("INSERT INTO FACTURAK_MAILTEMPLATES (OperationType, TemplateName, Subject, Body, FromAddress, ToAddress, Reference, SecurityKey, IsAnnulled, Enabled, " &
                    "Corrected, Directed, RequiredAdvanceMoney, AdvanceMoneyOn, SavedCardPayment, PermitOnlyPrepayment, Usuario) VALUES (@OperationType, @TemplateName, @Subject, @Body, " &
                    "@FromAddress, @ToAddress, @Reference, @SecurityKey, @IsAnnulled, @Enabled, @Corrected, @Directed, @RequiredAdvanceMoney, @AdvanceMoneyOn, @SavedCardPayment, " &
                    "@PermitOnlyPrepayment, @Usuario) RETURNING Id", values))
            Else
                ' The Id parameter selects the row; when no row has that Id nothing changes and no
                ' error is raised.
                Execute("UPDATE FACTURAK_MAILTEMPLATES SET OperationType = @OperationType, TemplateName = @TemplateName, Subject = @Subject, Body = @Body, FromAddress = @FromAddress, " &
                    "ToAddress = @ToAddress, Reference = @Reference, SecurityKey = @SecurityKey, IsAnnulled = @IsAnnulled, Enabled = @Enabled, Corrected = @Corrected, Directed = @Directed, " &
                    "RequiredAdvanceMoney = @RequiredAdvanceMoney, AdvanceMoneyOn = @AdvanceMoneyOn, SavedCardPayment = @SavedCardPayment, PermitOnlyPrepayment = @PermitOnlyPrepayment, " &
                    "Usuario = @Usuario WHERE Id = @Id", values)
            End If
            Return Template.Id
        End Function

    End Class

End Namespace
