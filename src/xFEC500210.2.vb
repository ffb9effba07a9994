Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Catalogs
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Libraries.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.PROCNASA.[GLOBAL]

Partial Public Class xFEC500210
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Cache"

#Region "Barra de Herramientas"

    ''' <summary>
    ''' Botón de "Nueva Operación" de Cliente.
    ''' </summary>
    Friend WithEvents fpv As DevExpress.XtraBars.BarLargeButtonItem

    ''' <summary>
    ''' Botón de "Nueva Operación" de Proveedor.
    ''' </summary>
    Friend WithEvents fpw As DevExpress.XtraBars.BarLargeButtonItem

    ''' <summary>
    ''' Botón de Nueva Nota de Crédito.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents fpx As DevExpress.XtraBars.BarLargeButtonItem

#End Region

#Region "Reportes"

#Region "Impresos"

    ''' <summary>
    ''' Impreso de la <see cref="xFEC201010">Forma / Ventana</see> Reporte de Comprabantes.
    ''' </summary>
    ''' <value>
    ''' <see cref="CachedRpt_Fctrk_CFDsListado">Impreso</see> del tipo <see cref="CachedRpt_Fctrk_CFDsListado"/>
    ''' que representa al objeto de presentación.
    ''' </value>
    ''' <remarks>
    ''' Impreso que muestra el Reporte de Comprobantes en formato de Listado. Tiene las siguientes caracteristicas:
    ''' <list type="bullet">
    ''' <item><description>Impreso de la <see cref="xFEC201010">Forma / Ventana</see> Reporte de Comprabantes.</description></item>
    ''' <item><description>Basado en el objeto <see cref="CachedRpt_Fctrk_CFDsListado">Impreso / reporte</see> del tipo <see cref="CachedRpt_Fctrk_CFDsListado"/>.</description></item>
    '''   <item><description>Usado dentro del espacio de nombres <see cref="LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms"/>  </description></item> 
    ''' </list>
    ''' </remarks>
    Friend WithEvents fpy As CachedRpt_Fctrk_CFDsListado

    ''' <summary>
    ''' Impreso de la <see cref="xFEC201010">Forma / Ventana</see> Reporte de Comprabantes.
    ''' </summary>
    ''' <value>
    ''' <see cref="CachedRpt_Fctrk_CFDsListado">Impreso</see> del tipo <see cref="CachedRpt_Fctrk_CFDsListado"/>
    ''' que representa al objeto de presentación.
    ''' </value>
    ''' <remarks>
    ''' Impreso que muestra el Reporte de Comprobantes en formato de Detalle. Tiene las siguientes caracteristicas:
    ''' <list type="bullet">
    ''' <item><description>Impreso de la <see cref="xFEC201010">Forma / Ventana</see> Reporte de Comprabantes.</description></item>
    ''' <item><description>Basado en el objeto <see cref="CachedRpt_Fctrk_CFDsListado">Impreso / reporte</see> del tipo <see cref="CachedRpt_Fctrk_CFDsListado"/>.</description></item>
    '''   <item><description>Usado dentro del espacio de nombres <see cref="LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms"/>  </description></item> 
    ''' </list>
    ''' </remarks>
    Friend WithEvents fpz As CachedRpt_Fctrk_CFDsListado

#End Region

#End Region

#Region "Contenedores de datos"

#Region "Grid's"

    ''' <summary>
    ''' Columna del Grid.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents fqa As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Columna del Grid.
    ''' </summary>
    Friend WithEvents fqb As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Columna del Grid.
    ''' </summary>
    Friend WithEvents fqc As DevExpress.XtraGrid.Columns.GridColumn

#End Region

#End Region

#Region "Barra de Herramientas"

    ''' <summary>
    ''' Botón de "Mostrar Operaciones de Cliente".
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents fqd As DevExpress.XtraBars.BarLargeButtonItem

    ''' <summary>
    ''' Columna del Grid.
    ''' </summary>
    Friend WithEvents fqe As DevExpress.XtraGrid.Columns.GridColumn

#End Region

#Region "Reportes"

    ''' <summary>
    ''' Impreso de la <see cref="xFEC201010">Forma / Ventana</see> Reporte de Comprabantes.
    ''' </summary>
    Friend WithEvents fqf As CachedRpt_Fctrk_CFDsListado

#End Region

