Imports System.IO
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports Org.BouncyCastle.Crypto
Imports Org.BouncyCastle.Crypto.Parameters
Imports Org.BouncyCastle.Security

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Certificados de sello digital (tabla FACTURAK_CERTIFICADOS).
    ''' </summary>
    Public Class CLS_CertificadoBAL

        Private Const SatCertificateTable As String = "facturak_certificados_sat"

#Region "Consultas"

        ''' <summary>
        ''' El certificado activo ya vigente en la fecha dada (el de vencimiento más lejano), o
        ''' Nothing. Puede estar ya caducado: quien lo pide revisa ValidTo.
        ''' </summary>
        Public Function GetCertificadoActivo(ByVal Fecha As Date) As CLS_CertificadoInfo
            Return FirstOrNothing(Of CLS_CertificadoInfo)(Query("SELECT * FROM FACTURAK_CERTIFICADOS WHERE Active AND ValidFrom <= @Fecha ORDER BY ValidTo DESC, Id DESC LIMIT 1", "Fecha", Fecha))
        End Function

        ''' <summary>
        ''' El certificado con el Id dado, o Nothing.
        ''' </summary>
        Public Function GetCertificado(ByVal Id As Integer) As CLS_CertificadoInfo
            Return FirstOrNothing(Of CLS_CertificadoInfo)(Query("SELECT * FROM FACTURAK_CERTIFICADOS WHERE Id = @Id", "Id", Id))
        End Function

        ''' <summary>
        ''' Los certificados guardados para la lista: CertificadoId, SerialNumber, RFCContribuyente,
        ''' ValidoDesde, ValidoHasta, CreadoPor y Estado (Activo o Inactivo).
        ''' </summary>
        Public Function GetCertificadosTable() As DataTable
            Return Query("SELECT Id AS CertificadoId, SerialNumber, Rfc AS RFCContribuyente, ValidFrom AS ValidoDesde, ValidTo AS ValidoHasta, " &
                         "CreatedBy AS CreadoPor, CASE WHEN Active THEN 'Activo' ELSE 'Inactivo' END AS Estado FROM FACTURAK_CERTIFICADOS ORDER BY Id")
        End Function

        ''' <summary>
        ''' Si ya existe la tabla con la lista de certificados del SAT.
        ''' </summary>
        Public Function SatCertificateTableExists() As Boolean
            Return Scalar("SELECT to_regclass(@Tabla) IS NOT NULL", "Tabla", SatCertificateTable)
        End Function

#End Region

#Region "Guardado"

        ''' <summary>
        ''' Guarda el certificado: lo inserta cuando su Id es 0 o menos (y le asigna el nuevo Id) o
        ''' actualiza su renglón. Devuelve el Id.
        ''' </summary>
        Public Function Save(ByVal CertificadoInfo As CLS_CertificadoInfo) As Integer
            If CertificadoInfo Is Nothing Then Throw New ArgumentNullException(NameOf(CertificadoInfo))
            If String.IsNullOrEmpty(CertificadoInfo.CreatedBy) AndAlso PROCNASA.GLOBAL.gUsuario IsNot Nothing Then
                CertificadoInfo.CreatedBy = PROCNASA.GLOBAL.gUsuario.Login
            End If
            Dim values() As Object = {"SerialNumber", If(CertificadoInfo.SerialNumber, String.Empty), "Rfc", If(CertificadoInfo.Rfc, String.Empty),
                                      "ValidFrom", CertificadoInfo.ValidFrom, "ValidTo", CertificadoInfo.ValidTo, "Active", CertificadoInfo.Active,
                                      "CreatedBy", If(CertificadoInfo.CreatedBy, String.Empty),
                                      "Certificate", CertificadoInfo.Certificate, "PrivateKey", CertificadoInfo.PrivateKey,
                                      "Password", If(CertificadoInfo.Password, String.Empty), "Id", CertificadoInfo.Id}
            If CertificadoInfo.Id > 0 Then
                Execute("UPDATE FACTURAK_CERTIFICADOS SET SerialNumber = @SerialNumber, Rfc = @Rfc, ValidFrom = @ValidFrom, ValidTo = @ValidTo, " &
                        "Active = @Active, CreatedBy = @CreatedBy, Certificate = @Certificate, PrivateKey = @PrivateKey, Password = @Password WHERE Id = @Id", values)
            Else
                CertificadoInfo.Id = CInt(Scalar("INSERT INTO FACTURAK_CERTIFICADOS (SerialNumber, Rfc, ValidFrom, ValidTo, Active, CreatedBy, Certificate, PrivateKey, Password) " &
                                                 "VALUES (@SerialNumber, @Rfc, @ValidFrom, @ValidTo, @Active, @CreatedBy, @Certificate, @PrivateKey, @Password) RETURNING Id", values))
            End If
            Return CertificadoInfo.Id
        End Function

        ''' <summary>
        ''' Borra el certificado; devuelve los renglones borrados (0 cuando no existe).
        ''' </summary>
        Public Function Delete(ByVal CertificadoInfo As CLS_CertificadoInfo) As Integer
            If CertificadoInfo Is Nothing Then Return 0
            Return Execute("DELETE FROM FACTURAK_CERTIFICADOS WHERE Id = @Id", "Id", CertificadoInfo.Id)
        End Function

