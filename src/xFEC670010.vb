' Edits the general electronic-invoice configuration held in one CLS_GeneralConfigInfo object and
' saves it through CLS_GeneralConfigBAL. On first activation it fills three combo boxes from enum
' names, loads the stored configuration, selects the combo items by enum value and binds the other
' editors to the object's properties by name. Saving copies the combo selections back, flushes the
' bindings, validates the controls and writes the object. A second button opens a modal book
' window chosen by the selected import process. The shared flag bEnableEvents blocks re-entry
' while any handler is working and is restored in each Finally.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.WinForms.eBook

Public Class xFEC670010

    Private CLS_ConfiguracionInfo1 As CLS_ConfiguracionInfo
    Private CLS_DatabaseConnectionInfo1 As CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo
    Private CLS_DatabaseConnectionInfo2 As CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo
    ''' <summary>
    ''' The configuration instance that every data binding targets; it is created in Activated,
    ''' changed by the editors, and handed to Save.
    ''' </summary>
    Private oGeneralConfig As CLS_GeneralConfigInfo

    Private Sub xFEC670010_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Activated fires each time the form regains focus, so bStart limits the loading below to
        ' the first activation.
        If bStart Then
            bStart = False
            ' Cleared while the handler works so that no other guarded handler can run until the
            ' Finally sets it back.
            If bEnableEvents Then
                bEnableEvents = False
                Me.Cursor = Cursors.WaitCursor
                Me.Text = LibraryName
                StatusMinetraXtraStatusBar.FormName = Me.Name

                Try

                    'Search Items in Enum
                    Dim sNames() As String = [Enum].GetNames(GetType(eCFDVersion))
                    ' GetNames returns names in order of their values, so item i is the name whose
                    ' value is i only when the enum values run 0, 1, 2 without gaps; the index
                    ' casts below and in GetFormToConfiguration depend on that.
                    If sNames IsNot Nothing AndAlso sNames.Length > 0 Then
                        For Each sType As String In sNames
                            ComboBoxEditCFDIVersion.Properties.Items.Add(sType)
                        Next
                    End If

                    sNames = [Enum].GetNames(GetType(eImportProcessPrefacturas))
                    If sNames IsNot Nothing AndAlso sNames.Length > 0 Then
                        For Each sType As String In sNames
                            ComboBox1.Properties.Items.Add(sType)
                        Next
                    End If

                    sNames = [Enum].GetNames(GetType(ePSECFDI))
                    If sNames IsNot Nothing AndAlso sNames.Length > 0 Then
                        For Each sPSECFDI As String In sNames
                            ComboBoxEdit1.Properties.Items.Add(sPSECFDI)
                        Next
                    End If

                    Dim oGeneralConfigBAL As New Facturak.BusinessLayer.CLS_GeneralConfigBAL
                    ' A Nothing result is replaced by a new default object so that the index
                    ' assignments and bindings below still have a target.
                    oGeneralConfig = CType(oGeneralConfigBAL.LoadGeneralConfiguracion(), CLS_GeneralConfigInfo)
                    If oGeneralConfig Is Nothing Then
                        oGeneralConfig = New CLS_GeneralConfigInfo
                    End If

                    ' The stored enum value becomes the item index; a stored value of 2 selects
                    ' the third name added above.
                    Me.ComboBoxEditCFDIVersion.SelectedIndex = CInt(oGeneralConfig.CFDVersion)
                    Me.ComboBox1.SelectedIndex = oGeneralConfig.ImportProcessPrefacturas

                    ' Bindings match properties by string, so a misspelled or renamed property
                    ' throws here; the Catch then shows the error and the bindings after it are
                    ' never added.
                    Me.CheckEditCFDIGeneralScan.DataBindings.Add("Checked", oGeneralConfig, "FacturasSunatAgntRecInf")
                    Me.CheckEditCFDIAuthomaticScan.DataBindings.Add("Checked", oGeneralConfig, "FacturasSunatCentro_Autoriza")
                    Me.ComboBoxEdit1.SelectedIndex = CInt(oGeneralConfig.PSECFDI)
                    Me.CheckEdit1.DataBindings.Add("Checked", oGeneralConfig, "Quien_Pide_Key")
                    Me.TextEditFacturasSunatId.DataBindings.Add("EditValue", oGeneralConfig, "nombrepsc")
                    Me.TextEditFacturasSunatCdgo_y_DominCode.DataBindings.Add("EditValue", oGeneralConfig, "urlXMLSellos")
                    Me.ButtonEditFacturasSunatCertif.DataBindings.Add("EditValue", oGeneralConfig, "CFDICadOriginalNumDecimales30")
                    Me.ButtonEditFacturasSunat_RFC_Reporta.DataBindings.Add("EditValue", oGeneralConfig, "CFDICadenasCimientoEspacio30")
                    Me.SpinEditFacturasSunatCheca.DataBindings.Add("Value", oGeneralConfig, "Imprime_footer_Global")
                    Me.CheckEditFacturasSunat_CFD_CID_CIDC.DataBindings.Add("Checked", oGeneralConfig, "Rutavalesprepago")
                    Me.CheckEdit2.DataBindings.Add("Checked", oGeneralConfig, "ImprimeDetalleCFDI")
                    Me.CheckEditAgente.DataBindings.Add("Checked", oGeneralConfig, "cuenta_PSC")
                    ' The Leave handler at the end of the class keeps this value between 2 and 6.
                    Me.trackBarAutoConta.DataBindings.Add("Value", oGeneralConfig, "FacturasSunatGeneraPre")
                    Me.TextEdit1.DataBindings.Add("EditValue", oGeneralConfig, "SegundosConsultarNavisionCFDI")

                    ' The layout item is shown only when the system clock's year is 2012 or later;
                    ' otherwise it keeps its designer visibility.
                    If Now.Year >= 2012 Then
                        Me.LayoutControlItem18.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    End If
                    Me.TextEdit2.DataBindings.Add("EditValue", oGeneralConfig, "CFDICadenasCimientoBd30")

                Catch ex As Exception
                    MessageBox.Show(String.Format("xFEC670010_Activated" & vbCrLf & "{0}", ex.Message))
                Finally
                    ' bStart is already False at this point, so if loading failed it is not
                    ' retried on later activations.
                    SetProgramMessage(String.Empty)
                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If

    End Sub

    Private Sub xFEC670010_Close(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ButtonClose.ItemClick
        Me.Close()
    End Sub

    'Grabar cambios
    Private Sub xFEC670010_Save(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ButtonNew.ItemClick

        ' Same re-entry guard as in Activated; a click during other work is ignored.
        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                ' Copies the combo selections into oGeneralConfig and pushes pending editor values
                ' into it before anything is written. It catches its own errors, so a failure
                ' there shows a message but does not stop validation and the save.
                GetFormToConfiguration()

                ' On failure VerifyData has already shown a message and focused the offending
                ' control; the form stays open and nothing is saved.
                If VerifyData() Then
                    Dim oGeneralConfigBAL As New Facturak.BusinessLayer.CLS_GeneralConfigBAL
                    oGeneralConfigBAL.Save(oGeneralConfig)

                    MessageBox.Show("Cambios efectuados satisfactoriamente", "eFacturas", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' Lets a caller that opened this form with ShowDialog tell that the changes
                    ' were stored.
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                    Me.Close()
                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("xFEC670010_Save" & vbCrLf & "{0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try

        End If

    End Sub

    Private Sub xFEC670010_BttOpciones_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try
                ' Uses the combo's current selection, not the saved configuration, so the chosen
                ' process opens even before saving. Index -1 and None match no action.
                Select Case ComboBox1.SelectedIndex

                    Case eImportProcessPrefacturas.Factura_Galbedex
                        FacturasGalbedex()

                    Case eImportProcessPrefacturas.Facturas_GRUPO_RENMELOR
                        Factura_GRUPODABIEL()

                    Case eImportProcessPrefacturas.Facturas_SELSALIN
                        FacturasSELSALIN()

                    Case eImportProcessPrefacturas.None

                End Select

            Catch ex As Exception
                MessageBox.Show(String.Format("Facturas SUNAT" & vbCrLf & "{0}", ex.Message))
            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub ButtonNewCFDI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ButtonNewCFDI.ItemClick
        Process.Start(String.Empty)
    End Sub

    Private Sub xFEC670010_Click(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEditFacturasSunat_RFC_Reporta.ButtonClick, ButtonEditFacturasSunatCertif.ButtonClick

        If bEnableEvents Then
            bEnableEvents = False
            Me.Cursor = Cursors.WaitCursor

            Try

            Finally
                SetProgramMessage(String.Empty)
                bEnableEvents = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    'CFDI
    Private Sub GetFormToConfiguration()
        Try

            ' With nothing selected the index is -1, which is stored as an out-of-range enum
            ' value; VerifyData then rejects it, so it is not saved.
            oGeneralConfig.CFDVersion = CType(Me.ComboBoxEditCFDIVersion.SelectedIndex, eCFDVersion)

            oGeneralConfig.ImportProcessPrefacturas = Me.ComboBox1.SelectedIndex

            ' Ending the edit on the binding manager writes the control's pending value into
            ' oGeneralConfig instead of waiting for the control to validate.
            Me.CheckEditCFDIAuthomaticScan.DataBindings.Item("Checked").BindingManagerBase.EndCurrentEdit()

            oGeneralConfig.PSECFDI = CType(Me.ComboBoxEdit1.SelectedIndex, ePSECFDI)

            Me.CheckEdit1.DataBindings.Item("Checked").BindingManagerBase.EndCurrentEdit()

            'Guardar los cambios en el modelo
            Me.ButtonEditFacturasSunatCertif.DataBindings.Item("EditValue").BindingManagerBase.EndCurrentEdit()

            Me.ButtonEditFacturasSunat_RFC_Reporta.DataBindings.Item("EditValue").BindingManagerBase.EndCurrentEdit()

            Me.SpinEditFacturasSunatCheca.DataBindings.Item("Value").BindingManagerBase.EndCurrentEdit()

            Me.CheckEditFacturasSunat_CFD_CID_CIDC.DataBindings.Item("Checked").BindingManagerBase.EndCurrentEdit()

            Me.CheckEdit2.DataBindings.Item("Checked").BindingManagerBase.EndCurrentEdit()

            ' Uses the same year test as Activated.
            If Now.Year >= 2012 Then
                Me.TextEdit1.DataBindings.Item("EditValue").BindingManagerBase.EndCurrentEdit()
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al obtener la configuración general" & vbCrLf & "{0}", ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure. They read the controls directly, not
    ''' oGeneralConfig. If an exception occurs, the function ends after the message without a
    ''' Return, so it yields False and Save skips the write.
    ''' </summary>
    Private Function VerifyData() As Boolean
        Try
            'TIPO CFDI
            If ComboBoxEditCFDIVersion.SelectedIndex < 0 Then
                MessageBox.Show("Seleccione la versión de CFDI.", "Configuración CFDI", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ComboBoxEditCFDIVersion.Focus()
                Return False
            End If

            'PAC CFDI
            If ComboBoxEditCFDIVersion.SelectedIndex = eCFDVersion.CFDI32 OrElse ComboBoxEditCFDIVersion.SelectedIndex = eCFDVersion.CFDI40 Then
                If Me.ComboBoxEdit1.SelectedIndex < 0 Then
                    MessageBox.Show("Seleccione el proveedor de certificación.", "Configuración CFDI", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ComboBoxEdit1.Focus()
                    Return False
                End If
            End If

            'Verificar Cadena de Cimiento
            If ComboBoxEditCFDIVersion.SelectedIndex = eCFDVersion.CFDI33 OrElse ComboBoxEditCFDIVersion.SelectedIndex = eCFDVersion.CFDI40 Then
                ' Trim makes a value made only of spaces count as empty.
                If Me.TextEdit1.Text.Trim = String.Empty Then
                    MessageBox.Show("Capture la cadena de cimiento.", "Configuración CFDI", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    TextEdit1.Focus()
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show(String.Format("Verificar Datos" & vbCrLf & "{0}", ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' Makes sure the book structure exists, then opens that book modally on a single document id.
    ''' </summary>
    Private Sub FacturasGalbedex()
        Dim oGalbedex As CLS_GalbedexOnQBAL
        Dim bUpdated As Boolean
        Try
            'Verify the structure
            oGalbedex = New CLS_GalbedexOnQBAL

            Dim oBook As New CoreFoundation.eBook.BusinessLayer.CLS_Book
            ' bUpdated is passed by reference for VerifyBookStruct to fill in.
            oBook.VerifyBookStruct(CLS_GalbedexOnQBAL.GetBookStructure(LibraryName), bUpdated)

            Dim oBookNew As New xEBC110014
            Try
                With oBookNew
                    ' The book is found by its name, which must match the name used in the
                    ' structure checked above.
                    .BookId = oBook.GetId("Prefacturas OnQ")
                    .DocumentNumber = oGalbedex.GetDocumentId
                    ' Limits the opened window to the one document id supplied on the line above.
                    .OnlyOneDocument = True
                    .WindowState = FormWindowState.Normal
                    .ShowDialog()
                End With
            Finally
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here even if ShowDialog throws.
                oBookNew.Dispose()
            End Try
        Catch ex As Exception
            MessageBox.Show(String.Format("Prefacturas OnQ" & vbCrLf & "{0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Opens the same "Prefacturas OnQ" book as FacturasGalbedex; only the error caption differs.
    ''' </summary>
    Private Sub Factura_GRUPODABIEL()
        Dim oGalbedex As CLS_GalbedexOnQBAL
        Dim bUpdated As Boolean
        Try
            'Verify the structure
            oGalbedex = New CLS_GalbedexOnQBAL

            Dim oBook As New CoreFoundation.eBook.BusinessLayer.CLS_Book
            oBook.VerifyBookStruct(CLS_GalbedexOnQBAL.GetBookStructure(LibraryName), bUpdated)

            Dim oBookNew As New xEBC110014
            Try
                With oBookNew
                    .BookId = oBook.GetId("Prefacturas OnQ")
                    .DocumentNumber = oGalbedex.GetDocumentId
                    .OnlyOneDocument = True
                    .WindowState = FormWindowState.Normal
                    .ShowDialog()
                End With
            Finally
                oBookNew.Dispose()
            End Try
        Catch ex As Exception
            MessageBox.Show(String.Format("Prefacturas de grupo" & vbCrLf & "{0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as FacturasGalbedex, but it uses the "Prefacturas XML Navision" book and
    ''' CLS_XMLNavisionBAL.
    ''' </summary>
    Private Sub FacturasSELSALIN()
        Dim oObj As CLS_XMLNavisionBAL
        Dim bUpdated As Boolean
        Try
            'Verify the structure
            oObj = New CLS_XMLNavisionBAL

            Dim oBook As New CoreFoundation.eBook.BusinessLayer.CLS_Book
            ' The structure comes from CLS_XMLNavisionBAL, so the book name looked up below must
            ' be the one that class defines.
            oBook.VerifyBookStruct(CLS_XMLNavisionBAL.GetBookStructure(LibraryName), bUpdated)

            Dim oBookNew As New xEBC110014
            Try
                With oBookNew
                    .BookId = oBook.GetId("Prefacturas XML Navision")
                    .DocumentNumber = oObj.GetDocumentId
                    .OnlyOneDocument = True
                    .WindowState = FormWindowState.Normal
                    .ShowDialog()
                End With
            Finally
                ' Disposed in Finally for the same reason as in FacturasGalbedex.
                oBookNew.Dispose()
            End Try
        Catch ex As Exception
            MessageBox.Show(String.Format("Prefacturas XML Navision" & vbCrLf & "{0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Clamps the track bar into 2 to 6 when it loses focus: a value of 8 becomes 6 and a value of
    ''' 1 becomes 2, and the binding then carries the clamped value into oGeneralConfig.
    ''' </summary>
    Private Sub SpinEdits_Leave(sender As Object, e As EventArgs) Handles trackBarAutoConta.Leave

        If Me.trackBarAutoConta.Value > 6 Then
            Me.trackBarAutoConta.Value = 6
        End If

        If Me.trackBarAutoConta.Value < 2 Then
            Me.trackBarAutoConta.Value = 2
        End If

    End Sub
End Class
