' Loads, edits and saves the records of one operation across five tabs: an invoice grid, operation
' fields, notary fields, a seller grid and a buyer grid. On Load, CargaLibros binds the three
' grids to books filtered by m_OperationId, and CargaOperacion and CargaNotario copy the first
' stored row of two more books into the editors. Finish stamps OperationId on every row and saves
' each part in a fixed order. A missing grid row or a failed validation throws, switches to the
' offending tab and ends in the single catch, so the form stays open. While a grid is adding a
' row, the other tabs are disabled until that row is committed.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.PROCNASA

Public Class xFEC860010
#Region " Propiedades "
    ''' <summary>
    ''' Created by CargaOperacion and kept for Finish, which either edits its row 0 or adds the
    ''' first row.
    ''' </summary>
    Private m_OperacionDataset As CLS_BookDataset
    ''' <summary>
    ''' Created by CargaNotario and used by Finish in the same way as m_OperacionDataset.
    ''' </summary>
    Private m_NotarioDataset As CLS_BookDataset
    ''' <summary>
    ''' Read by CargaLibros, CargaOperacion and CargaNotario during Load, so it must be set before
    ''' the form is shown or every filter is built with 0.
    ''' </summary>
    Private m_OperationId As Integer

    ''' <summary>
    ''' Changing this after Load does not refilter the grids, but Finish stamps whatever value it
    ''' holds at that moment.
    ''' </summary>
    Public Property OperationId() As Integer
        Get
            Return Me.m_OperationId
        End Get
        Set(ByVal value As Integer)
            Me.m_OperationId = value
        End Set
    End Property

#End Region

#Region " Constructor "

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#End Region
#Region " Inicialización "
    Private Sub xFEC860010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaLibros()
        FormNameBarStaticItem.Caption = Me.Name
    End Sub
#End Region

    ''' <summary>
    ''' Saves in order: invoice, operation, notary, seller, buyer. Update calls already made are not
    ''' reversed here when a later step throws.
    ''' </summary>
    Private Sub FinishBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FinishBarButtonItem.ItemClick

        Try

            ' This check runs first, so an empty invoice grid stops the save before anything is
            ' written.
            If TabularBookXtraUserControlFactura.BookDataset IsNot Nothing AndAlso TabularBookXtraUserControlFactura.BookDataset.HeaderTable IsNot Nothing AndAlso TabularBookXtraUserControlFactura.BookDataset.HeaderTable.Rows.Count <> 0 Then
                ' CurrentRows excludes deleted rows, which cannot be written to. Added, modified
                ' and unchanged rows are all restamped.
                For Each row In TabularBookXtraUserControlFactura.BookDataset.HeaderTable.Select(String.Empty, Nothing, DataViewRowState.CurrentRows)
                    ' Links rows typed in the grid to this operation even if the grid did not fill
                    ' the column itself.
                    row(l_sC_eFC03) = OperationId
                Next
                TabularBookXtraUserControlFactura.Update()
            Else
                TabPane1.SelectedTabPage = TabNavigationPage1
                Throw New Exception("Inserte la Factura")
            End If

            ' ValidaOperacion either returns True or throws, so the save is skipped only by way of
            ' the catch below.
            If ValidaOperacion() Then
                ' Only row 0 is read and written, so the operation book keeps one row per
                ' operation under this filter.
                If m_OperacionDataset.HeaderTable.Rows.Count > 0 Then
                    m_OperacionDataset.HeaderTable.Rows(0)(l_sC_OperationTypeAA) = DateEdit1.EditValue
                    ' Val reads the leading number of the text: "12abc" gives 12 and an empty
                    ' value gives 0.
                    m_OperacionDataset.HeaderTable.Rows(0)(l_sC_OperationCityEntityCode) = Val(TextEdit4.EditValue)
                    m_OperacionDataset.HeaderTable.Rows(0)(l_sC_OperationTaxTypeCode) = Val(TextEdit6.EditValue)
                    m_OperacionDataset.HeaderTable.Rows(0)(l_sC_OperationNumber) = TextEdit1.Text
                    m_OperacionDataset.HeaderTable.Rows(0)(l_sC_OperationCityCode) = Val(TextEdit3.EditValue)
                    m_OperacionDataset.HeaderTable.Rows(0)(l_sC_eFC03) = OperationId
                Else
                    ' Reached when CargaOperacion found no row for this operation; the new row
                    ' carries the same six columns.
                    Dim newRow = m_OperacionDataset.HeaderTable.NewRow()

                    newRow(l_sC_OperationTypeAA) = DateEdit1.EditValue
                    newRow(l_sC_OperationCityEntityCode) = Val(TextEdit4.EditValue)
                    newRow(l_sC_OperationTaxTypeCode) = Val(TextEdit6.EditValue)
                    newRow(l_sC_OperationNumber) = TextEdit1.Text
                    newRow(l_sC_OperationCityCode) = Val(TextEdit3.EditValue)
                    newRow(l_sC_eFC03) = OperationId

                    m_OperacionDataset.HeaderTable.Rows.Add(newRow)
                End If

                m_OperacionDataset.Update()

            End If

            ' The memo text in MemoEdit1 is saved without being checked by ValidaNotario, so it
            ' can be stored empty.
            If ValidaNotario() Then
                If m_NotarioDataset.HeaderTable.Rows.Count > 0 Then
                    m_NotarioDataset.HeaderTable.Rows(0)(l_sC_Notary) = MemoEdit1.Text
                    m_NotarioDataset.HeaderTable.Rows(0)(l_sC_NotaryTitleNumber) = TextEdit10.Text
                    ' This text is either typed or filled from the lookup in
                    ' ButtonEdit1_ButtonClick.
                    m_NotarioDataset.HeaderTable.Rows(0)(l_sC_NotaryNoteBook) = ButtonEdit1.Text
                    m_NotarioDataset.HeaderTable.Rows(0)(l_sC_EclipsePayinDate) = TextEdit12.Text
                    m_NotarioDataset.HeaderTable.Rows(0)(l_sC_eFC03) = OperationId
                Else
                    Dim newRow = m_NotarioDataset.HeaderTable.NewRow()

                    newRow(l_sC_Notary) = MemoEdit1.Text
                    newRow(l_sC_NotaryTitleNumber) = TextEdit10.Text
                    newRow(l_sC_NotaryNoteBook) = ButtonEdit1.Text
                    newRow(l_sC_EclipsePayinDate) = TextEdit12.Text
                    newRow(l_sC_eFC03) = OperationId

                    m_NotarioDataset.HeaderTable.Rows.Add(newRow)
                End If

                m_NotarioDataset.Update()

            End If

            ' By the time this throws, the invoice, operation and notary data have already been
            ' updated.
            If TabularBookXtraUserControlDatosEnajenante.BookDataset IsNot Nothing AndAlso TabularBookXtraUserControlDatosEnajenante.BookDataset.HeaderTable IsNot Nothing AndAlso TabularBookXtraUserControlDatosEnajenante.BookDataset.HeaderTable.Rows.Count <> 0 Then
                For Each row In TabularBookXtraUserControlDatosEnajenante.BookDataset.HeaderTable.Select(String.Empty, Nothing, DataViewRowState.CurrentRows)

                    row(l_sC_eFC03) = OperationId

                Next

                TabularBookXtraUserControlDatosEnajenante.Update()

            Else
                TabPane1.SelectedTabPage = TabNavigationPage4
                Throw New Exception("Inserte el Datos Enajenante")
            End If

            ' Same stamp-and-save pattern as the seller grid; the buyer grid is the last step.
            If TabularBookXtraUserControlAdquriente.BookDataset IsNot Nothing AndAlso TabularBookXtraUserControlAdquriente.BookDataset.HeaderTable IsNot Nothing AndAlso TabularBookXtraUserControlAdquriente.BookDataset.HeaderTable.Rows.Count <> 0 Then
                For Each row In TabularBookXtraUserControlAdquriente.BookDataset.HeaderTable.Select(String.Empty, Nothing, DataViewRowState.CurrentRows)

                    row(l_sC_eFC03) = OperationId

                Next

                TabularBookXtraUserControlAdquriente.Update()

            Else
                TabPane1.SelectedTabPage = TabNavigationPage5
                Throw New Exception("Inserte el Datos Adquiriente")
            End If

            ' Reached only when every step above succeeded; the form then closes.
            MessageBox.Show("Datos Guardados correctamente, confirme la venta inmediata con inscripción registral.", "Venta Inmediata", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.Close()
        Catch ex As Exception
            ' Shows every validation and missing-grid message; the tab was already switched by the
            ' code that threw.
            MessageBox.Show(ex.Message, "Venta Inmediata", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Opens a lookup over the EntidadesFederativas header table. When a row is picked, its catalog
    ''' code goes into ButtonEdit1; otherwise the text is left as it was.
    ''' </summary>
    Private Sub ButtonEdit1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Dim RB_000 As Object = Funciones.ayudaF4x_(New CLS_BookDataset(New EntidadesFederativas().m_BookName).HeaderTable, String.Empty, l_sC_OperationCityName, l_sC_CatalogCode, l_sC_CatalogCode, l_sC_CatalogDescription, l_sC_CatalogDescription, String.Empty, String.Empty, String.Empty, String.Empty)
        If RB_000 IsNot Nothing Then
            ButtonEdit1.Text = RB_000(l_sC_CatalogCode)
        End If
    End Sub
    ''' <summary>
    ''' Builds the same filter for each grid: the operation prefix followed by the id, so id 42
    ''' gives the prefix plus "42".
    ''' </summary>
    Private Sub CargaLibros()
        ''CLS_Book()''Crea una instancia de la clase generica'''''''''''''''''
        Dim BK0000 As New CLS_Book
        ''Filtrara la operacion para los predios.''''''''''''''''''''''''''''
        TabularBookXtraUserControlFactura.PredefinedFilter = Lorvavex_ProcLorvavex_Operation & m_OperationId & String.Empty
        ''Obtiene el catalogo (CLS_DescInmueblesBAL) y le asigna la
        ''identificacion del catalogo.'''''''''''''''''''''''''''''''''''''''''
        TabularBookXtraUserControlFactura.BookId = BK0000.GetBook(New CLS_DescInmueblesBAL().m_BookName).Id
        ' Lets pending window messages run between the book loads, so the form keeps repainting.
        Application.DoEvents()
        ''Obtiene el catalogo (CLS_DatosEnajenantesBAL) y le asigna la
        ''identificacion del catalogo.''''''''''''''''''''''''''''''''''''''''''
        TabularBookXtraUserControlDatosEnajenante.BookId = BK0000.GetBook(New CLS_DatosEnajenantesBAL().m_BookName).Id
        ''Filtrara la operacion para el cliente.'''''''''''''''''''''''''''''''
        TabularBookXtraUserControlDatosEnajenante.PredefinedFilter = Lorvavex_ProcLorvavex_Operation & m_OperationId & String.Empty
        Application.DoEvents()
        ''Obtiene el catalogo (CLS_DatosAdquirientesBAL) y le asigna la 
        ''identificacion del catalogo.'''''''''''''''''''''''''''''''''''''''''
        TabularBookXtraUserControlAdquriente.BookId = BK0000.GetBook(New CLS_DatosAdquirientesBAL().m_BookName).Id
        ''Filtrara la operacion para el cliente.'''''''''''''''''''''''''''''''
        TabularBookXtraUserControlAdquriente.PredefinedFilter = Lorvavex_ProcLorvavex_Operation & m_OperationId & String.Empty
        Application.DoEvents()
        ' The operation and notary editors are filled after the grids are bound; both use the same
        ' operation filter.
        CargaOperacion()
        CargaNotario()
    End Sub

    ''' <summary>
    ''' Checks the fields in order, focuses the first empty one, then switches to the operation tab
    ''' and rethrows, so the caller's catch shows the message.
    ''' </summary>
    Private Function ValidaOperacion() As Boolean
        Try

            If String.IsNullOrEmpty(TextEdit1.Text) Then
                TextEdit1.Focus()
                Throw New Exception("Ingrese el numero de escritura")
            End If

            ' EditValue is an Object here and is converted to String for the check, so an unset
            ' date counts as empty.
            If String.IsNullOrEmpty(DateEdit1.EditValue) Then
                DateEdit1.Focus()
                Throw New Exception("Ingrese la fecha de la escrituracion")
            End If

            If String.IsNullOrEmpty(TextEdit6.EditValue) Then
                TextEdit6.Focus()
                Throw New Exception("Ingrese el tipo de impuesto")
            End If

            If String.IsNullOrEmpty(TextEdit3.EditValue) Then
                TextEdit3.Focus()
                Throw New Exception("Ingrese el tipo de acto")
            End If

            ' TextEdit3 and TextEdit4 report the same message, so the focused field is what tells
            ' the user which one is empty.
            If String.IsNullOrEmpty(TextEdit4.EditValue) Then
                TextEdit4.Focus()
                Throw New Exception("Ingrese el tipo de acto")
            End If

            Return True

        Catch ex As Exception
            TabPane1.SelectedTabPage = TabNavigationPage2
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Validates the title number, tax date and notary lookup text in that order; on failure it
    ''' selects the notary tab and rethrows.
    ''' </summary>
    Private Function ValidaNotario() As Boolean
        Try

            If String.IsNullOrEmpty(TextEdit10.Text) Then
                TextEdit10.Focus()
                Throw New Exception("Ingrese el Numero de Titulo")
            End If

            If String.IsNullOrEmpty(TextEdit12.Text) Then
                TextEdit12.Focus()
                Throw New Exception("Ingrese la Fecha de Impuesto")
            End If

            If String.IsNullOrEmpty(ButtonEdit1.Text) Then
                ButtonEdit1.Focus()
                Throw New Exception("Ingrese el nombre del notario")
            End If

            Return True

        Catch ex As Exception
            TabPane1.SelectedTabPage = TabNavigationPage3
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Loads the operation book filtered by the current id and copies row 0 into the editors. With
    ''' no row, the editors stay blank and Finish will add one.
    ''' </summary>
    Private Sub CargaOperacion()
        m_OperacionDataset = New CLS_BookDataset(New CLS_DatosOperacionBAL().m_BookName, Lorvavex_ProcLorvavex_Operation & m_OperationId & String.Empty)

        ' Rows.Count is used as the condition, so any nonzero count counts as True and zero skips
        ' the copy.
        If m_OperacionDataset.HeaderTable IsNot Nothing AndAlso m_OperacionDataset.HeaderTable.Rows.Count Then
            DateEdit1.EditValue = m_OperacionDataset.HeaderTable.Rows(0)(l_sC_OperationTypeAA)
            ' TextEdit4 and TextEdit3 are filled through Text, while Finish reads them back
            ' through EditValue and Val.
            TextEdit4.Text = m_OperacionDataset.HeaderTable.Rows(0)(l_sC_OperationCityEntityCode)
            TextEdit6.EditValue = m_OperacionDataset.HeaderTable.Rows(0)(l_sC_OperationTaxTypeCode)
            TextEdit1.Text = m_OperacionDataset.HeaderTable.Rows(0)(l_sC_OperationNumber)
            TextEdit3.Text = m_OperacionDataset.HeaderTable.Rows(0)(l_sC_OperationCityCode)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as CargaOperacion for the notary book; MemoEdit1, TextEdit10, ButtonEdit1 and
    ''' TextEdit12 take the four stored columns.
    ''' </summary>
    Private Sub CargaNotario()
        m_NotarioDataset = New CLS_BookDataset(New CLS_DatosNotarioBAL().m_BookName, Lorvavex_ProcLorvavex_Operation & m_OperationId & String.Empty)

        If m_NotarioDataset.HeaderTable IsNot Nothing AndAlso m_NotarioDataset.HeaderTable.Rows.Count Then
            MemoEdit1.Text = m_NotarioDataset.HeaderTable.Rows(0)(l_sC_Notary)
            TextEdit10.Text = m_NotarioDataset.HeaderTable.Rows(0)(l_sC_NotaryTitleNumber)
            ButtonEdit1.Text = m_NotarioDataset.HeaderTable.Rows(0)(l_sC_NotaryNoteBook)
            TextEdit12.Text = m_NotarioDataset.HeaderTable.Rows(0)(l_sC_EclipsePayinDate)
        End If
    End Sub

    ''' <summary>
    ''' Disables the four other tabs so the user cannot leave the invoice grid while a new row is
    ''' pending.
    ''' </summary>
    Private Sub TabularBookXtraUserControlFactura_Lorvavex_AddNewRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabularBookXtraUserControlFactura.Lorvavex_AddNewRow
        TabNavigationPage2.PageEnabled = False
        TabNavigationPage4.PageEnabled = False
        TabNavigationPage3.PageEnabled = False
        TabNavigationPage5.PageEnabled = False
        ' "/" is floating division, so the panel gets 5/6 of the control height: a height of 700
        ' gives 700 - 116.67 = 583.33, which becomes 583 when converted for the Point.
        Me.TabularBookXtraUserControlFactura.HeaderViewPanelControl.Size = New Point(0, Me.TabularBookXtraUserControlFactura.Size.Height - (Me.TabularBookXtraUserControlFactura.Size.Height / 3 / 2))
    End Sub

    ''' <summary>
    ''' Re-enables the four tabs disabled by the add-row handler once the invoice row is committed.
    ''' </summary>
    Private Sub TabularBookXtraUserControlFactura_Lorvavex_NewRowCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabularBookXtraUserControlFactura.Lorvavex_NewRowCommited
        TabNavigationPage2.PageEnabled = True
        TabNavigationPage4.PageEnabled = True
        TabNavigationPage3.PageEnabled = True
        TabNavigationPage5.PageEnabled = True
    End Sub

    ''' <summary>
    ''' Same lock as for the invoice grid, this time leaving only the seller tab usable, with the
    ''' same 5/6 panel height.
    ''' </summary>
    Private Sub TabularBookXtraUserControlDatosEnajenante_Lorvavex_AddNewRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabularBookXtraUserControlDatosEnajenante.Lorvavex_AddNewRow
        TabNavigationPage2.PageEnabled = False
        TabNavigationPage1.PageEnabled = False
        TabNavigationPage3.PageEnabled = False
        TabNavigationPage5.PageEnabled = False
        Me.TabularBookXtraUserControlDatosEnajenante.HeaderViewPanelControl.Size = New Point(0, Me.TabularBookXtraUserControlDatosEnajenante.Size.Height - (Me.TabularBookXtraUserControlDatosEnajenante.Size.Height / 3 / 2))
    End Sub

    ''' <summary>
    ''' Releases the lock set when a seller row was started.
    ''' </summary>
    Private Sub TabularBookXtraUserControlDatosEnajenante_Lorvavex_NewRowCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabularBookXtraUserControlDatosEnajenante.Lorvavex_NewRowCommited
        TabNavigationPage2.PageEnabled = True
        TabNavigationPage1.PageEnabled = True
        TabNavigationPage3.PageEnabled = True
        TabNavigationPage5.PageEnabled = True
    End Sub

    ''' <summary>
    ''' Locks every tab except the buyer tab while a buyer row is being entered, and resizes the
    ''' panel as in the other grids.
    ''' </summary>
    Private Sub TabularBookXtraUserControlAdquriente_Lorvavex_AddNewRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabularBookXtraUserControlAdquriente.Lorvavex_AddNewRow
        TabNavigationPage2.PageEnabled = False
        TabNavigationPage1.PageEnabled = False
        TabNavigationPage3.PageEnabled = False
        TabNavigationPage4.PageEnabled = False
        Me.TabularBookXtraUserControlAdquriente.HeaderViewPanelControl.Size = New Point(0, Me.TabularBookXtraUserControlAdquriente.Size.Height - (Me.TabularBookXtraUserControlAdquriente.Size.Height / 3 / 2))
    End Sub

    ''' <summary>
    ''' Releases the lock set when a buyer row was started.
    ''' </summary>
    Private Sub TabularBookXtraUserControlAdquriente_Lorvavex_NewRowCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabularBookXtraUserControlAdquriente.Lorvavex_NewRowCommited
        TabNavigationPage2.PageEnabled = True
        TabNavigationPage1.PageEnabled = True
        TabNavigationPage3.PageEnabled = True
        TabNavigationPage4.PageEnabled = True
    End Sub

End Class
