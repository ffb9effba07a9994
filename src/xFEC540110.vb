' Declares the controls and state of a ribbon form built around one grid control with two grid
' views, their columns and check-box editors. It also declares a panel holding a button, a spin
' editor, a combo editor and two labels, plus ribbon pages, groups and buttons, a progress control
' and a splash screen manager. The constructor runs InitializeComponent before anything else, so
' the control fields hold Nothing until that call returns. Most fields use WithEvents, so any
' method in the class that declares Handles on one is attached whenever that field is assigned.
' Plain private fields hold per-form flags and identifiers, and Dispose releases the components
' container.
Imports LORVAVEX.MINETRA.Satelites.Facturak.CFDLibrary
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Columns
Imports LORVAVEX.PROCNASA.Classes
Imports LORVAVEX.MINETRA.Satelites.Facturak

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xFEC540110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls directly, and WithEvents
    ''' means reassigning a field detaches handlers from the old object and attaches them to the new
    ''' one.
    ''' </summary>
    Friend WithEvents xProgressBar1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents xGrid1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents xView1 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The xEID fields share one numbering, but it mixes grid columns with repository check
    ''' editors, and the numbers are not contiguous, so a number says nothing about column position.
    ''' </summary>
    Friend WithEvents xEID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID13 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A RepositoryItemCheckEdit is an in-place editor that columns reference for rendering and
    ''' editing cells, not a column itself. Replacing it affects every column pointing at it.
    ''' </summary>
    Friend WithEvents xEID14 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents xEID15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xPanel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents xBtnActualizar As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' An ImageCollection supplies images by index, so reordering its images changes what every
    ''' index-based consumer shows.
    ''' </summary>
    Friend WithEvents xCols As DevExpress.Utils.ImageCollection
    Friend WithEvents xBtnFiltros As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents xGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents xBtnAbrir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xBtnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xBtnEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xBtnCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xBtnSarSello As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xBtnImportar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents xBtnImprLote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xBtnEmailLote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xNumRecs As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents xLblRecs As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xLblPag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xCmbPag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents xBtnActComplemento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xLook As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents xBtnMigrarEstafeta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xEID17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xBtnMigrarPAC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xEID19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xBtnValDoctos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xEID21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xBtnTraspPatrim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xBtnProcesar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xEID23 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' xEID14, xEID14B and xEID14C are three separate check editor instances, so each can carry its
    ''' own settings and events.
    ''' </summary>
    Friend WithEvents xEID14B As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' Several separate fields share the CachedRpt_Fctrk_CFDsListado type. Keeping them distinct
    ''' lets each instance carry its own Handles handlers and keeps the instances' state apart.
    ''' </summary>
    Private WithEvents _tools As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents xGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents xGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents xBtnGenerarCFD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xEID14C As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private WithEvents _toolsPromociones As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents xEID24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xBtnRevertirCancel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private WithEvents _toolsCancel As CachedRpt_Fctrk_CFDsListado
    Private WithEvents _toolsPagoADevolucion As CachedRpt_Fctrk_CFDsListado
    Private WithEvents _toolsGeneraCopias As CachedRpt_Fctrk_CFDsListado
    Private WithEvents _toolsExtra As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents xEID28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xBtnCSVPromocion As DevExpress.XtraBars.BarButtonItem
    Private WithEvents _toolsCSVPromocion As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents xBtnUnificar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xBtnExportarCVS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xBtnRetencion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xBtnEstRetencion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xBtnHerramientas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents xEID25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID32 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A second GridView on the same grid control. A GridControl can host several views, and the
    ''' xV25 columns and check editors belong to this view, not to xView1.
    ''' </summary>
    Friend WithEvents xView25 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents xV25Col1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xV25Col2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xV25Col3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xV25Col4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xV25Col5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xV25Col6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xV25Col7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xV25Col8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xV25Col9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xV25Check1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents xV25Col10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xV25Col11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xV25Check2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' Two fields of a second cache type, CachedRpt_Fctrk_Retencion, kept separate for the same
    ''' per-instance handler and state reasons as the listing caches above.
    ''' </summary>
    Private WithEvents _toolsRetencion As CachedRpt_Fctrk_Retencion
    Private WithEvents _toolsEstRetencion As CachedRpt_Fctrk_Retencion
    Friend WithEvents xEID26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xEID31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xSplash As DevExpress.XtraSplashScreen.SplashScreenManager

    ''' <summary>
    ''' These three helpers are declared without WithEvents or an initializer, so they start as
    ''' Nothing and raise no events to Handles clauses.
    ''' </summary>
    Private xCheckMarks As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    Private xCls_Permisos As CLS_PERMISOS
    Private xCls_Copy As CLS_Invoices

    ''' <summary>
    ''' The string fields here start as String.Empty, so they are never Nothing. In contrast,
    ''' xNitEmisor and xNomEmisor below have no initializer and hold Nothing until assigned, so
    ''' string calls on them before assignment throw.
    ''' </summary>
    Private xIdTransaction As String = String.Empty
    Private Tipo_Documento As String = String.Empty
    ''' <summary>
    ''' The Boolean flags start False and xIdSegment starts at 0. Field initializers run before the
    ''' constructor body, so these defaults are already set when InitializeComponent executes.
    ''' </summary>
    Private xGetCanceledInvoices As Boolean = False
    Private xGetFiscalData As Boolean = False
    Private xHavePrivDelete As Boolean = False
    Private xNitEmisor As String
    Private xNomEmisor As String
    Private xIdSegment As Int32 = 0
    Private xDoPay As Boolean = False
    Private xEstafetaConfig As String = String.Empty

    ''' <summary>
    ''' InitializeComponent must stay the first call here, because it creates the controls every
    ''' other member touches. Code placed before it would find the control fields still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from finalization, and other managed objects
        ' must not be touched, so the container is disposed only on an explicit Dispose. The null
        ' check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose always runs, in both the explicit and finalizer paths, so the form's
        ' own handle and base resources are released even when there is no components container.
        MyBase.Dispose(disposing)
    End Sub

End Class
