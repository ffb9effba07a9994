' Part of a ribbon form for electronic invoices and for an external book that the code calls
' Guardata. LoadACLs and LoadGeneralConfig enable, show or hide ribbon items from the user's
' permission set and the general configuration, and LoadEbookFieldsInGrid adds grid columns from
' the configured field string. Export to the external book resolves a project connection string,
' imports each selected grid row by UUID and ends by clicking BtnSearch. guardataProjectID is set
' only by LoadGeneralConfig, so it must run before ExportarSelectedAGuardata can do anything, and
' openingForm blocks export while it is True.
Imports LORVAVEX.MINETRA.CoreFoundation.Chk_Net.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.CHK_NET.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.Enums
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.Entity
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.eBook
Imports LORVAVEX.PROCNASA.Classes
Imports LORVAVEX.PROCNASA.GLOBAL

Partial Public Class xFEC540011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Members"
    ''' <summary>
    ''' Check-mark selection over the grid; export reads SelectedCount and GetSelectedRow from it
    ''' and does nothing while it is Nothing or empty.
    ''' </summary>
    Private objSelection As GridCheckMarksSelection
    ''' <summary>
    ''' Permission set indexed by fixed integer positions in LoadACLs; if the lookup returns Nothing
    ''' it stays Nothing and the buttons keep their designer state.
    ''' </summary>
    Private UserPermission As CLS_PERMISOS
    ''' <summary>
    ''' SQL select-list fragment built up by LoadEbookFieldsInGrid; nothing in that method clears
    ''' it, so a second call appends the same fields again.
    ''' </summary>
    Private GroupByFields As String
    Private GroupByColumnCaption As String
    ''' <summary>
    ''' Set by ActualizaEnGuardata to True when the comprobante went down a cancellation path and to
    ''' False when it was confirmed or imported as active.
    ''' </summary>
    Private MustShowMessageForCancelled As Boolean
    ''' <summary>
    ''' Reset to False at the start of ActualizaEnGuardata and set to True only when the update
    ''' block finishes without an exception.
    ''' </summary>
    Private startedCheckingFields As Boolean
    ''' <summary>
    ''' Stays zero unless LoadGeneralConfig finds a positive IdGuardataProject;
    ''' ExportarSelectedAGuardata requires it to be greater than zero.
    ''' </summary>
    Private guardataProjectID As Int32
    ''' <summary>
    ''' While True, ExportarSelectedAGuardata exits at once, although its Finally block still runs.
    ''' </summary>
    Private openingForm As Boolean
#End Region

#Region "Permisos"
    ''' <summary>
    ''' NONE takes the implicit value 0, the result EsPermisoFacturak gives for an unknown name; the
    ''' other members are numbered 1 to 12.
    ''' </summary>
    Private Enum ePermisosFacturak As Integer
        NONE

        ''' <summary>
        ''' Permiso de Consultas
        ''' </summary>
        ''' <remarks></remarks>
        PERMISO_CONSULTAS = 1

        ''' <summary>
        ''' Permiso Edicion General
        ''' </summary>
        ''' <remarks></remarks>
        PERMISO_EDICION_GENERAL = 2

        ''' <summary>
        ''' Permiso Exportar a digitalizador
        ''' </summary>
        ''' <remarks></remarks>
        PERMISO_EXPORTAR_DIGITALIZADOR = 3

        ''' <summary>
        ''' Permiso de acceso a Guardata facturak
        ''' </summary>
        ''' <remarks></remarks>
        PERMISO_ACCESO_GUARDATA_FACTURAK = 4

        ''' <summary>
        ''' Permiso de Generar Nomina
        ''' </summary>
        ''' <remarks></remarks>
        PERMISO_GENERAR_NOMINA = 5

        ''' <summary>
        ''' Permiso de Mover a soporte
        ''' </summary>
        ''' <remarks></remarks>
        PERMISO_MOVER_SOPORTE = 6

        ''' <summary>
        ''' Permiso de visualizar Comprobante
        ''' </summary>
        ''' <remarks></remarks>
        PERMISO_VISUALIZAR_COMPROBANTE = 7

        ''' <summary>
        ''' Permiso de cancelar Comprobante
        ''' </summary>
        ''' <remarks></remarks>
        PERMISO_CANCELAR_COMPROBANTE = 8

        ''' <summary>
        ''' Permiso para generar complemento de pago global
        ''' </summary>
        ''' <remarks></remarks>
        PERMISO_COMPLEMENTO_PAGO_GLOBAL = 9

        ''' <summary>
        ''' Permiso para generar factura global
        ''' </summary>
        ''' <remarks></remarks>
        PERMISO_FACTURA_GLOBAL = 10

        ''' <summary>
        ''' Permiso para mandar generar la descarga masiva
        ''' </summary>
        ''' <remarks></remarks>
        PERMISO_SOLICITUD_DESCARGA_MASIVA = 11

        ''' <summary>
        ''' Permiso para verificar las solicitudes de descarga
        ''' </summary>
        ''' <remarks></remarks>
        PERMISO_VERIFICAR_SOLICITUDES_DESCARGA = 12
    End Enum

    ''' <summary>
    ''' Evalua permisos 
    ''' </summary>
    ''' <param name="strNombrePermiso"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function EsPermisoFacturak(ByVal strNombrePermiso As String) As Integer
        ' Maps a permission name to its enum value by comparing lower-cased text, so matching
        ' ignores case: "permiso_factura_global" gives 10 and any unknown name gives 0.
        Dim intSegundoPermiso As Integer = 0

        Select Case strNombrePermiso.ToLower
            Case ePermisosFacturak.PERMISO_CONSULTAS.ToString.ToLower
                intSegundoPermiso = ePermisosFacturak.PERMISO_CONSULTAS

            Case ePermisosFacturak.PERMISO_EDICION_GENERAL.ToString.ToLower
                intSegundoPermiso = ePermisosFacturak.PERMISO_EDICION_GENERAL

            Case ePermisosFacturak.PERMISO_EXPORTAR_DIGITALIZADOR.ToString.ToLower
                intSegundoPermiso = ePermisosFacturak.PERMISO_EXPORTAR_DIGITALIZADOR

            Case ePermisosFacturak.PERMISO_ACCESO_GUARDATA_FACTURAK.ToString.ToLower
                intSegundoPermiso = ePermisosFacturak.PERMISO_ACCESO_GUARDATA_FACTURAK

            Case ePermisosFacturak.PERMISO_GENERAR_NOMINA.ToString.ToLower
                intSegundoPermiso = ePermisosFacturak.PERMISO_GENERAR_NOMINA

            Case ePermisosFacturak.PERMISO_MOVER_SOPORTE.ToString.ToLower
                intSegundoPermiso = ePermisosFacturak.PERMISO_MOVER_SOPORTE

            Case ePermisosFacturak.PERMISO_VISUALIZAR_COMPROBANTE.ToString.ToLower
                intSegundoPermiso = ePermisosFacturak.PERMISO_VISUALIZAR_COMPROBANTE

            Case ePermisosFacturak.PERMISO_CANCELAR_COMPROBANTE.ToString.ToLower
                intSegundoPermiso = ePermisosFacturak.PERMISO_CANCELAR_COMPROBANTE

            Case ePermisosFacturak.PERMISO_COMPLEMENTO_PAGO_GLOBAL.ToString.ToLower
                intSegundoPermiso = ePermisosFacturak.PERMISO_COMPLEMENTO_PAGO_GLOBAL

            Case ePermisosFacturak.PERMISO_FACTURA_GLOBAL.ToString.ToLower
                intSegundoPermiso = ePermisosFacturak.PERMISO_FACTURA_GLOBAL

            Case ePermisosFacturak.PERMISO_SOLICITUD_DESCARGA_MASIVA.ToString.ToLower
                intSegundoPermiso = ePermisosFacturak.PERMISO_SOLICITUD_DESCARGA_MASIVA

            Case ePermisosFacturak.PERMISO_VERIFICAR_SOLICITUDES_DESCARGA.ToString.ToLower
                intSegundoPermiso = ePermisosFacturak.PERMISO_VERIFICAR_SOLICITUDES_DESCARGA

            Case Else
                intSegundoPermiso = ePermisosFacturak.NONE

        End Select

        Return intSegundoPermiso
    End Function

    ''' <summary>
    ''' Enables ribbon items from the user's permissions; each control reads one fixed index of the
    ''' permission set (10, 11, 13 to 18, 21 to 23), and indexes 12, 19 and 20 are not read here.
    ''' </summary>
    Private Sub LoadACLs()
        Try
            Dim bal As New CLS_PermissionBAL
            Me.UserPermission = bal.GetUserPermissionsOverFacturak
            If Not UserPermission Is Nothing Then
                '// Consulta CFDI
                Me.PERMISO_CONSULTA_CFDI.Enabled = UserPermission(10)

                '// Consulta del Ebook
                Me.btnConsultaEbook.Enabled = UserPermission(11)

                '// eFacturas
                Me.PERMISO_EFACTURA.Enabled = UserPermission(15)

                '// Cancelacion
                Me.PERMISO_CANCELACION.Enabled = UserPermission(16)

                '// Facturas Recibidas
                Me.btnFacturasRecibidas.Enabled = UserPermission(13)

                '// Precontabilidad
                Me.PERMISO_PRECONTABILIDAD.Enabled = UserPermission(14)

                '// Importar
                Me.PERMISO_IMPORTAR_FACTURAS.Enabled = UserPermission(17)

                '// Exportar
                Me.PERMISO_EXPORTAR_FACTURAS.Enabled = UserPermission(18)

                '// Cambio de Mes
                Me.PERMISO_CAMBIAR_MES.Enabled = UserPermission(21)

                '// Guia XML Secundario
                Me.PERMISO_GUIA_XML_SECUNDARIO.Enabled = UserPermission(22)

                '// "Eliminar Facturas"
                Me.PERMISO_ELIMINAR_FACTURAS.Enabled = UserPermission(23)
            End If
        Catch ex As Exception
            ' Any exception, including one from the permission lookup, only shows a message;
            ' controls already set keep their values and the rest keep their designer state.
            MessageBox.Show($"Ha ocurrido una excepción al consultar loa permisos del sistema de facturas electrónicas.
{ex.Message}")
        End Try
    End Sub
#End Region

#Region "Configuración"
    ''' <summary>
    ''' Adjusts ribbon and navigation visibility from gGeneralConfig; the form is left as designed
    ''' when the configuration is Nothing or its Id is not positive.
    ''' </summary>
    Private Sub LoadGeneralConfig()
        Try
            If Not gGeneralConfig Is Nothing AndAlso gGeneralConfig.Id > 0 Then
                '// Inhabilita los CFDs 2.0
                If gGeneralConfig.CFDVersion = CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo.eCFDVersion.eCFDVersion_2_0 Then
                    ' These three items are hidden only when the configured CFD version is 2.0;
                    ' for other versions they keep their current visibility.
                    Me.PERMISO_CFDI_2_0.Visible = False
                    Me.PERMISO_CFDI_2_0_POR_LOTES.Visible = False
                    Me.PERMISO_CFDI_RETENCIONES_2_0.Visible = False
                End If

                '// Inhabilita el envio a Guardata
                If gGeneralConfig.IdGuardataProject > 0 Then
                    ' This is the only assignment of guardataProjectID here, and export to the
                    ' external book depends on it.
                    Me.guardataProjectID = gGeneralConfig.IdGuardataProject
                    Me.PERMISO_CFDI_RETENCIONES_2_0.Visible = True
                Else
                    ' Without a positive project ID the send item is hidden and guardataProjectID
                    ' stays zero, so the export handler also does nothing.
                    Me.PERMISO_ENVIO_A_GUARDATA.Visible = False
                End If

                ' *** Habilita la opción de exportar al digitalizador Facturak Recepción
                If gGeneralConfig.IsDigitalizadorFacturak Then
                    ' The navigation group and the export bar item are switched together, so both
                    ' are either shown or hidden.
                    Me.NAVBARGROUP_DIGITALIZADOR.Visible = True
                    Me.EXPORT_TO_DIGITALIZADOR.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Else
                    Me.NAVBARGROUP_DIGITALIZADOR.Visible = False
                    Me.EXPORT_TO_DIGITALIZADOR.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                End If
            End If
        Catch ex As Exception
            MessageBox.Show($"La aplicación de FEC 5.40.11 devolvió el siguiente mensaje de error al tratar de consultar la configuración
{ex.Message}")
        End Try
    End Sub
#End Region

#Region "Configurar Ebook"
    ''' <summary>
    ''' Carga los campos del Ebook del cliente
    ''' </summary>
    Private Sub LoadEbookFieldsInGrid()
        ' Any exception is swallowed silently, and columns already added to GridView1 before the
        ' failure stay in the grid.
        Try
            ' FieldOperation holds entries separated by "|", each written as "ShowField&ByField"
            ' or just "ShowField"; an empty value adds no columns.
            Me.FieldOperation = gGeneralConfig.FieldsOperation

            If Me.FieldOperation <> String.Empty Then
