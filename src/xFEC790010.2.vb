' Runs a wizard form that loads a document book and the saved general configuration, then decides
' which setup pages to show from the certificate and issuer data. Load runs a fixed sequence: page
' captions for payroll mode, the document control, the configuration fields, and then
' LoadCertificates. LoadCertificates and the page-validation handlers swap pairs of wizard pages
' by toggling their Visible flags. Two flags, bPrimeraUnionCertificados and bPrimeraRegistroCSD,
' record which registration page is in use. Most handlers clear bEnableEvents while they run and
' restore it in Finally, so other guarded handlers do nothing in the meantime.
Imports LORVAVEX.MINETRA.CoreFoundation.GLOBAL
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports CFDLib.v3._3._0._23.Complements
Imports LORVAVEX.PROCNASA.GLOBAL


Partial Public Class xFEC790010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in this class can bind to them; btnCancelar and
    ''' btnRegistraPAC are bound that way further down.
    ''' </summary>
    Friend WithEvents wpDatosPAC As DevExpress.XtraWizard.WizardPage
    Friend WithEvents wpCertificados As DevExpress.XtraWizard.WizardPage
    Friend WithEvents pnlRegistroPac As DevExpress.XtraEditors.PanelControl
    Friend WithEvents teIdentificador As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teUsuario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teRFC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRegistraPAC As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlRegistroPACCertificados As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcCertificate As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCertificate As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTimbresCatalogoCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTimbresCatalogoDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTimbresCatalogoFolioInicial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents rpiTextEditCode As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gvDetailCSD As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Set True whenever the PAC page is shown in place of the certificates page, either by
    ''' LoadCertificates or by the PAC panel handler. Cleared when wpPAC validates forward.
    ''' </summary>
    Private bPrimeraUnionCertificados As Boolean
    ''' <summary>
    ''' Set True when the CSD registration page replaces the finalization page.
    ''' wpFinalizacion_Validating checks certificate input only while this is True, and clears it
    ''' after AgregaCertificado succeeds.
    ''' </summary>
    Private bPrimeraRegistroCSD As Boolean
    Private _SerieInfo As CLS_SerieInfo
    Private _IsReciboNET As Boolean

    Public Property SerieInfo As CLS_SerieInfo
        Get
            Return _SerieInfo
        End Get
        Set(ByVal Value As CLS_SerieInfo)
            _SerieInfo = Value
        End Set
    End Property

    ''' <summary>
    ''' Read only once, by LoadControlsStep5 during the first Load, so it must be assigned before
    ''' the form is shown to have any effect.
    ''' </summary>
    Public Property IsReciboNET As Boolean
        Get
            Return _IsReciboNET
        End Get
        Set(ByVal Value As Boolean)
            _IsReciboNET = Value
        End Set
    End Property

    ''' <summary>
    ''' The body runs only when both bStart and bEnableEvents are True. Both are cleared here and
    ''' restored in Finally. If a step throws, the later steps are skipped; for example, an
    ''' exception from InicializaContolUsuario means the configuration and certificates are never
    ''' loaded.
    ''' </summary>
    Private Sub xFEC790010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If bStart Then
            bStart = False
            If bEnableEvents Then
                bEnableEvents = False
                Cursor = Cursors.WaitCursor

                Me.FormNameBarStaticItem.Caption = Name
                SetProgramMessage("Inicializando control de usuario")
                Try
                    ' The order matters. Page captions are set first, then the document control,
                    ' then the saved configuration. LoadCertificates comes last; it fills the
                    ' certificate and folio tables it reads.
                    LoadControlsStep5()
                    InicializaContolUsuario()
                    ' InicializaDatosConfiguracion catches and shows its own errors, so a failure
                    ' there does not stop LoadCertificates from running.
                    InicializaDatosConfiguracion()
                    LoadCertificates()

                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Finally
                    bStart = True
                    bEnableEvents = True
                    Cursor = Cursors.Default
                    SetProgramMessage(String.Empty)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the PAC page, advances the wizard onto it, and marks PAC registration as pending.
    ''' </summary>
    Private Sub pnlFechasAprobacion_CreateControlHandles(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            wpPAC.Visible = True
            wzFacturaTasaCero.SetNextPage()
            bPrimeraUnionCertificados = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gral. Facturas tasa cero", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub CatalogoTimbres_CreateControlHandles(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Deletion is left entirely to the catalog control; this handler only reports its
            ' errors.
            Me.CatalogoTimbresGeneralConfig1.DeleteCertificate()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gral. Facturas tasa cero", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the PAC handler, but for the CSD registration page and its flag.
    ''' </summary>
    Private Sub wpCatalogoTimbres_CreateControlHandles(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            wpRegistroCSD.Visible = True
            wzFacturaTasaCero.SetNextPage()
            bPrimeraRegistroCSD = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gral. Facturas tasa cero", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnAgregaPAC_CreateControlHandles(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim FormaProveedores As New xFEC240112()
            FormaProveedores.Text = "Proveedores Autorizados de Certificación"
            ' The dialog is modal, so InitData runs only after it closes. It reloads the
            ' issuer/PAC control so that providers added in the dialog appear.
            FormaProveedores.ShowDialog(Me)
            Me.EmisorPACGeneralConfig1.InitData()

        Catch ex As Exception
            MessageBox.Show(String.Format("¡Error al intentar cargar los PAC's!" & vbCrLf & vbCrLf & "{0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Asks the license service for training satellites and opens the video of the first one whose
    ''' ProgramCode equals "FCT0". The third argument of String.Compare makes that match ignore
    ''' case. If the list is Nothing or empty, or nothing matches, no video opens and no message is
    ''' shown.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        If bEnableEvents Then
            bEnableEvents = False
            Cursor = Cursors.WaitCursor

            Try
                Dim UrlTrainingVideo As String = String.Empty

                SetProgramMessage("Obteniendo listado de satélites para entrenamiento")
                Dim oLicenseServiceProxy As New LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy()
                ' This is called before the list is requested; any exception it raises goes to the
                ' Catch and stops the lookup.
                oLicenseServiceProxy.LicenseServiceActive()
                SetProgramMessage("Servicio disponible")

                Dim listTrainingSat As List(Of LORVAVEX.MINETRA.CoreFoundation.Chk_Net.EntityObjects.CLS_TrainingSatelliteInfo) = oLicenseServiceProxy.GetTrainingSatellites()
                If listTrainingSat IsNot Nothing AndAlso listTrainingSat.Count > 0 Then
                    For Each itemTrSat As LORVAVEX.MINETRA.CoreFoundation.Chk_Net.EntityObjects.CLS_TrainingSatelliteInfo In listTrainingSat
                        If String.Compare(itemTrSat.ProgramCode, "FCT0", True) = 0 Then
                            UrlTrainingVideo = itemTrSat.UrlTrainingVideo
                            Exit For
                        End If
                    Next
                End If

                If Not String.IsNullOrEmpty(UrlTrainingVideo) Then
                    SetProgramMessage("Abriendo vídeo")
                    ' Process.Start on a URL string hands it to the shell, which opens the
                    ' system's default handler.
                    Process.Start((UrlTrainingVideo))
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("¡Error al intentar mostrar el video de entrenamiento!" & vbCrLf & vbCrLf & "{0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

#Region "Eventos del Wizard"

    Private Sub wzFacturaTasaCero_CustomizeTemplate(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            AsignaImagenWizard()
        Catch ex As Exception
            MessageBox.Show("Asignación de imagen al WizardControl fallida: " & ex.Message)
        End Try
    End Sub

    Private Sub wzFacturaTasaCero_Refresh(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Exceptions from RefrescaWizard are swallowed with no message.
            RefrescaWizard()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub wpConfiguracion_Validating(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageValidatingEventArgs)
        ' This check applies in both directions, so invalid document data blocks moving back as
        ' well as forward.
        If Not Me.controlWizard.DataIsValid() Then
            e.Valid = False
        End If
    End Sub
    ''' <summary>
    ''' Only forward moves are checked. Each failure throws, so the Catch shows the message and sets
    ''' e.Valid False, which keeps the user on the page. An empty version throws with an empty
    ''' message.
    ''' </summary>
    Private Sub wpConfiguracion_Validated(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageValidatingEventArgs)
        Try
            If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                If Me.cboCFDVersion.EditValue = Nothing Then
                    Me.cboCFDVersion.Focus()
                    Throw New Exception("")
                End If
                If String.IsNullOrEmpty(Me.tbRegimenFiscal.Text) Then
                    ' The combo holds enum names added in InicializaDatosConfiguracion, so it is
                    ' compared with the enum's ToString. For example, version "v33" with an empty
                    ' regime text focuses the text box and stays on the page.
                    If Me.cboCFDVersion.EditValue = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.v33.ToString Then
                        Me.tbRegimenFiscal.Focus()
                        Throw New Exception("Debe ingresar el Proveedor Autorizado de Certificación")
                    End If
                End If
                ' The same rule as the check above, applied when the version is v32; for any other
                ' version an empty regime text passes.
                If String.IsNullOrEmpty(Me.tbRegimenFiscal.Text) Then
                    If Me.cboCFDVersion.EditValue = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.v32.ToString Then
                        Me.tbRegimenFiscal.Focus()
                        Throw New Exception("Debe ingresar el Proveedor Autorizado de Certificación")
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gral. Facturas tasa cero", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Valid = False
        End Try
    End Sub

    ''' <summary>
    ''' When bEnableEvents is False the handler does nothing and the page change is allowed.
    ''' </summary>
    Private Sub wpPAC_Validating(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageValidatingEventArgs)
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try

                ' Moving forward cancels the pending PAC registration and swaps the PAC page for
                ' the certificates page. It then reloads the catalog so the certificates page
                ' shows current data. Any exception keeps the wizard on wpPAC.
                If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                    CancelaRegistroPAC()

                    wpPAC.Visible = False
                    wpPACCertificados.Visible = True
                    bPrimeraUnionCertificados = False


                    CatalogoTimbresGeneralConfig1.LoadCertificates()
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Gral. Facturas tasa cero", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Valid = False

            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub wpFinalizacion_Validating(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageValidatingEventArgs)
        If bEnableEvents Then
            bEnableEvents = False
            Try
                ' The status text is set before the direction check and cleared in Finally,
                ' whichever branch runs.
                SetProgramMessage("Cargando las unidades medida del SAT")
                If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                    Try
                        If bPrimeraRegistroCSD Then
                            ' The checks run in order: certificate selection first, then password,
                            ' then the control's own isValid. The first missing value takes focus
                            ' and stops the move.
                            If Me.dtPasswordCSD1.cmbCertificado.EditValue = Nothing Then
                                Me.dtPasswordCSD1.cmbCertificado.Focus()
                                Throw New Exception("Debe seleccionar un certificado!")
                            End If
                            If Me.dtPasswordCSD1.tePassword.EditValue = Nothing Then
                                Me.dtPasswordCSD1.tePassword.Focus()
                                Throw New Exception("Debe ingresar la contraseña del certificado!")
                            End If

                            If Me.dtPasswordCSD1.isValid Then
                                AgregaCertificado()
                                wpRegistroCSD.Visible = False
                                wpFinalizacion.Visible = True
                                bPrimeraRegistroCSD = False
                            Else
                                ' An invalid certificate blocks the move without a message from
                                ' this handler.
                                e.Valid = False
                            End If
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Gral. Facturas tasa cero", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        e.Valid = False
                    End Try
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                SetProgramMessage(String.Empty)
                Me.Cursor = Cursors.Default
                bEnableEvents = True
            End Try
        End If
    End Sub

#End Region

#Region "Funciones auxiliares del formulario"
    Private Sub InicializaContolUsuario()
        Try
            '  OBTIENE LOS DATOS DE LAS EMPRESAS

            Dim books As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset
            Dim facCompania As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL()
            Dim bookBal As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book()
            ' The book id is looked up by a fixed code. The next document number becomes the
            ' filter; a number of 15, for example, gives "Id=15".
            Dim bookId As Integer = bookBal.GetId("FAC092506")
            Dim siguienteFolio As Integer = facCompania.GetDocumentNumber()

            Dim FiltroProceso As String = String.Format("Id={0}", siguienteFolio)

            books = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset(bookId, FiltroProceso)

            Me.controlWizard.BookId = bookId

            If (books.HeaderTable IsNot Nothing) Then
                ' An empty header table gets one new blank row, so the wizard control always has a
                ' header record to bind to.
                If (books.HeaderTable.Rows.Count <= 0) Then
                    books.HeaderTable.Rows.Add(books.HeaderTable.NewRow)
                End If

                ' The dataset and status bar item are assigned before LoadControls, which runs
                ' with them already in place.
                Me.controlWizard.BookDataset = books

                Me.controlWizard.ProgramMessageStaticBarItem = ProgramMessageBarStaticItem
                Me.controlWizard.LoadControls()

                Me.controlWizard.Dock = DockStyle.Fill
                ' GetDocumentNumber is called a second time here. A positive number stamps the
                ' header through SetDocumentNumber; zero or less initializes the environment
                ' variables instead.
                If facCompania.GetDocumentNumber() > 0 Then
                    Me.controlWizard.objDocumentUI.SetDocumentNumber(books.HeaderTable)
                Else
                    Me.controlWizard.objDocumentUI.InitializeEnvironmentVariables()
                End If
            Else
                ' With no header table at all, an exception with an empty message goes up to
                ' Load's Catch.
                Throw New Exception(String.Empty)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

    Private Sub InicializaDatosConfiguracion()
        Try
            ' This default object, with PSECFDI set to Predeterminado, is replaced once
            ' LoadGeneralConfiguracion returns. It remains only if that call throws.
            GeneralConfigInfo = New LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo()
            GeneralConfigInfo.PSECFDI = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.ePSECFDI.Predeterminado
            GeneralConfigBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL()

            ' Every enum name becomes a combo item, and the first is selected as a fallback before
            ' the saved version is applied.
            Dim ocVersiones As String() = [Enum].GetNames(GetType(LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion))

            If Not ocVersiones Is Nothing Then
                If ocVersiones.Length > 0 Then
                    For Each opVersiones As String In ocVersiones
                        Me.cboCFDVersion.Properties.Items.Add(opVersiones)
                    Next

                    Me.cboCFDVersion.SelectedIndex = 0
                End If
            End If

            GeneralConfigInfo = GeneralConfigBAL.LoadGeneralConfiguracion()
            ' The saved version is set by its enum name, which matches one of the items added
            ' above.
            Me.cboCFDVersion.EditValue = GeneralConfigInfo.CFDVersion.ToString()
            Me.chkCFDIProduccion.Checked = GeneralConfigInfo.CFDIEnProduccion
            Me.tbRegimenFiscal.Text = GeneralConfigInfo.RegimenFiscal

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gral. Facturas tasa cero", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub LoadCertificates()
        Me.CatalogoTimbresGeneralConfig1.LoadCertificates()
        Me.EmisorNominaLib1.InitData()
        ' If the catalog table has no rows, the PAC page replaces the certificates page and PAC
        ' registration is marked pending.
        If Me.CatalogoTimbresGeneralConfig1.dt.Rows.Count <= 0 Then
            Me.wpPACCertificados.Visible = False
            wpPAC.Visible = True
            bPrimeraUnionCertificados = True
        End If

        ' The CSD page replaces finalization only when the issuer dataset's second table is empty
        ' and its first table has exactly one row. One row and zero gives the swap; two rows and
        ' zero does not.
        If Me.EmisorNominaLib1.ds.Tables(1).Rows.Count <= 0 AndAlso Me.EmisorNominaLib1.ds.Tables(0).Rows.Count = 1 Then
            Me.wpFinalizacion.Visible = False
            wpRegistroCSD.Visible = True
            bPrimeraRegistroCSD = True
        End If
    End Sub

#Region "Methods"

    Private Sub LoadControlsStep5()

        ' In payroll mode, page captions are replaced, the configuration page captions are
        ' blanked, and two controls are hidden. Otherwise the captions are left as they are.
        If IsReciboNET Then
            Me.Text = "Generador de Complemento Recibo de Nómina"
            Me.wpIntroduccion.Text = "Nómina"
            Me.wpIntroduccion.IntroductionText = "Proporcione los datos de los empleados y proceda a la generación de los documentos electrónicos:"
            Me.wpTerminado.FinishText = "Elija el tipo de nómina que desea generar:"
            Me.wpNomina.Text = "Nómina"
            Me.wpNomina.DescriptionText = "Favor de dar Click en Siguente"
            Me.wpConfiguracion.Text = ""
            Me.wpConfiguracion.DescriptionText = ""
            Me.GeneralInitialConfig2.Visible = False
            Me.TemplatesDocuments1.Visible = False
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Bound to btnCancelar.Click. It opens xFEC270010 modally in download mode and calls
    ''' BEBtnSimpleButton3_Click only after that dialog closes.
    ''' </summary>
    Private Sub wpVideoTutorial_CreateControlHandles(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Dim wfrmvideo As xFEC270010 = New xFEC270010
        wfrmvideo.IsDownload = True
        wfrmvideo.ShowDialog()
        BEBtnSimpleButton3_Click()
    End Sub


    Private Sub SimpleButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistraPAC.Click
        ' Bound to btnRegistraPAC.Click. It hands a fixed video address to the shell to open in
        ' the default handler.
        System.Diagnostics.Process.Start(String.Format("https://www.youtube.com/embed/Kut7RQS-Gf8?autoplay=1&fs=0&autohide=1&rel=0&loop=1&playlist=Kut7RQS-Gf8&version=3&mute=1", LORVAVEX.PROCNASA.GLOBAL.CONFIG.LicenseSerial))

    End Sub
End Class
