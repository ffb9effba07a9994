Imports System.Xml
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.Business

    ''' <summary>
    ''' Catálogos que se llenan solos al importar un comprobante al archivo, según la configuración
    ''' del archivo (CLS_GeneralConfigInfo.AutoImport*): por ahora el de clientes, que es el único
    ''' libro de catálogo de la base de datos.
    ''' </summary>
    Public Class CLS_AdditionalComponentsBAL

        Public Property ConnectionString As String

        ''' <summary>
        ''' Lee el XML del comprobante y da de alta a su receptor como cliente cuando el primer
        ''' indicador (clientes) está encendido y el RFC aún no es cliente. Sin indicadores no hace
        ''' nada.
        ''' </summary>
        Public Sub FillAdditionalBooks(ByVal Origen As String, ByVal XmlFile As String, ByVal AutomaticImportation As List(Of Boolean))
            If AutomaticImportation Is Nothing OrElse AutomaticImportation.Count = 0 OrElse Not AutomaticImportation(0) Then Return
            Dim doc As New XmlDocument()
            doc.Load(XmlFile)
            Dim receptor As XmlElement = doc.GetElementsByTagName("*").OfType(Of XmlElement)().FirstOrDefault(Function(e) e.LocalName = "Receptor")
            If receptor Is Nothing Then Return
            Dim rfc As String = receptor.GetAttribute(If(receptor.HasAttribute("Rfc"), "Rfc", "rfc"))
            Dim nombre As String = receptor.GetAttribute(If(receptor.HasAttribute("Nombre"), "Nombre", "nombre"))
            Using cn As New NpgsqlConnection(ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand("INSERT INTO FACTURAK_CLIENTES (Rfc, RazonSocial) SELECT @Rfc, @Nombre WHERE NOT EXISTS (SELECT 1 FROM FACTURAK_CLIENTES WHERE UPPER(Rfc) = UPPER(@Rfc))", cn)
                    cmd.Parameters.AddWithValue("Rfc", rfc)
                    cmd.Parameters.AddWithValue("Nombre", nombre)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