#Region "Carga Archivos del cliente"
                Dim GColumn As DevExpress.XtraGrid.Columns.GridColumn
                Dim arrOtherFields() As String
                Dim OtherFields() As String

                OtherFields = Me.FieldOperation.Split("|"c)

                For i = 0 To OtherFields.Count - 1
                    GColumn = New DevExpress.XtraGrid.Columns.GridColumn

                    ' With "Importe&Total|Serie", the first entry appends "SUM([Importe]) AS
                    ' 'Total'" and the second appends ", [Serie]" to GroupByFields.
                    arrOtherFields = OtherFields(i).Split("&"c)
                    If arrOtherFields IsNot Nothing AndAlso arrOtherFields.Length > 0 Then
                        Dim ShowField As String = String.Empty
                        Dim ByField As String = String.Empty

                        ShowField = arrOtherFields(0).Trim
                        If arrOtherFields.Length > 1 Then
                            ByField = arrOtherFields(1).Trim
                        End If

                        ' Empty entries, such as one left by a trailing "|", add neither a
                        ' fragment nor a column.
                        If Not String.IsNullOrEmpty(ShowField) Then
                            If arrOtherFields.Length > 1 Then

                                Me.GroupByFields &= CStr(IIf(Me.GroupByFields = String.Empty, CStr(String.Empty), CStr(", "))) & String.Format("SUM([{0}]) AS '{1}'", ShowField, ByField)
                                Me.GroupByColumnCaption &= CStr(IIf(Me.GroupByFields = String.Empty, CStr(String.Empty), CStr(", "))) & String.Format("'{0}'", ByField)
                            Else
                                Me.GroupByFields &= CStr(IIf(Me.GroupByFields = String.Empty, CStr(String.Empty), CStr(", "))) & String.Format("[{0}]", ShowField)
                                Me.GroupByColumnCaption &= CStr(IIf(Me.GroupByFields = String.Empty, CStr(String.Empty), CStr(", "))) & String.Format("'{0}'", ShowField)
                            End If

                            ' The column binds to ByField, the alias used in the SUM fragment; for
                            ' an entry without "&", ByField is empty, so the column gets an empty
                            ' FieldName and Caption.
                            GColumn.FieldName = ByField
                            GColumn.Caption = ByField
                            GColumn.SummaryItem.DisplayFormat = "{0:N2}"
                            GColumn.DisplayFormat.FormatString = "{0:N2}"
                            GColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom

                            Me.GridView1.Columns.Add(GColumn)
                        End If
                    End If

                Next
