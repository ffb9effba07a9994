' Holds the field declarations, constructor and disposal logic of a partial form class that
' derives from MinetraGeneralXtraForm. Most fields are DevExpress bar, tab, grid, layout and
' editor controls, with several cached report objects beside them. A smaller group keeps working
' data: a data table, folio bounds, business-layer helpers and an operation record. The
' constructor builds the control tree through InitializeComponent. Dispose releases the components
' container before handing off to the base form, so anything registered in that container is freed
' along with the form.
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.ViewInfo

Imports LORVAVEX.MINETRA.CoreFoundation.XtraReportingContext

Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Forms
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.WinForms.Reports.XtPrinting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xFEC500211
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Two separate image collections are held, so bar items and other controls can each draw from
    ''' their own set of images.
    ''' </summary>
    Private imgcs As DevExpress.Utils.ImageCollection
    Private imlcs As DevExpress.Utils.ImageCollection
    ''' <summary>
    ''' The bar manager owns the bars and bar items declared below and places them in the dock
    ''' controls that follow.
    ''' </summary>
    Private brmCentroServicios As DevExpress.XtraBars.BarManager
    Private bsiEstado As DevExpress.XtraBars.BarStaticItem
    Private barCentroServicios As DevExpress.XtraBars.Bar
    Private bbiImportar As DevExpress.XtraBars.BarLargeButtonItem
    Private bbiCancelar As DevExpress.XtraBars.BarLargeButtonItem
    ''' <summary>
    ''' A DevExpress bar manager docks its bars through BarDockControl areas along the form's edges,
    ''' and these four fields are those areas.
    ''' </summary>
    Private dckTpg1 As DevExpress.XtraBars.BarDockControl
    Private dckTpg2 As DevExpress.XtraBars.BarDockControl
    Private dckTpg3 As DevExpress.XtraBars.BarDockControl
    Private dckTpg4 As DevExpress.XtraBars.BarDockControl
    Private bbiCambios As DevExpress.XtraBars.BarStaticItem
    Private bbiCadenaConexion As DevExpress.XtraBars.BarLargeButtonItem
    ''' <summary>
    ''' A BarEditItem lets a bar host an editor, while RepositoryItem fields such as the spin edit
    ''' and combo box below only describe editor settings and are not controls on their own.
    ''' </summary>
    Private bbi As DevExpress.XtraBars.BarEditItem
    Private bei As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Private bei_ As DevExpress.XtraBars.BarEditItem
    Private cbDiasEmpresa As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private bbiConectar As DevExpress.XtraBars.BarButtonItem
    Private deUno As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' The tab control holds pages, and the grid control with its GridView shows rows in the
    ''' columns declared after it.
    ''' </summary>
    Private xtcCentroServicios As DevExpress.XtraTab.XtraTabControl
    Private xtpCFDs As DevExpress.XtraTab.XtraTabPage
    Private grdCentroServicios As DevExpress.XtraGrid.GridControl
    Private grvCentroServicios As DevExpress.XtraGrid.Views.Grid.GridView
    Private clmnxSerie As DevExpress.XtraGrid.Columns.GridColumn
    Private colFolio As DevExpress.XtraGrid.Columns.GridColumn
    Private colRazonSocialU As DevExpress.XtraGrid.Columns.GridColumn
    Private clmnxTotal As DevExpress.XtraGrid.Columns.GridColumn
    Private clmnxFechaDocumento As DevExpress.XtraGrid.Columns.GridColumn
    Private clmnxNotas As DevExpress.XtraGrid.Columns.GridColumn
    Private clmnxEstado As DevExpress.XtraGrid.Columns.GridColumn
    Private bbiAltasCapacitacion As DevExpress.XtraBars.BarLargeButtonItem
    Private bbiCitasOrden As DevExpress.XtraBars.BarLargeButtonItem
    Private bbiEstadoCartera As DevExpress.XtraBars.BarLargeButtonItem
    Private xgx As DevExpress.XtraGrid.Columns.GridColumn
    Private pnlTop As System.Windows.Forms.Panel
    Private SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private pnlFiltrosCFD As System.Windows.Forms.Panel
    ''' <summary>
    ''' A LayoutControl places its editors through LayoutControlItem objects, and those items are
    ''' grouped under a LayoutControlGroup, so each lci field wraps one of the editors declared
    ''' nearby.
    ''' </summary>
    Private lyCFD As DevExpress.XtraLayout.LayoutControl
    Private dtpFechaFinalCFD As DevExpress.XtraEditors.TextEdit
    Private dtpFechaCorteCFD As DevExpress.XtraEditors.TextEdit
    Private deTres As DevExpress.XtraEditors.TextEdit
    Private teDos As DevExpress.XtraEditors.TextEdit
    Private teUno As DevExpress.XtraEditors.TextEdit
    Private lcgCFDX As DevExpress.XtraLayout.LayoutControlGroup
    Private lciFechaInicioCrdito As DevExpress.XtraLayout.LayoutControlItem
    Private lciFechaDiasCredito As DevExpress.XtraLayout.LayoutControlItem
    Private lciFechaFinCrdito As DevExpress.XtraLayout.LayoutControlItem
    Private lciNumeroOperacion As DevExpress.XtraLayout.LayoutControlItem
    Private lciComentarios As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' These repository items set up in-cell editors (combo box, check box, lookup) that grid
    ''' columns can use, and they are separate from the standalone editors around them.
    ''' </summary>
    Private rcbTiposOperacion As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private rceChkOT As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private rleServiciosAsignados As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private grdcTpoFacturacion As DevExpress.XtraGrid.Columns.GridColumn
    Private reCkCambioServicio As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private deSeis As DevExpress.XtraEditors.TextEdit
    Private deSiete As DevExpress.XtraEditors.TextEdit
    Private lciRfcSaldoCliente As DevExpress.XtraLayout.LayoutControlItem
    Private lciSaldoCliente As DevExpress.XtraLayout.LayoutControlItem
    Private deOcho As DevExpress.XtraEditors.TextEdit
    Private lciDescipcionPedidoCompras As DevExpress.XtraLayout.LayoutControlItem
    Private deNueve As DevExpress.XtraEditors.TextEdit
    Private deDiez As DevExpress.XtraEditors.TextEdit
    Private deOnce As DevExpress.XtraEditors.TextEdit
    Private lciNumeroOrdenCompra As DevExpress.XtraLayout.LayoutControlItem
    Private lciNumeroOrdenVenta As DevExpress.XtraLayout.LayoutControlItem
    Private lciImporteOrdenCompra As DevExpress.XtraLayout.LayoutControlItem
    Private deDoce As DevExpress.XtraEditors.TextEdit
    Private lciFechaPedido As DevExpress.XtraLayout.LayoutControlItem
    Private deTrece As DevExpress.XtraEditors.TextEdit
    Private deCatorce As DevExpress.XtraEditors.TextEdit
    Private deQuince As DevExpress.XtraEditors.TextEdit
    Private lciProveedorPedido As DevExpress.XtraLayout.LayoutControlItem
    Private lciMonedaPedido As DevExpress.XtraLayout.LayoutControlItem
    Private lciTotalPedido As DevExpress.XtraLayout.LayoutControlItem
    Private pnlTopPedidosCompra As System.Windows.Forms.Panel
    Private lyCompra As DevExpress.XtraLayout.LayoutControl
    Private teOrdenCompra As DevExpress.XtraEditors.TextEdit
    Private teDescripcionCompra As DevExpress.XtraEditors.TextEdit
    Private lcgCompras As DevExpress.XtraLayout.LayoutControlGroup
    Private lcgPedidos As DevExpress.XtraLayout.LayoutControlItem
    Private lciDescripcionCompra As DevExpress.XtraLayout.LayoutControlItem
    Private teProveedor As DevExpress.XtraEditors.TextEdit
    Private lciProveedor As DevExpress.XtraLayout.LayoutControlItem
    Private pnlBusqueda As System.Windows.Forms.Panel
    Private teBusqueda As DevExpress.XtraEditors.TextEdit
    Private lblBusqueda As DevExpress.XtraEditors.LabelControl
    Private btnBuscar As DevExpress.XtraEditors.SimpleButton
    Private lciBuscar As DevExpress.XtraLayout.LayoutControlItem
    Private teReferencia As DevExpress.XtraEditors.TextEdit
    Private lciReferencia As DevExpress.XtraLayout.LayoutControlItem
    Private clmNumeroDocumentoUno As DevExpress.XtraGrid.Columns.GridColumn
    Private teDocumento As DevExpress.XtraEditors.TextEdit
    Private lblDocumento As DevExpress.XtraEditors.LabelControl
    Private oTeUno As DevExpress.XtraEditors.TextEdit
    Private oTeDos As DevExpress.XtraEditors.TextEdit
    Private lciFechaInicioPedido As DevExpress.XtraLayout.LayoutControlItem
    Private lciFechaFinPedido As DevExpress.XtraLayout.LayoutControlItem
    Private oDeTres As DevExpress.XtraEditors.DateEdit
    Private oDeCuatro As DevExpress.XtraEditors.DateEdit
    Private lciDescripcionPedido As DevExpress.XtraLayout.LayoutControlItem
    Private lciDocumento As DevExpress.XtraLayout.LayoutControlItem
    Private clmFechaVencimiento As DevExpress.XtraGrid.Columns.GridColumn
    Private btnAceptar As DevExpress.XtraEditors.SimpleButton
    Private lblMensaje As DevExpress.XtraEditors.LabelControl
    Private btnCancelar As DevExpress.XtraEditors.SimpleButton
    Private bbiCerrar As DevExpress.XtraBars.BarLargeButtonItem
    Private te As DevExpress.XtraEditors.TextEdit
    Private lciTEDC As DevExpress.XtraLayout.LayoutControlItem
    Private clmnxDcmntoQvl As DevExpress.XtraGrid.Columns.GridColumn
    Private glueDocumento As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Seven fields share the CachedRpt_Fctrk_CFDsListado type, so each one is its own report
    ''' instance that can be configured and generated apart from the others.
    ''' </summary>
    Private xrcsv1grdCFD As CachedRpt_Fctrk_CFDsListado
    Private coHeaderCFD As CachedRpt_Fctrk_CFDsListado
    Private xlargbbiAgrupaciones As DevExpress.XtraBars.BarLargeButtonItem
    Private xbsiCancelados As DevExpress.XtraBars.BarStaticItem
    Private xGrdFrmCFDs As CachedRpt_Fctrk_CFDsListado
    Private xCFDAccount As CachedRpt_Fctrk_CFDsListado
    Private xCFDAssets As CachedRpt_Fctrk_CFDsListado
    Private xCFDResponsability As CachedRpt_Fctrk_CFDsListado
    Private xteSC As DevExpress.XtraEditors.TextEdit
    Private lciSC As DevExpress.XtraLayout.LayoutControlItem
    Private lciEstadoDocumentos As DevExpress.XtraLayout.LayoutControlItem
    Private xCFDListadoCuenta As CachedRpt_Fctrk_CFDsListado
    ''' <summary>
    ''' XtraImportCFDGrid and CachedRpt_Fctrk_Retencion are distinct report types, unlike the
    ''' CFDsListado fields above them.
    ''' </summary>
    Private xCFDXLS As XtraImportCFDGrid
    Private xLciSustituyeA As DevExpress.XtraLayout.LayoutControlItem
    Private xteSA As DevExpress.XtraEditors.TextEdit
    Private xLciSustituidoPor As DevExpress.XtraLayout.LayoutControlItem
    Private xCFDMaster As CachedRpt_Fctrk_Retencion

    ''' <summary>
    ''' No instance is created here, so this field stays Nothing until some code assigns it, and any
    ''' use before that raises a null reference.
    ''' </summary>
    Private cls_Document As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_Book_Document
    ''' <summary>
    ''' Field initializers like this one run after the base constructor and before
    ''' InitializeComponent, so this instance already exists during control setup and for the form's
    ''' whole lifetime.
    ''' </summary>
    Private clienteBAL As New CLS_ClienteBAL

