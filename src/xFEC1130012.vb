' Declares a ribbon form, built on eBookGeneralRibbonForm, with its controls and the state it
' keeps. The controls are ribbon buttons, text fields for a client's key, name and RFC, a document
' grid, a payment-receipt button edit, a splash-screen manager and two check-mark selection
' helpers. Alongside them are data tables, payment, operation and branch objects, and
' business-layer instances. The constructor builds the controls through InitializeComponent.
' Dispose releases the component container before handing off to the base form.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.About
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.MINETRA.CFDLib
Imports LORVAVEX.MINETRA.CFDLib.Catalogos
Imports LORVAVEX.MINETRA.Common.Functions
Imports LORVAVEX.MINETRA.WinForms.Common
Imports LORVAVEX.MINETRA.WinForms.Core
Imports LORVAVEX.MINETRA.Logic
Imports LORVAVEX.MINETRA.Presentation
Imports LORVAVEX.MINETRA.EO
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.Complementos

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class xFEC1130012
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls are Private, so only members of this class, including its other partial parts,
    ''' can reach them directly.
    ''' </summary>
    Private bbtnGenerarPago As DevExpress.XtraBars.BarButtonItem
    Private RPG_Archivo As DevExpress.XtraBars.Ribbon.RibbonPage
    Private RPGG_Archivo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private bbtnCerrar As DevExpress.XtraBars.BarButtonItem
    Private ImageCollectionRibbon As DevExpress.Utils.ImageCollection
    Private Layout_General As DevExpress.XtraLayout.LayoutControl
    Private GC_Clientes As DevExpress.XtraEditors.GroupControl
    Private txtRFC As DevExpress.XtraEditors.TextEdit
    Private txtCliente As DevExpress.XtraEditors.TextEdit
    Private txtClaveCliente As DevExpress.XtraEditors.TextEdit
    Private LCITEM_ClaveCliente As DevExpress.XtraLayout.LayoutControlItem
    Private LCITEM_ClienteNombre As DevExpress.XtraLayout.LayoutControlItem
    Private LCITEM_RFC As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Private LCITEM_Items As DevExpress.XtraLayout.LayoutControlItem
    Private GridControl_Documents As DevExpress.XtraGrid.GridControl
    Private GridView_Documentos As DevExpress.XtraGrid.Views.Grid.GridView
    Private GridView_Items As DevExpress.XtraGrid.Views.Grid.GridView
    Private GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Private CheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private LCITEM_Documentos As DevExpress.XtraLayout.LayoutControlItem
    Private SplashManager As DevExpress.XtraSplashScreen.SplashScreenManager
    Private Layout_Grupo As DevExpress.XtraLayout.LayoutControl
    Private ButtonEdit_ReciboPago As DevExpress.XtraEditors.ButtonEdit
    Private LCITEM_ReciboDePago As DevExpress.XtraLayout.LayoutControlItem
    Private LCITEM_btnGrupos As DevExpress.XtraLayout.LayoutControlItem
    Private GridCheckMarksSelection_Sucursales As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    Private GridCheckMarksSelection_Documents As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection

#Region " Variables miembro "

    Private ValorAuxiliar1 As String = String.Empty
    Private ValorAuxiliar2 As String = String.Empty
    Protected PredefinedFilter As String = String.Empty
    ''' <summary>
    ''' These tables are Public and created with the form, so callers can fill or read them without
    ''' assigning a new table. They start with no columns or rows.
    ''' </summary>
    Public DtComplementos As New DataTable
    Public DtDocRelacionados As New DataTable
#End Region

    ''' <summary>
    ''' OperacionPago and OperacionList start as Nothing, unlike Auto_OperacionList, so they must be
    ''' assigned before any member is used.
    ''' </summary>
    Public OperacionPago As CLS_OperacionInfo
    Public OperacionList As List(Of CLS_OperacionInfo)
#Region "Variables miembro"
    Private ReciboPagoBusiness As New CLS_RecepcionPagosBAL
    Private ReciboPago As List(Of CLS_Pago) = New List(Of CLS_Pago)
    Private SucursalInfo As New CLS_SurcursalInfo
    Private SucursalBAL As New CLS_SucursalBAL
    Private SucursalList As New List(Of CLS_SurcursalInfo)
    Public PagoInfoExtra As New List(Of String)
    Private FolioSerie As String = String.Empty

    Private Documentrow As Integer = 0

    ''' <summary>
    ''' The DataSet is created empty under the name "DataSet_DOC", with no tables until some are
    ''' added.
    ''' </summary>
    Private DS_DocumentosADD As DataSet = New DataSet("DataSet_DOC")

    ''' <summary>
    ''' DocumentoRowIndex has no initializer, so as an Integer it starts at 0, like Documentrow.
    ''' </summary>
    Private DocumentoRowIndex As Integer

#End Region

#Region "Variable de inicializacion"
    ''' <summary>
    ''' InitialPag and Auto_OperacionList are Public and already created, so a caller can fill them
    ''' directly rather than replacing them.
    ''' </summary>
    Public InitialPag As CLS_Pago = New CLS_Pago
    Public Auto_OperacionList As List(Of CLS_OperacionInfo) = New List(Of CLS_OperacionInfo)
    Private OperacionListResult As List(Of CLS_OperacionInfo) = New List(Of CLS_OperacionInfo)

    ''' <summary>
    ''' PF_SucursalInfo starts as Nothing, while SucursalInfo is created with the form, so it needs
    ''' a null check before use.
    ''' </summary>
    Public PF_SucursalInfo As CLS_SurcursalInfo = Nothing
    Private TagClick As Integer = 0
#End Region
#Region "Variable Sucursal ID Aux"
    Public SucursalIDAux As String = String.Empty
#End Region

    Private IsInitializationFinished As Boolean = True

    ''' <summary>
    ''' Until InitializeComponent runs, every control field is Nothing, so it must come before any
    ''' use of the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True) and only when
            ' the container was created. Otherwise it stays Nothing and is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
