' Loads the general configuration and shows it in a DevExpress ribbon form. On the first
' activation it fills combo boxes from enumerations and lookup tables, then either binds each
' configuration property to its editor or copies the value in once. The single configuration
' object jtp is also assigned to gGeneralConfigInfo, so bound edits change that shared instance.
' Combo lists must be filled before SelectedIndex is set from the configuration, because indexes
' refer to item positions. A separate function gets the project from the local store or the
' license service, asks for a serial key in a dialog and registers it remotely and locally.
Imports LORVAVEX.MINETRA.CoreFoundation
Imports LORVAVEX.MINETRA.CoreFoundation.eBook
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.CLS_DMS_Proxy
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Workflows
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Partial Public Class xFEC670011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents jsz As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Shows AppendTaxAlways as a one-time copy.
    ''' </summary>
    Friend WithEvents jta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents jtb As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents jtc As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents jtd As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Series combo: lists the first column of each GetSeriesPAG row, and its text is set from
    ''' SeriePAGDefault rather than bound.
    ''' </summary>
    Friend WithEvents jte As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents jtf As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Lists the eTipoClientePago names and is selected from TipoPagoClientes.
    ''' </summary>
    Friend WithEvents jtg As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents jth As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Shows CorreosPago as a one-time copy, not a binding.
    ''' </summary>
    Friend WithEvents jti As DevExpress.XtraEditors.TextEdit
    Friend WithEvents jtj As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Gets the same ePSECFDI names as com1eModoTimbrado and is selected from PSECFDIconsultas.
    ''' </summary>
    Friend WithEvents jtk As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents jtl As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Configuration shown by the form; after loading it is never Nothing, because a new default
    ''' instance replaces a missing record.
    ''' </summary>
    Private jtp As CLS_GeneralConfigInfo
    Private jtq As Boolean
    ''' <summary>
    ''' Backing field of IsValidaNet, read only during the first activation, so it must be set
    ''' before the form is first shown.
    ''' </summary>
    Private jts As Boolean
    ''' <summary>
    ''' Backing field of IsRecibonet, which changes the caption and locks cbo1eInicioLecturas when
    ''' the configuration is already in production.
    ''' </summary>
    Private jtt As Boolean
    ''' <summary>
    ''' Project found by TieneCertificadosVigentes, locally or through the license service.
    ''' </summary>
    Private jtu As CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo
    ''' <summary>
    ''' License service proxy; TieneCertificadosVigentes creates a new one on each call, replacing
    ''' any value assigned from outside.
    ''' </summary>
    Private jtv As CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy

#Region "Propiedades"

    ''' <summary>
    ''' When True, the caption becomes the certificate-validation title on first activation.
    ''' </summary>
    Public Property IsValidaNet As Boolean
        Get
            Return jts
        End Get
        Set(value As Boolean)
            jts = value
        End Set
    End Property

    ''' <summary>
    ''' When True, the caption becomes the Recibonet title; it is applied after IsValidaNet, so it
    ''' wins if both are set.
    ''' </summary>
    Public Property IsRecibonet As Boolean
        Get
            Return jtt
        End Get
        Set(value As Boolean)
            jtt = value
        End Set
    End Property

#End Region