#End Region

#Region "Menú contextual"

    ''' <summary>
    ''' Elimina las operaciones.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents fqg As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Botón de Prefacturas.
    ''' </summary>
    Friend WithEvents fqh As DevExpress.XtraBars.BarLargeButtonItem

    ''' <summary>
    ''' Botón de confirmación para emitir las prefacturas seleccionadas en Facturas.
    ''' </summary>
    Friend WithEvents fqi As DevExpress.XtraBars.BarLargeButtonItem

    ''' <summary>
    ''' Botón para acceder a la Forma de Administración de Prefacturas.
    ''' </summary>
    Friend WithEvents fqj As DevExpress.XtraBars.BarLargeButtonItem

    ''' <summary>
    ''' Botón para generar comprobantes de las prefacturas en la selección.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents fqk As DevExpress.XtraBars.BarLargeButtonItem

    ''' <summary>
    ''' Opción para editar el comprobante en la selección.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents fql As DevExpress.XtraBars.BarButtonItem

#End Region

#Region "Todas las demas"

    ''' <summary>
    ''' Campo para evitar la edición simultánea del comprobante.
    ''' </summary>
    Private fqm As Boolean

    ''' <summary>
    ''' Objeto <see cref="LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection">GridCheckMarksSelection</see>.
    ''' Permitirá hacer selección multiple de Genera Prefacturas, Cancela Prefacturas y Categoría.
    ''' </summary>
    Private fqn As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection

#Region "Detalle del AddUser"

    ''' <summary>
    ''' Objeto de configuración general CLS_GeneralConfigBAL
    ''' </summary>
    ''' <remarks></remarks>
    Private fqs As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL

    ''' <summary>
    ''' Objeto de configuración general CLS_GeneralConfigInfo
    ''' </summary>
    ''' <remarks></remarks>
    Private fqt As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo

    ''' <summary>
    ''' Objeto de configuración general CLS_GalbedexOnQInfo
    ''' </summary>
    ''' <remarks></remarks>
    Private fqu As LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.CLS_HamptonOnQInfo

    ''' <summary>
    ''' Campo para definir el contexto de usuario por configuración General
    ''' </summary>
    ''' <remarks></remarks>
    Private fqv As Boolean

