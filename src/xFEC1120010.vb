' Holds the fields of a DevExpress ribbon form: ribbon pages, groups and buttons, a layout control
' whose items each host one editor, a grid with its columns and in-cell repository editors, and
' the state objects the form's logic works with. None of the control fields has an initializer, so
' every one of them is Nothing until the constructor's call to InitializeComponent assigns it; no
' member may touch a control before that call returns. The state fields start in three ways: some
' are created at declaration, some start as empty strings, and the rest stay Nothing until
' assigned later. Dispose releases the shared components container and then always passes control
' to the base form.
Imports System.ComponentModel
Imports DevExpress.Images
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports LORVAVEX.MINETRA.Complemento
Imports LORVAVEX.MINETRA.Common.Constantes
Imports LORVAVEX.MINETRA.Common.Entidades
Imports LORVAVEX.MINETRA.Common.Estructuras
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Common.Enumeraciones
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Common.Utils
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Estructuras
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.Common.Enumeraciones.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf
Imports DevExpress.Data
Imports DevExpress.XtraReports.UI
Imports LORVAVEX.MINETRA.Common.Utils
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasReports
Imports System.IO.Compression
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasEngine
Imports LORVAVEX.MINETRA.Catalogos.Estructuras
Imports System.Media
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.Catalogos.Entidades
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.Addendas.EntityObjects.Facturak

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xFEC1120010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Requerido por el Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A BarButtonItem is a command on the inherited ribbon; its ItemClick handler runs the action,
    ''' so clicking does nothing until a handler is attached.
    ''' </summary>
    Private bbiGuardar As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A RibbonPage only shows the groups added to it, and a group only shows the items linked to
    ''' it, so a new button needs both links before it appears.
    ''' </summary>
    Private rpgHome As DevExpress.XtraBars.Ribbon.RibbonPage
    Private rpgbHome As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' Every LayoutControlItem field below places one editor inside this layout control, sizes it
    ''' and draws its caption. Removing an editor without removing its item leaves an empty
    ''' captioned slot.
    ''' </summary>
    Private lcDatosPago As DevExpress.XtraLayout.LayoutControl
    Private lcgDatosPrincipales As DevExpress.XtraLayout.LayoutControlGroup
    Private lciFEC As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Shared image list that ribbon and editor buttons can take glyphs from by index. Reordering
    ''' its images changes which picture every index-based reference shows.
    ''' </summary>
    Private ImageColletion1 As DevExpress.Utils.ImageCollection
    Private lciVigencia As DevExpress.XtraLayout.LayoutControlItem
    Private lciTipoComprobante As DevExpress.XtraLayout.LayoutControlItem
    Private lciVigenciaFinal As DevExpress.XtraLayout.LayoutControlItem
    Private lciClassCliente As DevExpress.XtraLayout.LayoutControlItem
    Private lciNumPagos As DevExpress.XtraLayout.LayoutControlItem
    Private lciLugarDeExpedicion As DevExpress.XtraLayout.LayoutControlItem
    Private lciFecha As DevExpress.XtraLayout.LayoutControlItem
    Private licSucursal As DevExpress.XtraLayout.LayoutControlItem
    Private lciTipoOperacion As DevExpress.XtraLayout.LayoutControlItem
    Private lciTipoPago As DevExpress.XtraLayout.LayoutControlItem
    Private lciMoneda As DevExpress.XtraLayout.LayoutControlItem
    Private lciTipoCambio As DevExpress.XtraLayout.LayoutControlItem
    Private lciFechaHora As DevExpress.XtraLayout.LayoutControlItem
    Private lciCveCFDIOrigen As DevExpress.XtraLayout.LayoutControlItem
    Private lciCveCFDIDestino As DevExpress.XtraLayout.LayoutControlItem
    Private lciRazonSocial As DevExpress.XtraLayout.LayoutControlItem
    Private lciRFC As DevExpress.XtraLayout.LayoutControlItem
    Private lciSaldoBase As DevExpress.XtraLayout.LayoutControlItem
    Private lciSaldoInsoluto As DevExpress.XtraLayout.LayoutControlItem
    Private lciFolio As DevExpress.XtraLayout.LayoutControlItem
    Private lciSerieComprobante As DevExpress.XtraLayout.LayoutControlItem
    Private lciAprobacion As DevExpress.XtraLayout.LayoutControlItem
    Private lciAno As DevExpress.XtraLayout.LayoutControlItem
    Private lciPagoCondiciones As DevExpress.XtraLayout.LayoutControlItem
    Private lciVencimiento As DevExpress.XtraLayout.LayoutControlItem
    Private lciNumParcialidad As DevExpress.XtraLayout.LayoutControlItem
    Private lciMontoUltimoPago As DevExpress.XtraLayout.LayoutControlItem
    Private lciObservaciones As DevExpress.XtraLayout.LayoutControlItem
    Private lciFormaPagoP As DevExpress.XtraLayout.LayoutControlItem
    Private lciFechaPago As DevExpress.XtraLayout.LayoutControlItem
    Private lciTotales As DevExpress.XtraLayout.LayoutControlItem
    Private lciMontoTotalPagos As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This numbered run of layout items, together with LayoutControlItem135 to
    ''' LayoutControlItem140, carries no descriptive names. Which editor each one hosts is fixed by
    ''' its Control property when the layout is built, so check that property before moving or
    ''' deleting any of them.
    ''' </summary>
    Private LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem60 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem61 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem62 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem63 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem64 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem65 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem66 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem67 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem68 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem69 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem70 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem71 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem72 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem73 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem74 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem75 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem76 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem77 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem78 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem79 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem80 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem81 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem82 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem83 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem84 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem85 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem86 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem87 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem88 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem89 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem90 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem91 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem92 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem93 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem94 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem95 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem96 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem97 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem98 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem99 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem100 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem101 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem102 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem103 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem104 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem105 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem106 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem107 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem108 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem109 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem110 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem111 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem112 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem113 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem114 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem115 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem116 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem117 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem118 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem119 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem120 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem121 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem122 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem123 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem124 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem125 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem126 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem127 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem128 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem129 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem130 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem131 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem132 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem133 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem134 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' DateEdit exposes its value through EditValue and DateTime. While EditValue is Nothing,
    ''' DateTime returns DateTime.MinValue, so code reading it must treat that value as "no date".
    ''' </summary>
    Private dteFechaHora As DevExpress.XtraEditors.DateEdit
    Private txtPagoSerie As DevExpress.XtraEditors.TextEdit
    Private txtPagoAprobacion As DevExpress.XtraEditors.TextEdit
    Private txtPagoAno As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Three more layout items with generic names; like the numbered run above, find the control
    ''' each one hosts before changing it.
    ''' </summary>
    Private LayoutControlItem135 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem136 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem137 As DevExpress.XtraLayout.LayoutControlItem
    Private txtRelacionadoSer As DevExpress.XtraEditors.TextEdit
    Private lciRelacionadoSer As DevExpress.XtraLayout.LayoutControlItem
    Private txtReferenciaPago As DevExpress.XtraEditors.TextEdit
    Private lciReferenciaPago As DevExpress.XtraLayout.LayoutControlItem
    Private txtCtaOrdenantePago As DevExpress.XtraEditors.TextEdit
    Private lciCtaOrdenantePago As DevExpress.XtraLayout.LayoutControlItem
    Private txtCtaBenefiscariaPago As DevExpress.XtraEditors.TextEdit
    Private lciCtaBenefiscariaPago As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem138 As DevExpress.XtraLayout.LayoutControlItem
    Private txtRfcPago As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' TextEdit1 and TextEdit2 carry no descriptive names, so their role can only be found from the
    ''' layout item that hosts each and from the code that reads their EditValue.
    ''' </summary>
    Private TextEdit1 As DevExpress.XtraEditors.TextEdit
    Private lciRfcPago As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem139 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit2 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem140 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A ComboBoxEdit picks its values from its Properties.Items list. It accepts typed text unless
    ''' its text-editing style is set to disallow that, so a value that is not in the list can reach
    ''' EditValue.
    ''' </summary>
    Private cbeClassTasaOCuota As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' EmptySpaceItem fields hold no control and only pad the layout. Deleting one lets the
    ''' neighbouring items stretch into its space.
    ''' </summary>
    Private EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' The grid control draws its rows through gvwConceptos, its main view. Rows come from whatever
    ''' object is assigned to DataSource, and cell edits write back to that source.
    ''' </summary>
    Private gctConceptos As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Cell values and focused rows should be read through this view's methods. Reading the data
    ''' source directly can miss an edit that is still open in a cell until the editor is closed or
    ''' posted.
    ''' </summary>
    Private gvwConceptos As DevExpress.XtraGrid.Views.Grid.GridView
    Private lciLlistadoPagos As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Each GridColumn maps one field of the grid's data source by FieldName. If the FieldName
    ''' matches no property or DataTable column, the column shows blanks and cannot be edited.
    ''' </summary>
    Private gcClaveServicio As DevExpress.XtraGrid.Columns.GridColumn
    Private gcClaveUnidad As DevExpress.XtraGrid.Columns.GridColumn
    Private gcCantidad As DevExpress.XtraGrid.Columns.GridColumn
    Private gcUnidad As DevExpress.XtraGrid.Columns.GridColumn
    Private gcDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Private gcValorUnitario As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A second set of columns; the T in these names is kept as declared.
    ''' </summary>
    Private gcTInforamcionAduanera As DevExpress.XtraGrid.Columns.GridColumn
    Private gcTClaveProdServ As DevExpress.XtraGrid.Columns.GridColumn
    Private gcTNoIdentificacion As DevExpress.XtraGrid.Columns.GridColumn
    Private gcTUnidad As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are editor templates that the grid assigns to columns through ColumnEdit.
    ''' One template can serve several columns, so changing its mask or format changes every column
    ''' that uses it.
    ''' </summary>
    Private rieDescripcion As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private rieTDescripcion As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private rieTValorUnitario As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private rieTImporte As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private rieTTrasladoTasaOCuota As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private rieTTrasladoImporte As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private txtRelacionUUID As DevExpress.XtraEditors.TextEdit
    Private lciRelacionUUID As DevExpress.XtraLayout.LayoutControlItem
    Private EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' SpinEdit returns its value as a Decimal through Value, and its MinValue and MaxValue limit
    ''' what the user can enter. When both limits are 0 the range is not enforced.
    ''' </summary>
    Private seImporteTotalPag As DevExpress.XtraEditors.SpinEdit
    Private lciTotalPagado As DevExpress.XtraLayout.LayoutControlItem
    Private txtRelacionMetPago As DevExpress.XtraEditors.TextEdit
    Private lciRelacionMetPago As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' ButtonEdit pairs a text box with one or more buttons; a click raises ButtonClick with the
    ''' pressed button, and the text alone is not checked against any list. The same editor type is
    ''' used for cbeFormaPagoP, txtNameRFC, CrearFactura and cbeMoneda.
    ''' </summary>
    Private txtMonedaPag As DevExpress.XtraEditors.ButtonEdit
    Private lciMonedaPag As DevExpress.XtraLayout.LayoutControlItem
    Private cbeFormaPagoP As DevExpress.XtraEditors.ButtonEdit
    Private lciSeleccionarP As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Spin repository editors store their cell values as Decimal, so the source fields behind
    ''' these columns have to accept Decimal.
    ''' </summary>
    Private rieSParcialidad As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Private rieSSaldoAnterior As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Private rieSImportePagado As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    ''' <summary>
    ''' rleMonedaP and riceMonedaP are two separate lookup templates of the same type. A lookup cell
    ''' stores the ValueMember of the chosen row and shows its DisplayMember, so the column's field
    ''' must hold values of the ValueMember type.
    ''' </summary>
    Private rleMonedaP As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Private riceMonedaP As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private txtNameRFC As DevExpress.XtraEditors.ButtonEdit
    Private lciNameRFC As DevExpress.XtraLayout.LayoutControlItem
    Private CrearFactura As DevExpress.XtraEditors.ButtonEdit
    Private lciCrearFactura As DevExpress.XtraLayout.LayoutControlItem
    Private txtImpuestosP As DevExpress.XtraEditors.TextEdit
    Private lciImpuestosP As DevExpress.XtraLayout.LayoutControlItem
    Private GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Private rieTTAsaCuota As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    ''' <summary>
    ''' A check editor in a grid column writes a Boolean to the bound field, which is how rows are
    ''' flagged in the grid. The bound field must accept True and False.
    ''' </summary>
    Private rieSeleccionar As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' Designer-owned splash manager. cFrmSplash further down is a second field of the same type,
    ''' so both have to be checked to know which screen is open.
    ''' </summary>
    Private splScreenManager As DevExpress.XtraSplashScreen.SplashScreenManager
    ''' <summary>
    ''' Second ribbon command; like bbiGuardar it runs only through its ItemClick handler.
    ''' </summary>
    Private bbiVerPDF As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' rpgbDocumento and rpgbAcciones are further ribbon groups, each shown only once it is added
    ''' to a page.
    ''' </summary>
    Private rpgbDocumento As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private txtTipoSerie As DevExpress.XtraEditors.TextEdit
    Private txtFolio As DevExpress.XtraEditors.TextEdit
    Private lciTipoSerie As DevExpress.XtraLayout.LayoutControlItem
    Private lciFolio1 As DevExpress.XtraLayout.LayoutControlItem
    Private EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Private rpgbAcciones As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' Currency picker; the same ButtonEdit behaviour applies, so any check that the text is a
    ''' valid code has to happen in code.
    ''' </summary>
    Private cbeMoneda As DevExpress.XtraEditors.ButtonEdit
    Private lciClaveMoneda As DevExpress.XtraLayout.LayoutControlItem
    Private EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem

