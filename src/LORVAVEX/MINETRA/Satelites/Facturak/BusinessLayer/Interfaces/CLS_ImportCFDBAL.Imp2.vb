Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces

    Partial Public Class CLS_ImportCFDBAL

        ''' <summary>
        ''' Si la sesión deja los XML pendientes de cuentas por cobrar para el FTP (xFEC610014).
        ''' </summary>
        Public Property ActivarFTP As Boolean

        ''' <summary>
        ''' El texto del XML sin los caracteres que XML no admite (controles, marca de orden de
        ''' bytes), para escribirlo a un archivo que se pueda leer.
        ''' </summary>
        Public Function EliminaCaracteresEspeciales(ByVal Contenido As String) As String
            If String.IsNullOrEmpty(Contenido) Then Return String.Empty
            Dim sb As New Text.StringBuilder(Contenido.Length)
            For Each c As Char In Contenido
                If c <> ChrW(&HFEFF) AndAlso Xml.XmlConvert.IsXmlChar(c) OrElse Char.IsSurrogate(c) Then sb.Append(c)
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Validación interna por proveedor: el comprobante importado del renglón queda con la
        ''' validación interna que tiene su emisor en el libro de proveedores (ValInterna), si tiene.
        ''' </summary>
        Public Sub ValInternaNH(ByVal row As DataRow)
            Dim Proveedor As CLS_SupplierInfo = New CLS_SupplierBAL().GetEntityObjectByRfc(CStr(row(Helper_Constants.c_Field_RFCEmisor)).Trim())
            If Proveedor Is Nothing OrElse String.IsNullOrEmpty(Proveedor.ValInterna) Then Return
            ValInterna(Proveedor.ValInterna, row(Helper_Constants.c_Field_EbookApr))
        End Sub

    End Class

End Namespace
