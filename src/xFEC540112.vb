' Declares the fields of a ribbon form derived from eBookGeneralRibbonForm: a grid control, two
' grid views with their column sets, ribbon pages, groups and buttons, a progress control, a
' splash screen manager and a GridCheckMarksSelection helper. Alongside the controls, it keeps
' form state: a permissions object, an invoices catalog, module strings, two flags, a payment
' list, a dataset and item identifiers. The constructor creates the controls through
' InitializeComponent. Dispose releases the components container before the base form runs its own
' cleanup, so components held in that container are freed along with the form.
Imports LORVAVEX.MINETRA.CoreFoundation.CoreEngine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class xFEC540112
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Control que muestra la barra de progreso utilizado en el forms
    ''' </summary>
    Private ProcessXtraProgressControl As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    ''' <summary>
    ''' Only GridControl field in this class; the detail columns that follow belong to the grid view
    ''' declared just after it.
    ''' </summary>
    Private Detail_GridControl As DevExpress.XtraGrid.GridControl
    Private Detail_GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private colInvalid_ProductKey As DevExpress.XtraGrid.Columns.GridColumn
    Private colProductId As DevExpress.XtraGrid.Columns.GridColumn
    Private colMasterId As DevExpress.XtraGrid.Columns.GridColumn
    Private colDetailId As DevExpress.XtraGrid.Columns.GridColumn
    Private colSat_ProductServiceKey As DevExpress.XtraGrid.Columns.GridColumn
    Private colSat_MeasurementUnitKey As DevExpress.XtraGrid.Columns.GridColumn
    Private colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Private colLotNumber As DevExpress.XtraGrid.Columns.GridColumn
    Private colUnitCost As DevExpress.XtraGrid.Columns.GridColumn
    Private colDiscountPercent As DevExpress.XtraGrid.Columns.GridColumn
    Private colDiscountAmount As DevExpress.XtraGrid.Columns.GridColumn
    Private colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Private colTransaccion As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository check-box editor; DevExpress repository items are shared editors that grid
    ''' columns reference for in-place editing, so several columns can use one instance.
    ''' </summary>
    Private RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private colSat_UnitMeasId As DevExpress.XtraGrid.Columns.GridColumn
    Private colSat_MeasurementUnit As DevExpress.XtraGrid.Columns.GridColumn
    Private XtraToolBar_PanelControl As DevExpress.XtraEditors.PanelControl
    Private CloseButton As DevExpress.XtraEditors.SimpleButton
    Private ImgCollection_Cats_All As DevExpress.Utils.ImageCollection
    Private RibbonPage_Files As DevExpress.XtraBars.Ribbon.RibbonPage
    Private RibbonPageGroup_Seek As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private btnExcel As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Private btnPrintPreview As DevExpress.XtraBars.BarButtonItem
    Private RibbonPageGroup_OtherTools As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private BarButtonItem_Cats_Tool_PrintPreviewDialog As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Despite its name, this is a SpinEdit numeric editor, not a grid view.
    ''' </summary>
    Private Detail_GridView1 As DevExpress.XtraEditors.SpinEdit
    Private LabelTitulo As DevExpress.XtraEditors.LabelControl
    Private LabelCantidad As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Despite its name, this is a ComboBoxEdit drop-down editor, not a grid view.
    ''' </summary>
    Private Invoice_GridView As DevExpress.XtraEditors.ComboBoxEdit
    Private BarButtonItem_Refresh As DevExpress.XtraBars.BarButtonItem
    Private DefaultLookAndFeel_Cats_Grid As DevExpress.LookAndFeel.DefaultLookAndFeel
    Private BarButtonItem_Importa As DevExpress.XtraBars.BarButtonItem
    Private ColCatDestinyCustomerKey As DevExpress.XtraGrid.Columns.GridColumn
    Private ColCatDestinyCustomerID As DevExpress.XtraGrid.Columns.GridColumn
    Private ColisOwn As DevExpress.XtraGrid.Columns.GridColumn
    Private colDestinyPostalCode As DevExpress.XtraGrid.Columns.GridColumn
    Private btn_Leer_Archivo As DevExpress.XtraBars.BarButtonItem
    Private colMasterIdTransport As DevExpress.XtraGrid.Columns.GridColumn
    Private colInvalidTransportKey As DevExpress.XtraGrid.Columns.GridColumn
    Private BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Private RibbonPageGroup_AditionalOptions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private chk_SelAll As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private colSat_GoodId As DevExpress.XtraGrid.Columns.GridColumn
    Private colSat_GoodName As DevExpress.XtraGrid.Columns.GridColumn
    Private colSendStatus_sOut As DevExpress.XtraGrid.Columns.GridColumn
    Private btn_Cancelar_CFDI As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Private colUsuarioID_FEC As DevExpress.XtraGrid.Columns.GridColumn
    Private colEmailFEC As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Second GridView, with its own column set declared after it, from colInvalid_Guia onward.
    ''' </summary>
    Private Detail_GridView_Guia As DevExpress.XtraGrid.Views.Grid.GridView
    Private colInvalid_Guia As DevExpress.XtraGrid.Columns.GridColumn
    Private colMasterId_Guia As DevExpress.XtraGrid.Columns.GridColumn
    Private colDetailId_Guia As DevExpress.XtraGrid.Columns.GridColumn
    Private colDestino_Guia As DevExpress.XtraGrid.Columns.GridColumn
    Private colRemitente_Guia As DevExpress.XtraGrid.Columns.GridColumn
    Private colDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Private colTipoDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Private RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Splash screen manager that can show a waiting screen while a long operation runs on the
    ''' form.
    ''' </summary>
    Private SplashScreenManager_CreatePDF As DevExpress.XtraSplashScreen.SplashScreenManager
    Private colDestino_GuiaDetalle As DevExpress.XtraGrid.Columns.GridColumn
    Private colDescripcionDetalle As DevExpress.XtraGrid.Columns.GridColumn
    Private btnExcelDetail As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Private btn_CargaMercancias_PorValores As DevExpress.XtraBars.BarButtonItem
    Private GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Private btn_CargaMercancias_PorConceptos As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Check-mark selection helper, held per form instance.
    ''' </summary>
    Private GridCheckMarksSelection_Invoices As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection

    ''' <summary>
    ''' Objeto que permite accesar a las propiedades de permisos del catalogo (Tabla de Permisos) que se encuentran en la base de datos
    ''' </summary>
    Private Catalog_Permissions_eBook As LORVAVEX.PROCNASA.Classes.CLS_PERMISOS

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until code assigns it; any member access before then
    ''' throws NullReferenceException.
    ''' </summary>
    Private Catalog_Invoices As CLS_Invoices

    ''' <summary>
    ''' Module and submodule names start as String.Empty rather than Nothing, so comparisons or
    ''' concatenation on them work before any value is set.
    ''' </summary>
    Private Modulo As String = String.Empty
    Private SubModulo As String = String.Empty

    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Private Bandera1 As Boolean = False
    Private Bandera2 As Boolean = False

    ''' <summary>
    ''' The list is created together with the form, so it is empty but not Nothing at construction,
    ''' and adding to it needs no earlier setup.
    ''' </summary>
    Private paymentList As New List(Of LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos.CLS_Pago)
    Private bindspmk As Boolean = False
    ''' <summary>
    ''' Dataset reference starts as Nothing until assigned.
    ''' </summary>
    Private mDataset As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.CLS_BookDataset
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Private modoConsulta As Boolean = False
    ''' <summary>
    ''' ITEM_ID and ITEM_Name have no initializer, so they hold Nothing rather than String.Empty,
    ''' unlike Modulo and SubModulo.
    ''' </summary>
    Private ITEM_ID As String
    Private ITEM_Name As String

    ''' <summary>
    ''' InitializeComponent must run first so that every control field above is created before any
    ''' other code touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when the call comes through Dispose() and not from the finalizer;
        ' only then are managed components released. The Nothing check covers a form whose
        ' designer code never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs last in both paths, so the ribbon form's own cleanup always
        ' follows the release of the container.
        MyBase.Dispose(disposing)
    End Sub

End Class
' End Of File