#Region "Declaracion de variables Objetos Razo Social"

    ''' <summary>
    ''' Working table with no initializer; it stays Nothing until code creates or assigns it, and
    ''' any use before that throws NullReferenceException.
    ''' </summary>
    Private gdtblTemporal As DataTable
    ''' <summary>
    ''' Starts as an empty string, so code that appends to it or compares it never meets Nothing
    ''' unless Nothing is assigned.
    ''' </summary>
    Private strConceptosXML As String = String.Empty
    ''' <summary>
    ''' Receives the CLS_RecepcionPagos instance; it has no initializer, so it is Nothing until
    ''' assigned.
    ''' </summary>
    Private cRecepcionPagos As CLS_RecepcionPagos
    ''' <summary>
    ''' Unlike strConceptosXML this one starts as Nothing. Comparing it with "" in Visual Basic
    ''' still treats Nothing as equal to an empty string, but calling a String method on it throws.
    ''' </summary>
    Private strTemporal As String = Nothing
    ''' <summary>
    ''' Protected, so forms that inherit this one can set it. It starts empty.
    ''' </summary>
    Protected PredefinedFilter As String = String.Empty
    ''' <summary>
    ''' This CLS_GeneralConfigInfo comes from the Sinf namespace. gGeneralConfig below is a
    ''' different type with the same class name from the Facturak namespace, so the two cannot be
    ''' assigned to each other.
    ''' </summary>
    Private cGeneralConfigSinf As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf.CLS_GeneralConfigInfo

