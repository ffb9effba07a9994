' Extends a partial ribbon-form class with DevExpress editor, layout, grid and ribbon fields
' declared WithEvents, plus three auto-properties holding a currency-info list, a splash-screen
' manager and a list of strings.
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Complementos
Partial Public Class xFEC1120010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' Each field is declared WithEvents so a Handles clause in any part of this partial class can
    ''' attach to its events, and Friend so other code in the same assembly can reach it; a field
    ''' stays Nothing until something assigns it.
    ''' </summary>
    Friend WithEvents cor As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents cos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cot As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents cou As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Repository items are editor templates that grid columns point to, so one instance can be
    ''' shared by several columns.
    ''' </summary>
    Friend WithEvents cov As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents cow As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents cox As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents coy As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents coz As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cpa As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cpb As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents cpc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cpd As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents cpe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cpf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cpg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cph As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cpi As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents cpj As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' Private, unlike the neighbouring fields, so only code inside this class's partial parts can
    ''' use it.
    ''' </summary>
    Private WithEvents cpk As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents cpl As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cpm As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cpn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cpo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cpp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cpq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cpr As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cps As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cpt As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents cpu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cpv As DevExpress.XtraLayout.EmptySpaceItem

#Region " Properties "

    ''' <summary>
    ''' The auto-property starts as Nothing, so a list must be assigned before any code iterates or
    ''' adds to it.
    ''' </summary>
    Public Property Monedas As List(Of CLS_CFDIMonedaInfo)
    ''' <summary>
    ''' Separate storage from the private cpk field; assigning one leaves the other unchanged.
    ''' </summary>
    Public Property SplashScreenManager3 As DevExpress.XtraSplashScreen.SplashScreenManager
    ''' <summary>
    ''' Like Monedas, this holds Nothing until a list is assigned.
    ''' </summary>
    Public Property ImpSaldoAntList As List(Of String)

#End Region

End Class
