Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

    Partial Public Class CLS_RecepcionPagosBAL

#Region "Libros"

        ''' <summary>Libro de los encabezados del complemento de pagos de una operación (xFEC1020010).</summary>
        Public Const BookName As String = "CFDI_DOCTO_ENCABEZADO_RP"
        ''' <summary>Libro de los comprobantes de pago de un encabezado (xFEC1020010, xFEC1030010).</summary>
        Public Const BookName2 As String = "CFDI_DOCTO_COMPROBANTE_PAGOS"
        ''' <summary>Libro de los pagos de un comprobante de pago (xFEC1040010, xFEC1050010).</summary>
        Public Const BookName3 As String = "CFDI_DOCTO_PAGOS_RP"
        ''' <summary>Libro de los complementos de un comprobante de pago (xFEC1060010, xFEC1070010).</summary>
        Public Const BookName4 As String = "CFDI_DOCTO_COMPLEMENTO_RP"
        ''' <summary>Libro de los usuarios de un complemento (xFEC1080010, xFEC1090010).</summary>
        Public Const BookName5 As String = "CFDI_DOCTO_USUARIOS_RP"
        ''' <summary>Libro de las sucursales de un complemento (xFEC1100010, xFEC1110010).</summary>
        Public Const BookName6 As String = "CFDI_DOCTO_SUCURSALES_RP"

#End Region

    End Class

End Namespace