#End Region

#Region "Propiedades del Formulario"
    ''' <summary>
    ''' Created at declaration, so it is never Nothing while the form is alive unless outside code
    ''' replaces it; it is Public, so outside code can.
    ''' </summary>
    Public gGeneralConfig As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo = New LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo()
    ''' <summary>
    ''' The configuration business object is also created at declaration and is public, so a caller
    ''' can swap it before the form uses it.
    ''' </summary>
    Public GeneraConfigBAL As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL()
    ''' <summary>
    ''' Public list of CLS_OperacionInfo with no initializer; it stays Nothing until a caller or the
    ''' form assigns it, so code must check for Nothing before looping over it.
    ''' </summary>
    Public OperacionListPropina As List(Of CLS_OperacionInfo)

    ''' <summary>
    ''' Branch business object, built when the form is constructed, before InitializeComponent runs
    ''' in the constructor.
    ''' </summary>
    Private cBALSucursal As LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SucursalBAL = New LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_SucursalBAL()
    ''' <summary>
    ''' Single branch record; it has no initializer, so it is Nothing until a branch is chosen or
    ''' loaded.
    ''' </summary>
    Private cInfoSucursal As CLS_SurcursalInfo
    ''' <summary>
    ''' Starts as an empty list, so a loop over it runs zero times instead of throwing before any
    ''' branches are loaded.
    ''' </summary>
    Private gListSucursal As List(Of CLS_SurcursalInfo) = New List(Of CLS_SurcursalInfo)

    ''' <summary>
    ''' Public empty strings that callers can fill in before the form is shown. Empty is their "not
    ''' set" value, not Nothing.
    ''' </summary>
    Public TipoRelacion As String = String.Empty
    Public UUIDRelacionado As String = String.Empty

    ''' <summary>
    ''' Public branch values; the three strings start empty.
    ''' </summary>
    Public SucursalIDAux As String = String.Empty
    Public CodigoPostalSucursal As String = String.Empty
    Public NombreSucursal As String = String.Empty
    ''' <summary>
    ''' Public branch object; unlike the strings above it starts as Nothing, so readers must test it
    ''' with IsNot Nothing.
    ''' </summary>
    Public S_SucursalInfo As CLS_SurcursalInfo = Nothing

    ''' <summary>
    ''' Private payment field, separate from the public Pago property below. The two can hold
    ''' different CLS_Pago instances, so changing one does not change the other.
    ''' </summary>
    Private cInfoPago As LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos.CLS_Pago

    ''' <summary>
    ''' Currency list with no initializer; it is Nothing until loaded.
    ''' </summary>
    Private gListCFDIMoneda As List(Of LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.CLS_CFDIMonedaInfo)
    ''' <summary>
    ''' Second splash manager, holding no instance until one is assigned, unlike splScreenManager,
    ''' which the designer creates.
    ''' </summary>
    Private cFrmSplash As DevExpress.XtraSplashScreen.SplashScreenManager

    ''' <summary>
    ''' List of strings that starts as Nothing, so items can only be added after a List has been
    ''' created for it.
    ''' </summary>
    Private cListNumeroPedimento As List(Of String)

    ''' <summary>
    ''' Auto-implemented property whose backing field is given a new CLS_Pago when the form is
    ''' constructed, so Pago is not Nothing unless a caller sets it to Nothing.
    ''' </summary>
    Public Property Pago As LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos.CLS_Pago = New LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos.CLS_Pago()

#End Region

    ''' <summary>
    ''' InitializeComponent must stay the first statement. Every control field above is Nothing
    ''' until it runs, so any code placed before it that touches a control throws
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the container throws, so the
        ' base form still releases its handle and the controls it owns.
        Try
            ' The container is disposed only on an explicit Dispose (disposing True). On the
            ' finalizer path (disposing False) other managed objects may already be finalized and
            ' must not be touched. The Nothing check covers a form that never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Always reached, whichever branch ran above, so the base ribbon form's own cleanup
            ' takes place for both values of disposing.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
