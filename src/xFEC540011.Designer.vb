<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFEC540011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Private XtraProgressControl1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Private GridControl1 As DevExpress.XtraGrid.GridControl
    Private GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Private PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private ImageCollection1 As DevExpress.Utils.ImageCollection
    Private BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Private SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Private LabelControl1 As DevExpress.XtraEditors.LabelControl
    Private LabelControl2 As DevExpress.XtraEditors.LabelControl
    Private ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Private BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Private DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Private BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Private GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Private BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Private GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Private RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Private RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Private BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Private GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Private BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem20 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem21 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem23 As DevExpress.XtraBars.BarButtonItem
    Private GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Private GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Private RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Private RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn42 As DevExpress.XtraGrid.Columns.GridColumn
    Private BarButtonItem24 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem25 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem26 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LargeImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents ProgressControl1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents txtIDEmpresaBuscar As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbrNumCertificado As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBuscarPorFiltro As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNuevo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEditar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEditorCuentas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConfirmar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDesconfirmar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProcesar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGruposUsuario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEliminar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEnterprise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCambiarAño As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExportarDatosGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSincronizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSalir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCancelarConfirmar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEnviarEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInfoAutor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCambiarSucursal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCambiarCertificado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNuevoCliente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCambiarFechaTrabajo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClonarDoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGenerarDD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTimbrar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMensajero As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grdCFD As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvCFD As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSerieAndFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFecha As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReceptorRFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReceptorNombre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmailReceptor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEsCancelado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEstatusDeCancelacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControlMes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFolio As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RibbonPageGroupComprobantes As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnShowData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuExportXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuExportPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdListaPagos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageAcciones As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroupAcciones As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnBuscarEnLista As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuAddAddenda As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuPrintPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuExportWord As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuSendToFacturasFijas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVerAcuse As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuExportAcuse As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnActualizarEstatus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRefacturar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdGeneraPago As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdGenerarMulti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConsultaEbook As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFacturasRecibidas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EXPORT_TO_DIGITALIZADOR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NAVBARGROUP_DIGITALIZADOR As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents PERMISO_CONSULTA_CFDI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_EFACTURA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_CANCELACION As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_PRECONTABILIDAD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_IMPORTAR_FACTURAS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_EXPORTAR_FACTURAS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_CAMBIAR_MES As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_GUIA_XML_SECUNDARIO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_ELIMINAR_FACTURAS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_CFDI_2_0 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_CFDI_2_0_POR_LOTES As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_CFDI_RETENCIONES_2_0 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_ENVIO_A_GUARDATA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_EXPORTAR_FACTURAS_A_GUARDATA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PERMISO_ENVIAR_A_GUARDATA As DevExpress.XtraBars.BarButtonItem
    ' Los mismos controles bajo los otros nombres con que los leen las piezas de la forma.
    Friend gdGrid As DevExpress.XtraGrid.Views.Grid.GridView
    Friend gvFacturas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend Grid As DevExpress.XtraGrid.GridControl
    Friend txtmonth As DevExpress.XtraEditors.ComboBoxEdit
    Friend teMes As DevExpress.XtraEditors.ComboBoxEdit
    Friend spnComprobanteBook As DevExpress.XtraEditors.SpinEdit
    Friend yearCreated As DevExpress.XtraEditors.SpinEdit
    Friend tePeriodo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents cmdUpdateCFDGrid As DevExpress.XtraEditors.SimpleButton
    Friend BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend bRefresh As DevExpress.XtraEditors.SimpleButton
    Friend btnActualizar As DevExpress.XtraEditors.SimpleButton
    Friend btnActualiza As DevExpress.XtraEditors.SimpleButton
    Friend btnCancelar As DevExpress.XtraEditors.SimpleButton
    Friend grdLookUpEditBook As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend gcOperaciones As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WaitForm1 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
