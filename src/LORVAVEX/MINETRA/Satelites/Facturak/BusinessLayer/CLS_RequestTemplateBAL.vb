Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Solicitudes de conversión de reportes (tabla FACTURAK_REQUESTTEMPLATES).
    ''' </summary>
    Public Class CLS_RequestTemplateBAL

        ''' <summary>
        ''' Guarda la solicitud (Id 0: la da de alta); devuelve su Id.
        ''' </summary>
        Public Function Save(ByVal Info As CLS_RequestTemplateInfo) As Integer
            Dim values() As Object = {"Id", Info.Id, "idRequest", If(Info.idRequest, String.Empty), "name", If(Info.name, String.Empty),
                                      "status", Info.status, "type", If(Info.type, String.Empty), "idOperacion", Info.idOperacion}
            If Info.Id = 0 Then
                Info.Id = CInt(Scalar("INSERT INTO FACTURAK_REQUESTTEMPLATES (idRequest, name, status, type, idOperacion) VALUES (@idRequest, @name, @status, @type, @idOperacion) RETURNING Id", values))
            Else
                Execute("UPDATE FACTURAK_REQUESTTEMPLATES SET idRequest = @idRequest, name = @name, status = @status, type = @type, idOperacion = @idOperacion WHERE Id = @Id", values)
            End If
            Return Info.Id
        End Function

        ''' <summary>
        ''' Las solicitudes como las lista xFEC530130: Id (el número de la solicitud), Name,
        ''' TemplateType (1 tipo de comprobante, 2 formato de impresión), ApprovalCode (el Id del
        ''' tipo o del formato), Estatus y Marked.
        ''' </summary>
        Public Function GetRequestTable() As DataTable
            Return Query("SELECT CAST(NULLIF(idRequest, '') AS integer) AS Id, name AS Name, " &
                         "CASE type WHEN 'DRTipoComprobante' THEN 1 ELSE 2 END AS TemplateType, idOperacion AS ApprovalCode, status AS Estatus, false AS Marked " &
                         "FROM FACTURAK_REQUESTTEMPLATES ORDER BY Id")
        End Function

    End Class

End Namespace
