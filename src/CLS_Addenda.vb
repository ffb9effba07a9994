' Picks an addenda for a receiver and operation type, lets the user edit its document, and merges
' the result into a saved comprobante. SelectAddenda looks first for addendas stored for the
' receiver's RFC, then falls back to the company's general addendas, asking the user to choose
' when several match. VerifyAddenda chains selection into ApplyAddenda, which reloads the
' operation, opens PerformAddendaEditForm and, only on OK, rewrites the addenda in the CFD XML and
' saves. Every failure is reported with a MessageBox instead of being thrown.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.My.Resources

Public Class CLS_Addenda

    ''' <summary>
    ''' Returns Nothing when the RFC is empty, when nothing matches, when the chooser is cancelled
    ''' or closes without a selection, or when an exception is caught.
    ''' </summary>
    Public Shared Function SelectAddenda(RFC As String, OperationType As String, OrderNumber As String) As CLS_AddendaInfo
        Dim Addendas As List(Of CLS_AddendaInfo)
        Dim AddendaSelect As CLS_AddendaInfo
        Dim SelectedAddend As CLS_AddendaInfo
        Dim CompaniaInfo As CLS_CompaniaInfo
        'Los documntos generales se almacenan solo por empresa
        '!Los documentos creados especificamente para un cliente tambien se pueden usar para
        '! el receptor (Cliente) que solo tienen (RFC,addenda, Tipo Comprobante) (+OrderNumber)
        SelectedAddend = Nothing
        Try
            ' The same criteria object is reused for both searches, so only Rfc and
            ' IsAddendaGeneral change between the first and second query.
            If Not String.IsNullOrEmpty(RFC) Then
                AddendaSelect = New CLS_AddendaInfo()
                AddendaSelect.Rfc = RFC
                AddendaSelect.TipoComprobante = OperationType
                Dim AddendaBAL As New CLS_AddendaBAL()
                Addendas = AddendaBAL.FindBy(AddendaSelect)
                If Addendas IsNot Nothing AndAlso Addendas.Count > 0 Then
                    ' With several matches the user chooses; a single match is taken without
                    ' showing any dialog.
                    If Addendas.Count > 1 Then
                        'Seleccionar una Addendas
                        Using xfrm As New xFEC620010
                            With xfrm
                                .AddendaList = Addendas
                                .OrderNumber = OrderNumber
                                ' A result other than OK leaves SelectedAddend as Nothing.
                                ' Cancelling here does not fall back to the general addendas,
                                ' because that search runs only when the receiver search finds
                                ' none.
                                If .ShowDialog() = DialogResult.OK Then
                                    If .SelectedAddenda IsNot Nothing Then
                                        SelectedAddend = .SelectedAddenda
                                        Return SelectedAddend
                                    Else
                                        MessageBox.Show(ERR_AddendaNotFound)
                                    End If
                                End If
                            End With
                        End Using
                    Else
                        SelectedAddend = Addendas(0)
                        Return SelectedAddend
                    End If
                Else
                    ' Fallback: when the receiver has no addendas of this type, search the
                    ' company's own RFC with IsAddendaGeneral set, since general documents are
                    ' stored only per company.
                    CompaniaInfo = New CLS_CompaniaBAL().GetCompaniaInfo()
                    AddendaSelect.Rfc = CompaniaInfo.Rfc
                    AddendaSelect.TipoComprobante = OperationType
                    AddendaSelect.IsAddendaGeneral = True
                    Addendas = AddendaBAL.FindBy(AddendaSelect)
                    If Addendas IsNot Nothing AndAlso Addendas.Count > 0 Then
                        If Addendas.Count > 1 Then
                            Using xfrm As New xFEC620010
                                With xfrm
                                    .AddendaList = Addendas
                                    .OrderNumber = OrderNumber
                                    If .ShowDialog() = DialogResult.OK Then
                                        If .SelectedAddenda IsNot Nothing Then
                                            SelectedAddend = .SelectedAddenda
                                            Return SelectedAddend
                                        Else
                                            MessageBox.Show(ERR_AddendaNotFound)
                                        End If
                                    End If
                                End With
                            End Using
                        Else
                            SelectedAddend = Addendas(0)
                            Return SelectedAddend
                        End If
                    End If
                End If
            Else
                MessageBox.Show(ERR_ReceptorRfcIsInvalid)
            End If
        Catch ex As Exception
            ' The error is shown and swallowed, so callers see only a Nothing result.
            MessageBox.Show($"Error al seleccionar Addenda.,{ex.Message}")
        End Try
        Return SelectedAddend
    End Function

    ''' <summary>
    ''' No order number is available here, so the Integer 0 is passed to the String parameter and
    ''' arrives as "0".
    ''' </summary>
    Public Shared Function VerifyAddenda(ComprobanteInfo As CLS_ComprobanteInfo) As Boolean
        Dim Addenda As CLS_AddendaInfo
        Try
            Addenda = SelectAddenda(ComprobanteInfo.ReceptorRfc, ComprobanteInfo.OperationType, 0)
            If Addenda IsNot Nothing Then
                ApplyAddenda(ComprobanteInfo, Addenda)
            Else
                ' A missing addenda is reported as information rather than as an error.
                MessageBox.Show(ERR_AddendaNotFound, WRN_CLIENTELESS, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show($"No fue posible cargar la Addenda.{Environment.NewLine}{ex.Message}")
        End Try
    End Function

    ''' <summary>
    ''' Opens the addenda document for an existing operation. Paths that show a message or catch an
    ''' exception reach End Function without a Return, so the caller gets the default
    ''' DialogResult.None.
    ''' </summary>
    Public Shared Function PerformAddendaEditForm(OperationInfo As CLS_OperacionInfo, AddendaInfo As CLS_AddendaInfo) As DialogResult
        Try
            ' Only a persisted operation (Id > 0) can own an addenda document.
            If Not OperationInfo Is Nothing AndAlso OperationInfo.Id > 0 Then
                If AddendaInfo Is Nothing Then
                    ' With no addenda supplied, one is chosen from the operation's receiver RFC,
                    ' operation type and order number.
                    AddendaInfo = SelectAddenda(OperationInfo.Receptor.Rfc, OperationInfo.TipoComprobante.TipoOperacion, OperationInfo.NumeroOrden)
                End If

                If Not AddendaInfo Is Nothing Then
                    ' Without an addenda book there is no document to open, so the edit form is
                    ' skipped.
                    If AddendaInfo.AddendaBookId > 0 Then
                        Dim bookInfo As New CLS_AddendaBAL()
                        Dim AddendaBookId As Integer = AddendaInfo.AddendaBookId
                        ' The document number is looked up from the addenda book, the operation Id
                        ' and the operation's BookId, so each operation opens its own addenda
                        ' document.
                        Dim docId = bookInfo.GetAddendaDocumentId(AddendaBookId, OperationInfo.Id, OperationInfo.BookId)

                        Using xwfrm As New xEBC110014()
                            With xwfrm
                                .BookId = AddendaBookId
                                .TemplateId = AddendaInfo.AdddendaViewId
                                .DocumentNumber = docId
                                .OnlyOneDocument = True
                                ' The keys are normalized by Trim and ToUpper, so "Id" is stored
                                ' as "ID" and the next line stores "BookId" as "BOOKID".
                                .ParameterValues.Add("Id".Trim().ToUpper(), OperationInfo.Id)
                                .ParameterValues.Add("BookId".Trim().ToUpper(), OperationInfo.BookId)
                                ' Returning inside the Using still disposes the form once
                                ' ShowDialog has returned.
                                Return .ShowDialog()
                            End With
                        End Using
                    Else
                        MessageBox.Show(ERR_AddendaWithoutBookInfo)
                    End If
                Else
                    MessageBox.Show(ERR_AddendaNotFound)
                End If

            Else
                MessageBox.Show(Wrn_NoData)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(ERR_AddendaUnknown, ex.Message))
        End Try
    End Function

    Private Shared Sub ApplyAddenda(ComprobanteInfo As CLS_ComprobanteInfo, AddendaInfo As CLS_AddendaInfo)
        Dim ComprobanteBAL As CLS_ComprobanteBAL
        Try
            If Not ComprobanteInfo Is Nothing AndAlso Not AddendaInfo Is Nothing Then
                Dim BALAddenda As New CLS_AddendaBAL()
                ' OrElse short-circuits: the overwrite question appears only when the CFD XML
                ' already holds an addenda, and only a Yes answer continues.
                If Not BALAddenda.CFDXMLAlreadyHasAddenda(ComprobanteInfo.CFDXML) OrElse MessageBox.Show(ERR_WARN_OverrideAddenda, WRN_OverrideAddenda, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    If AddendaInfo.AddendaBookId > 0 Then
                        Dim AddendaBookId As Integer = AddendaInfo.AddendaBookId
                        Dim AddendaDocId = BALAddenda.GetAddendaDocumentId(AddendaBookId, ComprobanteInfo.OperationId, ComprobanteInfo.OperationBookId)
                        ' The operation is reloaded through the series that matches the
                        ' comprobante's folio series, so the edit form gets the full operation
                        ' with its receiver and book.
                        Dim SerieInfo = New CLS_SerieBAL().GetSeriesBySerie(ComprobanteInfo.FolioSeries)
                        Dim OperacionBAL = New CLS_OperacionBAL()
                        Dim Operation As CLS_OperacionInfo = OperacionBAL.GetOperacion(SerieInfo, ComprobanteInfo.OperationId)
                        ' Any result other than OK, including the failure paths that return
                        ' DialogResult.None, leaves the comprobante untouched.
                        If PerformAddendaEditForm(Operation, AddendaInfo) = DialogResult.OK Then
                            ' The existing addenda node is removed before the new addenda is built
                            ' into the CFD from the operation, and only then is the comprobante
                            ' saved. Skipping the removal would let the new addenda sit beside the
                            ' old one.
                            BALAddenda.RemoveAddendaNode(ComprobanteInfo)
                            OperacionBAL.GetAddendaToCfd(ComprobanteInfo, Operation, AddendaInfo)
                            ComprobanteBAL = New CLS_ComprobanteBAL
                            ComprobanteBAL.Save(ComprobanteInfo, Date.MinValue)
                        End If
                    Else
                        MessageBox.Show(ERR_AddendaWithoutBookInfo)
                    End If
                End If
            Else
                MessageBox.Show(Wrn_NoData)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format(ERR_AddendaException, ex.Message))
        End Try
    End Sub
End Class
