' Declares, as WithEvents fields of the ribbon form, the controls it works with: a progress
' control, a search grid with its view and columns, a panel with a button, a spin editor, labels
' and a combo box, and ribbon pages, groups and buttons for its commands.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.Satelites.Facturak.Core
Imports LORVAVEX.MINETRA.WinForms

Partial Public Class xFEC540011 : Inherits eBookGeneralRibbonForm

#Region "Pantalla"

  ''' <summary>
  ''' Because these fields are WithEvents, assigning a new instance moves any Handles-bound handlers
  ''' from the old object to the new one, and Friend lets other code in the same assembly reach each
  ''' control directly.
  ''' </summary>
  Friend WithEvents pMensaje As XtraProgressControl
  Friend WithEvents gdBusqueda As GridControl
  ''' <summary>
  ''' A DevExpress GridView displays data only through a GridControl, and each GridColumn field
  ''' below takes effect only once it sits in a view's Columns collection.
  ''' </summary>
  Friend WithEvents gvBusqueda As GridView
  Friend WithEvents colorden_99_9 As GridColumn
  Friend WithEvents colSeries_99_2 As GridColumn
  Friend WithEvents colsFolio_99_12 As GridColumn
  Friend WithEvents colsTipoMovimiento_99_3 As GridColumn
  Friend WithEvents colsAplicacion_99_4 As GridColumn
  Friend WithEvents colsDescripcion_99_60 As GridColumn
  Friend WithEvents colsStatus_99_1 As GridColumn
  Friend WithEvents colsCancelado_99_1 As GridColumn
  Friend WithEvents colFecha_99_10 As GridColumn
  Friend WithEvents colBanderaFacturacion As GridColumn
  Friend WithEvents colbanderaCancelado As GridColumn
  Friend WithEvents colsFileNameComprobante As GridColumn
  Friend WithEvents colBancoDescripcion As GridColumn
  ''' <summary>
  ''' A RepositoryItemCheckEdit is an in-place editor definition that grid columns reference, so one
  ''' instance can serve several columns; reCheck and RepositoryItemCheckEdit1 are further items of
  ''' this type.
  ''' </summary>
  Friend WithEvents clbCondicion As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
  Friend WithEvents colsCondicion_99_1 As GridColumn
  Friend WithEvents colsSerieNumero_99_12 As GridColumn
  Friend WithEvents plControles As DevExpress.XtraEditors.PanelControl
  Friend WithEvents btMensaje As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents imLista As DevExpress.Utils.ImageCollection
  ''' <summary>
  ''' Each BarButtonItem raises ItemClick when pressed, and it appears in the ribbon only through
  ''' links placed in a RibbonPageGroup.
  ''' </summary>
  Friend WithEvents bbiAplicaciones As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
  Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents bbiClientes As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents bbiAgentes As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents bbiProveedores As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents bbiProductosServicios As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents bbiServicios As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents bbiNomina As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents bbiFacturasEmitidas As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents bbiFacturasRecibidas As DevExpress.XtraBars.BarButtonItem
  ''' <summary>
  ''' SpinEdit.Value is a Decimal, so integer uses of this value need a conversion.
  ''' </summary>
  Friend WithEvents seRegistros As DevExpress.XtraEditors.SpinEdit
  Friend WithEvents lblSeleccionados As DevExpress.XtraEditors.LabelControl
  Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
  ''' <summary>
  ''' A ComboBoxEdit keeps its choices in a plain Items list and reports the choice through
  ''' SelectedItem or Text, with no value member or data source binding.
  ''' </summary>
  Friend WithEvents lueFiltro As DevExpress.XtraEditors.ComboBoxEdit
  Friend WithEvents bbiImportacionBancos As DevExpress.XtraBars.BarButtonItem
  ''' <summary>
  ''' DefaultLookAndFeel sets the skin for every control that uses the default look and feel, not
  ''' only those on this form.
  ''' </summary>
  Friend WithEvents dlf As DevExpress.LookAndFeel.DefaultLookAndFeel
  Friend WithEvents bbiDashBoard As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents colsRFC_99_15 As GridColumn
  Friend WithEvents colsNombreComercial_99_60 As GridColumn
  Friend WithEvents bbiImportacionComprobantes As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents colBandera As GridColumn
  Friend WithEvents colBanderaImportacion As GridColumn
  Friend WithEvents bbiConfiguracion As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents colsTipoCambioOperacion_98_2 As GridColumn
  Friend WithEvents colBanderaStatusSistema As GridColumn
  Friend WithEvents bbiTraslados As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents bbiDashBoardNominas As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents colsSubcategoria_10_60 As GridColumn
  Friend WithEvents reCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
  Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents RibbonPageGroup15 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents bbiNominaXAgente As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
#End Region

End Class
