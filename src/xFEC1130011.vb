' Declares the controls and state of a ribbon form built from a ribbon page, tab pages, layout
' controls and two grid views: one lists operations and the other lists related documents. Each
' grid view has its own check-mark selection helper and filter string. The class also holds data
' tables, lists of operation records, payment entities and branch records for other parts of the
' class to fill and read. The constructor runs InitializeComponent. Dispose releases the
' components container before the base form disposes itself.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xFEC1130011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Ribbon page and group that host the bar buttons declared further down, such as the ones for
    ''' searching and validating operations.
    ''' </summary>
    Private rbpgBasic As DevExpress.XtraBars.Ribbon.RibbonPage
    Private rpgProcesos As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private btnBuscar As DevExpress.XtraEditors.SimpleButton
    Private btnLimpiar As DevExpress.XtraEditors.SimpleButton
    Private xtabPageDatosFiscales As DevExpress.XtraTab.XtraTabPage
    Private xtabPageConceptos As DevExpress.XtraTab.XtraTabPage
    Private xtabPageDatosAdicionales As DevExpress.XtraTab.XtraTabPage
    Private lytcPrincipal As DevExpress.XtraLayout.LayoutControl
    Private btnAddDocRel As DevExpress.XtraEditors.SimpleButton
    Private lytgPrincipal As DevExpress.XtraLayout.LayoutControlGroup
    Private lyticOperaciones As DevExpress.XtraLayout.LayoutControlItem
    Private lyticDocsRel As DevExpress.XtraLayout.LayoutControlItem
    Private lyticSpace1 As DevExpress.XtraLayout.EmptySpaceItem
    Private lblDocsRel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The grid control and view for related documents; the columns from colADIEstatus to
    ''' colMetodoPago are meant for this view.
    ''' </summary>
    Private grdcDocsRel As DevExpress.XtraGrid.GridControl
    Private grdvDocsRel As DevExpress.XtraGrid.Views.Grid.GridView
    Private colADIEstatus As DevExpress.XtraGrid.Columns.GridColumn
    Private colADISerie As DevExpress.XtraGrid.Columns.GridColumn
    Private colADIUnidad As DevExpress.XtraGrid.Columns.GridColumn
    Private colFolio As DevExpress.XtraGrid.Columns.GridColumn
    Private colUsoCFDI As DevExpress.XtraGrid.Columns.GridColumn
    Private colUUID As DevExpress.XtraGrid.Columns.GridColumn
    Private colFecha As DevExpress.XtraGrid.Columns.GridColumn
    Private colMoneda As DevExpress.XtraGrid.Columns.GridColumn
    Private colTotal As DevExpress.XtraGrid.Columns.GridColumn
    Private colMetodoPago As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' View for operations; the colOPE columns are meant for this view.
    ''' </summary>
    Private grdvOperaciones As DevExpress.XtraGrid.Views.Grid.GridView
    Private colOPEEstatus As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPETerminal As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPESerie As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPECancelada As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPEConsecutivo As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPENumero As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPEFecha As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPEHora As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPEIDComanda As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPEImporte As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPEImporteConIVA As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPEIVA As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPEIVARetenida As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPEIEPS As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPEDescuento As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPEPropina As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPETotal As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPECliente As DevExpress.XtraGrid.Columns.GridColumn
    Private colOPEUUID As DevExpress.XtraGrid.Columns.GridColumn
    Private bbiBuscarOperacionesFacturar As DevExpress.XtraBars.BarButtonItem
    Private imgOperaciones As DevExpress.Utils.ImageCollection
    Private lytcReceptor As DevExpress.XtraLayout.LayoutControl
    Private btnUsoCFDI As DevExpress.XtraEditors.SimpleButton
    Private lytgReceptor As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' A repository check editor can be shared by several grid columns instead of each column
    ''' owning its own editor.
    ''' </summary>
    Private rpositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private btnReceptorSelect As DevExpress.XtraEditors.SimpleButton
    Private lyticClienteBusqueda As DevExpress.XtraLayout.LayoutControlItem
    Private lyticRFCRec As DevExpress.XtraLayout.LayoutControlItem
    Private lyticNombreRec As DevExpress.XtraLayout.LayoutControlItem
    Private lyticCorreoElectronicoRec As DevExpress.XtraLayout.LayoutControlItem
    Private EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Private bbiValidarOperaciones As DevExpress.XtraBars.BarButtonItem
    Private bbiConfigurarPagos As DevExpress.XtraBars.BarButtonItem
    Private bbiObtenerPDFComplemento As DevExpress.XtraBars.BarButtonItem
    Private rpgExMasivo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private colOPECFDRetencion As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Splash screen manager used to show a wait screen during long operations.
    ''' </summary>
    Private splashScreenManager As DevExpress.XtraSplashScreen.SplashScreenManager
    Private grpTrabajarCon As DevExpress.XtraEditors.GroupControl
    Private lytcSeleccionRec As DevExpress.XtraLayout.LayoutControl
    Private cmbSeleccionRec As DevExpress.XtraEditors.ButtonEdit
    Private lytgSeleccionarRec As DevExpress.XtraLayout.LayoutControlGroup
    Private lyticSeleccionar As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Separate check-mark helpers keep the ticked rows of the operations view apart from those of
    ''' the related-documents grid.
    ''' </summary>
    Private selectionOperaciones As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    Private selectionDocsRel As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' Both filters start as String.Empty rather than Nothing, so they can be read before any
    ''' filter has been built.
    ''' </summary>
    Private sFiltroOperaciones As String = String.Empty
    Private sFiltroDocsRel As String = String.Empty

    ''' <summary>
    ''' Protected so that forms deriving from this one can set a filter before it is used.
    ''' </summary>
    Protected PredefinedFilter As String = String.Empty
    ''' <summary>
    ''' Both tables are created with the form, so outside callers can read them even before any rows
    ''' are loaded.
    ''' </summary>
    Public DtComplementos As New DataTable
    Public DtDocRelacionados As New DataTable

    ''' <summary>
    ''' Neither field is created here, so both stay Nothing until assigned, unlike
    ''' Auto_OperacionList, which starts as an empty list.
    ''' </summary>
    Public OperacionPago As CLS_OperacionInfo
    Public OperacionList As List(Of CLS_OperacionInfo)

    ''' <summary>
    ''' The business-layer objects and lists are created together with the form, so each form
    ''' instance has its own copies.
    ''' </summary>
    Private RecepcionPagosBAL As New BusinessLayer.Complementos.CLS_RecepcionPagosBAL
    Private CLS_InitialPagList As New List(Of EntityObjects.Complementos.CLS_Pago)
    Private OSucursal As New CLS_SurcursalInfo
    Private OSucursalBAL As New BusinessLayer.CLS_SucursalBAL
    Private SucursalList As New List(Of CLS_SurcursalInfo)
    Public PagoInfoExtra As New List(Of String)
    ''' <summary>
    ''' A class-level Dim is private, the same as the Private fields around it.
    ''' </summary>
    Dim sModuloCobranza As String = String.Empty
    ''' <summary>
    ''' Both counters start at zero; mRowCount gets that value by default, since it has no
    ''' initializer.
    ''' </summary>
    Private mColumnCount As Integer = 0

    ''' <summary>
    ''' The DataSet is named "DS_SUCU", which becomes its DataSetName.
    ''' </summary>
    Dim DsSucursales As New DataSet("DS_SUCU")
    Private mRowCount As Integer

    Public InitialPag As New EntityObjects.Complementos.CLS_Pago
    Public Auto_OperacionList As New List(Of CLS_OperacionInfo)

    Dim Operaciones As New List(Of CLS_OperacionInfo)
    ''' <summary>
    ''' Starts as Nothing on purpose, so code must check it before use; pnSucursales starts at 0 and
    ''' SucursalIDAux starts empty.
    ''' </summary>
    Public PF_SucursalInfo As CLS_SurcursalInfo = Nothing
    Dim pnSucursales As Int32 = 0
    Public SucursalIDAux As String = String.Empty
    ''' <summary>
    ''' This flag starts as True for every new instance unless something later sets it to False.
    ''' </summary>
    Dim modo_debuging As Boolean = True

    ''' <summary>
    ''' The designer-built controls are created in InitializeComponent, so no control field should
    ''' be used before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs if disposing the components throws.
        Try
            ' components is only disposed when disposing is True and the container exists; a
            ' finalizer call skips this step.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