#End Region

#Region "Archivos del certificado"

        ''' <summary>
        ''' Lee el certificado (.cer) y su llave privada (.key cifrada con la contraseña, o .pfx) y
        ''' llena el número de serie, RFC, vigencia y contenido de ambos. Lanza una excepción con el
        ''' motivo cuando falta un archivo, la contraseña no abre la llave o la llave no es la del
        ''' certificado; Nothing sin certificado que procesar.
        ''' </summary>
        Public Function ProcessCertificatePrivateFile(ByVal CertificadoInfo As CLS_CertificadoInfo) As CLS_CertificadoInfo
            If CertificadoInfo Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(CertificadoInfo.CetificateFile) OrElse Not File.Exists(CertificadoInfo.CetificateFile) Then
                Throw New FileNotFoundException("No se encontró el archivo del certificado (.cer).", CertificadoInfo.CetificateFile)
            End If
            If String.IsNullOrEmpty(CertificadoInfo.KeyFile) OrElse Not File.Exists(CertificadoInfo.KeyFile) Then
                Throw New FileNotFoundException("No se encontró el archivo de la llave privada.", CertificadoInfo.KeyFile)
            End If

            Dim cerBytes As Byte() = File.ReadAllBytes(CertificadoInfo.CetificateFile)
            Dim keyBytes As Byte() = File.ReadAllBytes(CertificadoInfo.KeyFile)
            Dim cert As New X509Certificate2(cerBytes)
            Dim certKey As RsaKeyParameters = CType(DotNetUtilities.FromX509Certificate(cert).GetPublicKey(), RsaKeyParameters)

            If Not PrivateKeyModulus(keyBytes, If(CertificadoInfo.Password, String.Empty)).Equals(certKey.Modulus) Then
                Throw New CryptographicException("La llave privada no corresponde al certificado.")
            End If

            CertificadoInfo.Certificate = cerBytes
            CertificadoInfo.PrivateKey = keyBytes
            CertificadoInfo.SerialNumber = SatSerialNumber(cert.SerialNumber)
            CertificadoInfo.Rfc = SubjectRfc(cert.Subject)
            CertificadoInfo.ValidFrom = cert.NotBefore
            CertificadoInfo.ValidTo = cert.NotAfter
            Return CertificadoInfo
        End Function

        ''' <summary>
        ''' Módulo de la llave RSA: de una llave PKCS#8 cifrada (.key del SAT) o de un .pfx (PKCS#12).
        ''' </summary>
        Private Shared Function PrivateKeyModulus(ByVal KeyBytes As Byte(), ByVal Password As String) As Org.BouncyCastle.Math.BigInteger
            Dim key As AsymmetricKeyParameter = Nothing
            Try
                key = PrivateKeyFactory.DecryptKey(Password.ToCharArray(), KeyBytes)
            Catch
                Try
                    Using stream As New MemoryStream(KeyBytes)
                        Dim pfx As New Org.BouncyCastle.Pkcs.Pkcs12Store(stream, Password.ToCharArray())
                        Dim aliasName As String = pfx.Aliases.Cast(Of String)().FirstOrDefault(Function(a) pfx.IsKeyEntry(a))
                        If aliasName IsNot Nothing Then key = pfx.GetKey(aliasName).Key
                    End Using
                Catch ex As Exception
                    Throw New CryptographicException("La contraseña de la llave privada no es correcta o el archivo no es una llave privada.", ex)
                End Try
            End Try
            Dim rsa As RsaKeyParameters = TryCast(key, RsaKeyParameters)
            If rsa Is Nothing Then Throw New CryptographicException("El archivo no contiene una llave privada RSA.")
            Return rsa.Modulus
        End Function

        ''' <summary>
        ''' El SAT codifica su número de certificado de 20 dígitos como texto ASCII dentro del número de
        ''' serie: "3330303031" da "30001". Otro número de serie se devuelve tal cual.
        ''' </summary>
        Private Shared Function SatSerialNumber(ByVal HexSerial As String) As String
            If HexSerial.Length Mod 2 <> 0 Then Return HexSerial
            Dim sb As New System.Text.StringBuilder()
            For i As Integer = 0 To HexSerial.Length - 2 Step 2
                Dim c As Integer = Convert.ToInt32(HexSerial.Substring(i, 2), 16)
                If c < 48 OrElse c > 57 Then Return HexSerial
                sb.Append(ChrW(c))
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' El RFC del titular: el atributo x500UniqueIdentifier (2.5.4.45) del sujeto, que trae
        ''' "RFC / CURP" o solo el RFC.
        ''' </summary>
        Private Shared Function SubjectRfc(ByVal Subject As String) As String
            Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(Subject, "(?:OID\.)?2\.5\.4\.45=""?([^,/""]+)")
            Return If(m.Success, m.Groups(1).Value.Trim(), String.Empty)
        End Function

#End Region

#Region "SAT"

        ''' <summary>
        ''' La lista de certificados del SAT (Numero, Rfc, FechaInicio, FechaFin, Estado y SerialNumber,
        ''' el mismo Numero); vacía mientras no se ha descargado.
        ''' </summary>
        Public Function GetCertificadosSATTable() As DataTable
            If Not SatCertificateTableExists() Then
                Dim empty As New DataTable()
                For Each name As String In {"Numero", "Rfc", "FechaInicio", "FechaFin", "Estado", "SerialNumber"}
                    empty.Columns.Add(name)
                Next
                Return empty
            End If
            Return Query("SELECT Numero, Rfc, FechaInicio, FechaFin, Estado, Numero AS SerialNumber FROM " & SatCertificateTable & " ORDER BY Numero")
        End Function

        ''' <summary>
        ''' Revisa el certificado contra la lista del SAT: vacío cuando está en ella, es del RFC dado y
        ''' está vigente en la fecha; si no, el motivo. Lanza una excepción sin la lista del SAT.
        ''' </summary>
        Public Function CertificateIsValidForSAT(ByVal Rfc As String, ByVal SerialNumber As String, ByVal Fecha As Date) As String
            If Not SatCertificateTableExists() Then Throw New InvalidOperationException("No se ha descargado la lista de certificados del SAT.")
            Dim dt As DataTable = Query("SELECT Rfc, FechaInicio, FechaFin FROM " & SatCertificateTable & " WHERE Numero = @Numero", "Numero", If(SerialNumber, String.Empty))
            If dt.Rows.Count = 0 Then Return String.Format("El certificado {0} no se encuentra en la lista de certificados del SAT.", SerialNumber)
            Dim row As DataRow = dt.Rows(0)
            If Not String.Equals(CStr(row("Rfc")).Trim(), If(Rfc, String.Empty).Trim(), StringComparison.OrdinalIgnoreCase) Then
                Return String.Format("El certificado {0} no corresponde al RFC {1}.", SerialNumber, Rfc)
            End If
            If Fecha < CDate(row("FechaInicio")) OrElse Fecha > CDate(row("FechaFin")) Then
                Return String.Format("El certificado {0} no está vigente.", SerialNumber)
            End If
            Return String.Empty
        End Function

        ''' <summary>
        ''' Descarga la lista de certificados que publica el SAT.
        ''' </summary>
        ''' <remarks>
        ''' El SAT ya no publica la lista de certificados para su descarga; sin ella no hay qué descargar.
        ''' </remarks>
        Public Function DownloadCertificatesFromSAT() As Boolean
            Throw New NotSupportedException("El SAT no tiene disponible la lista de certificados para su descarga.")
        End Function

#End Region

    End Class

End Namespace
