' Holds the controls and components of a ribbon window: a progress control, a grid with two grid
' views and their columns, check-box cell editors, a panel with a button, a ribbon page with three
' button groups, and a spin editor, two labels and a combo box. Every field is WithEvents, so any
' method bound with Handles to a field follows whatever object the field holds. Assigning a new
' object moves the handlers to it, and assigning Nothing detaches them.
Partial Public Class xFEC540112
	Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

	''' <summary>
	''' Progress control from the same library as the base form, not a DevExpress type.
	''' </summary>
	Friend WithEvents hsu As LORVAVEX.MINETRA.WinForms.XtraProgressControl
	''' <summary>
	''' Grid control that hosts the views declared below.
	''' </summary>
	Friend WithEvents hsv As DevExpress.XtraGrid.GridControl
	''' <summary>
	''' One grid control can hold several views, so this view and the one declared further down may
	''' show data at different levels.
	''' </summary>
	Friend WithEvents hsw As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents hsx As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hsy As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hsz As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hta As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents htb As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents htc As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents htd As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hte As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents htf As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents htg As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hth As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hti As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents htj As DevExpress.XtraGrid.Columns.GridColumn
	''' <summary>
	''' A repository item is an editor template that columns use for in-cell editing. One instance
	''' can serve more than one column, so changing its settings affects every column that uses it.
	''' </summary>
	Friend WithEvents htk As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
	Friend WithEvents htl As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents htm As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents htn As DevExpress.XtraEditors.PanelControl
	Friend WithEvents hto As DevExpress.XtraEditors.SimpleButton
	''' <summary>
	''' Image collection whose images other controls take by index, so reordering it changes which
	''' image each control shows.
	''' </summary>
	Friend WithEvents htp As DevExpress.Utils.ImageCollection
	Friend WithEvents htq As DevExpress.XtraBars.Ribbon.RibbonPage
	Friend WithEvents htr As DevExpress.XtraBars.Ribbon.RibbonPageGroup
	Friend WithEvents hts As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents htt As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents htu As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents htv As DevExpress.XtraBars.Ribbon.RibbonPageGroup
	Friend WithEvents htw As DevExpress.XtraBars.BarButtonItem
	''' <summary>
	''' Numeric spin editor whose value is changed in steps with its spin buttons.
	''' </summary>
	Friend WithEvents htx As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents hty As DevExpress.XtraEditors.LabelControl
	Friend WithEvents htz As DevExpress.XtraEditors.LabelControl
	''' <summary>
	''' Combo box editor that offers a fixed list of items.
	''' </summary>
	Friend WithEvents hua As DevExpress.XtraEditors.ComboBoxEdit
	Friend WithEvents hub As DevExpress.XtraBars.BarButtonItem
	''' <summary>
	''' Applies a skin to DevExpress controls in the application that do not set their own look and
	''' feel.
	''' </summary>
	Friend WithEvents huc As DevExpress.LookAndFeel.DefaultLookAndFeel
	Friend WithEvents hud As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents hue As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents huf As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hug As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents huh As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hui As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents huj As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents huk As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hul As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents hum As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hun As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
	Friend WithEvents huo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
	Friend WithEvents hup As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
	Friend WithEvents huq As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hur As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hus As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hut As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents huu As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents huv As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents huw As DevExpress.XtraGrid.Columns.GridColumn
	''' <summary>
	''' Second grid view.
	''' </summary>
	Friend WithEvents hux As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents huy As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents huz As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hva As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hvb As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hvc As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hvd As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents hve As DevExpress.XtraGrid.Columns.GridColumn

End Class
