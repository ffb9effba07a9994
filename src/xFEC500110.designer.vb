Imports System.ComponentModel
Imports DevExpress.Utils
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC500110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Descartar invalidaciones de formularios reemplazando el método Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Private FacturaETicsBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Private NotaCEticsBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Private AmortizacionEflatBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Private NominandaBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Private ReciboHonorariosBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Private RetencionesBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Private RibbonPage797 As DevExpress.XtraBars.Ribbon.RibbonPage
    Private RibbonPageGroup801 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private ImageList24 As DevExpress.Utils.ImageCollection
    Private DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Private LayoutControl2 As DevExpress.XtraGrid.GridControl
    Private LayoutControlGroup2 As DevExpress.XtraGrid.Views.Grid.GridView
    Private LayoutControlItem12 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem13 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem14 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem15 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem16 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem17 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem18 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem19 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem20 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem21 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem22 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem23 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem24 As DevExpress.XtraGrid.Columns.GridColumn
    Private NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Private NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Private WithEvents NavBarItem1 As DevExpress.XtraBars.BarButtonItem
    Private NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Private LabelControl2 As DevExpress.XtraEditors.LabelControl
    Private ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Private LabelControl1 As DevExpress.XtraEditors.LabelControl
    Private CheckedComboBoxEdit1 As DevExpress.XtraEditors.CheckedComboBoxEdit
    Private SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private EtiquetaEstado As DevExpress.XtraEditors.LabelControl
    Private LabelControl3 As DevExpress.XtraEditors.LabelControl
    Private XtraProgressControl1 As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Private LayoutControlItem25 As DevExpress.XtraGrid.Columns.GridColumn
    Private LayoutControlItem26 As DevExpress.XtraGrid.Columns.GridColumn
    Private BarButtonTimBrFrm As DevExpress.XtraBars.BarButtonItem
    Private BarButtonRepT49B As DevExpress.XtraBars.BarButtonItem
    Private RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private BarCheckItem1 As DevExpress.XtraBars.BarButtonItem
    Private RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private BarSaveQT As DevExpress.XtraBars.BarButtonItem
    Private BarButtonPrvTimBrFrm As DevExpress.XtraBars.BarButtonItem
    Private BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Private BarButtonCancFacts As DevExpress.XtraBars.BarButtonItem
    Private BarButtonCancQueueFacts As DevExpress.XtraBars.BarButtonItem
    Private BarButtonCancNCreds As DevExpress.XtraBars.BarButtonItem
    Private BarButtonCancQueueNCreds As DevExpress.XtraBars.BarButtonItem
    Private BarButtonRegPagos As DevExpress.XtraBars.BarButtonItem
    Private BarButtonGenPagExt As DevExpress.XtraBars.BarButtonItem
    Private BarSubItemRepPag As DevExpress.XtraBars.BarSubItem
    Private BarButtonRepPag10 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonRepT49 As DevExpress.XtraBars.BarButtonItem
    Private BarButtonCfrmPag As DevExpress.XtraBars.BarButtonItem
    Private BarButtonRevPag As DevExpress.XtraBars.BarButtonItem
    Private BarButtonUpdFact As DevExpress.XtraBars.BarButtonItem
    Private BarButtonReProcFact As DevExpress.XtraBars.BarButtonItem
End Class
