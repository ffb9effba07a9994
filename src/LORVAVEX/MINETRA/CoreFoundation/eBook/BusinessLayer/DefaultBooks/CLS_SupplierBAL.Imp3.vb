' Looks up and stores suppliers in EBOOK_PROVEEDORES, always on the system connection from a new
' CLS_Book. The RFC is trimmed both when searching and when saving, so a saved supplier can be
' found again with other casing or surrounding spaces. Save writes RecID back onto the object, so
' saving the same instance again becomes an update.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports Npgsql

Namespace Global.LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks

    ''' <summary>
    ''' Lee y guarda proveedores del libro de proveedores (tabla EBOOK_PROVEEDORES) en la base del
    ''' sistema.
    ''' </summary>
    Partial Public Class CLS_SupplierBAL

        ''' <summary>
        ''' El proveedor con ese RFC (sin distinguir mayúsculas ni espacios a los lados), o Nothing
        ''' cuando no existe.
        ''' </summary>
        Public Function GetEntityObjectByRfc(ByVal Rfc As String) As CLS_SupplierInfo
            Using cn As New NpgsqlConnection(New CLS_Book().ConnectionString)
                cn.Open()
                ' Both sides are upper-cased in SQL, so an input of " ab1 " matches a stored "AB1"
                ' after the trim below.
                Using cmd As New NpgsqlCommand("SELECT RecID, VatId, Name, Email, ValInterna, Login FROM EBOOK_PROVEEDORES WHERE upper(VatId) = upper(@VatId) LIMIT 1", cn)
                    cmd.Parameters.AddWithValue("VatId", If(Rfc, String.Empty).Trim())
                    Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                        If Not rd.Read() Then Return Nothing
                        ' NULL columns come back as empty strings, so the text fields of the
                        ' result are never Nothing.
                        Dim text As Func(Of Integer, String) = Function(i) If(rd.IsDBNull(i), String.Empty, rd.GetString(i))
                        Return New CLS_SupplierInfo With {.RecID = rd.GetInt32(0), .VatId = text(1), .Name = text(2), .Email = text(3), .ValInterna = text(4), .Login = text(5)}
                    End Using
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Da de alta al proveedor (RecID 0) o actualiza el que tiene su RecID.
        ''' </summary>
        Public Sub Save(ByVal Supplier As CLS_SupplierInfo)
            ' A blank or whitespace-only RFC is rejected before any connection is opened.
            If String.IsNullOrWhiteSpace(Supplier.VatId) Then Throw New Exception("El proveedor no tiene RFC.")
            Using cn As New NpgsqlConnection(New CLS_Book().ConnectionString)
                cn.Open()
                ' RecID above zero selects UPDATE; zero or negative inserts. If no row has that
                ' RecID, ExecuteScalar returns Nothing and CInt turns it into 0, so RecID is reset
                ' to 0.
                Dim sql As String = If(Supplier.RecID > 0,
                    "UPDATE EBOOK_PROVEEDORES SET VatId = @VatId, Name = @Name, Email = @Email, ValInterna = @ValInterna, Login = @Login WHERE RecID = @RecID RETURNING RecID",
                    "INSERT INTO EBOOK_PROVEEDORES (VatId, Name, Email, ValInterna, Login) VALUES (@VatId, @Name, @Email, @ValInterna, @Login) RETURNING RecID")
                Using cmd As New NpgsqlCommand(sql, cn)
                    cmd.Parameters.AddWithValue("VatId", Supplier.VatId.Trim())
                    cmd.Parameters.AddWithValue("Name", If(Supplier.Name, String.Empty))
                    cmd.Parameters.AddWithValue("Email", If(Supplier.Email, String.Empty))
                    cmd.Parameters.AddWithValue("ValInterna", If(Supplier.ValInterna, String.Empty))
                    cmd.Parameters.AddWithValue("Login", If(Supplier.Login, String.Empty))
                    ' Added in both cases; the INSERT text just never references @RecID.
                    cmd.Parameters.AddWithValue("RecID", Supplier.RecID)
                    Supplier.RecID = CInt(cmd.ExecuteScalar())
                End Using
            End Using
        End Sub

    End Class

End Namespace
