' Edits the general configuration and an interface configuration through a wizard, and prepares an
' embedded book header control. Load reads both configurations, uses new empty objects when
' nothing comes back, binds their properties to the editors, fills the sort-order combo and sets
' up the header control. Page 1's commit saves the general configuration, copies three of its
' values into the interface configuration, then saves that too. Page 2 cannot be left while the
' header data is invalid, and its commit runs Save. mGeneralConfig and gInterfaseBetaConfig are
' filled in Load and used by both commits, so Load must run first.
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Formulario para la configuración de las sucursales.
''' </summary>
Public Class xFEC670012
    ''' <summary>
    ''' Only assigned in Load. The controls are bound to this same instance, so their edits land
    ''' here and page 1's commit saves it.
    ''' </summary>
    Private mGeneralConfig As CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
    Private Sub xFEC670012_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Dim objGeneralConfigBal As New BusinessLayer.CLS_GeneralConfigBAL
            Dim objInterfaseBetaConfigBAL As New BusinessLayer.Interfaces.CLS_InterfaseBetaConfigBAL

            ' Either load may return Nothing. The checks below swap in new empty objects so the
            ' bindings and commits always have a target.
            mGeneralConfig = objGeneralConfigBal.LoadGeneralConfiguracion
            gInterfaseBetaConfig = objInterfaseBetaConfigBAL.LoadConfiguration

            If gInterfaseBetaConfig Is Nothing Then
                gInterfaseBetaConfig = New EntityObjects.Interfaces.CLS_InterfaseBetaConfigInfo()
            End If


            If mGeneralConfig Is Nothing Then
                mGeneralConfig = New CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
            End If

            ' Copies the sort order at load time. Page 1's commit copies it again, so the saved
            ' value is the one current at commit.
            gInterfaseBetaConfig.OrdenarProcesadosPor = mGeneralConfig.ImportProcessSortBy

            If gInterfaseBetaConfig Is Nothing Then
                gInterfaseBetaConfig = New EntityObjects.Interfaces.CLS_InterfaseBetaConfigInfo
            End If

            ' The combo gets the enum's names as strings, not its numeric values. An enum with two
            ' members gives exactly two items, in declaration order.
            Dim strOrderByNames() As String = System.Enum.GetNames(GetType(CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eImportProcessSortBy))

            If strOrderByNames IsNot Nothing AndAlso strOrderByNames.Length > 0 Then
                For Each order As String In strOrderByNames
                    Me.cmbRegimen.Properties.Items.Add(order)


                Next

            End If
            ' Each binding links a control property to a property of the same instance named by
            ' the string. Any exception while binding is caught below and shown, and the rest of
            ' Load is skipped.
            Me.btAsistente.DataBindings.Add("Text", mGeneralConfig, "DireccionNumeroInterior")
            Me.btnAsistenteSAT.DataBindings.Add("Text", mGeneralConfig, "DireccionNumeroExterior")
            Me.txtCP.DataBindings.Add("Text", mGeneralConfig, "DireccionCalle")
            Me.txtNumero.DataBindings.Add("Checked", mGeneralConfig, "DireccionEstado")

            Me.edtNumeroInterior.DataBindings.Add("Checked", mGeneralConfig, "DireccionMunicipio")
            Me.txtNumeroInterior.DataBindings.Add("Checked", mGeneralConfig, "DireccionPais")
            Me.cmbRegimen.DataBindings.Add("Text", mGeneralConfig, "DireccionCodigoPostal")
            Me.chkPrincipal.DataBindings.Add("Checked", mGeneralConfig, "DireccionLocalidad")

            ' These controls bind to the interface configuration, which is saved separately from
            ' the general configuration.
            Me.chkSucursal.DataBindings.Add("Checked", gInterfaseBetaConfig, "PublicoGeneral")
            Me.txtNombreRazonSocial.DataBindings.Add("Text", gInterfaseBetaConfig, "RazonSocial")
            Me.txtRFC.DataBindings.Add("Checked", gInterfaseBetaConfig, "RFC")
            Me.chkMatriz.DataBindings.Add("Checked", gInterfaseBetaConfig, "RegimenSAT")
            Me.txtNumeroSucursal.DataBindings.Add("Checked", gInterfaseBetaConfig, "Principal")


            ' setComboUsuario rethrows its errors, so a missing template ends up in this handler's
            ' message box.
            setComboUsuario()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the general configuration before the interface configuration. The sort order and both
    ''' directories are copied in just before the second save. No handler here, so a failed save
    ''' propagates to the wizard.
    ''' </summary>
    Private Sub xFEC670012_PageCommit(sender As Object, e As EventArgs) Handles WizardPage1.PageCommit
        Dim objGeneralConfigBal As New BusinessLayer.CLS_GeneralConfigBAL

        objGeneralConfigBal.Save(mGeneralConfig)

        Dim objComplementaryInterfaceBal As New BusinessLayer.Interfaces.CLS_InterfaseBetaConfigBAL

        gInterfaseBetaConfig.OrdenarProcesadosPor = mGeneralConfig.ImportProcessSortBy

        gInterfaseBetaConfig.ImportPath = mGeneralConfig.ImportInputDirectory

        gInterfaseBetaConfig.ProcessedPath = mGeneralConfig.ImportedDirectory

        objComplementaryInterfaceBal.Save(gInterfaseBetaConfig)

    End Sub

    Private Sub WizardPage2_PageValidating(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles WizardPage2.PageValidating
        ' Setting Valid to False keeps the wizard on page 2 until the header control reports valid
        ' data.
        If Not Me.BookHeaderXtraUserControl1.DataIsValid Then
            e.Valid = False
        End If
    End Sub

    Private Sub WizardPage2_PageCommit(sender As Object, e As EventArgs) Handles WizardPage2.PageCommit
        Try

            Save()

        Catch ex As Exception
            ' The exception text is appended directly to the fixed message, with no separator.
            MessageBox.Show("Ocurrió el siguiente error al procesar la codificación de los libros contables" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Calls EndCurrentEdit on each listed control's binding manager, pushing pending editor values
    ''' into the bound objects. A failure is shown, not rethrown.
    ''' </summary>
    Private Sub SetCurrentGridData()
        Try

            Me.btAsistente.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
            Me.btnAsistenteSAT.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
            Me.txtCP.DataBindings("Text").BindingManagerBase.EndCurrentEdit()
            Me.txtNumero.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
            Me.edtNumeroInterior.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()
            Me.txtNumeroInterior.DataBindings("Checked").BindingManagerBase.EndCurrentEdit()


        Catch ex As Exception
            MessageBox.Show(String.Format("No hay elementos para confirmar cambios: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Returns quietly when the control, the property name, the bindings, the named binding or its
    ''' manager is missing. Otherwise it commits that binding's pending edit.
    ''' </summary>
    Private Sub harmonizeDataBinding(ByVal ctrlName As Control, nameOfProperty As String)
        If ctrlName Is Nothing Then
            Return
        End If

        If String.IsNullOrEmpty(nameOfProperty) Then
            Return
        End If

        If ctrlName.DataBindings.Count <= 0 Then
            Return
        End If

        Dim infoControlBinding As System.Windows.Forms.Binding = ctrlName.DataBindings(nameOfProperty)

        If infoControlBinding Is Nothing Then
            Return
        End If

        If infoControlBinding.BindingManagerBase Is Nothing Then
            Return
        End If

        infoControlBinding.BindingManagerBase.EndCurrentEdit()

    End Sub

    Private Sub setComboUsuario()

        Try

            '#########################################################################
            '########## DATOS GENERALES DEL LIBRO ##########
            '#########################################################################

            Dim objBook As New CoreFoundation.eBook.BusinessLayer.CLS_Book
            Dim objCompaniaBAL As New CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL

            ' The book id for "Encabezado" serves both as the dataset's book and as the header
            ' control's BookId.
            Dim id As Integer = objBook.GetId("Encabezado")

            Dim CompanyDetailId As Integer = objCompaniaBAL.GetDocumentNumber()

            ' The company document number becomes the row filter. For example, 7 gives "SegmentoId
            ' = 7".
            Dim strFilter As String = String.Format("SegmentoId = {0}", CompanyDetailId)
            Dim bookdset As New CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(id, strFilter)
            Me.BookHeaderXtraUserControl1.BookId = id
            ' A null header table means no template exists, and the exception below reaches Load's
            ' handler.
            If bookdset.HeaderTable IsNot Nothing Then
                ' An empty table gets one blank row so the control has a row to edit. Save later
                ' reads Rows(0) and relies on this.
                If bookdset.HeaderTable.Rows.Count <= 0 Then
                    bookdset.HeaderTable.Rows.Add(bookdset.HeaderTable.NewRow)
                End If




                Me.BookHeaderXtraUserControl1.BookDataset = bookdset
                Me.BookHeaderXtraUserControl1.ProgramMessageStaticBarItem = Me.ProgramMessageBarStaticItem
                Me.BookHeaderXtraUserControl1.LoadControls()
                Me.BookHeaderXtraUserControl1.Dock = System.Windows.Forms.DockStyle.Fill
                ' GetDocumentNumber is called again. A positive result sets the document number
                ' from the header table; zero or less initializes environment variables instead.
                If objCompaniaBAL.GetDocumentNumber() > 0 Then
                    Me.BookHeaderXtraUserControl1.objDocumentUI.SetDocumentNumber(bookdset.HeaderTable)
                Else
                    Me.BookHeaderXtraUserControl1.objDocumentUI.InitializeEnvironmentVariables()
                End If


            Else
                Throw New Exception("No hay una plantilla definida para coordinar los libros contables.")

            End If


        Catch ex As Exception

            ' Rethrows to Load's catch block, which displays the message.
            Throw ex

        End Try
    End Sub

    Private Sub Save()


        ' The header is saved before the "Ventas" header row is built, because that row copies its
        ' values from the header's first row.
        Me.BookHeaderXtraUserControl1.Save()

        Dim objSucursal As New BusinessLayer.CLS_SucursalBAL
        Dim intCheckedId As Integer = New CoreFoundation.eBook.BusinessLayer.CLS_Book().GetId("Ventas")
        Dim intSucursalId As Integer = objSucursal.GetDocumentNumber()
        ' The filter uses the branch's document number. For example, 3 gives "SegmentoId = 3".
        Dim strFilter = String.Format("SegmentoId = {0}", intSucursalId)
        Dim intbookCheckedDatasetId As New CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(intCheckedId, strFilter)

        ' A row is created only when none matches the filter. An existing row is left unchanged,
        ' so repeated commits add no duplicates.
        If intbookCheckedDatasetId.HeaderTable.Rows.Count <= 0 Then

            Dim dataRow As DataRow = intbookCheckedDatasetId.HeaderTable.NewRow()
            dataRow.BeginEdit()

            ' Copies the identifying fields from the header's first row, which setComboUsuario
            ' made sure exists.
            dataRow("SegmentoId") = Me.BookHeaderXtraUserControl1.BookDataset.HeaderTable.Rows(0)("SegmentoId")
            dataRow("CompaniaId") = Me.BookHeaderXtraUserControl1.BookDataset.HeaderTable.Rows(0)("CompaniaId")
            dataRow("Ejercicio") = Me.BookHeaderXtraUserControl1.BookDataset.HeaderTable.Rows(0)("Ejercicio")
            dataRow("Archivo") = String.Empty
            dataRow("UsuarioId") = Me.BookHeaderXtraUserControl1.BookDataset.HeaderTable.Rows(0)("UsuarioId")
            dataRow("ImportarId") = Me.BookHeaderXtraUserControl1.BookDataset.HeaderTable.Rows(0)("ImportarId")
            dataRow("TipoFlujoId") = Me.BookHeaderXtraUserControl1.BookDataset.HeaderTable.Rows(0)("TipoFlujoId")
            dataRow("Periodo") = Me.BookHeaderXtraUserControl1.BookDataset.HeaderTable.Rows(0)("Periodo")
            dataRow("FechaImportacion") = Me.BookHeaderXtraUserControl1.BookDataset.HeaderTable.Rows(0)("FechaImportacion")
            dataRow("UUID") = "00000000-0000-0000-0000-000000000000"
            dataRow("PolizaNumero") = Me.BookHeaderXtraUserControl1.BookDataset.HeaderTable.Rows(0)("PolizaNumero")
            dataRow("PolizaId") = Me.BookHeaderXtraUserControl1.BookDataset.HeaderTable.Rows(0)("PolizaId")
            dataRow("Estatus") = Me.BookHeaderXtraUserControl1.BookDataset.HeaderTable.Rows(0)("Estatus")

            ' The row is finished, added to the table, and then written by Update. Without Update
            ' the new row stays in memory only.
            dataRow.EndEdit()

            intbookCheckedDatasetId.HeaderTable.Rows.Add(dataRow)

            intbookCheckedDatasetId.Update()

        End If

        ' Clears the program message after a successful save.
        MyBase.SetProgramMessage(String.Empty)

    End Sub

    Private Sub lnArchivosEnvio_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnArchivosEnvio.LinkClicked

        ' Opens a fixed web address with the system's default handler.
        System.Diagnostics.Process.Start("https://soporte.example/ebook/generar-archivos-de-envio")
    End Sub
End Class
