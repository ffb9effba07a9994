<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xFEC540011
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Private XtraProgressControl1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Private GridControl1 As DevExpress.XtraGrid.GridControl
    Private GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Private PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private ImageCollection1 As DevExpress.Utils.ImageCollection
    Private BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Private SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Private LabelControl1 As DevExpress.XtraEditors.LabelControl
    Private LabelControl2 As DevExpress.XtraEditors.LabelControl
    Private ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Private BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Private DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Private BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Private GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Private BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Private GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Private RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Private RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Private BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Private GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Private BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem20 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem21 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem23 As DevExpress.XtraBars.BarButtonItem
    Private GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Private GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Private RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Private RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn42 As DevExpress.XtraGrid.Columns.GridColumn
    Private BarButtonItem24 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem25 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonItem26 As DevExpress.XtraBars.BarButtonItem
End Class
