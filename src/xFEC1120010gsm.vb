' Holds the designer half of a partial ribbon form derived from eBookGeneralRibbonForm: fields for
' a ribbon button, page and group, a layout control with its group and many layout items, button
' and text editors, grid columns with spin, look-up, button and check repository editors, an image
' collection and two splash screen managers. The constructor creates a Facturak general
' configuration object, its business-layer counterpart and a new CLS_Pago for Pago, and only then
' calls InitializeComponent. Dispose releases the crf component container and then always passes
' control to the base form's Dispose.
Imports LORVAVEX.MINETRA.Foundation.BaseForm
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.WinForms
Imports CFDLib
Imports CFDLib.Type.Entities
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.PublicClasses
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Sinf
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos
Imports DevExpress.XtraEditors.Mask
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.KushkiCFDI
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen
Imports LORVAVEX.MINETRA.ConfigurationFramework
Imports LORVAVEX.MINETRA.Satelites.Facturak.Network

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class xFEC1120010gsm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private crf As System.ComponentModel.IContainer

    ''' <summary>
    ''' None of these fields is declared WithEvents, so a Handles clause cannot name them; any event
    ''' hookup to these controls has to be made with AddHandler.
    ''' </summary>
    Private crg As DevExpress.XtraBars.BarButtonItem
    Private crh As DevExpress.XtraBars.Ribbon.RibbonPage
    Private cri As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' In DevExpress layout, each LayoutControlItem wraps one hosted control, and the items are
    ''' arranged inside a LayoutControlGroup of this LayoutControl.
    ''' </summary>
    Private crj As DevExpress.XtraLayout.LayoutControl
    Private crk As DevExpress.XtraLayout.LayoutControlGroup
    Private crl As DevExpress.XtraLayout.LayoutControlItem
    Private crm As DevExpress.Utils.ImageCollection
    Private crn As DevExpress.XtraLayout.LayoutControlItem
    Private cro As DevExpress.XtraLayout.LayoutControlItem
    Private crp As DevExpress.XtraLayout.LayoutControlItem
    Private crq As DevExpress.XtraLayout.LayoutControlItem
    Private crr As DevExpress.XtraLayout.LayoutControlItem
    Private crs As DevExpress.XtraLayout.LayoutControlItem
    Private crt As DevExpress.XtraLayout.LayoutControlItem
    Private cru As DevExpress.XtraLayout.LayoutControlItem
    Private crv As DevExpress.XtraLayout.LayoutControlItem
    Private crw As DevExpress.XtraLayout.LayoutControlItem
    Private crx As DevExpress.XtraLayout.LayoutControlItem
    Private cry As DevExpress.XtraLayout.LayoutControlItem
    Private crz As DevExpress.XtraLayout.LayoutControlItem
    Private csa As DevExpress.XtraLayout.LayoutControlItem
    Private csb As DevExpress.XtraLayout.LayoutControlItem
    Private csc As DevExpress.XtraLayout.LayoutControlItem
    Private csd As DevExpress.XtraLayout.LayoutControlItem
    Private cse As DevExpress.XtraLayout.LayoutControlItem
    Private csf As DevExpress.XtraLayout.LayoutControlItem
    Private csg As DevExpress.XtraLayout.LayoutControlItem
    Private csh As DevExpress.XtraLayout.LayoutControlItem
    Private csi As DevExpress.XtraLayout.LayoutControlItem
    Private csj As DevExpress.XtraLayout.LayoutControlItem
    Private csk As DevExpress.XtraLayout.LayoutControlItem
    Private csl As DevExpress.XtraLayout.LayoutControlItem
    Private csm As DevExpress.XtraLayout.LayoutControlItem
    Private csn As DevExpress.XtraLayout.LayoutControlItem
    Private cso As DevExpress.XtraLayout.LayoutControlItem
    Private csp As DevExpress.XtraLayout.LayoutControlItem
    Private csq As DevExpress.XtraLayout.LayoutControlItem
    Private csr As DevExpress.XtraLayout.LayoutControlItem
    Private css As DevExpress.XtraLayout.LayoutControlItem
    Private cst As DevExpress.XtraLayout.LayoutControlItem
    Private csu As DevExpress.XtraLayout.LayoutControlItem
    Private csv As DevExpress.XtraLayout.LayoutControlItem
    Private csw As DevExpress.XtraLayout.LayoutControlItem
    Private csx As DevExpress.XtraLayout.LayoutControlItem
    Private csy As DevExpress.XtraLayout.LayoutControlItem
    Private csz As DevExpress.XtraLayout.LayoutControlItem
    Private cta As DevExpress.XtraLayout.LayoutControlItem
    Private ctb As DevExpress.XtraLayout.LayoutControlItem
    Private ctc As DevExpress.XtraLayout.LayoutControlItem
    Private ctd As DevExpress.XtraLayout.LayoutControlItem
    Private cte As DevExpress.XtraLayout.LayoutControlItem
    Private ctf As DevExpress.XtraLayout.LayoutControlItem
    Private ctg As DevExpress.XtraLayout.LayoutControlItem
    Private cth As DevExpress.XtraLayout.LayoutControlItem
    Private cti As DevExpress.XtraLayout.LayoutControlItem
    Private ctj As DevExpress.XtraLayout.LayoutControlItem
    Private ctk As DevExpress.XtraLayout.LayoutControlItem
    Private ctl As DevExpress.XtraLayout.LayoutControlItem
    Private ctm As DevExpress.XtraLayout.LayoutControlItem
    Private ctn As DevExpress.XtraLayout.LayoutControlItem
    Private cto As DevExpress.XtraLayout.LayoutControlItem
    Private ctp As DevExpress.XtraLayout.LayoutControlItem
    Private ctq As DevExpress.XtraLayout.LayoutControlItem
    Private ctr As DevExpress.XtraLayout.LayoutControlItem
    Private cts As DevExpress.XtraLayout.LayoutControlItem
    Private ctt As DevExpress.XtraLayout.LayoutControlItem
    Private ctu As DevExpress.XtraLayout.LayoutControlItem
    Private ctv As DevExpress.XtraLayout.LayoutControlItem
    Private ctw As DevExpress.XtraLayout.LayoutControlItem
    Private ctx As DevExpress.XtraLayout.LayoutControlItem
    Private cty As DevExpress.XtraLayout.LayoutControlItem
    Private ctz As DevExpress.XtraLayout.LayoutControlItem
    Private cua As DevExpress.XtraLayout.LayoutControlItem
    Private cub As DevExpress.XtraLayout.LayoutControlItem
    Private cuc As DevExpress.XtraLayout.LayoutControlItem
    Private czw As DevExpress.XtraLayout.LayoutControlItem
    Private czx As DevExpress.XtraEditors.ButtonEdit
    Private czy As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' These repository items are editor templates that grid cells share, not standalone controls;
    ''' a grid column uses one through its ColumnEdit setting.
    ''' </summary>
    Private czz As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Private daa As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Private dab As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Private dac As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private dad As DevExpress.XtraGrid.Columns.GridColumn
    Private dae As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private daf As DevExpress.XtraEditors.ButtonEdit
    Private dag As DevExpress.XtraLayout.LayoutControlItem
    Private dah As DevExpress.XtraEditors.ButtonEdit
    Private dai As DevExpress.XtraLayout.LayoutControlItem
    Private daj As DevExpress.XtraEditors.TextEdit
    Private dak As DevExpress.XtraLayout.LayoutControlItem
    Private dal As DevExpress.XtraGrid.Columns.GridColumn
    Private dam As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Private dan As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' This SplashScreenManager shows splash or wait forms over the form while longer work runs.
    ''' </summary>
    Private dao As DevExpress.XtraSplashScreen.SplashScreenManager
    Private dap As DevExpress.XtraGrid.Columns.GridColumn
    Private daq As DevExpress.XtraGrid.Columns.GridColumn

    Private dar As System.Data.DataTable
    ''' <summary>
    ''' Starts as String.Empty rather than Nothing, so string calls made on it before any assignment
    ''' do not throw a null reference.
    ''' </summary>
    Private das As String = String.Empty
    Private dat As CLS_RecepcionPagos
    ''' <summary>
    ''' Starts as Nothing, unlike das, so code that reads it must check for Nothing first.
    ''' </summary>
    Private dau As String = Nothing
    ''' <summary>
    ''' Comes from the Sinf entity namespace, a different type from gGeneralConfig, which comes from
    ''' the Facturak namespace, so the two cannot be swapped for each other.
    ''' </summary>
    Private dav As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Sinf.CLS_GeneralConfigInfo

    ''' <summary>
    ''' The order matters: the three objects are created before InitializeComponent, so any code
    ''' reached during component setup already finds them set rather than Nothing.
    ''' </summary>
    Public Sub New()
        gGeneralConfig = New LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
        GeneraConfigBAL = New LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL
        ' Pago gets a fresh, empty CLS_Pago for each new form, so two instances of the form never
        ' start out sharing the same one.
        Me.Pago = New LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos.CLS_Pago
        Me.InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures the base Dispose still runs even if disposing the container throws.
        Try
            ' disposing is False when called from a finalizer, and then managed components must
            ' not be touched; crf stays Nothing if no component was ever added to it, so both
            ' checks guard the call.
            If disposing AndAlso crf IsNot Nothing Then
                crf.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' These are public fields rather than properties, so outside code can replace them after
    ''' construction; the constructor sets both before InitializeComponent.
    ''' </summary>
    Public gGeneralConfig As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
    Public GeneraConfigBAL As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL
    ''' <summary>
    ''' Nothing initializes this list here, so it stays Nothing until a caller assigns it, and
    ''' callers must check for that before adding to or reading it.
    ''' </summary>
    Public OperacionListPropina As List(Of CLS_OperacionInfo)
    ''' <summary>
    ''' At class level Dim makes this field Private; it is never initialized here, so it starts as
    ''' Nothing, separate from the object the constructor gives Pago.
    ''' </summary>
    Dim daw As LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos.CLS_Pago
    Dim dax As List(Of LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.CLS_CFDIMonedaInfo)
    ''' <summary>
    ''' A second SplashScreenManager besides dao; declared with Dim, so it is Private, and it is
    ''' Nothing until assigned.
    ''' </summary>
    Dim day As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