#Region " documento electronico "
    ''' <summary>
    ''' Both the data table and the two CLS_HamptonOnQInfo fields start as Nothing, unlike the
    ''' CLS_GeneralConfigBAL instance, which is created with the form.
    ''' </summary>
    Private dtCFD As System.Data.DataTable
    Private HstricBillingIndex As LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.CLS_HamptonOnQInfo
    ''' <summary>
    ''' Folio bounds are stored as Double and start at 0, so until they are assigned they describe
    ''' an empty range rather than an unset one.
    ''' </summary>
    Private FinalFolio As Double = 0
    Private InitialFolio As Double = 0
    Private hmtnQInfo As LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.CLS_HamptonOnQInfo
    Private hmtnQAssets As New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_GeneralConfigBAL
    ''' <summary>
    ''' The general-config entity is declared here with no instance and holds Nothing until it is
    ''' assigned.
    ''' </summary>
    Private TenantGeneralConfig As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
#End Region

    ''' <summary>
    ''' A class-level Dim is private to the form, and this running amount starts at 0.
    ''' </summary>
    Dim rebateBonusTotal As Double

    ''' <summary>
    ''' Starting as String.Empty instead of Nothing lets callers read its length or call its methods
    ''' before any assignment without a null reference.
    ''' </summary>
    Private SwOp As String = String.Empty
    ''' <summary>
    ''' Like the other Dim fields, this operation record is private and is Nothing until it is
    ''' assigned.
    ''' </summary>
    Dim bnOperacion As CLS_OperacionInfo
    Private strPedidoCompra As String

    ''' <summary>
    ''' The parameterless constructor runs InitializeComponent once, after the field initializers,
    ''' so every control field is set only from that point on.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so managed resources are released
        ' then and are not touched during finalization. The IsNot Nothing test covers a form whose
        ' components container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on both paths, whether disposing is True or False, so the base
        ' class cleanup always runs after this class's own.
        MyBase.Dispose(disposing)
    End Sub

End Class
