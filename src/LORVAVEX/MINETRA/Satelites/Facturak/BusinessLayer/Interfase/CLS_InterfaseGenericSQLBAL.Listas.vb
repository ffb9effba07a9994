Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfase

    ''' <summary>
    ''' Registros de la interfaz genérica SQL (xFEC760010): las facturas
    ''' (Satelites_Facturak_Interface_Invoices) y los cobros (Satelites_Facturak_Interface_Payments)
    ''' que la interfaz dejó para timbrar, con el resultado de su proceso (C_RESULTADO, TIPO_ESTATUS,
    ''' DESCRIPCION_MSG).
    ''' </summary>
    Partial Public NotInheritable Class CLS_InterfaseGenericSQLBAL

        Private Const InterfazColumns As String = "CVE_INTERFAZ, C_CLIENTE, ES_RFC, ES_PAGO, F_FACTURA, FC_CREACION, C_FACT_GENERADA, CERTIFICADO, " &
            "C_REDONDEO_IMPORTES, TIPO_ESTATUS, DESCRIPCION_MSG, C_RESULTADO"

        ''' <summary>Las facturas de la interfaz creadas entre las dos fechas (inclusive).</summary>
        Public Function GetRecordsFromInterfazTable(ByVal StartDate As DateTime, ByVal EndDate As DateTime) As DataTable
            Return Records("Satelites_Facturak_Interface_Invoices", StartDate, EndDate)
        End Function

        ''' <summary>Los cobros de la interfaz creados entre las dos fechas (inclusive).</summary>
        Public Function GetRecordsFromInterfazPagoTable(ByVal StartDate As DateTime, ByVal EndDate As DateTime) As DataTable
            Return Records("Satelites_Facturak_Interface_Payments", StartDate, EndDate)
        End Function

        Private Shared Function Records(ByVal Table As String, ByVal StartDate As DateTime, ByVal EndDate As DateTime) As DataTable
            Return Query(String.Format("SELECT {0} FROM {1} WHERE CAST(FC_CREACION AS date) BETWEEN @Inicio AND @Fin ORDER BY FC_CREACION, Id", InterfazColumns, Table),
                         "Inicio", StartDate.Date, "Fin", EndDate.Date)
        End Function

    End Class

End Namespace
