Imports System.IO
Imports System.Xml
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_CatalogData

Namespace Global.LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

    ''' <summary>
    ''' Llaves de las series (archivo LlavesFolios de xFEC240410, que carga xFEC240210) y los folios
    ''' que el SAT tiene registrados (tabla FACTURAK_FOLIOSSAT).
    ''' </summary>
    Partial Public Class CLS_SerieBAL

        Private Const SeparadorLlave As Char = "-"c

        ''' <summary>
        ''' La llave de la serie corresponde a sus datos: empieza con RFC, serie, número y año de
        ''' aprobación, folio inicial y folio final separados por "-" (como la arma xFEC240410).
        ''' </summary>
        Public Function IsValidSerialKey(ByVal SerieInfo As CLS_SerieInfo) As Boolean
            If SerieInfo Is Nothing OrElse String.IsNullOrEmpty(SerieInfo.SerialKey) Then Return False
            Dim datos As String = String.Join(SeparadorLlave, {SerieInfo.Rfc, SerieInfo.Serie, CStr(SerieInfo.ApprovalNumber), CStr(SerieInfo.ApprovalYear),
                                                               CStr(SerieInfo.FirstFolio), CStr(SerieInfo.LastFolio)})
            Return SerieInfo.SerialKey.Trim().StartsWith(datos & SeparadorLlave, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' Escribe el archivo de llaves de la serie (LlavesFolios/data) con el nombre dado en la
        ''' carpeta (vacía: TempFiles junto al programa); devuelve 1 cuando lo escribe.
        ''' </summary>
        ''' <remarks>
        ''' El orden de los datos es el que lee xFEC240210: RFC, serie, número y año de aprobación,
        ''' folio inicial, versión, folio final, llave y estado.
        ''' </remarks>
        Public Shared Function CreateResponseSerieFile(ByVal FileName As String, ByVal SerieInfo As CLS_SerieInfo, ByVal Version As String, ByVal Estado As String, ByVal Folder As String) As Integer
            If String.IsNullOrEmpty(Folder) Then Folder = Path.Combine(System.Windows.Forms.Application.StartupPath, "TempFiles")
            Directory.CreateDirectory(Folder)
            Dim doc As New XmlDocument()
            Dim data As XmlElement = doc.AppendChild(doc.CreateElement("LlavesFolios")).AppendChild(doc.CreateElement("data"))
            Dim campos(,) As String = {{"RfcEmisor", SerieInfo.Rfc}, {"Serie", SerieInfo.Serie}, {"NumAprobacion", CStr(SerieInfo.ApprovalNumber)},
                                       {"AnoAprobacion", CStr(SerieInfo.ApprovalYear)}, {"FolioInicio", CStr(SerieInfo.FirstFolio)}, {"Version", Version},
                                       {"FolioFinal", CStr(SerieInfo.LastFolio)}, {"Llave", SerieInfo.SerialKey}, {"Estado", Estado}}
            For i As Integer = 0 To campos.GetUpperBound(0)
                data.AppendChild(doc.CreateElement(campos(i, 0))).InnerText = If(campos(i, 1), String.Empty)
            Next
            doc.Save(Path.Combine(Folder, Path.ChangeExtension(FileName, ".xml")))
            Return 1
        End Function

        ''' <summary>
        ''' Vacío cuando el SAT tiene registrados el número y año de aprobación de la serie del RFC
        ''' con el folio dado; si no, el motivo.
        ''' </summary>
        Public Function FoliosAreValidForSAT(ByVal Rfc As String, ByVal ApprovalNumber As String, ByVal ApprovalYear As String, ByVal Serie As String, ByVal Folio As Integer) As String
            Dim registros As DataTable = Query("SELECT Id FROM FACTURAK_FOLIOSSAT WHERE Rfc = @Rfc AND ApprovalNumber = @ApprovalNumber AND ApprovalYear = @ApprovalYear " &
                                               "AND Serie = @Serie AND @Folio BETWEEN FirstFolio AND LastFolio",
                                               "Rfc", If(Rfc, String.Empty).Trim(), "ApprovalNumber", CInt(Val(ApprovalNumber)), "ApprovalYear", CInt(Val(ApprovalYear)),
                                               "Serie", If(Serie, String.Empty).Trim(), "Folio", CLng(Folio))
            If registros.Rows.Count > 0 Then Return String.Empty
            Return String.Format("RFC {0}, serie {1}, aprobación {2} del {3}, folio {4}", Rfc, Serie, ApprovalNumber, ApprovalYear, Folio)
        End Function

        ''' <summary>
        ''' Existe la tabla de los folios registrados en el SAT.
        ''' </summary>
        Public Function SatFoliosTableExists() As Boolean
            Return Scalar("SELECT to_regclass(@Tabla)::text", "Tabla", "facturak_foliossat") IsNot DBNull.Value
        End Function

        ''' <summary>
        ''' Crea las tablas de los folios del SAT con el guion del archivo dado (el que se descarga
        ''' como SatFoliosTables.config).
        ''' </summary>
        Public Sub CreateFoliosSATDatabaseTables(ByVal ConfigFile As String)
            Execute(File.ReadAllText(ConfigFile))
        End Sub

        ''' <summary>
        ''' Una fila por autorización de folios de cada serie: serie, folioInicial, folioFinal,
        ''' FolioActual (el siguiente de la serie), AnoAprobacion y Alerta (si el SAT la tiene
        ''' registrada).
        ''' </summary>
        Public Function GetSeriesListadoTable() As DataTable
            Return Query("SELECT s.Serie AS serie, f.FirstFolio AS folioInicial, f.LastFolio AS folioFinal, s.NextFolio AS FolioActual, f.ApprovalYear AS AnoAprobacion, " &
                         "CASE WHEN EXISTS (SELECT 1 FROM FACTURAK_FOLIOSSAT x WHERE x.Rfc = s.Rfc AND x.Serie = s.Serie AND x.ApprovalNumber = f.ApprovalNumber " &
                         "AND x.ApprovalYear = f.ApprovalYear) THEN 'Registrado en el SAT' ELSE 'No registrado en el SAT' END AS Alerta " &
                         "FROM FACTURAK_FOLIOS f JOIN FACTURAK_SERIES s ON s.Id = f.SerieId ORDER BY s.Serie, f.Id")
        End Function

    End Class

End Namespace
