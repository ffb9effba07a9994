' Handles saving and SAT catalog updates for a ribbon form that edits invoicing (CFDI)
' configuration. Pressing OK copies control values into gGeneralConfigInfo with
' LoadConfiguracionData and checks them with ValidarConfiguracion. For version 3.3 it may then run
' a catalog-update or receivables (CxC) activation step. It then saves the configuration,
' refreshes dependent data and closes with OK. Each click handler uses bEnableEvents as a
' reentrancy guard: it is cleared on entry and restored in a Finally block, along with the cursor
' and program message, so early exits still re-enable events.
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.Business
Imports LORVAVEX.PROCNASA.GLOBAL
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.EntityObjects
Imports LORVAVEX.MINETRA.WinForms

Partial Public Class xFEC670011
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' Configuration object that LoadConfiguracionData fills from the controls and btnOK_Click
    ''' saves through CLS_GeneralConfigBAL.
    ''' </summary>
    Private gGeneralConfigInfo As CLS_GeneralConfigInfo
    ''' <summary>
    ''' Production flag as it stood before editing; btnOK_Click compares it with CFDIEnProduccion to
    ''' decide whether to write a log entry.
    ''' </summary>
    Private mbEnProduccionAntes As Boolean

#Region "** Eventos **"
    Private Sub btnOK_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOK.ItemClick
        ' Ignores re-entrant clicks while a save is running; the Finally block resets the flag
        ' even when the code leaves through Exit Sub or Return inside the Try.
        If bEnableEvents Then
            bEnableEvents = False
            Dim strLeyendaResultados As String = String.Empty
            Dim ProjectCode As Integer
            ' The associate-projects tab is selected first so that validation messages and focus
            ' changes show on that page; later branches switch to xtpPropiedades as needed.
            Me.Cursor = Cursors.WaitCursor : xtraTab.SelectedTabPage = xtpAsociarProyectos
            Try
                ' Send Data to GeneralConfigInfo Object
                LoadConfiguracionData()

                If ValidarConfiguracion() Then

                    Dim objccr As xFEC114010

                    Dim objCfdiMaster As New CLS_CFDIMaster
                    Dim DatosEmpresa As CLS_GeneralConfigInfo = gGeneralConfigInfo

                    ' The catalog and CxC steps run only for version 3.3; other versions go
                    ' straight to saving.
                    If (DatosEmpresa.CFDVersion = CLS_GeneralConfigInfo.eCFDVersion.v3_3) Then

                        Dim infoBook As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo = (New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book).GetBook("Facturas")
                        Dim nombretablaHeader As String = If(infoBook IsNot Nothing, infoBook.HeaderTableName, String.Empty)

                        ' With no header table name for the Facturas book, the CxC activation path
                        ' runs; when a header table exists, the ElseIf below offers to download
                        ' the SAT catalogs instead.
                        If String.IsNullOrEmpty(nombretablaHeader) Then

                            Dim bizCompania As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL

                            'Verficar la configuración de la empresa.
                            Dim companiaInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo = bizCompania.GetCompaniaInfo

                            ' Without company info the handler exits before anything is saved;
                            ' Finally still restores events and the cursor.
                            If companiaInfo Is Nothing Then
                                MessageBox.Show("Es necesario que primero configure el proyecto desde eBook. Si no sabe como, pongase en contacto con soporte.",
                                                gEstuder.Message, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If

                            Try
                                ' Non-numeric text makes the conversion throw, and the catch sets
                                ' 0, so "125" gives 125 while "abc" gives 0; that 0 is later
                                ' passed to GetProjectConnectionString.
                                ProjectCode = CType(txtProjectCode.Text, Integer)
                            Catch ex As Exception
                                ProjectCode = 0
                            End Try

                            If (Not IsRecibonet) Then
                                ' A result of Nothing means the update may proceed; any other
                                ' string aborts the save after the message. Strings outside the
                                ' three handled cases abort with no message.
                                Dim Resultado As String = ActualizarCatalogosVersion33(ProjectCode, "Hampton")
                                If Resultado IsNot Nothing Then
                                    xtraTab.SelectedTabPage = xtpPropiedades
                                    Select Case Resultado
                                        Case "NoeBook"
                                            MessageBox.Show("Actualmente no tiene instalado el eBook para esta función, si es de su interés conocer más sobre el eBook, favor de ponerse en contacto con ventas@soporte.example o al 555-000-0000.",
                                                            gEstuder.Message, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        Case "NoLibro"
                                            MessageBox.Show("No es posible completar la transacción debido a que no existe el libro de Facturas en eBook." & vbCrLf & vbCrLf &
                                                    "Para actualizar los catálogos del SAT, ingrese al eBook > Siguiente Nivel >Libros > Facturas > 03 Configurar Aplicación.",
                                                            gEstuder.Message, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        Case "NoNuminasV33"
                                            MessageBox.Show("No es posible completar la transacción debido a que no existe el libro de Facturas (Nominas 1.2) en eBook." & vbCrLf & vbCrLf &
                                                    "Para actualizar los catálogos del SAT, ingrese al eBook > Siguiente Nivel >Libros > Facturas (Nominas 1.2) > 03 Configurar Aplicación.",
                                                            gEstuder.Message, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End Select

                                    ' The literal "CODIGO INCORRECTO" in the project code box
                                    ' leads to the project creation dialog; any other text sends
                                    ' the user back to the project code field to correct it.
                                    If txtProjectCode.Text = "CODIGO INCORRECTO" AndAlso Not IsRecibonet Then
                                        LicenseServiceProxy = New CLS_LicenseServiceProxy
                                        LicenseServiceProxy.LicenseServiceActive()

                                        Dim ProjectBAL As New CLS_Project

                                        ' The project is looked up locally first, and the license
                                        ' service is queried only when the local lookup returns
                                        ' Nothing.
                                        Project = ProjectBAL.GetProjectFromSys(CInt(CONFIG.ProjectCode))

                                        If Project Is Nothing Then
                                            Project = LicenseServiceProxy.GetProject(CInt(CONFIG.ProjectCode))
                                        End If
                                        Dim proyectoCreador As New LORVAVEX.MINETRA.WinForms.Chk_Net.Forms.xCNC100014 With {.Project = Project}
                                        proyectoCreador.ShowDialog()
                                    Else
                                        Me.xtraTab.SelectedTabPage = Me.xtpAsociarProyectos
                                        Me.txtProjectCode.Focus()
                                        Me.txtProjectCode.SelectAll()
                                    End If
                                    ' Returns without saving the configuration; Finally re-enables
                                    ' events.
                                    Return
                                End If
                            End If
                            xtraTab.SelectedTabPage = xtpPropiedades
                            objccr = New xFEC114010
                            ' The CxC activation dialog works against the connection string of the
                            ' parsed project code, which is 0 when parsing failed.
                            objccr.CxCConnectionString = GetProjectConnectionString(ProjectCode)
                            ' In the IsRecibonet case, account assignment is turned off and
                            ' CFD_CODE replaces the typed project code.
                            If IsRecibonet Then
                                objccr.AsignarCuentas = False
                                objccr.ProjectCode = CFD_CODE
                            End If
                            objccr.ShowDialog()


                            ' On success the CxC checkbox is locked on and automatic posting is
                            ' set before saving; if activation did not complete, the handler exits
                            ' without saving anything.
                            If objccr.Completado Then
                                Me.txHab.Checked = True
                                Me.txHab.Enabled = False
                                gGeneralConfigInfo.CxCContabilizaAutomatica = True
                            Else
                                MessageBox.Show("El proceso de activación de CxC para Facturas Emitidas, no pudo ser completado.",
                                     gEstuder.Message, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        ElseIf MessageBox.Show("Se detectó que tiene configurado su fecha a partir del 2012, se recomienda cargar los catálogos de SAT. ¿Desea cargar los catálogos de SAT?", gEstuder.Name, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            'DESCARGAR
                            MyBase.SetProgramMessage("Descargando Catálogos ...")
                            ' The downloaded catalog legend is appended to strLeyendaResultados,
                            ' so the final success message reports it.
                            objCfdiMaster.DescargarCatalogosCfdi33(Me)
                            strLeyendaResultados = String.Format("{0} {1}", strLeyendaResultados, "Todos los Catálogos descargados ")
                        End If
                    End If

                    Dim GeneralConfigBAL As New BusinessLayer.CLS_GeneralConfigBAL
                    ' The configuration is saved here, before the report, folio and book
                    ' refreshes; an exception in any later step still shows the error message even
                    ' though the save has already happened.
                    GeneralConfigBAL.Save(DatosEmpresa)

                    'Carga el valor del tipo de la busqueda
                    Dim objConfigurarFrmB As New CLS_Configurar_Formulario_BAL
                    Dim MetodoBusqueda As String = String.Empty
                    Dim objFacturaBAL As New CLS_ComprobanteBAL
                    'Obtener el método de busqueda actual
                    Try
                        ' A failure here is swallowed and leaves MetodoBusqueda empty, which skips
                        ' the report refresh below.
                        MetodoBusqueda = objConfigurarFrmB.MetodoBusquedaActual("CB_Tipo_Busqueda_FacturasRecibidas")
                    Catch ex As Exception

                    End Try

                    ' Only the stored values 0 and 1 trigger GetReporteFacRec, with the matching
                    ' argument; any other value does nothing.
                    If Not String.IsNullOrEmpty(MetodoBusqueda) Then
                        If MetodoBusqueda = 0 Then
                            objFacturaBAL.GetReporteFacRec(0)
                        End If

                        If MetodoBusqueda = 1 Then
                            objFacturaBAL.GetReporteFacRec(1)
                        End If
                    End If

                    Dim objFoliosControlBAL As New CLS_FoliosControlBAL
                    objFoliosControlBAL.SetFoliosControl()

                    Dim CFDI33 As New CLS_CFDIMaster
                    CFDI33.ActualizarBookClientesCfdi333()
                    CFDI33.ActualizarBookProductosCfdi333()

                    ' The log entry is written only when the production flag changed during this
                    ' edit. The text reads "Valida" when the flag is now on and "Pre-Valida" when
                    ' it is off.
                    If mbEnProduccionAntes <> gGeneralConfigInfo.CFDIEnProduccion Then
                        Dim strEnviosProd As String = CType(IIf(gGeneralConfigInfo.CFDIEnProduccion, "Valida", "Pre-Valida"), String)
                        Dim bitacora As New LORVAVEX.MINETRA.CoreFoundation.Estuder.BusinessLayer.CLS_Bitacora
                        Try
                            ' Logging errors are swallowed so that a failed log write does not
                            ' turn a completed save into an error message.
                            bitacora.PushBitacora(gUsuario.ID, 12, String.Format("Paso a Producción Facturas, se cambió los envios a {0}", strEnviosProd))
                        Catch ex As Exception

                        End Try

                    End If

                    MessageBox.Show(String.Format("Configuración Guardada Correctamente.{0}", strLeyendaResultados), gEstuder.Message, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Setting DialogResult before Close lets a caller that opened this form with
                    ' ShowDialog see OK.
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                    Exit Sub
                Else
                    Exit Sub
                End If
            Catch ex As Exception
                ' Any unhandled error in the save path ends here; the form stays open and
                ' DialogResult is not set.
                MessageBox.Show(String.Format("No es posible guardar la configuración, debido al siguiente error:" & vbCrLf & "{0}", ex.Message))
                Exit Sub
            Finally
                Me.SetProgramMessage(String.Empty) : bEnableEvents = True : Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnActualizarCatalogoSat_Click(sender As Object, e As EventArgs) Handles btnActualizarCatalogoSat.Click
        If bEnableEvents Then
            bEnableEvents = False : Me.Cursor = Cursors.WaitCursor
            Try

                ' Dispatches on the import process index: 2 runs the EFF update, 3 the Hampton
                ' update and 4 the Fegha_CartaPorte update. Index 1 and any other index do
                ' nothing.
                Select Case cmbAcctImportBusinessProcess.SelectedIndex
                    Case 2

                        btnActualizarCatalogos_EFF()

                    Case 3
                        btnActualizarCatalogos_Hampton()

                    Case 4

                        btnActualizarCatalogos_Fegha_CartaPorte()
                    Case 1

                End Select

                Exit Sub
            Catch ex As Exception
                MessageBox.Show(String.Format("Error al actualizar catálogos de SAT. {0}", ex.Message))
                Exit Sub
            Finally
                Me.SetProgramMessage(String.Empty) : bEnableEvents = True : Cursor = Cursors.Default
            End Try

        End If
    End Sub

    Private Sub btnActualizarCatalogoHamptonFEEXML_Click(sender As Object, e As EventArgs) Handles btnActualizarCatalogoHamptonFEEXML.Click
        If bEnableEvents Then
            bEnableEvents = False : Me.Cursor = Cursors.WaitCursor
            Try
                ' Index 2 runs the FEEXML update, and indexes 3, 5 and 6 all run the EFFX update;
                ' these are the same four indexes that cmbCFDITipo_SelectedIndexChanged uses to
                ' enable this button.
                Select Case cmbCFDITipo.SelectedIndex

                    Case 3
                        btnActualizarCatalogos_EFFX()
                    Case 2
                        btnActualizarCatalogos_FEEXML()

                    Case 5
                        btnActualizarCatalogos_EFFX()

                    Case 6
                        btnActualizarCatalogos_EFFX()

                End Select

                Exit Sub
            Catch ex As Exception
                MessageBox.Show(String.Format("Error al actualizar catálogos de SAT. {0}", ex.Message))
                Exit Sub
            Finally
                Me.SetProgramMessage(String.Empty) : bEnableEvents = True : Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnOpenFolder_Click(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnOpenFolder.ButtonClick
        If bEnableEvents Then
            bEnableEvents = False : Me.Cursor = Cursors.WaitCursor
            Try
                ' An empty result, as when the folder picker is cancelled, leaves the current text
                ' unchanged.
                Dim strFolderPath As String = LORVAVEX.MINETRA.WinForms.Common.Classes.CLS_Directory.SelectPath()
                If Not String.IsNullOrEmpty(strFolderPath) Then
                    ' sender is typed As Object, so Text is resolved late-bound on whichever
                    ' editor raised the event.
                    sender.Text = strFolderPath
                End If
                Exit Sub
            Catch ex As Exception
                MessageBox.Show(String.Format("Error al intentar seleccionar el folder. {0}", ex.Message))
                Exit Sub
            Finally
                Me.SetProgramMessage(String.Empty) : bEnableEvents = True : Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub cmbCFDITipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCFDITipo.SelectedIndexChanged
        ' Keeps the button enabled only for the tipo indexes that
        ' btnActualizarCatalogoHamptonFEEXML_Click handles; for any other index the click would do
        ' nothing.
        If cmbCFDITipo.SelectedIndex = 3 Or cmbCFDITipo.SelectedIndex = 2 Or cmbCFDITipo.SelectedIndex = 6 Or cmbCFDITipo.SelectedIndex = 5 Then
            btnActualizarCatalogoHamptonFEEXML.Enabled = True
        Else
            btnActualizarCatalogoHamptonFEEXML.Enabled = False
        End If
    End Sub

#End Region
#Region "+++ Configuración +++"
    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        If bEnableEvents Then
            bEnableEvents = False
            Try
                Me.Cursor = Cursors.WaitCursor
                ' The project picker is disposed by Using. The project Id is written to
                ' ButtonEdit1 only when the dialog returns OK and a project was chosen, so
                ' cancelling keeps the previous value.
                Using frm As New LORVAVEX.MINETRA.WinForms.Chk_Net.Forms.xCNC120011
                    With frm
                        If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                            If .ProjectInfo IsNot Nothing Then
                                Me.ButtonEdit1.EditValue = .ProjectInfo.Id
                            End If
                        End If
                    End With
                End Using
                Exit Sub
            Catch ex As Exception
                MessageBox.Show(String.Format("Error al intentar seleccionar el proyecto. {0}", ex.Message))
                Exit Sub
            Finally
                Me.SetProgramMessage(String.Empty) : Cursor = Cursors.Default : bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Combo boxes and checkboxes are copied straight into gGeneralConfigInfo, while data-bound
    ''' editors are committed through ValidarDataBindingControl so their pending edits reach the
    ''' bound source before saving.
    ''' </summary>
    Private Sub LoadConfiguracionData()
        Try
            gGeneralConfigInfo.CFDVersion = cmbCFDVersion.SelectedIndex
            gGeneralConfigInfo.ImportProcessPrefacturas = cmbAcctImportBusinessProcess.SelectedIndex

            ValidarDataBindingControl(txtCuentaContableDeIva, "Text")

            gGeneralConfigInfo.PSECFDI = cmbCFDITipo.SelectedIndex


            gGeneralConfigInfo.PSECFDIconsultas = cmbCFDITipoConsulta.SelectedIndex

            ValidarDataBindingControl(txtCFDIcertificadoSAT, "Text")

            ValidarDataBindingControl(txtDiasAplicarPagos, "Text")
            ValidarDataBindingControl(txtFeeUsuarioExtra, "Text")
            ValidarDataBindingControl(txtFolioInicial, "Text")
            ValidarDataBindingControl(txtCadenaOriginal, "Text")
            ValidarDataBindingControl(txtEstilo, "Text")

            ' The invoice series binding is committed only when the current year is 2012 or later;
            ' before that, an edit in txtSerieFacturas would not be pushed to the bound source.
            If Now().Year >= 2012 Then
                ValidarDataBindingControl(txtSerieFacturas, "Text")
            End If

            ValidarDataBindingControl(txtCorreoCfdi, "Text")
            ValidarDataBindingControl(txHab, "Checked")
            ValidarDataBindingControl(txMailCopia, "Text")
            ValidarDataBindingControl(spinNumberToGetReady, "EditValue")


            ValidarDataBindingControl(nudDiasSinActividad, "EditValue")
            ValidarDataBindingControl(nudCFDIMaxDescargas, "EditValue")

            ' Every binding goes through the checked helper, so a missing binding is skipped
            ' instead of throwing.
            ValidarDataBindingControl(txtSucursalId, "EditValue")
            ValidarDataBindingControl(ButtonEdit1, "EditValue")

            ValidarDataBindingControl(txtCFDIcertificadoSAT1, "Text")
            ValidarDataBindingControl(txtProjectCode, "EditValue")

            gGeneralConfigInfo.IsAutoSendAcuse = CFD_acuse.Checked
            gGeneralConfigInfo.SeEnviaAlGenerar = ckbEnviarAlGenerar.Checked
            gGeneralConfigInfo.SeImprimeAlGenerar = ckImprimirAlGenerar.Checked

            gGeneralConfigInfo.ConservaNombreOriginal = ckbConservarNombreOriginal.Checked
            gGeneralConfigInfo.SeEnviaCC = ckbEnviarCorreoCopia.Checked
            gGeneralConfigInfo.AppendTaxAlways = If(tbxAgregarImpuestosAlways.Checked, True, False)
            gGeneralConfigInfo.CierreDiarioActivo = If(chkCierreDiario.Checked, True, False)
            ' The history project Id is read before the field is disabled, so its current text is
            ' still saved when daily close is off.
            gGeneralConfigInfo.IdProjectHistorial = txtIdProjectHistorial.Text
            ' Disabling happens as a side effect of loading; the field is not re-enabled here when
            ' daily close is checked.
            If chkCierreDiario.Checked = False Then
                txtIdProjectHistorial.Enabled = False
            End If

            gGeneralConfigInfo.ValInterna = cmbSiTipodeValidacion.SelectedIndex

            ValidarDataBindingControl(txtProximoFolio, "Text")
            ValidarDataBindingControl(cbxProyectos, "EditValue")

            ValidarDataBindingControl(txtFolioFinal, "Text")

            gGeneralConfigInfo.FeedBackProcess = cmbFeedBackProcessValNet.SelectedIndex
            gGeneralConfigInfo.SeriePAGDefault = txtSeriePAG.Text
            gGeneralConfigInfo.TipoPagoClientes = cmbTipodePagoClientes.SelectedIndex
            gGeneralConfigInfo.CorreosPago = txtCorreosPago.Text

        Catch ex As Exception
            ' The error is only shown, so values assigned before the failing line stay in
            ' gGeneralConfigInfo and the caller continues.
            MessageBox.Show(String.Format("Error al asignar datos al ConfiguracionInfo." & vbCrLf & "{0}", ex.Message))
        End Try
    End Sub


    ''' <summary>
    ''' Commits a control's pending edit by calling EndCurrentEdit on the binding manager behind the
    ''' named property. It does nothing for a null control, an empty property name, a control with
    ''' no bindings, or a property that is not bound, because the DataBindings indexer returns
    ''' Nothing for an unknown property.
    ''' </summary>
    Private Sub ValidarDataBindingControl(ctrl As System.Windows.Forms.Control, propertyName As String)
        If ctrl IsNot Nothing Then
            If Not String.IsNullOrEmpty(propertyName) Then
                If ctrl.DataBindings.Count > 0 Then
                    Dim objBinding As System.Windows.Forms.Binding = ctrl.DataBindings(propertyName)
                    If objBinding IsNot Nothing Then
                        If objBinding.BindingManagerBase IsNot Nothing Then
                            objBinding.BindingManagerBase.EndCurrentEdit()
                        End If
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a warning and focuses the
    ''' offending control. Version index 1 requires a tipo, 2 requires a series, and 3 requires
    ''' both. For example, index 3 with a tipo but a blank series fails at the series check.
    ''' </summary>
    Private Function ValidarConfiguracion() As Boolean
        Try
            'Tipo de validación eFacturas Emitidas
            If cmbCFDVersion.SelectedIndex < 0 Then
                MessageBox.Show("Debe especificar el tipo de Configuración para la Emisión de Facturas", gEstuder.Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cmbCFDVersion.Focus()
                Return False
            End If

            If cmbCFDVersion.SelectedIndex = 1 OrElse cmbCFDVersion.SelectedIndex = 3 Then
                If cmbCFDITipo.SelectedIndex < 0 Then
                    MessageBox.Show("Debe especificar el tipo de Configuración para la Consulta de Facturas", gEstuder.Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    cmbCFDITipo.Focus()
                    Return False
                End If
            End If

            If cmbCFDVersion.SelectedIndex = 2 OrElse cmbCFDVersion.SelectedIndex = 3 Then
                If txtSerieFacturas.Text.Trim() = String.Empty Then
                    MessageBox.Show("La serie utilizada para la Facturación no puede estar vacio.", gEstuder.Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtSerieFacturas.Focus()
                    Return False
                End If
            End If

            ' When CxC posting is checked outside IsRecibonet, the Proveedores book must exist in
            ' eBook.
            If Not IsRecibonet AndAlso txHab.Checked Then
                Dim libro As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.CLS_BookInfo = (New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book).GetBook("Proveedores")
                If libro Is Nothing Then
                    MessageBox.Show("No existe el libro de proveedores para la cuenta de Clientes Emitidos de Cuentas por Cobrar", gEstuder.Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' A project is required only while its layout item is always visible, and never for
            ' IsRecibonet.
            If lciProyectos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always AndAlso
                String.IsNullOrEmpty(Me.cbxProyectos.EditValue) AndAlso Not IsRecibonet Then

                MessageBox.Show("Debe indicar un proyecto")
                cbxProyectos.Focus()
                Return False

            End If
            Return True

        Catch ex As Exception
            ' After the message, the function reaches its end without a Return and yields the
            ' default False, so an exception blocks the save.
            MessageBox.Show(String.Format("Error al validar datos. {0}", ex.Message))
        End Try
    End Function


    ''' <summary>
    ''' Makes sure the eBook book structure built from gCfdiComprobante is in place, then opens the
    ''' eBook document form limited to a single document: the Facturas book Id with the document Id
    ''' from CLS_HamptonOnQBAL.
    ''' </summary>
    Private Sub btnActualizarCatalogos_Hampton()
        Try
            Dim hamptonOnQ As New Interfaces.CLS_HamptonOnQBAL
            Dim unLibro As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book
            Dim esSucia As Boolean
            ' The structure check runs before GetId("Facturas") so that the book can be found when
            ' the form is opened.
            unLibro.VerifyBookStruct(Interfaces.CLS_HamptonOnQBAL.GetBookStructure(gCfdiComprobante), esSucia)

            Using frm As New LORVAVEX.MINETRA.WinForms.eBook.xEBC110014
                frm.BookId = unLibro.GetId("Facturas")
                frm.DocumentNumber = hamptonOnQ.GetDocumentId()
                frm.OnlyOneDocument = True
                frm.WindowState = FormWindowState.Normal
                frm.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al crear libro e ingresar el XML a eBook. {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same steps as btnActualizarCatalogos_Hampton and is reached from import process
    ''' index 2; errors are shown rather than rethrown, so the calling handler's own catch does not
    ''' fire for them.
    ''' </summary>
    Private Sub btnActualizarCatalogos_EFF()
        Try
            Dim hamptonOnQ As New Interfaces.CLS_HamptonOnQBAL
            Dim unLibro As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book
            Dim esSucia As Boolean
            unLibro.VerifyBookStruct(Interfaces.CLS_HamptonOnQBAL.GetBookStructure(gCfdiComprobante), esSucia)

            Using frm As New LORVAVEX.MINETRA.WinForms.eBook.xEBC110014
                frm.BookId = unLibro.GetId("Facturas")
                frm.DocumentNumber = hamptonOnQ.GetDocumentId()
                frm.OnlyOneDocument = True
                frm.WindowState = FormWindowState.Normal
                frm.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al crear libro e ingresar el XML a eBook. {0}", ex.Message))
        End Try
    End Sub
#End Region
End Class