#Region "Método de la forma"


    ''' <summary>
    ''' Activated fires each time the form regains focus, so the bStart check limits setup to one
    ''' run. Running again would also fail, because adding a second binding to the same control
    ''' property throws. bEnableEvents stays cleared while controls are filled, and the Finally
    ''' block restores it.
    ''' </summary>
    Private Sub xFEC670011_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        If bStart Then

            bStart = False ' Para que solo se ejecute la primera vez que sede el control de la forma
            If bEnableEvents Then
                bEnableEvents = False

                ' Cambiar el cursor
                Me.Cursor = Cursors.WaitCursor

                FormNameBarStaticItem.Caption = Me.Name

                If IsValidaNet Then
                    Me.Text = "Validación del Certificado"
                End If

                If IsRecibonet Then
                    Me.Text = "Configuración para Recibonet"
                End If

                Try
                    'Lista de Series PAG
                    Dim oSerieBAL As New CLS_SerieBAL
                    Dim dtSeries As DataTable = oSerieBAL.GetSeriesPAG()

                    For Each iSerie As DataRow In dtSeries.Rows
                        Me.jte.Properties.Items.Add(iSerie.Item(0))
                    Next

                    ' Enum.GetNames returns names ordered by value. Setting SelectedIndex directly
                    ' from the enum value therefore assumes values start at zero and are
                    ' consecutive.
                    Dim oMetodosTimbrado As String() = System.Enum.GetNames(GetType(eCFDVersion))

                    If oMetodosTimbrado IsNot Nothing AndAlso oMetodosTimbrado.Length > 0 Then
                        For Each sMetodo As String In oMetodosTimbrado
                            Me.cboVersionCFDI.Properties.Items.Add(sMetodo)
                        Next
                    End If

                    Dim oModosInicio As String() = System.Enum.GetNames(GetType(eImportProcessPrefacturas))

                    If oModosInicio IsNot Nothing AndAlso oModosInicio.Length > 0 Then
                        For Each sModo As String In oModosInicio
                            Me.cboModoinicioImport.Properties.Items.Add(sModo)
                        Next
                    End If

                    Dim oModosTimbrado As String() = System.Enum.GetNames(GetType(ePSECFDI))

                    If oModosTimbrado IsNot Nothing AndAlso oModosTimbrado.Length > 0 Then
                        For Each sModo As String In oModosTimbrado
                            Me.com1eModoTimbrado.Properties.Items.Add(sModo)
                            ' Both timbrado combos get identical lists, so the same index means
                            ' the same mode in each.
                            Me.jtk.Properties.Items.Add(sModo)
                        Next
                    End If

                    Dim oPSSFeedBack As String() = System.Enum.GetNames(GetType(eFeedBackProcessValNet))
                    For Each iFBack As String In oPSSFeedBack
                        Me.cboFeedBackPorcessValNet.Properties.Items.Add(iFBack)
                    Next

                    ' Payment account lookup: column 3 is the stored value and column 2 the
                    ' displayed text.
                    Dim dtCuentas As DataTable = New CLS_CuentaPagoBAL().GetSimpleHelpTable
                    If Not dtCuentas Is Nothing Then
                        lsecmbCuentaPagoDefault.Properties.DataSource = dtCuentas
                        lsecmbCuentaPagoDefault.Properties.ValueMember = dtCuentas.Columns(3).ColumnName
                        lsecmbCuentaPagoDefault.Properties.DisplayMember = dtCuentas.Columns(2).ColumnName
                    End If

                    Dim oGeneralConfigBAL As New CLS_GeneralConfigBAL
                    ' Any exception from here onward jumps to the Catch block, and every later
                    ' setup step is skipped.
                    jtp = oGeneralConfigBAL.LoadGeneralConfiguracion

                    If jtp Is Nothing Then
                        jtp = New CLS_GeneralConfigInfo
                    End If
                    ' Shares the same instance, not a copy, so bound edits are visible through
                    ' gGeneralConfigInfo.
                    gGeneralConfigInfo = jtp

                    'Cargar los datos de los Projects, Templetes, Vistas, Libros, y metadatos
                    CLS_View.GetSimpleHelpTable()
                    Dim oBookBAL As New CLS_Book
                    ' Views of the book with code FAC feed lse (column 1 displayed, column 0
                    ' stored). If the book is missing, lse has no data source, but its binding
                    ' below is still added.
                    Dim oBook As CLS_BookInfo = oBookBAL.GetBook("FAC")
                    If Not oBook Is Nothing Then

                        Dim datTemplateId As Integer = oBook.TemplateId
                        Dim dataViews As System.Data.DataTable = CLS_View.GetSimpleHelpTable(oBook.Id)
                        lse.Properties.DataSource = dataViews
                        lse.Properties.DisplayMember = dataViews.Columns(1).ColumnName
                        lse.Properties.ValueMember = dataViews.Columns(0).ColumnName

                    End If

                    ' Default account rule: with exactly one account and no stored default, the
                    ' default takes the trimmed text of column 1 of that row. With two accounts,
                    ' or with a default already stored, nothing changes.
                    If Not dtCuentas Is Nothing AndAlso dtCuentas.Rows.Count = 1 AndAlso String.IsNullOrEmpty(jtp.CuentaPagoDefault) Then
                        jtp.CuentaPagoDefault = dtCuentas.Rows(0).Item(1).ToString.Trim
                    End If

                    ' Inicalizar los controles que no se pueden ligar por los enumerados y los check box
                    cboVersionCFDI.SelectedIndex = jtp.CFDVersion

                    ' Index taken from the enum value: a stored value of 2 selects the third name.
                    cboModoinicioImport.SelectedIndex = jtp.ImportProcessPrefacturas
                    ' Each DataBindings.Add links a control property to the named jtp property.
                    ' The control shows the current value now and writes edits back to jtp on
                    ' validation.
                    Me.tt1eAmbienteTimbrado.DataBindings.Add(ePropertyName.EditValue, jtp, "ModoValNet")
                    Me.tt1IniPreimp.DataBindings.Add(ePropertyName.EditValue, jtp, "SerieOtrosDocDefault")
                    com1eModoTimbrado.SelectedIndex = jtp.PSECFDI
                    jtk.SelectedIndex = jtp.PSECFDIconsultas
                    Me.cbo1eInicioLecturas.DataBindings.Add(ePropertyName.EditValue, jtp, "NuevoTimbField")
                    Me.txt1eDispositivoLecturas.DataBindings.Add(ePropertyName.Text, jtp, "InputDevice")
                    Me.txt1UrlManifiesto.DataBindings.Add(ePropertyName.Text, jtp, "UrlManifiesto")
                    Me.Checar_regimen.DataBindings.Add(ePropertyName.Text, jtp, "RevisaRegimenAlTimbrar")
                    Me.cboUtilizaComplemento1.DataBindings.Add(ePropertyName.Text, jtp, "UtilizaComplementosPago")
                    Me.UtilizaIngresosComplemento1.DataBindings.Add(ePropertyName.Checked, jtp, "UtilizaIngresosComplemento1")
                    Me.chk1ActDesactCatProdServ.DataBindings.Add(ePropertyName.EditValue, jtp, "ActCatProdServ")
                    Me.chk1DemoImport.DataBindings.Add(ePropertyName.EditValue, jtp, "DemoImport")
                    Me.tte1DemoRemit.DataBindings.Add(ePropertyName.EditValue, jtp, "DemoRemit")
                    tte1Demodest.DataBindings.Add(ePropertyName.Checked, jtp, "DemoDest")
                    Me.chk1Demoimpuestos.DataBindings.Add(ePropertyName.Text, jtp, "DemoImpuestos")
                    ' These lines are one-time copies, not bindings, so editing these controls
                    ' does not by itself change jtp.
                    chk1EnviaCorreoAutomatico.Checked = jtp.IsAutoSendAcuse
                    chk1EnviaTodo.Checked = jtp.SeEnviaAlGenerar
                    chk1ImprimeTodo.Checked = jtp.SeImprimeAlGenerar
                    chk1CierreDiarioActivo.Checked = jtp.CierreDiarioActivo
                    txt1eIdproject.Text = jtp.IdProjectHistorial
                    chk1eMantieneNombre.Checked = jtp.ConservaNombreOriginal
                    Me.chk1eEnviacorreoCC.Checked = jtp.SeEnviaCC
                    Me.jta.Checked = jtp.AppendTaxAlways
                    Me.txt1RegFiscalMatriz.DataBindings.Add(ePropertyName.EditValue, jtp, "RegFiscalMatriz")

                    Dim datNow As Date = Now()
                    ' Shows the options label when the current year meets the threshold; otherwise
                    ' the designer visibility stays.
                    If datNow.Year >= 2012 Then
                        Me.lblOpcionesTaspalacifra.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    End If
                    chk1UtilizaImpuestoCalculado.DataBindings.Add(ePropertyName.Text, jtp, "UtilizaImpuestoCalculado")
                    chk1LimiteDecimales.DataBindings.Add(ePropertyName.EditValue, jtp, "LimitaDecimales")
                    txt1LimiteDecimales.DataBindings.Add(ePropertyName.EditValue, jtp, "LimiteDecimales")
                    txtServidorBackup.DataBindings.Add(ePropertyName.EditValue, jtp, "ServidorBackup")
                    txtNumIntentosBackup.DataBindings.Add(ePropertyName.Text, jtp, "NumeroIntentosBackUp")

                    chkProveedorUsaServicio.DataBindings.Add(ePropertyName.Text, jtp, "UsaServicioProveedor")
                    lse.DataBindings.Add(ePropertyName.Value, jtp, "ProveedorServicio")
                    lseProveedorImpuestos.DataBindings.Add(ePropertyName.Value, jtp, "BookProveedorImp")
                    lseProveedorConceptos.DataBindings.Add(ePropertyName.Value, jtp, "BookProveedorConcepto")
                    chk1UsaConfirmacion.DataBindings.Add(ePropertyName.EditValue, jtp, "RevisayConfrimaEmisor")
                    txtConfiguracion29.DataBindings.Add(ePropertyName.EditValue, jtp, "Configuracion29")
                    txtConfiguracion30.DataBindings.Add(ePropertyName.EditValue, jtp, "Configuracion30")
                    txtConfiguracion31.DataBindings.Add(ePropertyName.Text, jtp, "Configuracion31")

                    ' Relies on the binding just added having already filled txtConfiguracion31.
                    ' Any non-empty Configuracion31 ticks the check box.
                    chk1Pagobservador.Checked = IIf(Me.txtConfiguracion31.Text <> String.Empty, True, False)
                    cboFeedBackPorcessValNet.SelectedIndex = jtp.FeedBackProcess

                    Dim lstProceduresAcumBAL As New List(Of CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_ProceduresDbInfo)
                    Dim oProcAcumuladosBAL As New CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_ProceduresDbBAL
                    ' Names of the stored MailTemplate procedures fill cmb1CorreoPersona.
                    lstProceduresAcumBAL = oProcAcumuladosBAL.GetEntityLists("MailTemplate")

                    ' Empty first item, so index 0 means no template and procedure names start at
                    ' index 1.
                    cmb1CorreoPersona.Properties.Items.Add(String.Empty)
                    For Each ProceduresAcumDBINfo As CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_ProceduresDbInfo In lstProceduresAcumBAL
                        cmb1CorreoPersona.Properties.Items.Add(ProceduresAcumDBINfo.Name)
                    Next
                    If Not jtp.ValInterna = String.Empty Then
                        ' ValInterna holds an index as text: "3" selects the third procedure name,
                        ' since index 0 is empty. Non-numeric text throws and ends setup through
                        ' the Catch block.
                        cmb1CorreoPersona.SelectedIndex = CType(jtp.ValInterna, Integer)
                    End If
                    Me.cmbDefaultTplMail.DataBindings.Add(ePropertyName.EditValue, jtp, "DefaultTplMail")
                    Me.lsecmbCuentaPagoDefault.DataBindings.Add(ePropertyName.Value, jtp, "TplMailPersona")
                    Me.txt1Subjetc.DataBindings.Add(ePropertyName.Text, jtp, "Subject")

                    ' Only CFDI 4.0 enables the decimal-limit box and shows the
                    ' printed-representation label.
                    If jtp.CFDVersion = eCFDVersion.CFDI40 Then
                        Me.txt1LimiteDecimales.Enabled = True
                        Me.lblRepresentacionImpresa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    End If
                    'Ajuste para que funcione la nomina-pagos

                    If String.IsNullOrEmpty(jtp.SeriePAGDefault) Then jtp.SeriePAGDefault = "PAG"
                    ' Controles de Timbrado
                    Me.jtf.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Me.jte.Text = jtp.SeriePAGDefault

                    ' Controles de Timbrado
                    If String.IsNullOrEmpty(jtp.TipoPagoClientes) Then
                        jtp.TipoPagoClientes = eTipoClientePago._3erDiaHábilAnterior
                    End If

                    Dim oTipoPagoCli As String() = System.Enum.GetNames(GetType(eTipoClientePago))

                    If oTipoPagoCli IsNot Nothing AndAlso oTipoPagoCli.Length > 0 Then
                        For Each sPagosClientes As String In oTipoPagoCli
                            jtg.Properties.Items.Add(sPagosClientes)
                        Next
                    End If
                    jtg.SelectedIndex = jtp.TipoPagoClientes

                    jti.Text = jtp.CorreosPago
                    ' Keeps the production flag as loaded, separate from later edits to jtp.
                    mbEnProduccionAntes = jtp.CFDIEnProduccion
                    If IsRecibonet AndAlso jtp.CFDIEnProduccion Then
                        Me.cbo1eInicioLecturas.Enabled = False
                    End If
                Catch ex As Exception
                    ' Shows the error text only; controls filled before the failure keep their
                    ' values.
                    MessageBox.Show(String.Format("Sucedio un error al ejecutar el proceso: {0}", ex.Message))

                Finally
                    ' Runs after success or failure: it clears the status message and restores
                    ' events and the cursor.
                    SetProgramMessage(String.Empty)

                    bEnableEvents = True
                    Me.Cursor = Cursors.Default
                End Try

            End If
        End If

    End Sub

    Public Property Project As CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo
        Get
            Return jtu
        End Get
        Set(value As CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo)
            jtu = value
        End Set
    End Property

    Public Property LicenseServiceProxy As CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy
        Get
            Return jtv
        End Get
        Set(value As CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy)
            jtv = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True when a project is found and the key dialog closes with OK, even if no valid key
    ''' was entered. It returns False when the dialog is cancelled or an exception occurs. When no
    ''' project exists it shows a message and reaches the end of the function, which returns the
    ''' default False.
    ''' </summary>
    Private Function TieneCertificadosVigentes() As Boolean
        Try
            Me.LicenseServiceProxy = New CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy
            LicenseServiceProxy.LicenseServiceActive()

            Dim oProjectBAL As New CoreFoundation.Chk_Net.BusinessLayer.CLS_Project
            ' The local store is checked first; the license service is asked only when the project
            ' is not found locally.
            Me.Project = oProjectBAL.GetProjectFromSys(PROCNASA.GLOBAL.CONFIG.ProjectCode)

            If Project Is Nothing Then
                Project = LicenseServiceProxy.GetProject(PROCNASA.GLOBAL.CONFIG.ProjectCode)
            End If

            If Not Project Is Nothing Then

                Dim sSerialKey As String = String.Empty
                ' Using disposes the dialog once the key has been read.
                Using oserialkeyForm As New WinForms.Chk_Net.Forms.xCNC250010 With {.LicenseServiceProxy = Me.LicenseServiceProxy, .Text = String.Format("Clave de Acceso para el Satelite de {0}", PROCNASA.GLOBAL.CONFIG.ProgramCode)}

                    With oserialkeyForm
                        .InstructionsLabelControl.Text = "Si tiene asignada la clave deacceso a LORVAVEX.NET, Indique su clave de acceso para validar su licencia:"
                        .ValidateSatelliteSerialKeyXtraUserControl1.ProgramCode = PROCNASA.GLOBAL.CONFIG.ProgramCode
                        .ValidateSatelliteSerialKeyXtraUserControl1.ProductUrl = "http://www.proveedor.example/implementacion.html"

                        .LimitarDemo = True

                        If .ShowDialog(Me.FindForm) = Windows.Forms.DialogResult.OK Then
                            ' An OK with an invalid key leaves sSerialKey empty, so nothing is
                            ' registered, yet the function still returns True.
                            If .ValidateSatelliteSerialKeyXtraUserControl1.IsValid Then
                                sSerialKey = .SerialKey
                            End If
                        Else
                            Return False
                        End If
                    End With
                End Using

                SetProgramMessage("Actualizando clave de acceso de la licencia a Satelite")
                If Not String.IsNullOrEmpty(sSerialKey) Then
                    ' Rebuilds the proxy only if the property was cleared after it was created at
                    ' the start.
                    If Me.LicenseServiceProxy Is Nothing Then
                        LicenseServiceProxy = New CoreFoundation.Chk_Net.BusinessLayer.CLS_LicenseServiceProxy
                        LicenseServiceProxy.LicenseServiceActive()
                    End If
                    ' Registrar la licencia
                    LicenseServiceProxy.RegisterSatelliteSerialKey(Project.Id, PROCNASA.GLOBAL.CONFIG.ProgramCode, sSerialKey)

                    ' Registrar la licencia en el local
                    Dim oSateliteBAL As New CoreFoundation.Chk_Net.BusinessLayer.CLS_SatelliteBAL
                    ' Local registration follows the remote one; if the remote call throws, the
                    ' local step is skipped and False is returned.
                    oSateliteBAL.RegisterSatelliteSerialKey(PROCNASA.GLOBAL.CONFIG.ProgramCode, sSerialKey)

                End If

                Return True
            Else
                MessageBox.Show("El Proyecto de Validación no ha sido creado o proporcionado. Esto puede ser un problema")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Restores the cursor and sets bEnableEvents to True on every exit path, even though
            ' this function never clears it.
            SetProgramMessage(String.Empty)
            Me.Cursor = Cursors.Default
            bEnableEvents = True
        End Try

    End Function

#End Region

End Class