#End Region

    ''' <summary>
    ''' Campo de la propiedad FieldOperation.
    ''' </summary>
    Private fqw As String

    ''' <summary>
    ''' Operación asociada a la forma.
    ''' </summary>
    Public Property FieldOperation As String
        Get
            Return fqw
        End Get
        Set(ByVal value As String)
            fqw = value
        End Set
    End Property

    ''' <summary>
    ''' COD FOR [xFEC500210]
    ''' INI 12/01/2019
    ''' Inicializacion de todos los objetos y obtencion de informacion
    ''' Sobre la configuracion general de la empresa BAL
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fqy(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any exception stops the rest of the load and only shows a message. Later steps, such
        ' as creating fqn and restoring the grid layout, are skipped.
        Try
            '' Carga las configuraciones generales
            fqt = fqs.LoadGeneralConfiguracion()

            If Not fqt Is Nothing Then

                ' fqu and fqv are only assigned in this branch.
                If fqt.ImportProcessPrefacturas = 2 Then 'pac

                    Me.BarButtonItemImportarPac.Enabled = True 'pac
                    Me.BarButtonItemImportarPac.Visibility = BarItemVisibility.Always 'pac
                    Dim galbedexBal As New BusinessLayer.Interfaces.CLS_GalbedexOnQBAL 'facturacion
                    fqu = galbedexBal.LoadGeneralConfiguracion 'facturacion
                    fqv = fqu.PreFactPorUser 'facturacion

                    ' Every grid column's auto-filter uses Contains, so typed filter text
                    ' matches anywhere in the cell.
                    For index As Integer = 0 To Convert.ToInt32(GridViewOperations.Columns.Count) - 1  'facturacion
                        GridViewOperations.Columns(index).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
                    Next

                    If fqv = True Then
                        Me.Text &= " - " & gUsuario.Iniciales
                    End If
                    ' This runs after the PAC button was shown above, so interface type 4
                    ' replaces it with the layout import.
                    If fqu.TipoInterfaz = 4 Then 'facturacion
                        BarButtonItemImportarPac.Enabled = False 'facturacion
                        BarButtonItemImportarPac.Visibility = BarItemVisibility.Never 'facturacion

                        BarButtonItemImportarLayout.Enabled = True 'facturacion
                        BarButtonItemImportarLayout.Visibility = BarItemVisibility.Always 'facturacion
                    End If
                End If

                ' ImportProcessPrefacturas holds one value, so at most one of the 2, 3 and 4
                ' branches applies.
                If fqt.ImportProcessPrefacturas = 3 Then 'cargas masivas
                    BarButtonItemCargasMasivas.Enabled = True 'Cargas masivas 
                    BarButtonItemCargasMasivas.Visibility = BarItemVisibility.Always 'Cargas masivas 
                End If

                If fqt.ImportProcessPrefacturas = 4 Then 'Ingenio
                    BarButtonItemImportarLayout.Enabled = True 'Ingenio
                    BarButtonItemImportarLayout.Visibility = BarItemVisibility.Always 'Ingenio
                End If

            End If

            'Inicializa los objetos 
            fqz()
            frh()
            Me.fra()

            '' Inicializa el objeto.
            Me.fqn = New LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection(Me.GridViewOperations)
            Me.fqn.ClearSelection()

            Me.ProgressBarControl1.Visible = False

            ' frc also runs on every resize.
            Me.frc()

            ' Estandarizando los caption de las aplicaciones en una propiedad de cada barmanager
            Me.BarButtonItemVerInfoVersion.Caption = "Versión " & My.Application.Info.Version.ToString()

            ' Leyendo el archivo de configuración XML de los devexpress y restaurando la posición
            Call ModGlobal.RestoreDevexpressLayout(Me, Me.GridViewOperations)

            Dim cls_Subset As New CLS_SubSet

            ' The tax column and the fqd button are only made visible here when the subset
            ' configuration returns an entry for these keys.
            If Not (IsNothing(cls_Subset.GetSubSetConfiguration("MontoImpuestoRet"))) Then
                Me.colTax.Visibility = BarItemVisibility.Always
            End If

            If Not (IsNothing(cls_Subset.GetSubSetConfiguration("MontoISH"))) Then
                Me.fqd.Visibility = BarItemVisibility.Always
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Error al cargar la operación {0}", ex.Message))
        End Try

    End Sub

    ''' <summary>
    ''' COD FOR [xFEC500210]
    ''' INI 16/01/2019
    ''' Evento para persistir el xml 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fqy(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Grabando el archivo de configuración XML de los devexpress y el perfil del usuario
        Call ModGlobal.SaveDevexpressLayout(Me, Me.GridViewOperations)
    End Sub

    ''' <summary>
    ''' COD FOR [xFEC500210]
    ''' INI 16/01/2019
    ''' Evento para registrar una nueva operación
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fqy(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles fpv.ItemClick

        ''' Se iguala al app cliente 20110427 - Criterio unico
        If ModGlobal.PerformMenuNuevaOperacionClick(Me.ViewOperation, Me.ViewSeries) = Windows.Forms.DialogResult.OK Then

            ' fra() runs whether or not the grid had rows.
            If Me.GridViewOperations.RowCount > 0 Then
                '' Inicializa el objeto.
                Me.fqn.ClearSelection()
            End If
            Me.fra()

        End If

    End Sub

    ''' <summary>
    ''' COD FOR [xFEC500210]
    ''' INI 16/01/2019
    ''' Evento para el impreso de RptReporteComprobantes
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fqz(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick

        ' The path is relative, so the file is looked up in the process's current directory.
        If IO.File.Exists("eFacturas.rpt") Then

            ' IIf evaluates both branches before choosing. That is harmless here because both
            ' only read the same column. A DBNull RFC counts as empty.
            Dim clienteSinRfc As Boolean = CStr(IIf(IsDBNull(TryCast(Me.fqn.GetSelectedRow(0), DataRowView).Item("CustomerRfc")), String.Empty, TryCast(Me.fqn.GetSelectedRow(0), DataRowView).Item("CustomerRfc"))) = String.Empty
            Dim folioSerie As String
            folioSerie = TryCast(Me.fqn.GetSelectedRow(0), DataRowView).Item("FolioSerie")

            ' Only a customer with no RFC and a folio serie other than this value goes to frf.
            ' Every other case, including a missing eFacturas.rpt, goes to frg.
            If clienteSinRfc And folioSerie <> "XAXX010101000" Then
                Me.frf()
            Else
                Me.frg()
            End If
        Else
            Me.frg()
        End If

    End Sub

    ''' <summary>
    ''' COD FOR [xFEC500210]
    ''' INI 12/01/2019
    ''' Evento el proceso que gerera Prefacturas
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fra(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles fqk.ItemClick

        Try

            ' With the next check, exactly one pre-invoice must be selected. The loop below
            ' therefore runs once, and the progress bar maximum is 1.
            If Me.fqn.SelectedCount = 0 Then
                MessageBox.Show("Pro favor, seleccione al menos una pre-factura")
                Return
            End If
            If Me.fqn.SelectedCount > 1 Then
                MessageBox.Show("Solo puede generarse una factura a la vez")
                Return
            End If

            ' Configuration is reloaded on each click, so changes made since the form loaded
            ' take effect.
            fqt = fqs.LoadGeneralConfiguracion()

            Dim operacion As CLS_OperacionInfo
            Dim comprobante As CLS_ComprobanteInfo

            Dim reponseForm As New System.Windows.Forms.DialogResult


            Dim fhaCorrectaFactura As New DateTime

            ' When the date dialog is not accepted, nothing is generated, but the Finally
            ' block still runs.
            If fqt.MostrarFhaGenerarCFD = True Then
                Dim formFechaGenerar As New xFEC520010
                reponseForm = formFechaGenerar.ShowDialog(Me)
                fhaCorrectaFactura = formFechaGenerar.SelectedDate

            Else
                ' Without the dialog, the invoice date is the current local time.
                reponseForm = Windows.Forms.DialogResult.OK
                fhaCorrectaFactura = Date.Now
            End If

            Dim PrintNotSend As Boolean = False


            ' fqu is only assigned at form load when ImportProcessPrefacturas is 2. A value of
            ' 0 always sets PrintNotSend, and 1 asks. A value of 2, or any other value, leaves
            ' it False. The question is asked before the date dialog result is checked, so it
            ' also appears when that dialog was cancelled.
            Select Case fqu.ImprimirFactura
                Case 0
                    PrintNotSend = True 'IMPRIMIR Y NO ENVIAR FACTURA
                Case 1
                    If MsgBox("DESEA IMPRIMIR LA FACTURA ?", MsgBoxStyle.YesNo, My.Application.Info.ProductName) = MsgBoxResult.Yes Then
                        PrintNotSend = True 'IMPRIMIR Y NO ENVIAR FACTURA
                    End If
                Case 2
                    PrintNotSend = False
            End Select

            If reponseForm = Windows.Forms.DialogResult.OK Then

                Me.ProgressBarControl1.Visible = True
                Me.ProgressBarControl1.BringToFront()


                Me.ProgressBarControl1.Reset()
                Me.ProgressBarControl1.MaxValue = Me.fqn.SelectedCount()

                ' DoEvents lets the progress bar paint before the long work. It also processes
                ' any other pending input.
                System.Windows.Forms.Application.DoEvents()

                Dim serieBBVAFHF As CLS_SerieInfo = Nothing
                Dim serieBBVAPMP As CLS_SerieInfo = Nothing

                Dim databaseConnection As New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks.CLS_DatabaseConnection()
                Dim onFactura As List(Of CLS_DatabaseConnectionInfo) = Nothing
                If Me.fqu.FacturaMasDeUnaRazonSocial Then
                    onFactura = databaseConnection.FindBy(New CLS_DatabaseConnectionInfo With {.ProgramName = My.Application.Info.ProductName,
                                                                                              .ProgramSectionName = "FacturaDoblePAC"})
                End If


                For index As Integer = 0 To Me.fqn.SelectedCount() - 1

                    Dim PreFacturaId As Integer = TryCast(Me.fqn.GetSelectedRow(index), DataRowView).Item("Id")
                    Dim FolioSerie As String = TryCast(Me.fqn.GetSelectedRow(index), DataRowView).Item("FolioSerie")

                    Dim operacionBAL As New CLS_OperacionBAL
                    Dim serieBAL As New CLS_SerieBAL
                    Dim tipoComprobanteBAL As New CLS_TipoComprobanteBAL

                    Dim serieInfo As CLS_SerieInfo
                    Dim tipoComprobanteInfo As CLS_TipoComprobanteInfo

                    serieInfo = serieBAL.GetSeriesBySerie(FolioSerie)

                    ' A skipped series neither steps the progress bar nor marks the row.
                    If serieInfo.OmitirFactura = True Then
                        MessageBox.Show("LA SERIE HA SIDO OMITIDA EN EL PROCESO DE FACTURACIÓN")
                        Continue For

                    End If

                    tipoComprobanteInfo = tipoComprobanteBAL.GetTipoComprobante(serieInfo.OperationType)

                    operacion = operacionBAL.GetOperacion(serieInfo, PreFacturaId)
                    operacion.InvoiceDate = fhaCorrectaFactura
                    operacion.TipoComprobante = tipoComprobanteInfo

                    ' For credit notes, the user is asked to confirm only when the receptor
                    ' already has CFD credit notes issued since the start date below.
                    If tipoComprobanteInfo.TipoOperacion = TipoOperacion.NOTA_CREDITO Then
                        Dim comprobanteBAL As New CLS_ComprobanteBAL
                        ' This string reads as the same date whether it is parsed day-first or
                        ' month-first.
                        Dim FechaInicial As String = "01/01/2012" ''Fecha para anterior a sept 2013
                        Dim fechoCorteSep As DataTable = comprobanteBAL.GetComprobantesEmitidos33Table(operacion.Receptor.Rfc, CONFIG.DbSystem, TipoOperacion.NOTA_CREDITO_CFD, FechaInicial)

                        If (Not IsNothing(fechoCorteSep)) Then
                            If fechoCorteSep.Rows.Count > 0 Then
                                ' The second placeholder is filled with the literal "2013".
                                Dim reposneSep = System.Windows.Forms.MessageBox.Show(String.Format("La Nota de Crédito del Receptor {0}  Finaliza en 2012 Mediante CFD para los Folios Anteriores seleccione Generar por CFD ¿Desea generar vía CFDI a partir del Folio {1}?", operacion.Receptor.Rfc, "2013"), System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question)
                                ' Answering No ends the whole handler, not just this
                                ' pre-invoice.
                                If reposneSep = Windows.Forms.DialogResult.No Then
                                    Return
                                End If
                            End If
                        End If
                    End If

                    ' In the two-company path, comprobante keeps this empty object unless the
                    ' first company's operation is found. The relation step below still reads
                    ' it.
                    comprobante = New CLS_ComprobanteInfo()

                    ' The addenda is chosen by receptor RFC, operation type and order number.
                    Dim addendaInfinit As CLS_AddendaInfo = CLS_Addenda.SelectAddenda(operacion.Receptor.Rfc, operacion.TipoComprobante.TipoOperacion, operacion.NumeroOrden)

                    ' These four receptor fields must be non-empty. Otherwise the pre-invoice
                    ' is reported and skipped.
                    If (Not String.IsNullOrEmpty(operacion.Receptor.Rfc) AndAlso Not String.IsNullOrEmpty(operacion.Receptor.RazonSocial) AndAlso
                        Not String.IsNullOrEmpty(operacion.Receptor.DomicilioFical.Municipio) AndAlso Not String.IsNullOrEmpty(operacion.Receptor.DomicilioFical.Estado)) Then

                        If Me.fqu.FacturaMasDeUnaRazonSocial = False Then
                            comprobante = operacionBAL.CreateCfdWithLorvavexLibrary2(operacion, addendaInfinit)

                            Dim cfdBAL As New CLS_ComprobanteBAL

                            cfdBAL.ConnectionString = CONFIG.SystemConnectionString

                            Dim result3 As Integer = cfdBAL.PrintAndSendByMail(comprobante, PrintNotSend, True)

                            ' A nonzero ExtraNumerico8 issues a credit note after the invoice
                            ' has been printed or sent.
                            If operacion.ExtraNumerico8 <> 0 Then
                                cfdBAL.GeneraNotaCredito(operacion, PrintNotSend, fqu)
                            End If

                            ' Only a positive result marks the bound grid row as generated.
                            If result3 > 0 Then
                                TryCast(Me.fqn.GetSelectedRow(index), DataRowView).Item("IsGenerated") = 1
                            End If
                        Else

                            If Not onFactura Is Nothing AndAlso onFactura.Count > 0 Then
                                ' Both series lookups use onFactura(0) and the same folio
                                ' serie, so serieBBVAFHF and serieBBVAPMP come from the same
                                ' query.
                                Dim onFacturaBBVAF As New BusinessLayer.CLS_SerieBAL With {.ConnectionString = databaseConnection.GetConnectionString(onFactura(0))}
                                serieBBVAFHF = onFacturaBBVAF.GetSeriesBySerie(operacion.FolioSerie)

                                Dim OnFacturaBBVAP As New BusinessLayer.CLS_SerieBAL With {.ConnectionString = databaseConnection.GetConnectionString(onFactura(0))}
                                serieBBVAPMP = OnFacturaBBVAP.GetSeriesBySerie(operacion.FolioSerie)

                                Dim operacionBALBBVAF As New CLS_OperacionBAL With {.ConnectionString = databaseConnection.GetConnectionString(onFactura(0))}
                                Dim operacionBBVAF As CLS_OperacionInfo = operacionBALBBVAF.GetOperacionByNumeroControl(serieBBVAFHF, operacion)


                                If Not operacionBBVAF Is Nothing AndAlso operacionBBVAF.Id > 0 Then
                                    operacionBBVAF.InvoiceDate = fhaCorrectaFactura
                                    operacionBBVAF.TipoComprobante = tipoComprobanteInfo
                                    comprobante = operacionBALBBVAF.CreateCfdWithLorvavexLibrary2(operacionBBVAF, addendaInfinit)

                                    Dim cfdBALBBVAF As New BusinessLayer.CLS_ComprobanteBAL With {.ConnectionString = databaseConnection.GetConnectionString(onFactura(0))}
                                    ' This path passes True for both flags whatever
                                    ' PrintNotSend holds, and it does not mark the grid row as
                                    ' generated.
                                    cfdBALBBVAF.PrintAndSendByMail(comprobante, True, True)

                                End If

                                Dim operacionBALBBVAPMP As New CLS_OperacionBAL With {.ConnectionString = databaseConnection.GetConnectionString(onFactura(0))}
                                Dim operacionBBVAPMP As CLS_OperacionInfo = operacionBALBBVAPMP.GetOperacionByNumeroControl(serieBBVAPMP, operacion)

                                If Not operacionBBVAPMP Is Nothing AndAlso operacionBBVAPMP.Id > 0 Then
                                    operacionBBVAPMP.InvoiceDate = fhaCorrectaFactura
                                    operacionBBVAPMP.TipoComprobante = tipoComprobanteInfo

                                    Dim cfd As CLS_ComprobanteInfo
                                    ' Unlike the first company, this voucher is created
                                    ' without the addenda.
                                    cfd = operacionBALBBVAPMP.CreateCfdWithLorvavexLibrary2(operacionBBVAPMP)

                                    ' The second print uses onFactura(1), so the
                                    ' FacturaDoblePAC configuration needs at least two
                                    ' connections when this operation exists. The count check
                                    ' above only ensures one.
                                    Dim cfdBALBBVAPMP As New BusinessLayer.CLS_ComprobanteBAL With {.ConnectionString = databaseConnection.GetConnectionString(onFactura(1))}
                                    cfdBALBBVAPMP.PrintAndSendByMail(cfd, True, True)

                                End If

                                ' The local pre-invoice is marked generated even when neither
                                ' matching operation was found in the other database.
                                operacion.IsGenerated = True
                                operacionBAL.UpdateStatusGenerado(operacion)

                            Else
                                ' Throwing here goes to the Catch, which only shows the
                                ' message.
                                Throw New Exception("No existe la Razón Social por PAC en la configuración")
                            End If
                        End If

                        Dim tc As CLS_TipoComprobanteBAL = New CLS_TipoComprobanteBAL
                        Dim serieComprobanteTC As CLS_TipoComprobanteInfo = tc.GetTipoComprobante(serieInfo.OperationType)

                        If serieComprobanteTC.TipoCfd = TypeCFD.CFDI Then
                            ' For relation type "04", a second operation is built from the
                            ' voucher just created and issued with the same addenda.
                            If operacion.TipoRelacionCFDIRelacionado = "04" Then
                                Dim relacionBal As New CLS_DocumentoRelacionBAL
                                Dim operacionNueva As New CLS_OperacionInfo

                                Dim cfdInfo As CLS_ComprobanteInfo = comprobante

                                relacionBal.SetEstatusRelacion(cfdInfo, True)
                                operacionNueva = relacionBal.CreateNotaByComprobante(cfdInfo)

                                Dim comprobante40 As CLS_ComprobanteInfo = operacionBAL.CreateCfdWithLorvavexLibrary2(operacionNueva, addendaInfinit)
                                If Not comprobante40 Is Nothing Then
                                    Dim cfd As New BusinessLayer.CLS_ComprobanteBAL

                                    cfd.ConnectionString = CONFIG.SystemConnectionString

                                    If gGeneralConfig.SeEnviaAlGenerar = True Or gGeneralConfig.SeImprimeAlGenerar = True Then

                                        ' Sending is read from fqt here, but from
                                        ' gGeneralConfig in the other tests. With
                                        ' gGeneralConfig, send only gives (False, True) and
                                        ' print only gives (True, False). Both together give
                                        ' (True, True) when fqt also sends, and (False, True)
                                        ' otherwise.
                                        If fqt.SeEnviaAlGenerar = True And gGeneralConfig.SeImprimeAlGenerar = True Then
                                            cfd.PrintAndSendByMail(comprobante40, True, True)
                                        Else
                                            If gGeneralConfig.SeEnviaAlGenerar Then
                                                cfd.PrintAndSendByMail(comprobante40, False, True)
                                            Else
                                                cfd.PrintAndSendByMail(comprobante40, True, False)
                                            End If
                                        End If

                                    End If
                                End If
                            End If
                        End If

                        ' The bar is stepped and then hidden inside the loop, which runs once
                        ' here.
                        Me.ProgressBarControl1.PerformStep()

                        Application.DoEvents()
                        Me.ProgressBarControl1.Visible = False

                    Else
                        MessageBox.Show(String.Format("La pre-factura '{0}' se encuentra mal configurada, favor de verificar el RFC, razón social, domicilio fiscal, etc del cliente, para poder generar la factura", PreFacturaId),
                            "Facturación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Continue For
                    End If


                Next

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message() & String.Empty)
        Finally
            ' Finally also runs after each early Return in the Try, so every exit clears the
            ' check marks, hides the bar and calls fra().
            Me.ProgressBarControl1.Visible = False
            Me.fqn.ClearSelection()
            Me.fra()
        End Try


    End Sub

    ''' <summary>
    ''' COD FOR [xFEC500210]
    ''' INI 12/01/2019
    ''' Evento que se ejecuta al redimensionar la forma
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fqz(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Call frc()
    End Sub

    ''' <summary>
    ''' Abre la edición de la addenda del comprobante en la selección.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frb(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles fql.ItemClick

        ' fqm must be True for the edit to run. It is cleared while the edit is open so
        ' repeated clicks are ignored, and restored in Finally.
        If fqm Then
            fqm = False
            Me.Cursor = Cursors.WaitCursor
            Try
                ' Only the first checked row is edited.
                If Not fqn Is Nothing AndAlso fqn.SelectedCount > 0 Then
                    Dim operacion As CLS_OperacionInfo
                    Dim serieInfo As CLS_SerieInfo
                    Dim preFacturaId As Integer = TryCast(fqn.GetSelectedRow(0), DataRowView).Item("Id")
                    Dim folioSerie As String = TryCast(fqn.GetSelectedRow(0), DataRowView).Item("FolioSerie")
                    serieInfo = New CLS_SerieBAL().GetSeriesBySerie(folioSerie)
                    Dim tipoComprobanteInfo As CLS_TipoComprobanteInfo = New CLS_TipoComprobanteBAL().GetTipoComprobante(serieInfo.OperationType)
                    operacion = New CLS_OperacionBAL().GetOperacion(serieInfo, preFacturaId)
                    ' Unlike generation, no invoice date is set before the addenda is
                    ' selected.
                    operacion.TipoComprobante = tipoComprobanteInfo
                    Dim addenda As CLS_AddendaInfo = CLS_Addenda.SelectAddenda(operacion.Receptor.Rfc, operacion.TipoComprobante.TipoOperacion, operacion.NumeroOrden)
                    CLS_Addenda.PerformAddendaEditForm(operacion, addenda)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Error al editar la addenda {0}", ex.Message))
            Finally
                fqn.ClearSelection()
                fqm = True
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub


#End Region

End Class
