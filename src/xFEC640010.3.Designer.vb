Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout

Partial Class xFEC640010
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    Friend WithEvents izq As DevExpress.Utils.ImageCollection
    Friend WithEvents izr As DevExpress.Utils.ImageCollection
    Friend WithEvents izs As DevExpress.XtraBars.BarManager
    Friend WithEvents izt As DevExpress.XtraBars.Bar
    Friend WithEvents izu As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents izv As DevExpress.XtraBars.Bar
    Friend WithEvents izw As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents izx As DevExpress.XtraBars.BarEditItem
    Friend WithEvents izy As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents izz As DevExpress.XtraBars.BarEditItem
    Friend WithEvents jaa As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents jab As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents jac As DevExpress.XtraBars.BarDockControl
    Friend WithEvents jad As DevExpress.XtraBars.BarDockControl
    Friend WithEvents jae As DevExpress.XtraBars.BarDockControl
    Friend WithEvents jaf As DevExpress.XtraBars.BarDockControl
    Friend WithEvents jag As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents jah As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents jai As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents jaj As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents jak As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents jal As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents jam As DevExpress.XtraEditors.TextEdit
    Friend WithEvents jan As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents jao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jap As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents jaq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents jas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents jau As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jav As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents jaw As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents jay As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jaz As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents jba As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jbb As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents jbc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents jbd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jbe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents jbf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jbg As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents jbh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jbi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents jbj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jbk As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents jbl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents jbm As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents jbn As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents jbo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jbp As DevExpress.XtraEditors.PanelControl
    Friend WithEvents jbq As LORVAVEX.MINETRA.WinForms.CTRL_SQLDatabaseConnectionXtraUserControl
    Friend WithEvents jbr As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents jbs As DevExpress.XtraEditors.LabelControl
    Friend WithEvents jbt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents jbu As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents jbv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jbw As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents jbx As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents jby As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jbz As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents jca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jcb As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents jcc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents jcd As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents jce As DevExpress.XtraLayout.LayoutControlItem
End Class