#End Region
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Usado para ocultar el boton de guardata cuando este se usara en independiente
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BarButtonHideGuardata()
        ' Looks up the book with prefix ".PQFS." and hides both send and export items for the
        ' external book when it is not found; a lookup error only shows a message, and the items
        ' keep their visibility.
        Try
            Dim BALBook As New CLS_Book
            Dim Book As CLS_BookInfo
            Book = BALBook.GetBook(".PQFS.")
            If Book Is Nothing Then
                Me.PERMISO_EXPORTAR_FACTURAS_A_GUARDATA.Visible = False
                Me.PERMISO_ENVIAR_A_GUARDATA.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("La aplicación devolvio el siguiente mensaje de error al consultar los libros del Ebook.{0}Si el error es causado por un usuario 'Administrador', es posible que Facturak no esté configurado en su Ebook. Para comprobarlo, puede acceder con el centro de configuración y en la sección de '5.Ebook', crear un libro que tenga el prefijo '.PQFS.'.", ex.Message))
        End Try
    End Sub


    ''' <summary>
    ''' LEGACY: Funcion para exportar a un proyecto del Ebook en Legacy
    ''' </summary>
    ''' <param name="ComprobanteInfo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ActualizaEnGuardata(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Int32
        ' Both flags are reset before any check, so they show False whenever the configuration
        ' check below fails.
        Me.MustShowMessageForCancelled = False
        Me.startedCheckingFields = False
        Dim configGeneral As CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
        ' Reloads the general configuration through the BAL instead of reading gGeneralConfig, and
        ' acts only when a project is set and automatic sending is enabled.
        configGeneral = CType(New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL(), CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL).LoadGeneralConfiguracion
        If Not configGeneral Is Nothing AndAlso configGeneral.IdGuardataProject > 0 AndAlso configGeneral.IsAutomaticSending2Guardata Then

            '/////////////////////////////// bandera para cuando el IdGuardataProject sea diferente de 0
            Dim project As New CLS_ProjectInfo
            Dim projectConnString As String = Nothing
            ' Uses the connection string from FindProjectSinfGuardata first; only when it is blank
            ' does it activate the license service and look up the project in the system, then in
            ' the license service.
            projectConnString = FindProjectSinfGuardata("5.40.11")
            If String.IsNullOrWhiteSpace(projectConnString) Then
                Dim LSP As New CLS_LicenseServiceProxy
                LSP.LicenseServiceActive()

                ' If both lookups return Nothing, reading project.EbookServer below throws outside
                ' the Try block, and the exception reaches the caller.
                project = New CLS_Project().GetProjectFromSys(gGeneralConfig.IdGuardataProject)

                If project Is Nothing Then
                    project = LSP.GetProject(gGeneralConfig.IdGuardataProject)
                End If

                '/////////////////////////////// arma la cadena de conexion
                projectConnString = LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(project.EbookServer, project.EbookUser, project.EbookPassword, project.EbookDatabase)
            End If

            Dim IoXMLCore As New Facturak.Business.CLS_IoXMLBAL.CLS_Interface2GuardataCore()
            Dim IoXMLCoreCFD As New CLS_Interface2Guardata()
            Dim intImportedInvoices As Integer = 0
            Try
                Dim voucherBAL As New Business.CLS_gMaestraBAL
                Dim voucherInfo As New CLS_gMaestraInfo
                ' Finds the comprobante by UUID in the project database; a record with ID greater
                ' than zero is updated in place, otherwise the UUID is sent to the importer.
                voucherInfo = voucherBAL.GetEntityObjectsByUUID(uuid:=ComprobanteInfo.UUID, connstring:=projectConnString)

                If Not voucherInfo Is Nothing AndAlso voucherInfo.ID > 0 Then
                    '####### recupera la entidad gMaestra
                    If ComprobanteInfo.isCancelledSAT Then
                        ' An existing record that the SAT reports as cancelled gets Cancelado set
                        ' and a note saved, and the change is logged with its series and folio.
                        voucherInfo.Cancelado = True
                        voucherInfo.Informacion = "Cancelado en eFacturas"
                        voucherBAL.Save(objEntity:=voucherInfo, ConnString:=projectConnString)
                        Business.CLS_BitacoraBAL.PushBitacora("Cancelación guardada en Ebook", String.Format("Se canceló en el libro de Guardata el comprobante con serie {0} con folio {1}", voucherInfo.Serie, voucherInfo.Folio), String.Empty, 0, "Ya sea que haya solicitado la cancelación a Facturak de manera independiente o con el proceso de Facturak en Facturak, el sistema canceló el comprobante en Guardata correctamente.", voucherInfo.Origen, String.Empty)
                        Me.MustShowMessageForCancelled = True
                    Else
                        ' For an active comprobante the existing record is marked not cancelled
                        ' and the confirmation is logged.
                        voucherInfo.Cancelado = False
                        voucherInfo.Informacion = "Confirmado en eFacturas"
                        voucherBAL.Save(objEntity:=voucherInfo, ConnString:=projectConnString)
                        Business.CLS_BitacoraBAL.PushBitacora("Confirmación guardada en Ebook", String.Format("Se canceló en el libro de Guardata el comprobante con serie {0} con folio {1}", voucherInfo.Serie, voucherInfo.Folio), String.Empty, 0, "Al realizar validaciones por existencia, el sistema de facturas electrónicas ha encontrado el comprobante en la guarda, por lo tanto se confirma el estado activo en Ebook.", voucherInfo.Origen, String.Empty)
                        Me.MustShowMessageForCancelled = False
                    End If
                Else
                    If ComprobanteInfo.isCancelledSAT Then
                        ' Without an existing record, a cancelled UUID starts a cancellation and
                        ' an active one starts an import, both using the same connection string
                        ' and wait form.
                        IoXMLCoreCFD.StartCancelacion(ComprobanteInfo.UUID, projectConnString, Me.WaitForm1, "eFacturas 5.40.11", intImportedInvoices)
                        Me.MustShowMessageForCancelled = True
                    Else
                        IoXMLCoreCFD.StartImportation(ComprobanteInfo.UUID, projectConnString, Me.WaitForm1, "eFacturas 5.40.11", intImportedInvoices)
                        Me.MustShowMessageForCancelled = False
                    End If
                End If

                ' Reached only when the lookup, save or import raised no exception.
                Me.startedCheckingFields = True

            Catch ex As Exception
                ' Errors from the database or the importer are shown as information, and
                ' startedCheckingFields stays False.
                MessageBox.Show(ex.Message, "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Function

    ''' <summary>
    ''' LEGACY: Funcion para Checar si sigue vigente en el SAT
    ''' </summary>
    ''' <param name="ComprobanteInfo"></param>
    ''' <remarks></remarks>
    Public Function EsVigenteAnteSAT(ByVal ComprobanteInfo As CLS_ComprobanteInfo) As Boolean
        ' Queries the SAT CFDI status service with issuer RFC, receiver RFC, total and UUID; a
        ' total of 1234.5 is sent as "0000001234.500000" (ten integer digits, six decimals).
        Dim VigenteAnteSAT As Boolean = False
        Try
            Using ws As New LORVAVEX.MINETRA.Satelites.Facturak.ConsultaCFDI.ConsultaCFDIServiceClient
                Dim str2Exp As String = String.Format("re={0}&rr={1}&tt={2}&id={3}", ComprobanteInfo.EmisorRFC.Trim, ComprobanteInfo.ReceptorRfc, Convert.ToDecimal(ComprobanteInfo.Total).ToString("0000000000.000000"), ComprobanteInfo.UUID.ToString.Trim)
                'Realiza la Consulta al Servicio del SAT
                Dim result As LORVAVEX.MINETRA.Satelites.Facturak.ConsultaCFDI.Acuse
                result = ws.Consulta(str2Exp)

                If result IsNot Nothing Then
                    ' Only an estado of "NO VIGENTE", after trimming and ignoring case, gives
                    ' False; any other estado gives True.
                    If result.Estado.Trim.ToUpper = "NO VIGENTE" Then
                        VigenteAnteSAT = False
                    Else
                        VigenteAnteSAT = True
                    End If
                End If
            End Using
        Catch
        End Try
        ' A Nothing result or any exception from the service call returns False, so it cannot be
        ' told apart from a comprobante that is no longer valid.
        Return VigenteAnteSAT
    End Function

    'Exporta a Guardata los documentos seleccionados en el Grid
    Private Sub ExportarSelectedAGuardata(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Exit Sub inside the Try still runs the Finally block, so BtnSearch is clicked even
            ' here.
            If Me.openingForm Then
                Exit Sub
            End If

            'Si hay algun documento seleccionado
            If objSelection IsNot Nothing AndAlso objSelection.SelectedCount > 0 AndAlso Me.guardataProjectID > 0 Then
                Dim c As Integer
                Dim resultado As New CoreFoundation.CHK_NET.EntityObjects.CLS_ProjectInfo
                Dim projectConnString As String = Nothing
                ' The connection string is resolved the same way as in ActualizaEnGuardata: the
                ' lookup first, then the project record from the system or the license service.
                projectConnString = FindProjectSinfGuardata("5.40.11")
                If String.IsNullOrWhiteSpace(projectConnString) Then
                    Dim LSP As New CLS_LicenseServiceProxy
                    LSP.LicenseServiceActive()

                    resultado = New CLS_Project().GetProjectFromSys(gGeneralConfig.IdGuardataProject)

                    If resultado Is Nothing Then
                        resultado = LSP.GetProject(gGeneralConfig.IdGuardataProject)
                    End If

                    ' If neither lookup finds the project, reading resultado here throws, and the
                    ' outer Catch shows the message.
                    projectConnString = LORVAVEX.PROCNASA.DataAccess.SqlHelper.BuildSQLConnectionString(resultado.EbookServer, resultado.EbookUser, resultado.EbookPassword, resultado.EbookDatabase)
                End If

                'Creamos un nuevo Importador 
                Dim Importador As New CLS_Interface2Guardata

                'Si cargamos los datos del proyecto correctamente
                If Not String.IsNullOrWhiteSpace(projectConnString) Then
                    'Preguntamos que Cuantos desea Exportar
                    If MessageBox.Show("¿Deseas exportar los " & objSelection.SelectedCount & " XML seleccionados a Guardata?", "Guardata", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        'Mostramos una ventana para que espere
                        Me.WaitForm1.ShowWaitForm()
                        ' c starts at zero and is passed to every StartImportation call; its value
                        ' after the loop is the total shown in the summary.
                        c = 0
                        Dim skippedCount As Integer = 0

                        Dim cancellationResult As String = String.Empty

                        For x As Integer = 0 To objSelection.SelectedCount - 1
                            ' A row with a blank UUID is not exported but is counted in
                            ' skippedCount, which the summary reports as already sent.
                            If Not String.IsNullOrEmpty(TryCast(objSelection.GetSelectedRow(x), DataRowView)("UUID").ToString.Trim) Then
                                Try
                                    Me.WaitForm1.SetWaitFormCaption("Exportando a Guardata...")
                                    Me.WaitForm1.SetWaitFormDescription(String.Format("Exportando fila {0} de {1}...", x + 1, objSelection.SelectedCount))

                                    Dim ListResult As Hashtable

                                    ' StartImportation returns a Hashtable of messages; an empty
                                    ' or Nothing result means the row was imported without
                                    ' messages.
                                    ListResult = Importador.StartImportation(CStr(TryCast(objSelection.GetSelectedRow(x), DataRowView)("UUID")), projectConnString, Me.WaitForm1, "5.40.11", c)

                                    ' When the row's "Es Vigente" column is True, the stored
                                    ' comprobante is marked with IsCancelledInGuardata and saved;
                                    ' this runs before ListResult is checked, so it happens even
                                    ' when the import returned messages.
                                    If CBool(TryCast(objSelection.GetSelectedRow(x), DataRowView)("Es Vigente")) Then
                                        Dim UUID As String = TryCast(objSelection.GetSelectedRow(x), DataRowView)("UUID").ToString
                                        Dim cfdi As New CLS_ComprobanteBAL
                                        Dim ComprobanteInfo As New CLS_ComprobanteInfo
                                        ComprobanteInfo = cfdi.GetComprobante(UUID)
                                        If ComprobanteInfo IsNot Nothing Then
                                            ComprobanteInfo.IsCancelledInGuardata = True
                                            cfdi.SetEstatusDeComprobanteRespectoAGuardata(ComprobanteInfo)
                                        End If
                                    End If

                                    ' Only the first message is raised; the per-row Catch shows
                                    ' it, "Comentarios" is not updated for that row and the loop
                                    ' goes on to the next row.
                                    If Not ListResult Is Nothing AndAlso ListResult.Keys.Count > 0 Then
                                        For Each cancelMessageKey As String In ListResult.Keys
                                            Throw New Exception(ListResult(cancelMessageKey))
                                        Next

                                    Else
                                        'Cambiamos el caption con comentario 
                                        TryCast(objSelection.GetSelectedRow(x), DataRowView)("Comentarios") = 1
                                        ' Lets the grid repaint the updated "Comentarios" cell
                                        ' while the loop is still running.
                                        Application.DoEvents()
                                    End If


                                Catch ex As Exception
                                    ' Per-row errors are shown one at a time and do not stop the
                                    ' export of the remaining rows.
                                    MessageBox.Show(ex.Message, "Mensaje de Exportación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End Try
                            Else
                                skippedCount = skippedCount + 1
                            End If
                        Next

                        Dim cancellationAlreadyStarted As String = String.Empty

                        If skippedCount > 0 Then
                            ' The skipped-row line is added to the summary only when at least one
                            ' row had a blank UUID.
                            cancellationResult = $"{vbCrLf}{vbTab}{vbTab}- Se han omitido {skippedCount} comprobante(s) que ya fueron enviados anteriormente."
                        End If

                        MessageBox.Show($"La exportación de comprobantes a Guardata se ha completado.
El total de comprobantes seleccionados fué de {c}.{cancellationResult}{vbCrLf}{cancellationAlreadyStarted}", "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    ' Raised when no connection string could be resolved; the outer Catch shows it
                    ' in place of the summary.
                    Throw New Exception("No se ha configurado la conexión a Guardata. Por favor vea el centro de configuración.")
                End If
            End If

        Catch ex As Exception
            ' Errors outside the per-row block end the export; rows already processed keep their
            ' changes.
            MessageBox.Show(ex.Message, "Facturak", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            'Dejamos una Instrucción para cerrar la ventana de Waiting 
            Me.BtnSearch.PerformClick()

            ' The wait form is shown only after the user confirms the export, so it is closed only
            ' when it is visible.
            If Me.WaitForm1.IsSplashFormVisible Then
                Me.WaitForm1.CloseWaitForm()
            End If
        End Try

    End Sub

#End Region
    Private Sub btnConsultaEbook_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConsultaEbook.ItemClick
        ' Opens the subset configured under the name "Facturas Emitidas(Pagos)"; if no such subset
        ' is found the click does nothing.
        Dim bookInfo As CoreFoundation.eBook.EntityObjects.InternalBooks.CLS_SubsetInfo = (New CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_SubSet).GetSubSetConfiguration("Facturas Emitidas(Pagos)")
        If Not IsNothing(bookInfo) Then
            Call New WinForms.eBook.CLS_eBookElement().ExecuteSubSet(bookInfo.Id, 0, False)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when LicenseSerial matches a fixed value or ProjectCode equals a fixed number;
    ''' Or evaluates both tests, and any exception shows a message and returns False.
    ''' </summary>
    Private Function LicenceSystemValidation() As Boolean
        Try
            Dim serialProjectKey As String = CONFIG.LicenseCode

            If CONFIG.LicenseSerial = "<LICENSE_SERIAL>" Or CONFIG.ProjectCode = 94646 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Llave de Licenciamiento: " & ex.Message)
        End Try
        Return False
    End Function

End Class
