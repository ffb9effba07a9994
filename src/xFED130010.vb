''' <summary>
''' Dialog that edits tax fields of the DataRow held in EditingRow and shows a tabular book whose
''' rows are filtered to the part number in IdParte. On load it points the grid at a book and
''' filter, then copies the row into the text boxes, but only when the row's tax code column already
''' has a value. Saving validates two required boxes and copies every box back into the row. When
''' IdParte is positive, it also stamps that part number onto each current header row of the grid
''' and updates the grid before closing with OK. Both properties are read on load, so they must be
''' set before the form is shown.
''' </summary>
Public Class xFED130010

    Private _idParte As Integer
    Public Property IdParte() As Integer
        Get
            Return _idParte
        End Get
        Set(ByVal value As Integer)
            _idParte = value
        End Set
    End Property

    Private _editingRow As DataRow
    Public Property EditingRow() As DataRow
        Get
            Return _editingRow
        End Get
        Set(ByVal value As DataRow)
            _editingRow = value
        End Set
    End Property


    ''' <summary>
    ''' Inicaliza el formulario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Inicializan los componentes del formulario</remarks>
    Private Sub OnLoad(ByVal sender As Object, ByVal e As System.EventArgs) _
                       Handles MyBase.Load

        Try

            'Inicializamos los componentes del formulario
            Dim book As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book

            ' The filter is built by plain concatenation, so an IdParte of 15 gives "<part column>
            ' = 15"; with the default of 0 the grid shows only rows whose part number is 0.
            Me.TabularBookUC1.PredefinedFilter = eFACTURAK_NAME.COL_NUMPARTE_NAME & " = " & Me.IdParte
            ' The book id is resolved at run time from the book name exposed by
            ' CLS_AduanaTercerosBAL, so the grid shows whichever book carries that name.
            Me.TabularBookUC1.BookId = book.GetBook(LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos.CLS_AduanaTercerosBAL.BookName).Id

            ' Lets the form process pending window messages, so the grid can finish loading before
            ' the text boxes are filled.
            Application.DoEvents()

            'Comprobamos si se esta editando
            If EditingRow IsNot Nothing Then
                ' A row whose tax code is DBNull is treated as new, and the boxes keep their
                ' designer values.
                If Not IsDBNull(EditingRow(eFACTURAK_NAME.COL_CODIGOIMPTER_NAME)) Then
                    Me.ObjectToForm()
                End If
            End If

        Catch ex As Exception
            ' Load errors are shown rather than rethrown, so the dialog still opens with whatever
            ' was set up before the failure.
            MessageBox.Show(String.Format("Error al tratar de mostrar los Impuestos Terceros; {0}", ex.Message), Globals.ProductVersion, MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same job as the load handler but with the book named by CLS_ImpuestosTercerosBAL
    ''' and a different order of BookId and filter; it never reads EditingRow.
    ''' </summary>
    Private Sub CargarLibroImpuestosLocales()

        Try
            'Inicializamos los componentes del formulario
            Dim book As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book
            Me.TabularBookUC1.BookId = book.GetBook(LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos.CLS_ImpuestosTercerosBAL.BookName).Id
            Me.TabularBookUC1.PredefinedFilter = eFACTURAK_NAME.COL_NUMPARTE_NAME & " = " & _idParte
            Application.DoEvents()

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al tratar de mostrar Impuestos Locales; {0}", ex.Message), Globals.ProductVersion, MessageBoxButtons.OK)
        End Try
    End Sub


    ''' <summary>
    ''' Se encarga de guardar los datos del formulario al hacer click al ribbon
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rbnBtnGuardar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                        Handles rbnBtnGuardar.ItemClick
        Try

            ' When validation fails, IsValidExtraData has already shown its message, and the
            ' dialog stays open for correction.
            If IsValidExtraData() Then

                Me.FormToObject()

                ' This step is reached only after FormToObject succeeds; an exception there skips
                ' it, shows the message at the catch, and leaves the dialog open.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al tratar de ingresar Impuestos y Datos Adicionales; {0}", ex.Message), Globals.ProductVersion, MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Checks TextEdit3 and then TextEdit1, stopping at the first empty one with its own message.
    ''' Text that is only spaces counts as filled.
    ''' </summary>
    Private Function IsValidExtraData() As Boolean
        Dim result As Boolean = False
        Try
            If String.IsNullOrEmpty(Me.TextEdit3.Text) Then
                MessageBox.Show("Tipo de Impuesto Tercero es un campo obligatorio", Globals.ProductVersion, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return result
            End If

            If String.IsNullOrEmpty(Me.TextEdit1.Text) Then
                MessageBox.Show("Tasa Retención Local es un campo obligatorio", Globals.ProductVersion, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return result
            End If

            result = True

        Catch ex As Exception
            Throw New Exception((String.Format("Error al guardar los Datos Componentes; {0}", ex.Message)))
        End Try

        Return result
    End Function


    ''' <summary>
    ''' Coloca en el registro los datos obtenidos del formulario
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FormToObject()
        Try

            ' These four columns always receive the raw box text, so an empty box writes an empty
            ' string, not DBNull.
            Me.EditingRow(eFACTURAK_NAME.COL_CODIGOIMPTER_NAME) = Me.TextEdit2.Text
            Me.EditingRow("Tipo de Impuesto Tercero") = Me.TextEdit3.Text
            Me.EditingRow("Tasa Retención Local") = Me.TextEdit1.Text
            Me.EditingRow("Código de Impuesto Local") = Me.TextEdit4.Text

            If Not String.IsNullOrEmpty(Me.TextEdit5.Text) Then
                Me.EditingRow(eFACTURAK_NAME.COL_MONEDAEXT_NAME) = Convert.ToDouble(Me.TextEdit5.Text)
            End If
            If Not String.IsNullOrEmpty(Me.TextEdit6.Text) Then
                Me.EditingRow("Tipo de Cambio Extranjero") = Convert.ToDouble(Me.TextEdit6.Text)
            End If


            ' Header rows are stamped only when a positive part number exists and the grid has
            ' loaded a dataset with at least one header row.
            If Me._idParte > 0 AndAlso Not Me.TabularBookUC1.BookDataset Is Nothing AndAlso Not Me.TabularBookUC1.BookDataset.HeaderTable Is Nothing AndAlso Me.TabularBookUC1.BookDataset.HeaderTable.Rows.Count <> 0 Then
                ' An empty filter with CurrentRows returns every row that is not deleted,
                ' including added and modified ones.
                Dim rowsArray As DataRow() = Me.TabularBookUC1.BookDataset.HeaderTable.Select(String.Empty, Nothing, DataViewRowState.CurrentRows)
                For Each row As DataRow In rowsArray
                    row(eFACTURAK_NAME.COL_NUMPARTE_NAME) = Me._idParte
                Next
                Me.TabularBookUC1.Update()
            End If

        Catch ex As Exception
            Throw New Exception(String.Format("Error tratar de obtener los datos del formulario; {0}", ex.Message))
        End Try
    End Sub

    Private Sub ObjectToForm()
        Try

            ' Each column is copied only when it is not DBNull, so a null column leaves its box
            ' unchanged.
            If Not IsDBNull(Me.EditingRow(eFACTURAK_NAME.COL_CODIGOIMPTER_NAME)) Then
                Me.TextEdit2.Text = Me.EditingRow(eFACTURAK_NAME.COL_CODIGOIMPTER_NAME).ToString
            End If

            If Not IsDBNull(Me.EditingRow("Tipo de Impuesto Tercero")) Then
                Me.TextEdit3.Text = Me.EditingRow("Tipo de Impuesto Tercero").ToString
            End If

            If Not IsDBNull(Me.EditingRow("Tasa Retención Local")) Then
                Me.TextEdit1.Text = Me.EditingRow("Tasa Retención Local").ToString
            End If

            If Not IsDBNull(Me.EditingRow("Código de Impuesto Local")) Then
                Me.TextEdit4.Text = Me.EditingRow("Código de Impuesto Local").ToString
            End If

            If Not IsDBNull(Me.EditingRow(eFACTURAK_NAME.COL_MONEDAEXT_NAME)) Then
                Me.TextEdit5.Text = Me.EditingRow(eFACTURAK_NAME.COL_MONEDAEXT_NAME).ToString
            End If
            If Not IsDBNull(Me.EditingRow("Tipo de Cambio Extranjero")) Then
                Me.TextEdit6.Text = Me.EditingRow("Tipo de Cambio Extranjero").ToString
            End If

        Catch ex As Exception
            Throw New Exception(String.Format("Error al tratar de mostrar los datos de los impuestos; {0}", ex.Message))
        End Try
    End Sub


    ''' <summary>
    ''' Cambia de pestaña se asegura que este guardada la información del 
    ''' estandar antes de mostrar la pestañas de impuestos locales
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OnSelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) _
                                      Handles XtraTabControl1.SelectedPageChanged

        Try

            ' A part number of 0 means no part has been saved yet. Choosing the second tab (index
            ' 1) then only shows a notice; the tab change itself is not cancelled.
            If Me.IdParte = 0 Then
                'Se hizo un cambio sin haber guardado
                If 1 = Me.XtraTabControl1.SelectedTabPageIndex Then

                    ' The same tax name fills both {0} slots of the message.
                    MessageBox.Show(
                                    String.Format("Para agregar {0} Locales, es necesario agregar {0} Terceros", eFACTURAK_NAME.CFD_TAX_LOCAL_NAME),
                                Globals.ProductVersion, MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

End Class
