Imports DevExpress.XtraEditors

Partial Class xFEC500110
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents fjp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents fjq As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents fjr As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents fjs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents fjt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents fju As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents fjv As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents fjw As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents fjx As DevExpress.Utils.ImageCollection
    Friend WithEvents fjy As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents fjz As DevExpress.XtraGrid.GridControl
    Friend WithEvents fka As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents fkb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fkc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fkd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fke As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fkf As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fkg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fkh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fki As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fkj As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fkk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fkl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fkm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fkn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fko As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents fkp As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents fkq As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents fkr As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents fks As LabelControl
    Friend WithEvents fkt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents fku As LabelControl
    Friend WithEvents fkv As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents fkw As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents fkx As LabelControl
    Friend WithEvents fky As LabelControl
    Friend WithEvents fkz As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Friend WithEvents fla As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents flb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents flc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents fld As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents fle As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents flf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents flg As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents flh As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents fli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents flj As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents flk As DevExpress.XtraBars.BarSubItem
    Friend WithEvents fll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents flm As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents fln As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents flo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents flp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents flq As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents flr As DevExpress.XtraBars.BarSubItem
    Friend WithEvents fls As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents flt As DevExpress.XtraBars.BarButtonItem
End Class
