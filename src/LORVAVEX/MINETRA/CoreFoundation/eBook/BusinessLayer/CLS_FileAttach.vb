Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

    ''' <summary>
    ''' Archivos anexos a los registros (tabla EBOOK_FILEATTACH de la base del sistema): uno por
    ''' grupo e Id del registro.
    ''' </summary>
    Public Class CLS_FileAttach

        Private Const Columns As String = "Id, Grupo, IdSec, FileName, ContentType"

        ''' <summary>
        ''' El anexo del registro; si no lo hay, uno nuevo (Id 0) del grupo y registro dados.
        ''' Con LoadData se lee también su contenido.
        ''' </summary>
        Public Function GetFileAttach(ByVal Grupo As String, ByVal IdSec As Integer, ByVal LoadData As Boolean) As CLS_FileAttachInfo
            Dim info As New CLS_FileAttachInfo With {.Grupo = If(Grupo, String.Empty), .IdSec = IdSec}
            Using cn As New NpgsqlConnection(New CLS_Book().ConnectionString)
                cn.Open()
                Using cmd As New NpgsqlCommand(String.Format("SELECT {0}{1} FROM EBOOK_FILEATTACH WHERE Grupo = @Grupo AND IdSec = @IdSec", Columns, If(LoadData, ", FileData", String.Empty)), cn)
                    cmd.Parameters.AddWithValue("Grupo", info.Grupo)
                    cmd.Parameters.AddWithValue("IdSec", IdSec)
                    Using dr As NpgsqlDataReader = cmd.ExecuteReader()
                        If dr.Read() Then
                            info.Id = CInt(dr("Id"))
                            info.FileName = Convert.ToString(dr("FileName"))
                            info.ContentType = Convert.ToString(dr("ContentType"))
                            If LoadData AndAlso Not IsDBNull(dr("FileData")) Then info.FileData = CType(dr("FileData"), Byte())
                        End If
                    End Using
                End Using
            End Using
            Return info
        End Function

        ''' <summary>
        ''' Guarda el anexo (Id 0: lo da de alta) y devuelve su Id.
        ''' </summary>
        Public Function Save(ByVal Info As CLS_FileAttachInfo) As Integer
            Using cn As New NpgsqlConnection(New CLS_Book().ConnectionString)
                cn.Open()
                Dim sql As String = If(Info.Id = 0,
                    "INSERT INTO EBOOK_FILEATTACH (Grupo, IdSec, FileName, FileData, ContentType) VALUES (@Grupo, @IdSec, @FileName, @FileData, @ContentType) RETURNING Id",
                    "UPDATE EBOOK_FILEATTACH SET Grupo = @Grupo, IdSec = @IdSec, FileName = @FileName, FileData = @FileData, ContentType = @ContentType WHERE Id = @Id RETURNING Id")
                Using cmd As New NpgsqlCommand(sql, cn)
                    cmd.Parameters.AddWithValue("Id", Info.Id)
                    cmd.Parameters.AddWithValue("Grupo", If(Info.Grupo, String.Empty))
                    cmd.Parameters.AddWithValue("IdSec", Info.IdSec)
                    cmd.Parameters.AddWithValue("FileName", If(Info.FileName, String.Empty))
                    cmd.Parameters.AddWithValue("FileData", If(CObj(Info.FileData), DBNull.Value))
                    cmd.Parameters.AddWithValue("ContentType", If(Info.ContentType, String.Empty))
                    Info.Id = CInt(cmd.ExecuteScalar())
                End Using
            End Using
            Return Info.Id
        End Function

        ''' <summary>
        ''' Pone en el anexo el archivo del disco (su nombre, contenido y extensión) y lo guarda.
        ''' </summary>
        Public Sub UploadFileData(ByVal Info As CLS_FileAttachInfo, ByVal FilePath As String)
            Info.FileName = IO.Path.GetFileName(FilePath)
            Info.FileData = IO.File.ReadAllBytes(FilePath)
            Info.ContentType = IO.Path.GetExtension(FilePath)
            Save(Info)
        End Sub

    End Class

End Namespace
