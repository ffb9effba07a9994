' Declares the controls and working state of a DevExpress wizard form, and builds and releases
' them. The wizard has a welcome page, three inner pages and a completion page. Its layout
' controls hold buttons, a combo box, a button edit and three grids. The constructor must build
' the controls before anything touches them. Dispose frees the component container first and then
' runs the base cleanup.
Imports BlobStorage.Servidor
Imports CHK_NETWinForms
Imports CHK_NETWinForms.SAT
Imports MinetraCore.Common.Extensiones
Imports MinetraCore.Common.Extensiones.Componentes
Imports MinetraPresentation
Imports MinetraPresentation.Mensajes
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.Win32
Imports LORVAVEX.MINETRA.BusinessLayer
Imports LORVAVEX.MINETRA.Common
Imports LORVAVEX.MINETRA.Common.CS_Interfaces
Imports LORVAVEX.MINETRA.CrystalReportServices
Imports LORVAVEX.MINETRA.Satelites
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Common
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Entidades
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Entidades.CFD
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Interfaces
Imports LORVAVEX.MINETRA.WinForms.Common
Imports System.Data.SqlClient
Imports System.Security.Cryptography.X509Certificates
Imports System.Web.Services.Protocols

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xFEC610011
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These control fields are declared without WithEvents, so no Handles clause can bind to them;
    ''' any event handler has to be attached with AddHandler.
    ''' </summary>
    Private ImageCollection1 As DevExpress.Utils.ImageCollection
    Private ImageCollection2 As DevExpress.Utils.ImageCollection
    Private DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Private BarManager1 As DevExpress.XtraBars.BarManager
    Private BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Private barDockControlTop As DevExpress.XtraBars.BarDockControl
    Private barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Private barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Private barDockControlRight As DevExpress.XtraBars.BarDockControl
    Private BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Private BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Private BarEditItem1 As DevExpress.XtraBars.BarEditItem
    ''' <summary>
    ''' Repository items hold editor settings, not live editors; a bar edit item or grid column that
    ''' points to one takes its look and behaviour from it.
    ''' </summary>
    Private RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Private BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Private RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Private RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' In DevExpress these page types are hosted by a WizardControl, which shows one page at a time
    ''' and moves between them with its Back and Next buttons.
    ''' </summary>
    Private WizardControl1 As DevExpress.XtraWizard.WizardControl
    Private WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Private WizardPage1 As DevExpress.XtraWizard.WizardPage
    Private CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Private LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Private LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Private SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Private LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A GridControl shows data only through a view; GridView1 and its two columns set how
    ''' GridControl1's rows look.
    ''' </summary>
    Private GridControl1 As DevExpress.XtraGrid.GridControl
    Private GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Private GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A hyperlink editor draws a cell as a clickable link and raises an event when it is clicked,
    ''' instead of letting the cell be typed into.
    ''' </summary>
    Private RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Private LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Private WizardPage2 As DevExpress.XtraWizard.WizardPage
    Private LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Private LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Private ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Private LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Private SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Private LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Private GridControl2 As DevExpress.XtraGrid.GridControl
    Private GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Private GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Private RepositoryItemHyperLinkEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Private LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Private EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Private WizardPage3 As DevExpress.XtraWizard.WizardPage
    Private LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' GridControl3 is the widest grid: GridColumn7 to GridColumn27 give its view up to twenty-one
    ''' columns.
    ''' </summary>
    Private GridControl3 As DevExpress.XtraGrid.GridControl
    Private GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Private LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Private LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Private GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Private ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Private LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Private SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Private LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Private EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Private SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Private LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Private GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' At class level Dim means Private, so these fields are seen only inside the form; each one is
    ''' Nothing until code assigns it, and reading a member of it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim dataTable1 As DataTable
    Dim dataTable2 As DataTable
    ''' <summary>
    ''' Two selection fields of the same type are kept separately, so their state never mixes
    ''' between the grids they serve.
    ''' </summary>
    Dim checkSelection1 As GridCheckMarksSelection
    Dim checkSelection2 As GridCheckMarksSelection
    ''' <summary>
    ''' The counter starts at zero again on every new instance of the form, so nothing carries over
    ''' when the form is opened again.
    ''' </summary>
    Dim contador As Integer = 0
    ''' <summary>
    ''' The field is not created here; it stays Nothing until code assigns it, so it must be set
    ''' before any call on it.
    ''' </summary>
    Dim importCFDBAL As CLS_ImportCFDBAL

    ''' <summary>
    ''' InitializeComponent must be the first call, since every control field is Nothing until it
    ''' runs; code placed before it that uses a control would fail.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call; when False, the call comes from the
        ' finalizer, and managed objects must not be touched. The container can be Nothing if no
        ' component needing it was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not the container existed, and it comes last, so the
        ' form's own handle and child controls are released after the components they may depend
        ' on.
        MyBase.Dispose(disposing)
    End Sub

End Class
