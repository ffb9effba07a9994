' Opens the eBook grid form, limited to one document, for the used-vehicle complement of an
' operation. The business layer finds any existing complement by book and operation id and
' supplies the book name. The book record found by that name gives the grid its book and template
' ids. The result of the dialog is returned, or DialogResult.None when the operation is rejected,
' the book is not found or an exception is shown.
Imports LORVAVEX.MINETRA.Core
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.WinForms.eBook

Public Class CLS_VehiculosUsados

    Public Shared Function PerformComplementoVehiculoUsadoEditForm(ByVal OperationInfo As CLS_OperacionInfo, ByVal AutoUsadoInfo As CLS_VehiculoUsadoInfo) As DialogResult
        Try
            Dim Id As Integer = 0

            If OperationInfo IsNot Nothing AndAlso OperationInfo.Id > 0 Then

                Dim bal As New CLS_VehiculosUsadosBAL
                Dim objInfo As CLS_VehiculoUsadoInfo = bal.GetComplementoByOperationId(OperationInfo.BookId, OperationInfo.Id)
                ' Id stays 0 when the operation has no complement yet, and that 0 becomes the
                ' grid's document number.
                If objInfo IsNot Nothing Then Id = objInfo.Id
                Dim BookInfo As CLS_BookInfo = (New CLS_Book).GetBook(bal._BookName)

                If BookInfo IsNot Nothing Then
                    Using oGrid As New xEBC110014
                        With oGrid
                            .BookId = BookInfo.Id
                            .TemplateId = BookInfo.TemplateId
                            .DocumentNumber = Id
                            .OnlyOneDocument = True
                            With .ParameterValues

                                ' The keys are uppercased before they are added, so the grid
                                ' receives @OPERACIONID and @BOOKID.
                                .Add(
                                    "@Operacionid".Trim.ToUpper,
                                    OperationInfo.Id)

                                .Add(
                                    "@BookId".Trim.ToUpper,
                                    OperationInfo.BookId)

                            End With
                            Return .ShowDialog
                        End With
                    End Using
                End If
            Else
                MessageBox.Show("No se puede capturar sin operación")
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Se obtuvo la siguiente excepción: {0}", ex.Message))
        End Try
    End Function
End Class
