' Declares the state of a ribbon form class, gives it a constructor that runs InitializeComponent,
' and overrides Dispose to release the components container before handing off to the base form.
' The fields hold progress, grid, selection, invoice, payment and dataset objects shared by the
' class's other members.
Imports MinetraCore
Imports LORVAVEX.MINETRA.CoreFoundation.eBooksCore
Imports DevExpress.XtraPrinting
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.Common
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.UIComponents.BookViews
Imports LORVAVEX.MINETRA.WinForms.XtraProgressControl
Imports DevExpress.XtraSplashScreen
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.WinForms.Common
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports LORVAVEX.PROCNASA.Properties
Imports DevExpress.XtraEditors.Repository
Imports LORVAVEX.MINETRA.Satelites.Facturak.ProcessReports
Imports DevExpress.XtraPivotGrid.Data
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Com4.v4
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Imports DevExpress.XtraGrid.Views.Base
Imports LORVAVEX.MINETRA.CoreFoundation.EntityBase
Imports LORVAVEX.MINETRA.CoreFoundation
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.XtraEditors.Mask
Imports PNCommon.SubventionModule

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class xFEC540111
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Declaraciones..."

    Private components As System.ComponentModel.IContainer
    Private XtraProgressControl1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Private GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn42 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn43 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn44 As DevExpress.XtraGrid.Columns.GridColumn
    Private checkMarksSelection As GridCheckMarksSelection
    Private permisos As LORVAVEX.PROCNASA.Classes.CLS_PERMISOS
    Private invoices As CLS_Invoices
    ''' <summary>
    ''' The two strings start empty and the four flags start False, so any read before assignment
    ''' sees these defaults rather than Nothing.
    ''' </summary>
    Private cadena1 As String = String.Empty
    Private cadena2 As String = String.Empty
    Private bandera1 As Boolean = False
    Private bandera2 As Boolean = False
    ''' <summary>
    ''' Dim at class level makes this field private; the list is created with the instance, so it is
    ''' not Nothing after construction unless reassigned.
    ''' </summary>
    Dim pagos As List(Of CLS_Pago) = New List(Of CLS_Pago)
    Private bandera3 As Boolean = False
    Private bookDataset As CLS_BookDataset
    Private bandera4 As Boolean = False
    ''' <summary>
    ''' Unlike the strings above, these two have no initializer and stay Nothing until assigned.
    ''' </summary>
    Private passNonSign As String
    Private passSign As String

#End Region

    ''' <summary>
    ''' InitializeComponent runs first so the form's controls exist before any later code touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, not during finalization, and
        ' only if it was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released even when no
        ' container exists.
        MyBase.Dispose(disposing)
    End Sub

End Class
